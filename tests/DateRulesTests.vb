Imports TALRAZO

' The date rules of Global.vb that the screens check their input with.
Public Class DateRulesTests

    <Fact>
    Public Sub ThaiDateAndDBDateSwapByPosition()
        Assert.Equal("2024-03-05", [Global].ThaiDate2DBDate("05/03/2024"))
        Assert.Equal("05/03/2024", [Global].DBDate2ThaiDate("2024-03-05"))
        Assert.Equal("", [Global].ThaiDate2DBDate(""))
    End Sub

    <Fact>
    Public Sub ShortOrEmptyInputThrows()
        Assert.Throws(Of ArgumentOutOfRangeException)(Function() [Global].ThaiDate2DBDate("5/3/24"))
        Assert.Throws(Of ArgumentOutOfRangeException)(Function() [Global].DBDate2ThaiDate(""))
    End Sub

    <Fact>
    Public Sub IsDateIn2MonthKeepsToItsBounds()
        Dim today As Date = Date.Today
        Assert.True([Global].IsDateIn2Month(today.ToString("dd/MM/yyyy", Globalization.CultureInfo.InvariantCulture)))
        ' Two months ahead at midnight lies inside; two months back at midnight lies before the bound.
        Assert.True([Global].IsDateIn2Month(today.AddMonths(2).ToString("dd/MM/yyyy", Globalization.CultureInfo.InvariantCulture)))
        Assert.False([Global].IsDateIn2Month(today.AddMonths(-2).ToString("dd/MM/yyyy", Globalization.CultureInfo.InvariantCulture)))
        Assert.False([Global].IsDateIn2Month(today.AddMonths(3).ToString("dd/MM/yyyy", Globalization.CultureInfo.InvariantCulture)))
        Assert.False([Global].IsDateIn2Month(""))
        Assert.False([Global].IsDateIn2Month("ab/cd/efgh"))
    End Sub

End Class
