Imports System.IO
Imports System.Windows.Forms
Imports Infragistics.Win.UltraWinGrid
Imports JALSANIXUtil

''' <summary>
''' The main window, driven through its own controls on the shipped data.
''' </summary>
Public Class MainFormTests

    ''' <summary>
    ''' xUnit makes a new instance for every test, so StartProgram runs before each one.
    ''' </summary>
    Public Sub New()
        StartProgram()
    End Sub

    ''' <summary>
    ''' Wert returns column lCol of the dtDaten row with ID lID as text. Column 3 holds the value
    ''' and column 4 the accompanying text, such as the unit "a" of ID 104. Select(...)(0) throws
    ''' when no row has that ID.
    ''' </summary>
    Private Shared Function Wert(ByVal lID As Integer, Optional ByVal lCol As Integer = 3) As String
        Return dtDaten.Select("ID = " & lID)(0)(lCol).ToString
    End Function

    <Fact>
    Public Sub StartShowsElementsPcAndClock()
        UI(Sub()
               ' Right after start the window shows at least 13 element rows and the machine name
               ' in the status bar, and the clock timer is running.
               Assert.True(frmMain.grdElemente.Rows.Count >= 13)
               Assert.Equal(Environment.MachineName, frmMain.TslblComputer.Text)
               Assert.True(frmMain.Tmr.Enabled)
           End Sub)
        ' The pause gives Tmr time to tick, so the clock label holds an hh:mm:ss time when it is
        ' checked.
        Threading.Thread.Sleep(1500)
        UI(Sub() Assert.Matches("^\d\d:\d\d:\d\d$", frmMain.TslblTime.Text))
    End Sub

    <Fact>
    Public Sub SearchBoxShowsNuclideData()
        ' Co-60 fills the data rows with 27 at ID 101, "Beta -" at 103 and 5.2714 a at 104. It
        ' also selects mass 60 in grdMasse, and the gamma caption counts its two lines.
        ShowNuclide("Co-60")
        UI(Sub()
               Assert.Equal("Co-60", sNuclideShowed)
               Assert.Equal("60", frmMain.grdMasse.Selected.Rows(0).Cells("Masse").Value.ToString)
               Assert.Equal("27", Wert(101))
               Assert.Equal("Beta -", Wert(103))
               Assert.Equal("5.2714", Wert(104))
               Assert.Equal("a", Wert(104, 4))
               Assert.NotEqual("", Wert(202))
               Assert.NotEqual("", Wert(252))
               Assert.NotEqual("", Wert(292))
               Assert.Equal("Cobalt", Wert(301, 4))
               Assert.Equal("Gamma  (2 Einträge)", frmMain.grdGamma.Text)
               Assert.NotNull(frmMain.picZerfall.Image)
           End Sub)

        ShowNuclide("Tc-99m")
        UI(Sub() Assert.Equal("Tc-99m", sNuclideShowed))

        ' An unknown name changes nothing: txtSuche.Tag and the data still belong to Tc-99m, whose
        ' value at ID 101 is 43.
        ShowNuclide("Xx-1")
        UI(Sub()
               Assert.Equal("Tc-99m", frmMain.txtSuche.Tag.ToString)
               Assert.Equal("43", Wert(101))
           End Sub)
    End Sub

    <Fact>
    Public Sub ElementThenMassShowsNuclide()
        UI(Sub()
               ' Selecting element Cs fills grdMasse. Selecting mass 137 then shows Cs-137 and
               ' writes it into the search box.
               Dim oElement As UltraGridRow = frmMain.grdElemente.Rows.Cast(Of UltraGridRow).First(Function(r) r.Cells("S").Value.ToString = "Cs")
               oElement.Selected = True
               Dim oMass As UltraGridRow = frmMain.grdMasse.Rows.Cast(Of UltraGridRow).First(Function(r) r.Cells("Masse").Value.ToString = "137")
               oMass.Selected = True
               Assert.Equal("Cs-137", sNuclideShowed)
               Assert.Equal("Cs-137", frmMain.txtSuche.Text)
               ' No element selected: the mass list stays empty.
               frmMain.grdElemente.Selected.Rows.Clear()
               Assert.Equal(0, frmMain.grdMasse.Rows.Count)
               ' Cs is selected again, so the window is left with an element chosen.
               oElement.Selected = True
           End Sub)
    End Sub

    <Fact>
    Public Sub GroupsAreNamedAndKeepTheirState()
        UI(Sub()
               ' Collapsing and expanding the Physik group row writes bExpandPhysik at once, and
               ' the row ends expanded.
               Dim oPhysik As UltraGridRow = frmMain.grdData.Rows.Cast(Of UltraGridRow).First(Function(r) r.IsGroupByRow AndAlso r.Description = "Physik")
               oPhysik.Expanded = False
               Assert.False(Global.SISyII.My.Settings.bExpandPhysik)
               oPhysik.Expanded = True
               Assert.True(Global.SISyII.My.Settings.bExpandPhysik)
               Assert.Contains(frmMain.grdData.Rows.Cast(Of UltraGridRow), Function(r) r.IsGroupByRow AndAlso r.Description = "Grenzwerte Transport")
           End Sub)
    End Sub

    ''' <summary>Eu-150's two shipped forms: a pick in each group's drop-down refills that group's limits.</summary>
    <Fact>
    Public Sub FormPickRefillsItsLimits()
        ShowNuclide("Eu-150")
        UI(Sub()
               ' The form and one limit of each group: German specific limit, Swiss CA, transport A1.
               Dim Shown = Function() {Wert(201), Wert(203), Wert(254), Wert(291), Wert(292)}
               Dim PickForm = Sub(lID As Integer, lIndex As Integer)
                                  ' The grid's top level holds group rows, so the row with that ID
                                  ' is searched among their children. ShowValueList is then called
                                  ' on its Wert cell, and the ListBox it places in
                                  ' grdData.Controls must offer Eu-150's two forms.
                                  Dim oRow As UltraGridRow = frmMain.grdData.Rows.Cast(Of UltraGridGroupByRow).SelectMany(Function(g) g.Rows.Cast(Of UltraGridRow)).First(Function(r) CInt(r.Cells("ID").Value) = lID)
                                  frmMain.grdData.ActiveRow = oRow
                                  CallPrivate(frmMain.grdData, "ShowValueList", oRow.Cells("Wert"))
                                  Dim oList As ListBox = frmMain.grdData.Controls.OfType(Of ListBox).First()
                                  Assert.Equal(2, oList.Items.Count)
                                  oList.SelectedIndex = lIndex
                                  ' Enter on the list commits the pick, as a user would.
                                  Raise(oList, "KeyDown", New KeyEventArgs(Keys.Enter))
                              End Sub
               ' Form 0 is the 12,6 h one and form 1 the 34,2 a one. The picks in rows 201, 251
               ' and 291 change all five shown values, and switching back to form 0 restores the
               ' first values exactly.
               Assert.Equal({"12,6 h", "1.0E+03", "3.0E+04", "long lived", "7.0E-01"}, Shown())
               For Each lID As Integer In {201, 251, 291} : PickForm(lID, 1) : Next
               Assert.Equal({"34,2 a", "1.0E-01", "2.0E+02", "short lived", "2.0E+00"}, Shown())
               For Each lID As Integer In {201, 251, 291} : PickForm(lID, 0) : Next
               Assert.Equal({"12,6 h", "1.0E+03", "3.0E+04", "long lived", "7.0E-01"}, Shown())
           End Sub)
    End Sub

    <Fact>
    Public Sub EnergyLinesAreCountedInCaptions()
        ShowNuclide("Cs-137")
        UI(Sub()
               ' Each caption counts the rows of its grid: Cs-137 has two beta lines and no alpha
               ' line.
               Assert.Equal("Beta  (2 Einträge)", frmMain.grdBeta.Text)
               Assert.Equal("Alpha  (0 Einträge)", frmMain.grdAlpha.Text)
           End Sub)
        ShowNuclide("Po-210")
        UI(Sub()
               Assert.Equal("Alpha  (2 Einträge)", frmMain.grdAlpha.Text)
               ' Of Po-210's two alpha lines, only the second has a bold value cell; the first
               ' stays at Default.
               Assert.Equal({"Default", "True"}, frmMain.grdAlpha.Rows.Cast(Of UltraGridRow).Select(Function(r) r.Cells(1).Appearance.FontData.Bold.ToString))
           End Sub)
    End Sub

    <Fact>
    Public Sub FavouriteIsAddedPickedAndRemoved()
        ShowNuclide("I-131")
        ' Adding writes I-131 both to sFavXML and to xSISyFav.xml under Setting.AppData.
        UI(Sub() Raise(frmMain.picFavAdd, "Click", EventArgs.Empty))
        Assert.Contains("I-131", File.ReadAllText(sFavXML))
        Assert.Contains("I-131", File.ReadAllText(Setting.AppData & "xSISyFav.xml"))

        ShowNuclide("Co-60")
        UI(Sub()
               ' Choosing I-131 in cmbFavoriten shows it even though Co-60 was on screen.
               ' picFavRemove then drops it from sFavXML.
               frmMain.cmbFavoriten.SelectedIndex = frmMain.cmbFavoriten.FindString("I-131")
               Assert.Equal("I-131", sNuclideShowed)
               Raise(frmMain.picFavRemove, "Click", EventArgs.Empty)
           End Sub)
        Assert.DoesNotContain("I-131", File.ReadAllText(sFavXML))
    End Sub

    <Fact>
    Public Sub CloseIsRefusedWhenNotConfirmed()
        ' No answers the closing question, and Finally sets OK back for the other tests.
        eAnswer = DialogResult.No
        Try
            UI(Sub()
                   ' FormClosing is raised directly with UserClosing. After asking "SISy wirklich
                   ' beenden ?", the handler must set Cancel.
                   Dim e As New FormClosingEventArgs(CloseReason.UserClosing, False)
                   Raise(frmMain, "FormClosing", e)
                   Assert.True(e.Cancel)
               End Sub)
            Assert.Contains("SISy wirklich beenden ?", lstMessages)
        Finally
            eAnswer = DialogResult.OK
        End Try
    End Sub

    ''' <summary>Help, the coming-soon item and the test label answer with their messages.</summary>
    <Fact>
    Public Sub HelpComingSoonAndTestLabelShowTheirMessages()
        ' Cleared first, so the three checks can only match messages from these clicks.
        lstMessages.Clear()
        UI(Sub()
               Raise(frmMain.tsmiHelp, "Click", EventArgs.Empty)
               Raise(frmMain.TsmiUranberechnung, "Click", EventArgs.Empty)
               Raise(frmMain.lblTest, "Click", EventArgs.Empty)
           End Sub)
        Assert.Contains(lstMessages, Function(s) s.StartsWith("Nuklid suchen") AndAlso s.Contains("Menü Unterstützung: Übersetzungen"))
        Assert.Contains(lstMessages, Function(s) s.Contains("per Update zur Verfügung"))
        Assert.Contains(lstMessages, Function(s) s.StartsWith("Testmodus"))
    End Sub

    ''' <summary>ClearData empties the branch text of both daughter rows.</summary>
    <Fact>
    Public Sub DaughterBranchTextFollowsTheNuclide()
        ' Cs-137 gives Ba-137m at ID 108, with a branch text starting "94.", and a second branch
        ' text at 109. Co-60, shown next, has Ni-60 and an empty text at 109.
        ShowNuclide("Cs-137")
        UI(Sub()
               Assert.Equal("Ba-137m", Wert(108))
               Assert.StartsWith("94.", Wert(108, 4))
               Assert.NotEqual("", Wert(109, 4))
           End Sub)
        ShowNuclide("Co-60")
        UI(Sub()
               Assert.Equal("Ni-60", Wert(108))
               Assert.Equal("", Wert(109, 4))
           End Sub)
    End Sub

End Class
