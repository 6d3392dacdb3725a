''' <summary>
''' Never shown: holds the texts that the displays share. clsCommonRes.GetStrings reads them as a
''' table, Label<N> giving entry N (TabControl1, holding only TabPages, each holding only
''' TableLayoutPanels, each holding only Labels).
''' </summary>
Public Class frmCommonRes

End Class
