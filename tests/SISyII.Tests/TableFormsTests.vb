Imports System.Windows.Forms
Imports Infragistics.Win.UltraWinGrid

''' <summary>
''' The reference tables and the About box, each through its own Load on the shipped data.
''' </summary>
Public Class TableFormsTests

    ''' <summary>
    ''' Each test first makes sure the main window is shown, because Count and GetLiteratur below
    ''' read the data through frmMain.
    ''' </summary>
    Public Sub New()
        StartProgram()
    End Sub

    ''' <summary>Shows a new form as the menu does (here not modal), runs oCheck and disposes it.</summary>
    Private Shared Sub ShowForm(Of T As {Form, New})(ByVal oCheck As Action(Of T))
        ' The whole body runs on the harness UI thread. A failed assertion inside is caught there
        ' and thrown again by UI, so the test still fails. Finally disposes the form even then, so
        ' no window from one test stays open into the next.
        UI(Sub()
               Dim oForm As New T
               Try
                   oForm.Show()
                   oCheck(oForm)
               Finally
                   oForm.Dispose()
               End Try
           End Sub)
    End Sub

    ''' <summary>
    ''' Values come back in the grid's own display order, so callers can check that order or turn a
    ''' cell value into a row index with IndexOf.
    ''' </summary>
    Private Shared Function Cells(ByVal oGrid As UltraGrid, ByVal sKey As String) As List(Of String)
        Return oGrid.Rows.Cast(Of UltraGridRow).Select(Function(r) r.Cells(sKey).Value.ToString).ToList
    End Function

    ''' <summary>
    ''' The table name goes into the SQL text as it is. A bracketed name such as "[CH-STSV17Num]"
    ''' therefore passes through unchanged.
    ''' </summary>
    Private Shared Function Count(ByVal sTable As String) As Integer
        Return CInt(frmMain.FillDataTable("select count(*) from " & sTable, Nothing).Rows(0)(0))
    End Function

    <Fact>
    Public Sub DictionaryListsWordsAndKeepsColumnSplit()
        ShowForm(Of SISyII.frmDictionary)(
            Sub(oForm)
                Dim oGrid As UltraGrid = oForm.grdDictionary
                ' The row count must equal the table's row count, so the form shows every
                ' dictionary entry and filters none out.
                Assert.Equal(Count("Dictionary"), oGrid.Rows.Count)
                Assert.Equal({"Abschirmung", "shielding", "blindage"}, {"Deutsch", "Englisch", "Französisch"}.Select(Function(s) oGrid.Rows(0).Cells(s).Value.ToString))
                ' Changing Width alone is not the check. Raising ResizeEnd through OnResizeEnd
                ' makes the form split the columns again, and the new widths are then compared to
                ' fractions of the grid width. Example: a grid 1000 wide gives 330 for column 1
                ' and 300 for column 2.
                oForm.Width += 200
                Raise(oForm, "ResizeEnd", EventArgs.Empty)
                Assert.Equal(Convert.ToInt32(oGrid.Width * 0.33), oGrid.DisplayLayout.Bands(0).Columns(1).Width)
                Assert.Equal(Convert.ToInt32(oGrid.Width * 0.3), oGrid.DisplayLayout.Bands(0).Columns(2).Width)
            End Sub)
    End Sub

    <Fact>
    Public Sub IAEATableShowsAValuesAndUnlimited()
        ShowForm(Of SISyII.frmIAEA)(
            Sub(oForm)
                Assert.Equal(" " & frmMain.GetLiteratur("IAEA19"), oForm.Text)
                ' Nuclide names in S1 carry a trailing space, which is why the lookups below
                ' search for "Cs-137 " and "U (nat) ".
                Dim lstNuklid As List(Of String) = Cells(oForm.grdGrenzwerte, "S1")
                Assert.Equal(Count("IAEA19"), lstNuklid.Count)
                ' The list from Cells is in grid order, so its IndexOf is also the grid row index.
                Dim oCs As UltraGridRow = oForm.grdGrenzwerte.Rows(lstNuklid.IndexOf("Cs-137 "))
                ' Limits are compared as the formatted text shown, footnote marks such as "(a)"
                ' and "(b)" included.
                Assert.Equal({"2E+00 (a)", "6E-01", "1E+04 (b)", "1E+01 (b)"}, {"S2", "S3", "S4", "S5"}.Select(Function(s) oCs.Cells(s).Value.ToString))
                Dim oU As UltraGridRow = oForm.grdGrenzwerte.Rows(lstNuklid.IndexOf("U (nat) "))
                ' For U (nat) both limit columns show the word "unbegrenzt" instead of a number.
                Assert.Equal("unbegrenzt", oU.Cells("S2").Value.ToString)
                Assert.Equal("unbegrenzt", oU.Cells("S3").Value.ToString)
            End Sub)
    End Sub

    ''' <summary>Every row by atomic number; a nuclide without a mark ([1v] empty) keeps its name.</summary>
    <Fact>
    Public Sub GermanTableShowsEveryRowByAtomicNumber()
        ShowForm(Of SISyII.frmSSVDeutsch)(
            Sub(oForm)
                Assert.Equal(" " & frmMain.GetLiteratur("SSV19"), oForm.Text)
                Dim lstOZ As List(Of Integer) = Cells(oForm.grdGrenzwerte, "OZ").Select(Function(s) CInt(s)).ToList
                Assert.Equal(Count("SSV19"), lstOZ.Count)
                ' OrderBy keeps equal keys in their order, so this passes only if the grid is
                ' already ascending by atomic number; repeated atomic numbers are allowed.
                Assert.Equal(lstOZ.OrderBy(Function(l) l), lstOZ)
                Assert.Equal({"Co-60 ", "Sr-90 +"}, Cells(oForm.grdGrenzwerte, "S1").Take(2))
            End Sub)
    End Sub

    <Fact>
    Public Sub SwissTableShowsEveryRowByAtomicNumber()
        ShowForm(Of SISyII.frmSSVSchweiz)(
            Sub(oForm)
                ' The title is taken from the "STSV13" literature entry, but the row count comes
                ' from the CH-STSV17Num table. Its name needs brackets in SQL because of the
                ' hyphen.
                Assert.Equal(" " & frmMain.GetLiteratur("STSV13"), oForm.Text)
                Dim lstOZ As List(Of Integer) = Cells(oForm.grdGrenzwerte, "OZ").Select(Function(s) CInt(s)).ToList
                Assert.Equal(Count("[CH-STSV17Num]"), lstOZ.Count)
                Assert.Equal(lstOZ.OrderBy(Function(l) l), lstOZ)
                Assert.Equal("Co-60 ", Cells(oForm.grdGrenzwerte, "S1")(0))
                ' Only the first row's S10 text is checked, trailing space included.
                Assert.Equal("1E+05 ", Cells(oForm.grdGrenzwerte, "S10")(0))
            End Sub)
    End Sub

    <Fact>
    Public Sub AboutShowsVersionYearsAndLicence()
        ShowForm(Of SISyII.frmAbout)(
            Sub(oForm)
                ' ToString(3) gives major.minor.build, which is the form the label must show.
                Dim oVersion As Version = GetType(SISyII.frmAbout).Assembly.GetName.Version
                Assert.Equal("Version " & oVersion.ToString(3), oForm.lblVersion.Text)
                ' The end year comes from the clock at run time, so the expected text follows the
                ' current year.
                Assert.Equal("© 1995 - " & Now.Year, oForm.lblCopyright.Text)
                ' The key label is followed directly by a line break and then the licence kind
                ' from oLicense.Art.
                Assert.Equal("Schlüssel: " & vbCrLf & "Lizenzart: " & oLicense.Art, oForm.lblLicense.Text)
            End Sub)
    End Sub

End Class
