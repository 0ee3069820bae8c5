Imports System.Globalization
Imports System.Threading
Imports System.Windows.Forms
Imports JALSANIXUtil

Public Class BasicsTests

    ''' <summary>
    ''' Bi-212 branches to Po-212 (Tochter1) and Tl-208 (Tochter2), and both decay to Pb-208, which
    ''' has no daughter. DBNull marks a missing daughter. Co-60 is unrelated, so it must never turn
    ''' up in a Bi-212 chain.
    ''' </summary>
    Private Shared Function NuclideTable() As DataTable
        Dim dt As New DataTable
        dt.Columns.Add("Name", GetType(String))
        dt.Columns.Add("NZahl", GetType(Integer))
        dt.Columns.Add("Tochter1", GetType(String))
        dt.Columns.Add("Tochter2", GetType(String))
        dt.Rows.Add("Bi-212", 129, "Po-212", "Tl-208")
        dt.Rows.Add("Po-212", 128, "Pb-208", DBNull.Value)
        dt.Rows.Add("Tl-208", 127, "Pb-208", DBNull.Value)
        dt.Rows.Add("Pb-208", 126, DBNull.Value, DBNull.Value)
        dt.Rows.Add("Co-60", 33, "Ni-60", DBNull.Value)
        Return dt
    End Function

    ''' <summary>
    ''' Names keeps the row order, so the assertions below check the order of the chain as well as
    ''' its members.
    ''' </summary>
    Private Shared Function Names(dt As DataTable) As String()
        Return dt.Rows.Cast(Of DataRow).Select(Function(r) r("Name").ToString).ToArray
    End Function

    <Fact>
    Public Sub DecayChainFollowsTochter1OrBothBranches()
        Dim dtMain As New DataTable
        ' With True only Tochter1 is followed, Bi-212 → Po-212 → Pb-208, so Tl-208 is left out.
        ' Row 1 also carries Po-212's NZahl of 128 from the source table.
        GetNuclideDaughters("Bi-212", NuclideTable(), dtMain, True)
        Assert.Equal({"Bi-212", "Po-212", "Pb-208"}, Names(dtMain))
        Assert.Equal(128, CInt(dtMain.Rows(1)("NZahl")))

        Dim dtBoth As New DataTable
        GetNuclideDaughters("Bi-212", NuclideTable(), dtBoth, False)
        ' With False both branches are taken. Pb-208 is reached from Po-212 and from Tl-208, yet
        ' it still appears only once, at the end.
        Assert.Equal({"Bi-212", "Po-212", "Tl-208", "Pb-208"}, Names(dtBoth))
    End Sub

    <Fact>
    Public Sub ActivityDecaysForwardsAndBackwards()
        Dim dStart As New Date(2024, 1, 1, 12, 0, 0)
        Dim dEnd As Date = dStart.AddDays(10)
        ' lError starts at -1 so that the check below proves the call set it to 0.
        Dim lError As Integer = -1

        ' 10 days are two half-lives of 5 days: 1000 · 0.5² = 250 with True, and 1000 · 2² = 4000
        ' with False, which runs the decay backwards.
        Assert.Equal(250.0, CalcActivity(dStart, dEnd, 5.0, 1000.0, True, lError), 6)
        Assert.Equal(0, lError)
        Assert.Equal(4000.0, CalcActivity(dStart, dEnd, 5.0, 1000.0, False, lError), 6)
        ' The factor alone is 0.5² = 0.25 going forwards; swapping the dates gives 2² = 4.
        Assert.Equal(0.25, CalcZerfallsfaktor(dStart, dEnd, 5.0, 0.0), 9)
        Assert.Equal(4.0, CalcZerfallsfaktor(dEnd, dStart, 5.0, 0.0), 9)

        ' A half-life of 0 is reported through a nonzero lError; the returned activity is not
        ' checked.
        CalcActivity(dStart, dEnd, 0.0, 1000.0, True, lError)
        Assert.NotEqual(0, lError)
    End Sub

    <Fact>
    Public Sub TimeSpanSplitsIntoYearsDaysHoursMinutesSeconds()
        Dim uDiff As udtTimeDiff
        ' The span is 733 days because 2020 is a leap year, which would leave 3 days if a year
        ' were a fixed 365 days. The expected 2 days show that years are not counted that way.
        CalcTimeDiff(New Date(2020, 1, 1, 0, 0, 0), New Date(2022, 1, 3, 4, 5, 6), uDiff)
        Assert.Equal({2, 2, 4, 5, 6}, {uDiff.Years, uDiff.Days, uDiff.Hours, uDiff.Minutes, uDiff.Seconds})
    End Sub

    <Fact>
    Public Sub HalfLifeUnitsConvertToDays()
        Assert.Equal(1.0, CUnitTime2Day(86400, "s"), 9)
        Assert.Equal(1.0, CUnitTime2Day(1440, "m"), 9)
        Assert.Equal(1.0, CUnitTime2Day(24, "h"), 9)
        Assert.Equal(1.0, CUnitTime2Day(1, "d"), 9)
        ' A year counts as 365.25 days.
        Assert.Equal(365.25, CUnitTime2Day(1, "y"), 9)
    End Sub

    <Fact>
    Public Sub NumbersTypedWithCommaOrDotReadTheSame()
        ' The thread culture is changed for the loop and restored in Finally, so later tests on
        ' this thread keep their culture even when an assertion fails.
        Dim oCulture As CultureInfo = Thread.CurrentThread.CurrentCulture
        Try
            For Each sCulture As String In {"en-US", "de-DE"}
                Thread.CurrentThread.CurrentCulture = New CultureInfo(sCulture)
                ' Under both en-US and de-DE, "1,5" and "1.5" must read as 1.5, so either key is
                ' accepted as the decimal separator.
                Using txt As New TextBox
                    txt.Text = "1,5"
                    Assert.Equal(1.5, CTextBoxToDouble(txt))
                    txt.Text = "1.5"
                    Assert.Equal(1.5, CTextBoxToDouble(txt))
                End Using
            Next
        Finally
            Thread.CurrentThread.CurrentCulture = oCulture
        End Try

        ' Digits, comma and dot pass (Handled stays False) with Nothing as sender and format
        ' "0.00", while a letter is swallowed.
        For Each cKey As Char In {"5"c, ","c, "."c}
            Dim e As New KeyPressEventArgs(cKey)
            CheckTextBoxNumericInput(Nothing, "0.00", e)
            Assert.False(e.Handled)
        Next
        Dim eLetter As New KeyPressEventArgs("a"c)
        CheckTextBoxNumericInput(Nothing, "0.00", eLetter)
        Assert.True(eLetter.Handled)
    End Sub

End Class
