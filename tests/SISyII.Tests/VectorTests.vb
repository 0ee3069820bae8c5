Imports System.IO
Imports System.Windows.Forms
Imports Infragistics.Win.UltraWinGrid
Imports JALSANIXUtil

''' <summary>
''' The nuclide vector dialogs (frmNVCalc, frmNVInit, frmNVNew), driven through their own controls. Tests that
''' save work on a temp copy of the shipped vector file.
''' </summary>
Public Class VectorTests

    ''' <summary>
    ''' The main window must be shown first, because its FillDataTable reads back what was saved.
    ''' </summary>
    Public Sub New()
        StartProgram()
    End Sub

    ''' <summary>Runs oAction with cnVektor pointed at a temp copy of SISyVektor.mdb, then points it back.</summary>
    Private Shared Sub OnVectorCopy(ByVal oAction As Action)
        ' The old connection string is kept so the shipped vector file is connected again
        ' afterwards.
        Dim sOld As String = cnVektor.ConnectionString
        Dim sCopy As String = Path.Combine(Path.GetTempPath(), "SISyVektorTest.mdb")
        ' Overwrite is on, so a copy left from an earlier run is replaced.
        File.Copy(Setting.AppData & "SISyVektor.mdb", sCopy, True)
        ' The connection is switched on the UI thread, where the forms use it. oAction itself runs
        ' on the calling thread, so callers wrap their own UI call.
        UI(Sub()
               cnVektor.Close()
               cnVektor.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & sCopy & ";"
               cnVektor.Open()
           End Sub)
        ' Finally reconnects the original file and deletes the copy even when an assertion in
        ' oAction fails.
        Try
            oAction()
        Finally
            UI(Sub()
                   cnVektor.Close()
                   cnVektor.ConnectionString = sOld
                   cnVektor.Open()
               End Sub)
            File.Delete(sCopy)
        End Try
    End Sub

    Private Shared Function Nuclides(ByVal oGrid As UltraGrid) As String
        ' The names are sorted before joining, so the comparison does not depend on how the grid
        ' orders its rows.
        Return String.Join(" ", oGrid.Rows.Cast(Of UltraGridRow).Select(Function(r) r.Cells("Nuklid").Value.ToString).OrderBy(Function(s) s))
    End Function

    Private Shared Function GridRow(ByVal oGrid As UltraGrid, ByVal sNuclide As String) As UltraGridRow
        ' First throws when the nuclide is not in the grid, which fails the test.
        Return oGrid.Rows.Cast(Of UltraGridRow).First(Function(r) r.Cells("Nuklid").Value.ToString = sNuclide)
    End Function

    ''' <summary>Add, share, remove, normalise, save (refused without key), reopen.</summary>
    <Fact>
    Public Sub EditorChangesAreSavedAndReread()
        OnVectorCopy(Sub()
                         ' Messages are checked with Contains, so clearing stops text from earlier
                         ' tests being matched.
                         lstMessages.Clear()
                         UI(Sub()
                                Using oForm As New frmNVInit
                                    oForm.Show()
                                    oForm.txtSearch.Text = "I-1"
                                    ' The search text "I-1" is added through picAdd. The message
                                    ' below names I-131 as the nuclide that arrived without a
                                    ' share.
                                    Raise(oForm.picAdd, "Click", EventArgs.Empty)
                                    Raise(oForm.btnNormalize, "Click", EventArgs.Empty)
                                    Assert.Contains("Geben Sie zu I-131 einen Anteil ein.", lstMessages)

                                    ' A share is entered as the form expects it: the Anteil cell
                                    ' is activated, edit mode starts, text goes into txtAnteil,
                                    ' and Enter is raised through OnKeyDown.
                                    Dim EnterShare = Sub(sShare As String)
                                                         oForm.grdVektor.ActiveCell = GridRow(oForm.grdVektor, "I-131").Cells("Anteil")
                                                         oForm.grdVektor.PerformAction(UltraGridAction.EnterEditMode)
                                                         oForm.txtAnteil.Text = sShare
                                                         Raise(oForm.txtAnteil, "KeyDown", New KeyEventArgs(Keys.Enter))
                                                     End Sub
                                    ' A sum above 100 is shown with an exponent and refused.
                                    EnterShare("150")
                                    ' A key nuclide is set, so the only reason for refusing this
                                    ' save is the sum.
                                    oForm.cmbKey.Value = "Co-60"
                                    Raise(oForm.btnSave, "Click", EventArgs.Empty)
                                    Assert.Contains("Die Summe der Anteile muss 1 sein.", lstMessages)
                                    EnterShare("0.2")
                                    oForm.grdVektor.ActiveRow = GridRow(oForm.grdVektor, "Cs-137")
                                    ' Cs-137 is chosen as the active row, so picRemove removes it
                                    ' whatever its position in the grid.
                                    Raise(oForm.picRemove, "Click", EventArgs.Empty)
                                    Raise(oForm.btnNormalize, "Click", EventArgs.Empty)
                                    ' After removal and normalising, the shares sum to 1 and the
                                    ' label shows it with three decimals.
                                    Assert.Equal("1.000", oForm.lblS.Text)

                                    ' SelectedIndex -1 clears the key nuclide, so the save is
                                    ' refused for that reason alone.
                                    oForm.cmbKey.SelectedIndex = -1
                                    Raise(oForm.btnSave, "Click", EventArgs.Empty)
                                    Assert.Contains("Sie müssen ein Schlüsselnuklid angeben.", lstMessages)
                                    oForm.cmbKey.Value = "Co-60"
                                    Raise(oForm.btnSave, "Click", EventArgs.Empty)
                                    oForm.Close()
                                End Using
                                ' A fresh form reads the vector back from the copy and shows what
                                ' the last save wrote.
                                Using oForm As New frmNVInit
                                    oForm.Show()
                                    Assert.Equal("Co-60 I-131 Sr-90", Nuclides(oForm.grdVektor))
                                    ' I-131 had 0.2 of a total of 0.9 before normalising, so it is
                                    ' now 0.2 / 0.9 ≈ 0.222222, checked to 6 decimals.
                                    Assert.Equal(0.2 / 0.9, CDbl(GridRow(oForm.grdVektor, "I-131").Cells("Anteil").Value), 6)
                                    oForm.Close()
                                End Using
                            End Sub)
                     End Sub)
    End Sub

    ''' <summary>
    ''' This must run on the UI thread, and both callers call it inside UI. VRecNr is read after
    ''' Close but before End Using disposes the form.
    ''' </summary>
    Private Shared Function NewVector(ByVal sName As String) As Integer
        Using oForm As New frmNVNew
            oForm.Show()
            oForm.txtName.Text = sName
            Raise(oForm.btnSave, "Click", EventArgs.Empty)
            oForm.Close()
            Return oForm.VRecNr
        End Using
    End Function

    ''' <summary>"Neu" refuses a name that exists and copies another vector with its shares.</summary>
    <Fact>
    Public Sub NewVectorRefusesExistingNameAndCopies()
        OnVectorCopy(Sub()
                         lstMessages.Clear()
                         UI(Sub()
                                Using oForm As New frmNVNew
                                    oForm.Show()
                                    oForm.txtName.Text = "Beispiel KKW"
                                    ' An existing name is refused, and the message proves it.
                                    Raise(oForm.btnSave, "Click", EventArgs.Empty)
                                    Assert.Contains("Die Bezeichnung existiert bereits.", lstMessages)

                                    ' With optCopy the new vector takes the key nuclide and the
                                    ' three share rows of the vector it copies.
                                    oForm.optCopy.Checked = True
                                    oForm.txtName.Text = "Kopie"
                                    Raise(oForm.btnSave, "Click", EventArgs.Empty)
                                    ' The new record's number goes straight into the SQL text.
                                    Dim dtCopy As DataTable = frmMain.FillDataTable("select Leitnuklid, Bezug from Vektoren where Nr = " & oForm.VRecNr, cnVektor)
                                    Assert.Equal("Co-60", dtCopy.Rows(0)("Leitnuklid").ToString)
                                    Assert.Equal(3, frmMain.FillDataTable("select * from Anteile where VNr = " & oForm.VRecNr, cnVektor).Rows.Count)
                                    oForm.Close()
                                End Using
                                ' A new vector has no shares yet: the calculator shows it empty.
                                Dim lEmpty As Integer = NewVector("Leer")
                                Using oForm As New frmNVCalc
                                    oForm.Show()
                                    ' A vector with no share rows gives an empty inventory grid
                                    ' instead of an error.
                                    oForm.cmbVektor.Value = lEmpty
                                    Assert.Equal(0, oForm.grdInventar.Rows.Count)
                                    oForm.Close()
                                End Using
                                ' With no vector at all the first one can be made.
                                Basics.ExecuteQueryOLEDB(cnVektor, "delete from Vektoren")
                                ' Creating a vector must also work when the Vektoren table is
                                ' empty, and it returns a positive record number.
                                Assert.True(NewVector("Erster") > 0)
                            End Sub)
                     End Sub)
    End Sub

    ''' <summary>A total activity is split by the vector shares, so the measurement column sums to it.</summary>
    <Fact>
    Public Sub TotalActivitySumsToTheEnteredTotal()
        ' This works on the shipped file itself. No save is raised here.
        UI(Sub()
               Using oForm As New frmNVCalc
                   oForm.Show()
                   oForm.dteMessung.Value = #6/1/2025#
                   oForm.dteZiel.Value = #1/1/2030#
                   ' With "Gesamt" the entered 1000 is the total of all nuclides. Each row gets
                   ' its share of it, so the measurement column sums back to 1000 within 6
                   ' decimals.
                   oForm.cmbNucAct.Value = "Gesamt"
                   oForm.txtAct.Text = "1000"
                   Raise(oForm.btnCalculate, "Click", EventArgs.Empty)
                   Assert.Equal(1000.0, oForm.grdInventar.Rows.Cast(Of UltraGridRow).Sum(Function(r) CDbl(r.Cells("AktMessung").Value)), 6)
                   oForm.Close()
               End Using
           End Sub)
    End Sub

    ''' <summary>The grid is sorted by share: removing its first row removes that nuclide.</summary>
    <Fact>
    Public Sub RowRemoveTakesTheChosenRowOfTheSortedGrid()
        UI(Sub()
               Using oForm As New frmNVInit
                   oForm.Show()
                   ' The grid is sorted by share, so its first row is Sr-90, not the first stored
                   ' nuclide.
                   oForm.grdVektor.ActiveRow = oForm.grdVektor.Rows(0)
                   Assert.Equal("Sr-90", oForm.grdVektor.ActiveRow.Cells("Nuklid").Value.ToString)
                   ' Only Sr-90 goes, which leaves Co-60 and Cs-137.
                   Raise(oForm.picRemove, "Click", EventArgs.Empty)
                   Assert.Equal("Co-60 Cs-137", Nuclides(oForm.grdVektor))
                   oForm.Close()
               End Using
           End Sub)
    End Sub

End Class
