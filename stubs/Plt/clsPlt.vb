' Stand-in for the pattern library Plt (class clsPlt), which is not in the repository. frmTMuS asks
' it for the display name of a detected pattern; this stand-in names the pattern by its number.

Namespace Plt

    Public Class clsPlt

        Public Sub New()
        End Sub

        ''' <summary>Display name of the pattern with the given number, e.g. "Pattern 5".</summary>
        Public Function GetPltString(ByVal uiPattern As UInt16) As String
            Return "Pattern " & uiPattern.ToString()
        End Function

    End Class

End Namespace
