''' <summary>
''' Never shown: holds the texts of the oxygen display and its proof test (frmGsOsa,
''' frmGsOsaProof, frmReport read frmGsOsaText.Label<N>.Text). TabControl1 holds only TabPages,
''' each holding only TableLayoutPanels, each holding only Labels.
''' </summary>
Public Class frmGsOsaText

End Class
