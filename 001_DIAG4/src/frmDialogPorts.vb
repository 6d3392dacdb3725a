Public Class frmDialogPorts

    Private mobjSerialPort As System.IO.Ports.SerialPort

    ''' <summary>
    ''' Offers COM1 to COM16, the numbers frmMain.GetProgramSettings opens.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
        Me.Text = frmMainText.Label6.Text
        btnOK.Text = frmMainText.Label10.Text
        Dim i As Integer
        For i = 1 To 16
            cboPort.Items.Add("COM" & CStr(i))
        Next
    End Sub

    ''' <summary>
    ''' Takes the port to change and preselects its name (none when it is not COM1 to COM16).
    ''' </summary>
    Friend Sub InitCOMPort(ByVal objSerialPort As System.IO.Ports.SerialPort)
        mobjSerialPort = objSerialPort
        cboPort.SelectedIndex = cboPort.Items.IndexOf(objSerialPort.PortName)
    End Sub

    ''' <summary>
    ''' Closes the port, reopens it under the chosen name and stores the number. A port that
    ''' cannot be opened is told with Label45 and stays closed; the number is stored all the same.
    ''' </summary>
    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        If cboPort.SelectedIndex >= 0 Then
            Try
                If mobjSerialPort.IsOpen Then mobjSerialPort.Close()
                mobjSerialPort.PortName = cboPort.Text
                mobjSerialPort.Open()
            Catch ex As Exception
                MsgBox(frmMainText.Label45.Text, MsgBoxStyle.Critical, frmMain.gsAppName)
            End Try
            frmMain.SettingCOMPortSave(CByte(cboPort.SelectedIndex + 1))
        End If
        Me.Close()
    End Sub

End Class
