Imports System.Windows.Forms
Public Class clsReport

    ''' <summary>
    ''' Declares 101 slots, indices 0 through 100, because Visual Basic declares arrays by upper
    ''' bound.
    ''' </summary>
    Private mTextX(100) As String

    Public Property TextX() As String()
        Get
            Return mTextX
        End Get
        Set(ByVal Value As String())
            mTextX = Value
        End Set
    End Property

End Class
