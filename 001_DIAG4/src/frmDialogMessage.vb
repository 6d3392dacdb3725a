Public Class frmDialogMessage

    ''' <summary>
    ''' Modeless: frmMain sets lblMessage and the position, then calls Show.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
        Me.Text = frmMainText.Label1.Text
        btnOK.Text = frmMainText.Label10.Text
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        Me.Close()
    End Sub

    Private Sub frmDialogMessage_FormClosed(ByVal sender As Object, ByVal e As FormClosedEventArgs) Handles Me.FormClosed
        ' Lets frmMain tell the next unsupported device again.
        frmMain.gbShowDeviceNotSupportedMessage = False
    End Sub

End Class
