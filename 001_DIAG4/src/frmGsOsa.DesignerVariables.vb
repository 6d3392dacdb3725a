Partial Public Class frmGsOsa
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated variables "
    'NOTE: The following variables are required by the Windows Form Designer.
    'It can be modified using the Windows Form Designer.
    'Do not modify it using the code editor or do not change the type of the variable.

#End Region

End Class
