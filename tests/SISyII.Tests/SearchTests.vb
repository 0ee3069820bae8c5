Imports System.IO
Imports System.Windows.Forms
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid
Imports NPOI.SS.UserModel

''' <summary>
''' The emission search (frmSearch) and the Excel export of its result and of the main window's grids.
''' </summary>
Public Class SearchTests
    Implements IDisposable

    ''' <summary>
    ''' Created and shown anew for every test in the constructor and disposed in Dispose, both on
    ''' the UI thread.
    ''' </summary>
    Private oForm As SISyII.frmSearch
    ''' <summary>
    ''' Captured before each test and written back in Dispose.
    ''' </summary>
    Private ReadOnly sXLSPath As String = Global.SISyII.My.Settings.sXLSPath

    Public Sub New()
        StartProgram()
        UI(Sub()
               oForm = New SISyII.frmSearch
               oForm.Show()
           End Sub)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        UI(Sub() oForm.Dispose())
        Global.SISyII.My.Settings.sXLSPath = sXLSPath
    End Sub

    ''' <summary>Sets the energy bounds, picks Alpha (0), Beta (1) or Gamma (2) and clicks Suchen.</summary>
    Private Sub Search(ByVal lArt As Integer, ByVal sFrom As String, ByVal sUntil As String)
        ' Every search sets optE to its second option before the bounds are entered.
        oForm.optArt.CheckedIndex = lArt
        oForm.optE.CheckedIndex = 1
        oForm.txtEVon.Text = sFrom
        oForm.txtEBis.Text = sUntil
        Raise(oForm.btnRefresh, "Click", EventArgs.Empty)
    End Sub

    Private Function Rows() As List(Of UltraGridRow)
        Return oForm.grdResults.Rows.Cast(Of UltraGridRow).ToList
    End Function

    <Fact>
    Public Sub GammaSearchShowsMatchesWithLargestBold()
        UI(Sub()
               ' A letter typed into txtEVon is swallowed.
               Dim e As New KeyPressEventArgs("x"c)
               Raise(oForm.txtEVon, "KeyPress", e)
               Assert.True(e.Handled)

               ' Gamma lines between 0.6 and 1.5 are Co-60 at 1.1732 and 1.3325 and Cs-137 at
               ' 0.6617, so 3 hits. The names are sorted because the grid's order is not checked.
               Search(2, "0.6", "1.5")
               Assert.Equal("gefunden: 3", oForm.lblFound.Text)
               Assert.Equal({"Co-60", "Co-60", "Cs-137"}, Rows.Select(Function(r) r.Cells("Nuklid").Value.ToString).OrderBy(Function(s) s))
               ' Co-60's 1.3325 line at 99.98 % has Energie and Prozent in bold. For Cs-137 only
               ' HWZDays is bold, and Energie is not.
               Dim oTop As UltraGridRow = Rows.First(Function(r) CDbl(r.Cells("Energie").Value) = 1.3325)
               Assert.Equal(99.98, CDbl(oTop.Cells("Prozent").Value), 6)
               Assert.Equal(DefaultableBoolean.True, oTop.Cells("Energie").Appearance.FontData.Bold)
               Assert.Equal(DefaultableBoolean.True, oTop.Cells("Prozent").Appearance.FontData.Bold)
               Dim oCs As UltraGridRow = Rows.First(Function(r) r.Cells("Nuklid").Value.ToString = "Cs-137")
               Assert.Equal(DefaultableBoolean.True, oCs.Cells("HWZDays").Appearance.FontData.Bold)
               Assert.NotEqual(DefaultableBoolean.True, oCs.Cells("Energie").Appearance.FontData.Bold)
           End Sub)
    End Sub

    ''' <summary>Beta is searched by EMaximal; an upper bound of 0 leaves it open.</summary>
    <Fact>
    Public Sub BetaAndAlphaSearchTheirTables()
        UI(Sub()
               Search(1, "0.5", "0")
               Assert.Equal({"Cs-137", "I-131", "Sr-90", "Y-90"}, Rows.Select(Function(r) r.Cells("Nuklid").Value.ToString).OrderBy(Function(s) s))
               ' Y-90's 2.2801 is found well above 0.5 because the upper bound is open.
               Assert.Contains(Rows, Function(r) CDbl(r.Cells("Energie").Value) = 2.2801)

               ' Bounds of 0 and 0 find nothing, while a lower bound of 5 with the upper bound
               ' left at 0 finds Po-210 alone.
               Search(0, "0", "0")
               Assert.Equal("gefunden: 0", oForm.lblFound.Text)
               Search(0, "5", "0")
               Assert.Equal("Po-210", Rows.Single.Cells("Nuklid").Value.ToString)
           End Sub)
    End Sub

    <Fact>
    Public Sub ResultIsExportedToXlsAndXlsx()
        UI(Sub() Search(2, "0.6", "1.5"))
        For Each sExt As String In {".xls", ".xlsx"}
            ' The extension of sSaveFile decides the format: .xls gives an HSSFWorkbook and .xlsx
            ' an XSSFWorkbook. The file is deleted first so that an older export cannot pass the
            ' checks.
            Dim sFile As String = Path.Combine(Path.GetTempPath, "SISySuche" & sExt)
            File.Delete(sFile)
            sSaveFile = sFile
            UI(Sub() Raise(oForm.btnExcel, "Click", EventArgs.Empty))
            Dim oBook As IWorkbook = WorkbookFactory.Create(sFile)
            Dim oSheet As ISheet = oBook.GetSheetAt(0)
            Assert.Equal(If(sExt = ".xls", "HSSFWorkbook", "XSSFWorkbook"), oBook.GetType.Name)
            Assert.Equal("Nuklid", oSheet.GetRow(0).GetCell(0).StringCellValue)
            ' LastRowNum is zero-based, so 3 means the header row plus the 3 hits. The energies in
            ' column 1 are sorted before they are compared.
            Assert.Equal(3, oSheet.LastRowNum)
            Assert.Equal({0.6617, 1.1732, 1.3325}, Enumerable.Range(1, 3).Select(Function(i) oSheet.GetRow(i).GetCell(1).NumericCellValue).OrderBy(Function(r) r))
            oBook.Close()
            File.Delete(sFile)
        Next
    End Sub

    ''' <summary>A right click on the main window's gamma grid exports its lines.</summary>
    <Fact>
    Public Sub MainGridRightClickExportsLines()
        Dim sFile As String = Path.Combine(Path.GetTempPath, "SISyGamma.xls")
        File.Delete(sFile)
        ShowNuclide("Co-60")
        sSaveFile = sFile
        ' A right-button MouseUp at 5,5 exports the Co-60 gamma grid to sSaveFile.
        UI(Sub() Raise(frmMain.grdGamma, "MouseUp", New MouseEventArgs(MouseButtons.Right, 1, 5, 5, 0)))
        Dim oBook As IWorkbook = WorkbookFactory.Create(sFile)
        Dim oSheet As ISheet = oBook.GetSheetAt(0)
        ' The sheet holds a header plus two lines. Here the energy sits in column 0 and the
        ' percentage in column 1, with 1.1732 first and 99.98 % in the second line.
        Assert.Equal(2, oSheet.LastRowNum)
        Assert.Equal(1.1732, oSheet.GetRow(1).GetCell(0).NumericCellValue)
        Assert.Equal(99.98, oSheet.GetRow(2).GetCell(1).NumericCellValue, 6)
        oBook.Close()
        File.Delete(sFile)
    End Sub

End Class
