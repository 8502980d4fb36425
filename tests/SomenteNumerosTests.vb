Imports Xunit

Public Class SomenteNumerosTests
    <Fact>
    Public Sub KeepsDigitsInOrder()
        ' Punctuation is dropped and the digits keep their original order.
        Assert.Equal("12345678000190", SomenteNumeros("12.345.678/0001-90"))
        ' Letters, accented characters, spaces and parentheses are dropped too.
        Assert.Equal("11987654321", SomenteNumeros("São Paulo (11) 98765-4321"))
    End Sub

    <Fact>
    Public Sub EmptyOrNothingGivesEmpty()
        Assert.Equal("", SomenteNumeros(""))
        ' Nothing is expected to give an empty string rather than throw.
        Assert.Equal("", SomenteNumeros(Nothing))
    End Sub
End Class
