''' <summary>
''' The rules that the list, the detail panel and the account panels rest on.
''' </summary>
Public Class CommonModuleTests

    <Fact>
    Public Sub StanceZeroFollowsTheBookBuildingPeriod()
        ' Stance 0 stores no choice, so the code follows today against the BB dates: before the
        ' start gives "3", within the period "5", after the end "7"; a stored stance such as 50
        ' comes back as its own text.
        Assert.Equal("3", GetStanceCode(0, Today.AddDays(1), Today.AddDays(3)))
        Assert.Equal("5", GetStanceCode(0, Today, Today))
        Assert.Equal("7", GetStanceCode(0, Today.AddDays(-3), Today.AddDays(-1)))
        Assert.Equal("50", GetStanceCode(50, Today, Today))
        Assert.Equal("BB期間前", GetStanceName(0, Today.AddDays(1), Today.AddDays(3)))
        Assert.Equal("BB期間中", GetStanceName(0, Today.AddDays(-1), Today.AddDays(1)))
        Assert.Equal("BB期間終了", GetStanceName(0, Today.AddDays(-3), Today.AddDays(-1)))
    End Sub

    <Fact>
    Public Sub StanceNamesCoverEveryStoredStance()
        ' Each stored stance, up to 99, has a name; a value outside the list, such as 5, gives an
        ' empty name instead of an error.
        Dim names As String() = {10, 20, 30, 40, 45, 50, 53, 57, 60, 80, 90, 99}.Select(Function(s) GetStanceName(s, Today, Today)).ToArray()
        Assert.Equal({"申込済", "落選", "補欠", "補欠申込済", "補欠落選", "当選", "購入申込済", "約定済", "売却済", "不参加", "その他", "-"}, names)
        Assert.Equal(String.Empty, GetStanceName(5, Today, Today))
    End Sub

    <Fact>
    Public Sub CautionClimbsAsTheEndDateNears()
        ' For stance 0 the level rises from "1" two days before the first date to "3" on it; three
        ' days out, or once it has passed, there is no caution.
        Assert.Equal("3", IsCautionStance(0, Today, Today.AddDays(9)))
        Assert.Equal("2", IsCautionStance(0, Today.AddDays(1), Today.AddDays(9)))
        Assert.Equal("1", IsCautionStance(0, Today.AddDays(2), Today.AddDays(9)))
        Assert.Equal(String.Empty, IsCautionStance(0, Today.AddDays(3), Today))
        Assert.Equal(String.Empty, IsCautionStance(0, Today.AddDays(-1), Today))
    End Sub

    <Fact>
    Public Sub CautionForAppliedAndWonWatchesThePurchaseEnd()
        ' Stances 10, 30 and 50 watch the second date instead, "3" on the day and "1" two days
        ' before; 20 never cautions.
        For Each stance As Integer In {10, 30, 50}
            Assert.Equal("3", IsCautionStance(stance, Today.AddDays(-5), Today))
            Assert.Equal("1", IsCautionStance(stance, Today, Today.AddDays(2)))
        Next
        Assert.Equal(String.Empty, IsCautionStance(20, Today, Today))
    End Sub

    <Fact>
    Public Sub RankColourTakesTheFirstLetter()
        Assert.Equal(Color.MediumBlue, GetRankForeColor("S"))
        Assert.Equal(Color.Aqua, GetRankForeColor("A+"))
        Assert.Equal(Color.SpringGreen, GetRankForeColor("B"))
        Assert.Equal(Color.Yellow, GetRankForeColor("C"))
        Assert.Equal(Color.Orange, GetRankForeColor("D"))
        Assert.Equal(Color.White, GetRankForeColor("E"))
        Assert.Equal(Color.White, GetRankForeColor(Nothing))
    End Sub

    <Fact>
    Public Sub FormatHelpersGiveEmptyTextForBadInput()
        ' Bad text yields an empty string rather than an exception, and one bad operand empties
        ' the whole sum.
        Assert.Equal("12/25", DateFormatParse(New Date(2026, 12, 25).ToString(), "MM/dd"))
        Assert.Equal(String.Empty, DateFormatParse("未定", "MM/dd"))
        Assert.Equal("1,234,567", DecimalFormatParse("1234567", "#,0"))
        Assert.Equal(String.Empty, DecimalFormatParse(String.Empty, "#,0"))
        Assert.Equal("3.5", DecimalAdd("1.5", "2"))
        Assert.Equal(String.Empty, DecimalAdd("1.5", "x"))
    End Sub

End Class
