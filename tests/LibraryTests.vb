Public Class LibraryTests
    ' 44051401359: 1944-05-14, 10th digit 5 (male); 02270803624: 2002-07-08, 10th digit 2 (female).
    Private Const MalePESEL As String = "44051401359"
    Private Const FemalePESEL As String = "02270803624"

    <Fact>
    Public Sub FormatDateGivesIsoDateAndWrapsUnreadableText()
        Assert.Equal("2024-03-05", Dates.FormatDate("2024-03-05 14:30"))
        Assert.Equal("1999-12-31", Dates.FormatDate(New Date(1999, 12, 31, 23, 59, 0)))
        Assert.Equal("1999-12-31 23:59:00", New Date(1999, 12, 31, 23, 59, 0).ToString(Dates.DateAndTimeFormatter))
        Dim ex = Assert.Throws(Of DataValidationException)(Function() Dates.FormatDate("not a date"))
        Assert.Equal("not a date", ex.DataToValidate)
        Assert.NotNull(ex.InnerException)
    End Sub

    <Fact>
    Public Sub CheckPESELReturnsValidNumbersAndRejectsTheRest()
        Assert.Equal(MalePESEL, Numbers.CheckPESEL(MalePESEL))
        Assert.Equal(FemalePESEL, Numbers.CheckPESEL(FemalePESEL))
        Assert.Equal("01922912347", Numbers.CheckPESEL("01922912347")) ' 1801-12-29
        ' Wrong check digit, 30 February, the 1900s month 13, too short, a letter, nothing.
        For Each bad As String In {"44051401358", "04223012343", "04133012341", "4405140135", "4405140135X", Nothing}
            Dim ex = Assert.Throws(Of NumberValidationException)(Function() Numbers.CheckPESEL(bad))
            Assert.Equal(bad, ex.DataToValidate)
            Assert.False(String.IsNullOrEmpty(ex.Description))
        Next
    End Sub

    <Fact>
    Public Sub SexFromPeselReadsTheTenthDigit()
        Assert.Equal(Numbers.Sex.Male, Numbers.SexFromPesel(MalePESEL))
        Assert.Equal(Numbers.Sex.Female, Numbers.SexFromPesel(FemalePESEL))
    End Sub
End Class
