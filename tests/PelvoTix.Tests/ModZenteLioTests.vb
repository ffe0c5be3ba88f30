Imports PelvoTix

''' <summary>
''' The formatting and range rules of ModZenteLio that the forms rest on.
''' </summary>
Public Class ModZenteLioTests

    <Fact>
    Public Sub FormatTelSplitsOffTheLastSixDigitsOfALongNumber()
        ' Non-digits are dropped and the last six digits are split off: "(01234) 567-890" gives
        ' 01234567890, which becomes "01234 567890".
        Assert.Equal("01234 567890", FormatTel("(01234) 567-890"))
        Assert.Equal("+441234 567890", FormatTel("+441234567890"))
        ' Too short, or not starting with 0 or +: the input comes back untouched.
        Assert.Equal("0123 456", FormatTel("0123 456"))
        ' A number starting with 1 comes back as given, spacing included.
        Assert.Equal("1234 5678901", FormatTel("1234 5678901"))
    End Sub

    <Fact>
    Public Sub FormatDatesGiveTheirFormsAndEmptyForNoDate()
        ' A yyyy-MM-dd date becomes dd-MMM-yy, optionally with the time, or dd-MMM alone. Blank or
        ' unparsable input gives "".
        Assert.Equal("15-Dec-26", FormatDate("2026-12-15 06:34:56"))
        Assert.Equal("15-Dec-26 06:34:56", FormatDateAndTime("2026-12-15 06:34:56"))
        Assert.Equal("29-Feb", FormatDateDDMMM("2024-02-29"))
        Assert.Equal("", FormatDate("   "))
        Assert.Equal("", FormatDateAndTime("not a date"))
        Assert.Equal("", FormatDateDDMMM("not a date"))
    End Sub

    <Fact>
    Public Sub FormatDoubleRoundsToThePlacesAsked()
        ' The default is two decimal places, four when asked. Input that isn't a number gives "".
        Assert.Equal("3.14", FormatDouble("3.14159"))
        Assert.Equal("3.1416", FormatDouble("3.14159", 4))
        Assert.Equal("", FormatDouble("abc"))
    End Sub

    <Fact>
    Public Sub InDateCountsWholeDaysWithBothBoundsInclusive()
        ' Only the day counts, so 23:59 on the first day and 08:00 on the last day are both
        ' inside. An empty bound leaves that side open. An empty date is outside unless both
        ' bounds are empty. A bound with a time still shuts out the day before. An unparsable
        ' bound such as "soon" is ignored.
        Assert.True(InDate("10-Dec-2026 23:59", "10-Dec-2026", "20-Dec-2026"))
        Assert.True(InDate("20-Dec-2026 08:00", "10-Dec-2026", "20-Dec-2026"))
        Assert.False(InDate("21-Dec-2026", "10-Dec-2026", "20-Dec-2026"))
        Assert.False(InDate("09-Dec-2026", "10-Dec-2026", ""))
        Assert.True(InDate("09-Dec-2026", "", "10-Dec-2026"))
        Assert.True(InDate("", "", ""))
        Assert.False(InDate("", "10-Dec-2026", ""))
        Assert.False(InDate("09-Dec-2026", "10-Dec-2026 08:00", ""))
        Assert.True(InDate("09-Dec-2026", "soon", ""))
    End Sub

    <Fact>
    Public Sub InNumberTakesEachBoundInclusively()
        ' Both bounds are inclusive, an empty bound is open, and an unparsable bound is ignored. A
        ' value that isn't a number passes only when both bounds are empty. 10.4 is above 10, so
        ' it fails.
        Assert.True(InNumber("5", "5", "10"))
        Assert.True(InNumber("10", "5", "10"))
        Assert.False(InNumber("11", "5", "10"))
        Assert.False(InNumber("4", "5", ""))
        Assert.True(InNumber("4", "", "5"))
        Assert.True(InNumber("x", "", ""))
        Assert.False(InNumber("", "1", ""))
        Assert.False(InNumber("x", "1", "2"))
        Assert.False(InNumber("10.4", "5", "10"))
        Assert.True(InNumber("4", "x", ""))
    End Sub

    <Fact>
    Public Sub TitleCaseRaisesNamesAndFollowsTheSetting()
        ' Mc, Mac and O' get a capital after them, and runs of spaces collapse to one.
        Assert.Equal("McLeod MacDonald O'Connor", TitleCase("mcleod macdonald o'connor"))
        Assert.Equal("Flat 12 Mill Lane", TitleCase("flat  12   mill lane"))
        ' Settings.TitleCase is shared, so it is saved and restored in Finally for the tests that
        ' follow. With it off, the text comes back untouched, double space included.
        Dim saved As Boolean = Settings.TitleCase
        Try
            Settings.TitleCase = False
            Assert.Equal("mill  lane", TitleCase("mill  lane"))
        Finally
            Settings.TitleCase = saved
        End Try
    End Sub

End Class
