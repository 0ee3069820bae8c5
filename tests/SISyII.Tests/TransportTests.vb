Imports System.Drawing
Imports System.Windows.Forms
Imports Infragistics.Win.UltraWinGrid

''' <summary>
''' The transport calculator, driven through its own controls on the shipped data.
''' </summary>
Public Class TransportTests

    ''' <summary>
    ''' The main window must be up before the calculator is opened.
    ''' </summary>
    Public Sub New()
        StartProgram()
    End Sub

    ''' <summary>
    ''' The nuclide and activity are set first, then the add picture's Click is raised through
    ''' OnClick, exactly as a user click would do.
    ''' </summary>
    Private Shared Sub Add(ByVal oForm As SISyII.frmTransportrechner, ByVal sNuclide As String, ByVal sActivity As String)
        oForm.cmbNuklid.Value = sNuclide
        oForm.txtAkt.Text = sActivity
        Raise(oForm.picAdd, "Click", EventArgs.Empty)
    End Sub

    ''' <summary>
    ''' Rows are found by nuclide name, not by index, because the grid sorts its rows. First throws
    ''' if the nuclide is missing, which fails the test.
    ''' </summary>
    Private Shared Function Cell(ByVal oForm As SISyII.frmTransportrechner, ByVal sNuclide As String, ByVal sKey As String) As Double
        Return CDbl(oForm.grdTransport.Rows.Cast(Of UltraGridRow).First(Function(r) r.Cells("Nuklid").Value.ToString = sNuclide).Cells(sKey).Value)
    End Function

    <Fact>
    Public Sub ShipmentOfTwoNuclides()
        UI(Sub()
               Dim oForm As New SISyII.frmTransportrechner
               oForm.Show()
               ' Only this test's messages are kept, so the count of two at the end is exact.
               lstMessages.Clear()
               ' A zero activity and then a zero mass are each refused with a message. The grid
               ' must stay empty.
               Add(oForm, "Co-60", "0")
               oForm.txtMasse.Text = "0"
               Raise(oForm.cmdCalc, "Click", EventArgs.Empty)
               ' DoEvents lets pending window messages run before the grid is checked.
               Application.DoEvents()
               Assert.Equal(0, oForm.grdTransport.Rows.Count)

               oForm.dteAktivitaet.Value = #1/1/2024#
               oForm.dteTransport.Value = #1/1/2025#
               ' The column headers take the new dates only when Leave is raised, so their
               ' captions then end with 01.01.24 and 01.01.25.
               Raise(oForm.dteAktivitaet, "Leave", EventArgs.Empty)
               Raise(oForm.dteTransport, "Leave", EventArgs.Empty)
               Assert.EndsWith("01.01.24", oForm.grdTransport.DisplayLayout.Bands(0).Columns(1).Header.Caption)
               Assert.EndsWith("01.01.25", oForm.grdTransport.DisplayLayout.Bands(0).Columns(2).Header.Caption)
               Add(oForm, "Co-60", "1E6")
               Add(oForm, "Cs-137", "2E9")
               oForm.txtMasse.Text = "1E3"
               Raise(oForm.cmdCalc, "Click", EventArgs.Empty)
               ' 366 days of decay: Co-60 (1925.38 d) keeps 0.87655, Cs-137 (10986.7 d) 0.97717.
               Assert.Equal(876549.6, Cell(oForm, "Co-60", "D2"), 0)
               ' VFG is the decayed activity over the SSV19 limit: 876549.6 / 1E5 = 8.765496.
               Assert.Equal(8.765496, Cell(oForm, "Co-60", "VFG"), 5)      ' SSV19 [2] 1E5 Bq
               ' VA1 is the decayed activity over A1: 876549.6 / 4E11 = 2.191374E-06.
               Assert.Equal(2.191374E-06, Cell(oForm, "Co-60", "VA1"), 11) ' A1 0.4 TBq
               ' Cs-137 keeps 2E9 × 0.97717 ≈ 1.9543E9 Bq, and over A2 that is 1.9543E9 / 6E11 ≈
               ' 0.0032572.
               Assert.Equal(0.003257246, Cell(oForm, "Cs-137", "VA2"), 8)  ' A2 0.6 TBq
               ' VB is 1.9543E9 / 1E4 ≈ 195434.7.
               Assert.Equal(195434.7, Cell(oForm, "Cs-137", "VB"), 0)      ' Befreit 1E4 Bq
               ' VBS divides by 10 Bq/g × 1000 g = 1E4 as well, so it equals VB here.
               Assert.Equal(195434.7, Cell(oForm, "Cs-137", "VBS"), 0)     ' 10 Bq/g, 1000 g
               ' The sum label is Co-60's 8.77 plus Cs-137's 195434.7, which gives 195443.5, shown
               ' in exponent format.
               Assert.Equal(Format(195443.5, "0.00E-00"), oForm.lblFG.Text)
               ' A sum above 1 is marked OrangeRed. The A2 sum stays far below 1, so its label
               ' keeps WhiteSmoke.
               Assert.Equal(Color.OrangeRed, oForm.lblFG.Appearance.BackColor)
               Assert.Equal(Color.WhiteSmoke, oForm.lblA2.Appearance.BackColor)

               ' Schweiz: the limit column holds CH-STSV17Num [9].
               oForm.optLand.CheckedIndex = 1
               ' The country option changes the limit column at once. Co-60 shows 100 for Schweiz
               ' and 1E5 again after switching back.
               Assert.Equal(100, Cell(oForm, "Co-60", "FG"))
               oForm.optLand.CheckedIndex = 0
               Assert.Equal(100000, Cell(oForm, "Co-60", "FG"))

               ' Exactly the two refusals from the zero inputs came up, in the order they were
               ' made.
               Assert.Equal(2, lstMessages.Count)
               Assert.Contains("Aktivität > 0", lstMessages(0))
               Assert.Contains("Masse > 0", lstMessages(1))
               oForm.Close()
           End Sub)
    End Sub

    <Fact>
    Public Sub SumsAboveOneAreMarked()
        UI(Sub()
               Dim oForm As New SISyII.frmTransportrechner
               oForm.Show()
               ' Same dates, no decay: A2 sum 3E11/4E11 + 4E11/6E11 = 1.42, A1 sum 0.75 + 0.2 = 0.95.
               Add(oForm, "Co-60", "3E11")
               Add(oForm, "Cs-137", "4E11")
               Raise(oForm.cmdCalc, "Click", EventArgs.Empty)
               Assert.Equal(Format(1.4167, "0.00E-00"), oForm.lblA2.Text)
               ' Only the A2 sum of 1.42 is marked. The A1 sum of 0.95 keeps WhiteSmoke, so the
               ' mark starts above 1.
               Assert.Equal(Color.OrangeRed, oForm.lblA2.Appearance.BackColor)
               Assert.Equal(Format(0.95, "0.00E-00"), oForm.lblA1.Text)
               Assert.Equal(Color.WhiteSmoke, oForm.lblA1.Appearance.BackColor)
               oForm.Close()
           End Sub)
    End Sub

    <Fact>
    Public Sub RemoveInSortedGridRemovesThatNuclide()
        UI(Sub()
               Dim oForm As New SISyII.frmTransportrechner
               oForm.Show()
               ' The grid sorts by Nuklid, so Co-60 is its first row but the table's second.
               Add(oForm, "I-131", "1E6")
               Add(oForm, "Co-60", "1E6")
               Add(oForm, "Tc-99m", "1E6")
               ' Activating the sorted grid's first row puts that row's nuclide into cmbNuklid.
               ' Removal then acts on that nuclide and not on the first entry in adding order.
               oForm.grdTransport.Rows(0).Activate()
               Assert.Equal("Co-60", oForm.cmbNuklid.Value)
               Raise(oForm.picRemove, "Click", EventArgs.Empty)
               Dim lstLeft As List(Of String) = oForm.grdTransport.Rows.Cast(Of UltraGridRow).Select(Function(r) r.Cells("Nuklid").Value.ToString).ToList
               ' The rows left are read in grid order, which is sorted by name.
               Assert.Equal({"I-131", "Tc-99m"}, lstLeft)
               oForm.Close()
           End Sub)
    End Sub

End Class
