Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic

Partial Public Class frmM01HTPSDisplay
	Inherits System.Windows.Forms.Form

End Class
