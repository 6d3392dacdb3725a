''' <summary>
''' Never shown: holds the main program's texts. The forms read its labels directly
''' (frmMainText.Label14.Text), and frmMain.GetParamDataSet hands every label to the displays by
''' name (TabControl1, holding only TabPages, each holding only TableLayoutPanels, each holding
''' only Labels).
''' </summary>
Public Class frmMainText

End Class
