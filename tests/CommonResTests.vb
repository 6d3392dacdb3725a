Imports CommonRes
Imports Xunit

Public Class CommonResTests

    <Fact>
    Public Sub GetStringsReturnsTheTableByIndex()
        Dim s = New clsCommonRes().GetStrings()
        Assert.True(s.GetUpperBound(0) >= 223)
        Assert.Equal("Help", s(223))
    End Sub

End Class
