Option Strict On
Option Explicit On

Public Class frmDialogInfo

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()
        'Add any initialization after the InitializeComponent() call.

        Me.Text = frmMainText.Label9.Text
        Me.BackColor = System.Drawing.Color.White
        Me.BackgroundImage = Me.picInfoScreen.Image
        Me.btnOK.Text = frmMainText.Label10.Text

    End Sub

    Private Sub btnOK_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnOK.Click
        Me.Close()
    End Sub

    Private Sub lblDIAGInfo_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblDIAGInfo.DoubleClick
        MsgBox(frmMain.gsAppName & ", " & frmMain.gsAppVersion & " " & frmMain.gsAppBuild, MsgBoxStyle.Information, frmMain.gsAppName)
    End Sub
End Class
