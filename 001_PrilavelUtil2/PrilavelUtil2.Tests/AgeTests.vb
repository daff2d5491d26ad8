Imports PrilavelUtil2

Public Class AgeTests
    <Fact>
    Public Sub GetAge_CountsYearsAndMonths()
        Dim eta = Age.GetAge(#3/10/1980#, #5/20/2020#)
        Assert.Equal(40, eta.Anni)
        Assert.Equal(2, eta.Mesi)
    End Sub

    <Fact>
    Public Sub GetAge_BirthdayNotYetReachedInTheSameMonth()
        ' The end day falls before the birth day within the same month, so the year is one short:
        ' 39 years and 11 months.
        Dim eta = Age.GetAge(#3/20/1980#, #3/10/2020#)
        Assert.Equal(39, eta.Anni)
        Assert.Equal(11, eta.Mesi)
    End Sub

    <Fact>
    Public Sub DtEta_CountsABirthdayOnlyOnceReached()
        ' Both dates are relative to Today, so someone born exactly 30 years back is 30, and
        ' someone born a day later is still 29.
        Assert.Equal(30, Age.dtEta(Today.AddYears(-30)))
        Assert.Equal(29, Age.dtEta(Today.AddYears(-30).AddDays(1)))
    End Sub

    <Fact>
    Public Sub AgeMonths_GivesTheMonthsPastTheLastFullYear()
        Assert.Equal(5, Age.AgeMonths(Today.AddYears(-3).AddMonths(-5)))
    End Sub

    <Fact>
    Public Sub EtaAccess_BorrowsTheDaysOfTheMonthBefore()
        ' In the first case the end day is 3 below the birth day, so one month is borrowed: the 31
        ' days of the month before the end month give 31 - 3 = 28 days.
        Assert.Equal("Età : Anni=0 Mesi=1 Giorni=28", Age.etaAccess(#12/29/2004#, #2/26/2005#))
        Assert.Equal("Età : Anni=25 Mesi=0 Giorni=5", Age.etaAccess(#4/10/1980#, #4/15/2005#))
    End Sub
End Class
