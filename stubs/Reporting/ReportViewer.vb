' Stand-in for Microsoft.Reporting.WinForms (the report viewer and its local report renderer), which
' no package serves for net48 under Mono. It holds only the members frmReport (001_DIAG4) calls and
' renders nothing: Render returns no page, RefreshReport draws nothing. frmReport is not reached
' by the program (frmMain.CreateReport has no caller).

Namespace Global.Microsoft.Reporting.WinForms

    Public Enum DisplayMode
        Normal
        PrintLayout
    End Enum

    Public Delegate Function CreateStreamCallback(ByVal name As String, ByVal extension As String, ByVal encoding As System.Text.Encoding, ByVal mimeType As String, ByVal willSeek As Boolean) As System.IO.Stream

    Public Class Warning
        Public Property Message As String
    End Class

    Public Class ReportDataSource
        Public Property Name As String
        Public Property Value As Object
    End Class

    Public Class LocalReport
        Public ReadOnly Property DataSources As New System.Collections.ObjectModel.Collection(Of ReportDataSource)
        Public Property ReportEmbeddedResource As String
        Public Property ReportPath As String
        Public Property DisplayName As String

        ' No renderer: no stream is asked for, so no page results.
        Public Sub Render(ByVal format As String, ByVal deviceInfo As String, ByVal createStream As CreateStreamCallback, ByRef warnings As Warning())
            warnings = New Warning() {}
        End Sub
    End Class

    Public Class ReportViewer
        Inherits System.Windows.Forms.Control

        Public ReadOnly Property LocalReport As New LocalReport
        Public Property ShowExportButton As Boolean = True
        Public Property ShowToolBar As Boolean = True

        Public Sub SetDisplayMode(ByVal mode As DisplayMode)
        End Sub

        Public Sub RefreshReport()
            Invalidate()
        End Sub
    End Class

End Namespace
