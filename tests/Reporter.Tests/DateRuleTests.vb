' veltenorUtil's date rules and argument helpers, as report parameters and filters use them.
Public Class DateRuleTests
    Public Sub New()
        TestDb.Fresh()
    End Sub

    <Fact>
    Public Sub NamedRangesGiveTheirDates()
        Dim today As Date = Date.Today
        Assert.Equal(today, CDate(ConvertDate("Today", "'", 1)))
        Assert.Equal(today.AddDays(-1), CDate(ConvertDate("Yesterday", "'", 1)))
        Assert.Equal(New Date(today.Year, today.Month, 1), CDate(ConvertDate("Start of Month", "'", 1)))
        Assert.Equal(EOM(today), CDate(ConvertDate("End of Month", "'", 1)))
        ' Last month starts on its first day also where dates are written day first.
        Dim culture As Globalization.CultureInfo = Threading.Thread.CurrentThread.CurrentCulture
        Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("en-GB")
        Try
            Assert.Equal(DateSerial(today.Year, today.Month - 1, 1), CDate(ConvertDate("Last Month", "'", 1)))
        Finally
            Threading.Thread.CurrentThread.CurrentCulture = culture
        End Try
        ' A single day runs to the end of that day; a range is written as Is Between ... AND ...
        Assert.Equal(today.AddDays(0.99999), CDate(ConvertDate("Today", "'", 2)))
        Assert.StartsWith("Is Between '" & today.AddDays(-today.DayOfWeek), ConvertDate("This Week-To-Date"))
        ' Explicit ranges pass through, with # made the delimiter asked for.
        Assert.Equal("1/2/2020", ConvertDate("Between #1/2/2020# And #3/4/2020#", "'", 1))
        Assert.Equal("3/4/2020", ConvertDate("Between #1/2/2020# And #3/4/2020#", "'", 2))
    End Sub

    <Fact>
    Public Sub MonthAndFiscalQuarterEnds()
        Assert.Equal(#2/29/2024#, EOM(#2/10/2024#))
        Assert.Equal(#12/31/2023#, EOM(#12/1/2023#))
        Assert.Equal(#4/1/2024#, StartOfFiscalQuarter(#5/20/2024#))
        SetPref("Start Month of Fiscal Year", "Feb")
        Assert.Equal(#5/1/2024#, StartOfFiscalQuarter(#5/20/2024#))
        Assert.Equal(#2/1/2024#, StartOfFiscalQuarter(#4/30/2024#))
    End Sub

    <Fact>
    Public Sub PreviousPeriodGoesBackAWeekOrAYear()
        Dim week As String = PreviousPeriod("Between #3/8/2024# And #3/10/2024#")
        Assert.Equal(#3/1/2024#, CDate(ConvertDate(week, "'", 1)))
        Dim quarter As String = PreviousPeriod("Between #1/1/2024# And #3/31/2024#")
        Assert.Equal(#1/1/2023#, CDate(ConvertDate(quarter, "'", 1)))
        Assert.Equal(#3/31/2023#, CDate(ConvertDate(quarter, "'", 2)))
    End Sub

    <Fact>
    Public Sub ArgumentsSplitOnTheirDelimiter()
        Assert.Equal("b", getarg("a,b,c", 2))
        Assert.Equal("", getarg("a,b,c", 4))
        Assert.Equal("user", getarg("host\user", 2, "\"))
        Assert.Equal(3, countargs("a,b,c"))
        Assert.Equal(0, countargs(""))
        Assert.Equal(2, countargs("x y", " "))
    End Sub
End Class
