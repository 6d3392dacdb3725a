''' <summary>
''' Asks for two comment lines for a report. OK returns DialogResult.OK and Cancel
''' DialogResult.Cancel (the buttons' DialogResult); the caller sets the title and reads
''' txtComment1 and txtComment2 afterwards.
''' </summary>
Public Class frmReportComment

End Class
