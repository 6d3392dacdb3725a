Public Class frmDialogRestart

    ''' <summary>
    ''' Tells that a changed language applies after a restart: frmMain sets the culture only in
    ''' New, before InitializeComponent.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
        Me.Text = frmMainText.Label7.Text
        btnOK.Text = frmMainText.Label10.Text
    End Sub

End Class
