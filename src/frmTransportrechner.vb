' Computes, for nuclides entered with an activity at one date, the value at a transport date and
' its ratio to up to five limits, sums each ratio over all rows and highlights totals above 1.
' ReadTables loads limits into dtTNuklide for cmbNuklid and builds the empty dtTGrid behind
' grdTransport; RowAdd and RowRemove move a nuclide's limits into or out of dtTGrid. CalcTotal
' fills the ratio columns and six labels, and edits to dates, activity, mass or optLand call
' CalcClear to blank them. RowSelectGrid and RowSelectCombo keep the combo, the active row and
' txtAkt on one nuclide, with bActEdit setting the copy direction.
Option Strict Off

Public Class frmTransportrechner
    ''' <summary>
    ''' dtTNuklide holds one row per nuclide from the query in ReadTables and feeds cmbNuklid;
    ''' dtTGrid holds the nuclides the user added and is the data source of grdTransport, so writes
    ''' to its rows show in the grid.
    ''' </summary>
    Private dtTNuklide As New DataTable, dtTGrid As New DataTable
    Private oCalcRow As Infragistics.Win.UltraWinGrid.UltraGridRow
    ''' <summary>
    ''' True after the user changed txtAkt by typing or scrolling; RowAdd and RowSelectGrid then
    ''' write txtAkt into the row's D1 instead of loading D1 into txtAkt, and reset the flag to
    ''' False.
    ''' </summary>
    Private bActEdit As Boolean = False

    ''' <summary>
    ''' Blanks the six result labels and nulls each row's computed columns in dtTGrid, so results
    ''' from an earlier CalcTotal cannot be read against changed inputs. Input columns (Nuklid, D1,
    ''' the limits, HWZ) are left untouched.
    ''' </summary>
    Private Sub CalcClear()
        With lblAkt
            .Text = ""
            .Appearance.BackColor = Color.WhiteSmoke
            .Appearance.ForeColor = Color.Black
        End With
        With lblFG
            .Text = ""
            .Appearance.BackColor = Color.WhiteSmoke
            .Appearance.ForeColor = Color.Black
        End With
        With lblA1
            .Text = ""
            .Appearance.BackColor = Color.WhiteSmoke
            .Appearance.ForeColor = Color.Black
        End With
        With lblA2
            .Text = ""
            .Appearance.BackColor = Color.WhiteSmoke
            .Appearance.ForeColor = Color.Black
        End With
        With lblB
            .Text = ""
            .Appearance.BackColor = Color.WhiteSmoke
            .Appearance.ForeColor = Color.Black
        End With
        With lblBS
            .Text = ""
            .Appearance.BackColor = Color.WhiteSmoke
            .Appearance.ForeColor = Color.Black
        End With

        ' The labels are reset even when there is no grid table.
        If IsNothing(dtTGrid) Then Return
        For Each Row As DataRow In dtTGrid.Rows
            ' D2 is nulled too, because it depends on both dates and is recomputed by CalcTotal.
            Row("D2") = DBNull.Value : Row("VFG") = DBNull.Value
            Row("VA1") = DBNull.Value : Row("VA2") = DBNull.Value
            Row("VB") = DBNull.Value : Row("VBS") = DBNull.Value
            grdTransport.Rows.Refresh(Infragistics.Win.UltraWinGrid.RefreshRow.RefreshDisplay)
        Next
    End Sub
    ''' <summary>
    ''' Validates both dates and the mass, then walks every grid row: the value from CalcActivity is
    ''' written to D2 and divided by each limit that is present, and the per-row values are summed
    ''' into the labels. A limit cell holding DBNull leaves its ratio cell null and adds nothing to
    ''' that total.
    ''' </summary>
    Private Function CalcTotal() As Boolean
        Dim D1, D2, HWZ, FG, VFG, Masse, VA1, VA2, VB, VBS As Double, iError As Integer, dDat0, dDat1 As DateTime, iLoop As Integer
        Dim sAnfrage As String = ""

        CalcTotal = False
        D2 = 0 : VFG = 0 : VA1 = 0 : VA2 = 0 : VB = 0 : VBS = 0
        ' Clearing first matters: the summing below reads the ratio cells back, so a ratio left
        ' from a previous run for a row whose limit is now null (FG after an optLand switch) would
        ' otherwise be added again.
        CalcClear()

        If Not IsDate(dteAktivitaet.Value) Then
            sAnfrage = "Geben Sie ein gültiges Aktivitätsdatum ein !"
            JALSANIXUtil.MessageBoxEx.Show(sAnfrage, "Berechnen nicht möglich", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Function
        End If

        If Not IsDate(dteTransport.Value) Then
            sAnfrage = "Geben Sie ein gültiges Transportdatum ein !"
            JALSANIXUtil.MessageBoxEx.Show(sAnfrage, "Berechnen nicht möglich", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Function
        End If

        dDat0 = Convert.ToDateTime(dteAktivitaet.Value) : dDat1 = Convert.ToDateTime(dteTransport.Value)
        ' The mass is in grams. In the loop, FG is reused as the divisor for every limit.
        Masse = Me.GetTextBoxValue(txtMasse)
        ' Only zero is rejected here; this guards the division by Masse in the BS ratio.
        If Masse = 0 Then
            sAnfrage = "Geben Sie eine Masse > 0 ein !"
            JALSANIXUtil.MessageBoxEx.Show(sAnfrage, "Berechnen nicht möglich", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Function
        End If

        For iLoop = 0 To grdTransport.Rows.Count - 1
            With grdTransport.Rows
                ' Cells are read through the grid rows, so the loop follows the grid's displayed
                ' order; the sums do not depend on that order.
                D1 = .Item(iLoop).Cells("D1").Value
                HWZ = .Item(iLoop).Cells("HWZ").Value
                ' The result of CalcActivity for the two dates, HWZ and the entered D1 replaces
                ' D1, so every ratio below uses the value stored in D2, the column captioned with
                ' the transport date.
                FG = JALSANIXUtil.Basics.CalcActivity(dDat0, dDat1, HWZ, D1, True, iError)
                D1 = FG : .Item(iLoop).Cells("D2").Value = D1

                If Not .Item(iLoop).Cells("FG").Value Is DBNull.Value Then
                    FG = .Item(iLoop).Cells("FG").Value
                    .Item(iLoop).Cells("VFG").Value = D1 / FG
                End If

                If Not .Item(iLoop).Cells("A1").Value Is DBNull.Value Then
                    ' Multiplying by 1000^4 = 1e12 turns the TBq limit into Bq before dividing.
                    ' Example: D2 = 2e12 Bq and A1 = 1 TBq give FG = 1e12 and VA1 = 2.
                    FG = .Item(iLoop).Cells("A1").Value * 1000 ^ 4  '[TBq]
                    .Item(iLoop).Cells("VA1").Value = D1 / FG
                End If

                If Not .Item(iLoop).Cells("A2").Value Is DBNull.Value Then
                    FG = .Item(iLoop).Cells("A2").Value * 1000 ^ 4  '[TBq]
                    .Item(iLoop).Cells("VA2").Value = D1 / FG
                End If

                If Not .Item(iLoop).Cells("B").Value Is DBNull.Value Then
                    FG = .Item(iLoop).Cells("B").Value
                    .Item(iLoop).Cells("VB").Value = D1 / FG
                End If

                If Not .Item(iLoop).Cells("BS").Value Is DBNull.Value Then
                    FG = .Item(iLoop).Cells("BS").Value
                    ' The activity is divided by the mass first, then by BS: 1e6 Bq in 1000 g
                    ' against BS = 10 gives 1e6 / 1000 / 10 = 100.
                    .Item(iLoop).Cells("VBS").Value = D1 / Masse / FG
                End If

                ' Sums are taken from the cells just written; null cells are skipped, so a nuclide
                ' lacking a limit counts as zero for that total.
                If Not .Item(iLoop).Cells("D2").Value Is DBNull.Value Then D2 = D2 + .Item(iLoop).Cells("D2").Value
                If Not .Item(iLoop).Cells("VFG").Value Is DBNull.Value Then VFG = VFG + .Item(iLoop).Cells("VFG").Value
                If Not .Item(iLoop).Cells("VA1").Value Is DBNull.Value Then VA1 = VA1 + .Item(iLoop).Cells("VA1").Value
                If Not .Item(iLoop).Cells("VA2").Value Is DBNull.Value Then VA2 = VA2 + .Item(iLoop).Cells("VA2").Value
                If Not .Item(iLoop).Cells("VB").Value Is DBNull.Value Then VB = VB + .Item(iLoop).Cells("VB").Value
                If Not .Item(iLoop).Cells("VBS").Value Is DBNull.Value Then VBS = VBS + .Item(iLoop).Cells("VBS").Value
                .Refresh(Infragistics.Win.UltraWinGrid.RefreshRow.RefreshDisplay)
            End With
        Next

        ' Totals are shown in scientific notation with two decimals, e.g. 0.0123 appears as
        ' 1.23E-02.
        lblAkt.Text = Format(D2, "0.00E-00") : lblFG.Text = Format(VFG, "0.00E-00")
        lblA1.Text = Format(VA1, "0.00E-00") : lblA2.Text = Format(VA2, "0.00E-00")
        lblB.Text = Format(VB, "0.00E-00") : lblBS.Text = Format(VBS, "0.00E-00")

        ' Each total above 1 is highlighted; a total of exactly 1 keeps the neutral colours set by
        ' CalcClear.
        If VFG > 1 Then
            With lblFG.Appearance
                .BackColor = Color.OrangeRed
                .ForeColor = Color.Yellow
            End With
        End If
        If VA1 > 1 Then
            With lblA1.Appearance
                .BackColor = Color.OrangeRed
                .ForeColor = Color.Yellow
            End With
        End If
        If VA2 > 1 Then
            With lblA2.Appearance
                .BackColor = Color.OrangeRed
                .ForeColor = Color.Yellow
            End With
        End If
        If VB > 1 Then
            With lblB.Appearance
                .BackColor = Color.OrangeRed
                .ForeColor = Color.Yellow
            End With
        End If
        If VBS > 1 Then
            With lblBS.Appearance
                .BackColor = Color.OrangeRed
                .ForeColor = Color.Yellow
            End With
        End If
    End Function
    ''' <summary>
    ''' Warns when optLand has any index other than 0 and the row's FGC limit is empty; a DBNull
    ''' value also yields an empty string from ToString. With index 0, the FGD column is in use and
    ''' no check is made.
    ''' </summary>
    Private Sub CheckLA(ByVal oRow As DataRow)
        Dim sAnfrage As String

        If Me.optLand.CheckedIndex = 0 Then Exit Sub
        If oRow("FGC").ToString = "" Then
            sAnfrage = "Zu " & oRow("Nuklid").ToString & " ist kein LA bekannt"
            JALSANIXUtil.MessageBoxEx.Show(sAnfrage, "ACHTUNG", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If
    End Sub
    Private Function GetTextBoxValue(ByVal oTextBox As Object) As Double
        Return JALSANIXUtil.Basics.CTextBoxToDouble(oTextBox)
    End Function
    ''' <summary>
    ''' Reloads the nuclide list and rebuilds dtTGrid from scratch, discarding any rows the user had
    ''' added.
    ''' </summary>
    Private Sub ReadTables()
        Dim sSQL As String = "", workCol As DataColumn

        If Not IsNothing(dtTNuklide) Then dtTNuklide.Clear()
        ' Only nuclides flagged AWert in both joined limit tables are kept. The three iif
        ' conditions keep, for Eu-150 and Np-236, only rows whose Art starts with 'long', and for
        ' names matching 'U-2%' only rows whose Art starts with 'medium' or 'all'; every other
        ' nuclide passes them unchanged.
        sSQL = "select distinct A.Nuklid, D.[1]+iif(len(D.[1v])>0,' ('+D.[1v]+')','') as DNuklid, " & _
               "C.[1]+iif(len(C.[1v])>0,' ('+C.[1v]+')','') as CNuklid, A.A1, A.A2, A.Befreit as B, " & _
               "A.BefreitSpez as BS, D.[2] as FGD, C.[9] as FGC, N.HWZDays as HWZ " & _
               "from ((IAEA19 as A left join SSV19 as D on A.Nuklid = D.[1]) " & _
               "left join [CH-STSV17Num] as C on A.Nuklid = C.[1]) left join Nuklide as N on A.Nuklid = N.Name " & _
               "where D.AWert = true and C.AWert = true " & _
               "and iif(A.Nuklid like 'Eu-150',iif(A.Art like 'long%',true,false),true) =true " & _
               "and iif(A.Nuklid like 'Np-236',iif(A.Art like 'long%',true,false),true) =true " & _
               "and iif(A.Nuklid like 'U-2%',iif(A.Art like 'medium%' or A.Art like 'all%',true,false),true) =true " & _
               "order by A.Nuklid"

        dtTNuklide = frmMain.FillDataTable(sSQL)
        ' The InUse column is added after filling, so it starts as DBNull in every row.
        workCol = New DataColumn : workCol.DataType = System.Type.GetType("System.Boolean") : workCol.ColumnName = "InUse" : dtTNuklide.Columns.Add(workCol)
        With cmbNuklid
            .DataSource = dtTNuklide : .DisplayMember = "DNuklid" : .ValueMember = "Nuklid"
            .SortStyle = Infragistics.Win.ValueListSortStyle.Ascending
            If dtTNuklide.Rows.Count > 0 Then .SelectedIndex = 0
        End With

        ' The column order below is relied on by index: InitializeLayout captions columns 0 to 8
        ' and hides 9 to 15, and the date handlers retitle columns 1 and 2. Adding or moving a
        ' column shifts those captions.
        dtTGrid.Rows.Clear() : dtTGrid.Columns.Clear()
        workCol = New DataColumn : workCol.DataType = System.Type.GetType("System.String") : workCol.ColumnName = "Nuklid" : dtTGrid.Columns.Add(workCol)
        workCol = New DataColumn : workCol.DataType = System.Type.GetType("System.Double") : workCol.ColumnName = "D1" : dtTGrid.Columns.Add(workCol)
        workCol = New DataColumn : workCol.DataType = System.Type.GetType("System.Double") : workCol.ColumnName = "D2" : dtTGrid.Columns.Add(workCol)
        workCol = New DataColumn : workCol.DataType = System.Type.GetType("System.Double") : workCol.ColumnName = "FG" : dtTGrid.Columns.Add(workCol)
        workCol = New DataColumn : workCol.DataType = System.Type.GetType("System.Double") : workCol.ColumnName = "VFG" : dtTGrid.Columns.Add(workCol)
        workCol = New DataColumn : workCol.DataType = System.Type.GetType("System.Double") : workCol.ColumnName = "A1" : dtTGrid.Columns.Add(workCol)
        workCol = New DataColumn : workCol.DataType = System.Type.GetType("System.Double") : workCol.ColumnName = "VA1" : dtTGrid.Columns.Add(workCol)
        workCol = New DataColumn : workCol.DataType = System.Type.GetType("System.Double") : workCol.ColumnName = "A2" : dtTGrid.Columns.Add(workCol)
        workCol = New DataColumn : workCol.DataType = System.Type.GetType("System.Double") : workCol.ColumnName = "VA2" : dtTGrid.Columns.Add(workCol)
        workCol = New DataColumn : workCol.DataType = System.Type.GetType("System.Double") : workCol.ColumnName = "B" : dtTGrid.Columns.Add(workCol)
        workCol = New DataColumn : workCol.DataType = System.Type.GetType("System.Double") : workCol.ColumnName = "VB" : dtTGrid.Columns.Add(workCol)
        workCol = New DataColumn : workCol.DataType = System.Type.GetType("System.Double") : workCol.ColumnName = "BS" : dtTGrid.Columns.Add(workCol)
        workCol = New DataColumn : workCol.DataType = System.Type.GetType("System.Double") : workCol.ColumnName = "VBS" : dtTGrid.Columns.Add(workCol)
        workCol = New DataColumn : workCol.DataType = System.Type.GetType("System.Double") : workCol.ColumnName = "FGD" : dtTGrid.Columns.Add(workCol)
        workCol = New DataColumn : workCol.DataType = System.Type.GetType("System.Double") : workCol.ColumnName = "FGC" : dtTGrid.Columns.Add(workCol)
        workCol = New DataColumn : workCol.DataType = System.Type.GetType("System.Double") : workCol.ColumnName = "HWZ" : dtTGrid.Columns.Add(workCol)

        ' InitializeLayout then works on exactly the columns of this table.
        grdTransport.DataSource = dtTGrid
    End Sub
    ''' <summary>
    ''' Adds the combo's nuclide with the activity in txtAkt, or, when the grid already has that
    ''' nuclide, only syncs txtAkt and the row's D1, so each nuclide appears in dtTGrid at most once
    ''' through this path.
    ''' </summary>
    Private Sub RowAdd()
        Dim Akt As Double = 0, iPos As Integer = 0, sAnfrage As String = ""

        Akt = GetTextBoxValue(txtAkt)
        ' Zero activity is refused before anything is added or synced.
        If Akt = 0 Then
            sAnfrage = "Geben Sie eine Aktivität > 0 ein !"
            JALSANIXUtil.MessageBoxEx.Show(sAnfrage, "Hinzufügen nicht möglich", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If

        iPos = Me.RowSelectGrid()
        ' RowSelectGrid returns without syncing when the found row is already active, so the sync
        ' is repeated here; when it did activate the row it already reset bActEdit, and this
        ' branch then just reloads txtAkt from D1.
        If iPos > -1 Then
            'Im Grid eingetragen, lediglich Wert übernehmen
            If bActEdit = True Then
                grdTransport.Rows(iPos).Cells("D1").Value = GetTextBoxValue(txtAkt)
            Else
                txtAkt.Text = Format(grdTransport.Rows(iPos).Cells("D1").Value, "0.00E+00")
            End If
            bActEdit = False
        Else
            Dim oNewRow As DataRow, oListItem As Infragistics.Win.ValueListItem
            Dim sCol As String, oDRV As System.Data.DataRowView

            oListItem = cmbNuklid.ValueList.ValueListItems(cmbNuklid.SelectedIndex)
            oDRV = oListItem.ListObject
            oNewRow = Me.dtTGrid.NewRow

            oNewRow("Nuklid") = cmbNuklid.Value
            oNewRow("D1") = Akt
            ' FG takes the limit for the chosen optLand option while FGD and FGC are both kept, so
            ' optLand_ValueChanged can switch FG later without going back to dtTNuklide.
            sCol = IIf(optLand.CheckedIndex = 0, "FGD", "FGC")
            oNewRow("FG") = oDRV.Item(sCol)
            oNewRow("FGD") = oDRV.Item("FGD")
            oNewRow("FGC") = oDRV.Item("FGC")
            oNewRow("A1") = oDRV.Item("A1")
            oNewRow("A2") = oDRV.Item("A2")
            oNewRow("B") = oDRV.Item("B")
            oNewRow("BS") = oDRV.Item("BS")
            oNewRow("HWZ") = oDRV.Item("HWZ")
            dtTGrid.Rows.Add(oNewRow)
            ' Re-sorts so the new row lands in Nuklid order; the combo item is checked to mark the
            ' nuclide as present in the grid.
            Me.grdTransport.DisplayLayout.Bands(0).Columns("Nuklid").Band.SortedColumns.RefreshSort(True)
            cmbNuklid.ValueList.ValueListItems(cmbNuklid.SelectedIndex).CheckState = CheckState.Checked
            CalcClear()
            ' Activates the new row; CheckLA then warns if the chosen option has no FGC value for
            ' this nuclide.
            iPos = Me.RowSelectGrid()
            CheckLA(oNewRow)
        End If
    End Sub
    ''' <summary>
    ''' Removes the grid row of the nuclide shown in the combo, not simply the active row, and
    ''' unchecks that combo item; if the nuclide is not in the grid nothing changes.
    ''' </summary>
    Private Sub RowRemove()
        Dim oListItem As Infragistics.Win.ValueListItem
        Dim oDRV As System.Data.DataRowView
        Dim aRow As Integer

        oListItem = cmbNuklid.ValueList.ValueListItems(cmbNuklid.SelectedIndex)
        oDRV = oListItem.ListObject

        aRow = Me.RowSelectGrid()
        If aRow = -1 Then Exit Sub
        ' ListObject is the bound DataRowView; its Row is the DataRow to delete from dtTGrid,
        ' resolved late-bound under Option Strict Off.
        dtTGrid.Rows.Remove(grdTransport.Rows(aRow).ListObject.Row)
        cmbNuklid.ValueList.ValueListItems(cmbNuklid.SelectedIndex).CheckState = CheckState.Unchecked
        CalcClear()
    End Sub
    ''' <summary>
    ''' Runs after a grid row is activated: points cmbNuklid at the row's nuclide and copies its D1
    ''' into txtAkt. Returning at once when the combo already shows that nuclide stops a loop:
    ''' changing SelectedIndex here raises SelectionChanged, and RowSelectGrid then finds the active
    ''' row matching and returns. Returns -1 if no combo item matches.
    ''' </summary>
    Private Function RowSelectCombo() As Integer
        Dim sNew As String, sAkt As String, iLoop As Integer, oDRV As System.Data.DataRowView

        sNew = grdTransport.ActiveRow.Cells("Nuklid").Value.ToString
        sAkt = Format(grdTransport.ActiveRow.Cells("D1").Value, "0.00E+00")

        If sNew = cmbNuklid.Value.ToString Then
            Return cmbNuklid.SelectedIndex
        End If
        grdTransport.Selected.Rows.Clear()
        grdTransport.Selected.Rows.Add(grdTransport.ActiveRow)
        ' A pending edit in txtAkt is discarded: the flag is cleared before txtAkt is overwritten
        ' with the row's D1, so the typed value reaches no row.
        bActEdit = False
        For iLoop = 0 To cmbNuklid.ValueList.ValueListItems.Count - 1
            oDRV = cmbNuklid.Items(iLoop).ListObject
            If Convert.ToString(oDRV("Nuklid")) = sNew Then
                cmbNuklid.SelectedIndex = iLoop : txtAkt.Text = sAkt
                Return iLoop
            End If
        Next
        Return -1
    End Function
    ''' <summary>
    ''' Finds the grid row whose Nuklid equals the combo's selected nuclide, activates it and syncs
    ''' txtAkt with its D1 in the direction set by bActEdit. Returns the row index, or -1 when
    ''' nothing is selected in the combo or the nuclide is not in the grid.
    ''' </summary>
    Private Function RowSelectGrid() As Integer
        Dim sRow As String, iRow As Integer
        Dim oListItem As Infragistics.Win.ValueListItem, oDRV As System.Data.DataRowView

        If cmbNuklid.SelectedIndex < 0 Then Return -1

        oListItem = cmbNuklid.ValueList.ValueListItems(cmbNuklid.SelectedIndex)
        oDRV = oListItem.ListObject

        sRow = oDRV.Item("Nuklid").ToString
        grdTransport.Selected.Rows.Clear()
        iRow = frmMain.GetRowIndexGrid(grdTransport, "Nuklid", sRow)
        If iRow > -1 Then
            If Not IsNothing(grdTransport.ActiveRow) Then
                If grdTransport.ActiveRow.Cells("Nuklid").Value.ToString = sRow Then Return iRow
            End If
            ' Activation raises AfterRowActivate, whose RowSelectCombo returns at once because the
            ' combo already holds this nuclide.
            grdTransport.Rows(iRow).Activate()
            If bActEdit = True Then
                grdTransport.Rows(iRow).Cells("D1").Value = GetTextBoxValue(txtAkt)
            Else
                txtAkt.Text = Format(grdTransport.Rows(iRow).Cells("D1").Value, "0.00E+00")
            End If
            bActEdit = False
            Return iRow
        Else
            Return -1
        End If
    End Function
    ''' <summary>
    ''' Step handler for the scroll bar next to txtAkt, attached in Load. SmallIncrement lowers and
    ''' SmallDecrement raises the value by the amount ExponentZehntel returns for the current
    ''' number; other scroll types only reformat txtAkt. Setting bActEdit makes the next sync write
    ''' the new value into the grid row.
    ''' </summary>
    Private Sub ScrollUpDown(ByVal sender As Object, ByVal e As System.Windows.Forms.ScrollEventArgs)
        Dim Zahl As Double = 0, sFormat As String = "", oTextBox As Infragistics.Win.UltraWinEditors.UltraTextEditor = Nothing

        ' Any sender other than scrAkt is ignored; the late-bound name is compared in lower case.
        Select Case LCase(sender.name)
            Case "scrakt"
                oTextBox = txtAkt
            Case Else
                Exit Sub
        End Select

        Zahl = JALSANIXUtil.Basics.CTextBoxToDouble(oTextBox)
        Select Case LCase(sender.name)
            Case "scrakt"
                sFormat = "0.00E+00" : bActEdit = True
                If e.Type = ScrollEventType.SmallIncrement Then
                    Zahl = Zahl - JALSANIXUtil.Basics.ExponentZehntel(Zahl)
                ElseIf e.Type = ScrollEventType.SmallDecrement Then
                    Zahl = Zahl + JALSANIXUtil.Basics.ExponentZehntel(Zahl)
                End If
            Case Else
        End Select
        oTextBox.Text = Format(Zahl, sFormat)
    End Sub
    ''' <summary>
    ''' Exports the grid to a workbook only when dtTGrid has at least one row. FilterIndex 1 writes
    ''' the .xls format, 2 the .xlsx format; the chosen folder is stored in My.Settings.sXLSPath
    ''' with a trailing backslash as the next start folder.
    ''' </summary>
    Private Sub btnExcel_Click(sender As System.Object, e As System.EventArgs) Handles btnExcel.Click
        If dtTGrid Is Nothing Then Exit Sub
        If dtTGrid.Rows.Count < 1 Then Exit Sub
        Dim ofilesave As New Windows.Forms.SaveFileDialog

        ofilesave.Filter = "Excel97To2003 (*.xls)|*.xls|Excel2007To... (*.xlsx)|*.xlsx"
        ofilesave.InitialDirectory = My.Settings.sXLSPath
        ofilesave.FileName = "Transport"
        If ofilesave.ShowDialog() <> Windows.Forms.DialogResult.OK Then Exit Sub

        Me.Cursor = Cursors.WaitCursor
        Dim grdExc As New Infragistics.Win.UltraWinGrid.ExcelExport.UltraGridExcelExporter
        Select Case ofilesave.FilterIndex
            Case 1
                grdExc.Export(grdTransport, ofilesave.FileName, Infragistics.Documents.Excel.WorkbookFormat.Excel97To2003)
            Case 2
                grdExc.Export(grdTransport, ofilesave.FileName, Infragistics.Documents.Excel.WorkbookFormat.Excel2007)
        End Select
        My.Settings.sXLSPath = JALSANIXUtil.Basics.AddBackslash(System.IO.Path.GetDirectoryName(ofilesave.FileName))
        Me.Cursor = Cursors.Default
    End Sub
    Private Sub cmdCalc_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCalc.Click
        Me.CalcTotal()
    End Sub
    Private Sub cmbNuklid_SelectionChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbNuklid.SelectionChanged
        Me.RowSelectGrid()
    End Sub
    ''' <summary>
    ''' Changing a date makes stored D2 values and ratios stale, so results are cleared and the
    ''' header of column 1 (D1) shows the new date as dd.MM.yy.
    ''' </summary>
    Private Sub dteAktivitaet_AfterExitEditMode(ByVal sender As Object, _
                                          ByVal e As EventArgs) Handles dteAktivitaet.AfterExitEditMode
        Me.CalcClear()
        Me.grdTransport.DisplayLayout.Bands(0).Columns(1).Header.Caption = "Akt.[Bq]" & vbCrLf & Format(dteAktivitaet.Value, "dd.MM.yy")
    End Sub
    ''' <summary>
    ''' Same as for the activity date, but retitles column 2 (D2) with the transport date.
    ''' </summary>
    Private Sub dteTransport_AfterExitEditMode(ByVal sender As Object, _
                                    ByVal e As EventArgs) Handles dteTransport.AfterExitEditMode
        Me.CalcClear()
        Me.grdTransport.DisplayLayout.Bands(0).Columns(2).Header.Caption = "Akt.[Bq]" & vbCrLf & Format(dteTransport.Value, "dd.MM.yy")
    End Sub
    ''' <summary>
    ''' The scroll handler was added with AddHandler in Load, so it is removed here; both tables are
    ''' disposed as the form closes.
    ''' </summary>
    Private Sub frmTransportrechner_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        RemoveHandler scrAkt.Scroll, AddressOf ScrollUpDown
        dtTGrid.Dispose() : dtTNuklide.Dispose()
    End Sub
    ''' <summary>
    ''' Dates default to today and txtAkt and txtMasse to 1e6 and 1000 before ReadTables loads data;
    ''' the captions of columns 1 and 2 read these dates when the grid lays out.
    ''' </summary>
    Private Sub frmTransportrechner_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.StartPosition = FormStartPosition.CenterParent
        Me.dteAktivitaet.Value = Format(Now, "dd.MM.yyyy")
        Me.dteTransport.Value = Format(Now, "dd.MM.yyyy")
        Me.txtAkt.Text = JALSANIXUtil.Basics.FormatSci(1000000, "0.0E+00", "")
        Me.txtMasse.Text = JALSANIXUtil.Basics.FormatSci(1000, "0.0E+00", "")
        AddHandler scrAkt.Scroll, AddressOf ScrollUpDown
        Me.ReadTables()
    End Sub
    Private Sub grdTransport_AfterRowActivate(ByVal sender As Object, ByVal e As System.EventArgs) Handles grdTransport.AfterRowActivate
        Me.RowSelectCombo()
    End Sub
    ''' <summary>
    ''' Sets two-line headers, single row selection on click and an ascending sort on Nuklid, then
    ''' captions columns 0 to 8 by index. Columns 9 to 15 (B, VB, BS, VBS, FGD, FGC, HWZ in the
    ''' order ReadTables builds) are hidden, so the B and BS ratios appear only in lblB and lblBS.
    ''' </summary>
    Private Sub grdTransport_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles grdTransport.InitializeLayout
        Dim oLayout As Infragistics.Win.UltraWinGrid.UltraGridLayout = Me.grdTransport.DisplayLayout
        Dim oCol As Infragistics.Win.UltraWinGrid.UltraGridColumn

        oLayout.Bands(0).ColHeaderLines = 2
        oLayout.Override.WrapHeaderText = Infragistics.Win.DefaultableBoolean.True
        oLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        oLayout.Override.SelectTypeCell = Infragistics.Win.UltraWinGrid.SelectType.Single
        oLayout.Override.SelectTypeRow = Infragistics.Win.UltraWinGrid.SelectType.Single
        oLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortSingle
        oLayout.Override.SelectTypeCol = Infragistics.Win.UltraWinGrid.SelectType.None

        For Each oCol In oLayout.Bands(0).Columns
            oCol.SortIndicator = Infragistics.Win.UltraWinGrid.SortIndicator.None
            oCol.Width = 75
        Next
        oLayout = Nothing

        With Me.grdTransport.DisplayLayout.Bands(0)
            .SortedColumns.Clear() : .SortedColumns.Add("Nuklid", False, True)

            .Columns(0).CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
            .Columns(0).Header.Caption = "Nuklid"
            .Columns(1).Header.Caption = "Akt.[Bq]" & vbCrLf & Format(dteAktivitaet.Value, "dd.MM.yy")
            .Columns(1).Format = "0.00E+00"
            .Columns(2).Header.Caption = "Akt.[Bq]" & vbCrLf & Format(dteTransport.Value, "dd.MM.yy")
            .Columns(2).Format = "0.00E+00"
            .Columns(3).Header.Caption = "Freigrenze" & vbCrLf & "[Bq]"
            .Columns(3).Format = "0E+00"
            .Columns(4).Header.Caption = "Vielfaches" & vbCrLf & "Freigrenze"
            .Columns(4).Format = "0.0E+00"
            .Columns(5).Header.Caption = "IAEA A1" & vbCrLf & "[TBq]"
            .Columns(5).Format = "0E+00"
            .Columns(6).Header.Caption = "Vielfaches" & vbCrLf & "A1"
            .Columns(6).Format = "0.0E+00"
            .Columns(7).Header.Caption = "IAEA A2" & vbCrLf & "[TBq]"
            .Columns(7).Format = "0E+00"
            .Columns(8).Header.Caption = "Vielfaches" & vbCrLf & "A2"
            .Columns(8).Format = "0.0E+00"
            .Columns(9).Hidden = True
            .Columns(10).Hidden = True
            .Columns(11).Hidden = True
            .Columns(12).Hidden = True
            .Columns(13).Hidden = True
            .Columns(14).Hidden = True
            .Columns(15).Hidden = True
        End With
    End Sub
    ''' <summary>
    ''' Greys FG, A1 and A2 cells that have no limit, matching the cells whose ratio CalcTotal
    ''' leaves empty.
    ''' </summary>
    Private Sub grdTransport_InitializeRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs) Handles grdTransport.InitializeRow
        If e.Row.Cells("FG").Value Is DBNull.Value Then e.Row.Cells("FG").Appearance.BackColor = Color.WhiteSmoke
        If e.Row.Cells("A1").Value Is DBNull.Value Then e.Row.Cells("A1").Appearance.BackColor = Color.WhiteSmoke
        If e.Row.Cells("A2").Value Is DBNull.Value Then e.Row.Cells("A2").Appearance.BackColor = Color.WhiteSmoke
    End Sub
    ''' <summary>
    ''' Switches each grid row's FG between the FGD and FGC limits stored in it, switches the combo
    ''' text between DNuklid and CNuklid, reruns CheckLA per row and clears the now stale results.
    ''' Any exception ends the handler without a message.
    ''' </summary>
    Private Sub optLand_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optLand.ValueChanged
        Try
            Dim sCol As String, Row As DataRow
            sCol = IIf(optLand.CheckedIndex = 0, "FGD", "FGC")
            cmbNuklid.DisplayMember = IIf(optLand.CheckedIndex = 0, "DNuklid", "CNuklid")
            If Not IsNothing(dtTGrid) Then
                For Each Row In dtTGrid.Rows
                    Row("FG") = Row(sCol)
                    Me.CheckLA(Row)
                Next
                CalcClear()
            End If
        Catch ex As Exception
            Exit Sub
        End Try
    End Sub
    Private Sub picAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picAdd.Click
        RowAdd()
    End Sub
    Private Sub picRemove_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picRemove.Click
        RowRemove()
    End Sub
    ''' <summary>
    ''' Any key marks txtAkt as edited, so the next RowAdd or grid/combo sync writes it into D1, and
    ''' clears results.
    ''' </summary>
    Private Sub txtAkt_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtAkt.KeyDown
        bActEdit = True
        CalcClear()
    End Sub
    Private Sub txtAkt_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtAkt.KeyPress
        ' The pattern passed to CheckTextBoxNumericInput is scientific here and plain decimal for
        ' txtMasse.
        JALSANIXUtil.Basics.CheckTextBoxNumericInput(txtAkt, "0.0E-00", e)
        bActEdit = True
        CalcClear()
    End Sub
    ''' <summary>
    ''' Only Enter clears results on KeyDown; KeyPress below clears on every character, so mass
    ''' changes also invalidate shown totals.
    ''' </summary>
    Private Sub txtMasse_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtMasse.KeyDown
        If e.KeyCode = Keys.Enter Then CalcClear()
    End Sub
    Private Sub txtMasse_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtMasse.KeyPress
        JALSANIXUtil.Basics.CheckTextBoxNumericInput(txtMasse, "0.0", e)
        CalcClear()
    End Sub
End Class
