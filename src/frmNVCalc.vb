' Lets the user pick a stored nuclide vector, enter one measured quantity, and compute each
' nuclide's activity and share at the vector date, the measurement date and a target date.
' Selecting a vector runs ReadVektor, which fills dtInventar with the vector's shares and each
' nuclide's half-life taken from dtVNuklide. The grid and the three nuclide combos show that data.
' The calculate button checks the dates and then calls CalcActivity, which writes the activity and
' share columns of dtInventar in place. Typing in the values or dates, or changing the
' lead-nuclide choice, calls ClearInventar to blank old results, and the grid can be exported to
' Excel.
Option Explicit On

Imports System.IO
Imports Infragistics.Win.UltraWinGrid.ExcelExport
Imports IBGUtil
Public Class frmNVCalc
    ''' <summary>
    ''' Display format for the numeric inputs, with three decimals in scientific notation, so 1500
    ''' shows as 1.500E03.
    ''' </summary>
    Private sFmt As String = "0.000E00"
    ''' <summary>
    ''' Half-lives of the current vector's nuclides in columns Nuklid and HWZDays; replaced on each
    ''' vector read and searched by GetHWZ.
    ''' </summary>
    Private dtVNuklide As New DataTable
    ''' <summary>
    ''' One row per nuclide of the current vector, bound to the grid; its column positions, fixed in
    ''' Initialize, are used by index throughout, so reordering them breaks every calculation.
    ''' </summary>
    Private dtInventar As New DataTable

#Region "SubsAndFunctions"

    ''' <summary>
    ''' Derives the total activity at the vector date from the chosen input, splits it by vector
    ''' share into column 2, and decays each part to the measurement date (column 4) and the target
    ''' date (column 6), normalising each set into shares (columns 3 and 5). A leading-nuclide input
    ''' is scaled back to the vector date and divided by that nuclide's vector share; a total input
    ''' is first split by measurement-date shares and each part scaled back.
    ''' </summary>
    Private Sub CalcActivity()
        Dim bReadOK As Boolean = True
        Dim dAct As Double = 0.0
        Dim dAnteil As Double = 0.0
        Dim dZerfall As Double = 0.0
        Dim dHWZ As Double = 0.0
        Dim dAktStart As Double = 0.0
        Dim dAktBez As Double = 0.0
        Dim dAktTest As Double = 0.0
        Dim sLeit As String = ""
        Dim NuklDate As DateTime
        Dim MeaDate As DateTime

        ' These placeholder captions stay if any date below is invalid and the method exits.
        With grdInventar.DisplayLayout.Bands(0)
            .Columns(1).Header.Caption = "VektorAnteil"
            .Columns(3).Header.Caption = "MessungAnteil"
            .Columns(5).Header.Caption = "RechnungAnteil"
        End With

        If Not IsDate(dteBezug.Value) Then Exit Sub
        If Not IsDate(dteMessung.Value) Then Exit Sub
        If Not IsDate(dteZiel.Value) Then Exit Sub

        With grdInventar.DisplayLayout.Bands(0)
            .Columns(1).Header.Caption = Format(dteBezug.Value, "dd.MM.yyyy") & vbCrLf & "Anteil"
            .Columns(3).Header.Caption = Format(dteMessung.Value, "dd.MM.yyyy") & vbCrLf & "Anteil"
            .Columns(5).Header.Caption = Format(dteZiel.Value, "dd.MM.yyyy") & vbCrLf & "Anteil"
        End With

        ' Replace the DBNull values that ClearInventar leaves with zero before the rows are
        ' recomputed.
        For Each dr As DataRow In dtInventar.Rows
            dr(2) = 0
            dr(3) = 0
        Next

        ' Both dates get the same noon time so their gap is whole days; the Text is converted to
        ' DateTime implicitly, so it follows the current culture's date format.
        NuklDate = Me.dteBezug.Text & " 12:00:00"
        MeaDate = Me.dteMessung.Text & " 12:00:00"

        bReadOK = True
        ' bReadOK True means the input is one leading nuclide's activity at the measurement date;
        ' False means a total activity, which the dose-rate and contamination methods always give.
        Select Case optMethod.CheckedIndex
            Case 0 'Aktivität
                sLeit = cmbNucAct.Value.ToString
                dAct = CTextBoxToDouble(txtAct)
                If sLeit = "Gesamt" Then
                    bReadOK = False
                    dAktBez = dAct
                Else
                    dAktStart = dAct
                End If

            Case 1 ' DosisLeistung
                bReadOK = False
                ' Dose rate times the entered factor of total activity per dose rate gives the
                ' total activity at the measurement date.
                dAktBez = CTextBoxToDouble(txtActDL) * CTextBoxToDouble(txtDL)

            Case 2 ' Kontamination
                bReadOK = False
                dAktBez = CTextBoxToDouble(txtCont) * CTextBoxToDouble(txtArea)

            Case 3 ' Volumen
                sLeit = cmbNucVol.Value.ToString
                ' Specific activity times volume; the mass case below works the same way.
                dAct = CTextBoxToDouble(txtVol) * CTextBoxToDouble(txtActVol)
                If sLeit = "Gesamt" Then
                    bReadOK = False
                    dAktBez = dAct
                Else
                    dAktStart = dAct
                End If

            Case 4 ' Masse
                sLeit = cmbNucMas.Value.ToString
                dAct = CTextBoxToDouble(txtMass) * CTextBoxToDouble(txtActMass)
                If sLeit = "Gesamt" Then
                    bReadOK = False
                    dAktBez = dAct
                Else
                    dAktStart = dAct
                End If
        End Select

        ' Example: a measured 100 for a nuclide whose back factor is 1 and whose vector share is
        ' 0.2 gives a vector-date total of 100 / 0.2 = 500. A name not in the inventory has share
        ' 0, so the total stays 0 and every activity below is 0.
        If bReadOK Then
            dHWZ = GetHWZ(sLeit)
            ' The arguments are reversed against the calls further down, so the measured value is
            ' scaled from the measurement date back to the vector date.
            dZerfall = CalcZerfallsfaktor(MeaDate, NuklDate, dHWZ, 0.0)
            dAktStart = dAktStart * dZerfall
            dAnteil = GetAnteil(sLeit)
            If dAnteil > 0.0 Then dAktTest = dAktStart / dAnteil
        Else
            dAnteil = 0.0
            dAktTest = 0.0
            ' On the total-activity path dr(3) is scratch space. It first holds each nuclide's
            ' vector share times its decay factor from vector to measurement date, then that
            ' product divided by the sum of all products (the measurement share).
            For Each dr As DataRow In dtInventar.Rows
                dHWZ = CDbl(dr(8))
                dr(3) = dr(1) * CalcZerfallsfaktor(NuklDate, MeaDate, dHWZ, 0.0)
                dAnteil = dAnteil + dr(3)
            Next
            ' Example: products 0.6 and 0.2 sum to 0.8, giving shares 0.75 and 0.25; a total of
            ' 400 then splits into 300 and 100.
            For Each dr As DataRow In dtInventar.Rows
                dr(3) /= dAnteil
                dr(4) = dAktBez * dr(3)
            Next
            ' Each measurement-date part is scaled back to the vector date, and their sum is the
            ' vector-date total.
            For Each dr As DataRow In dtInventar.Rows
                dHWZ = CDbl(dr(8))
                dZerfall = CalcZerfallsfaktor(MeaDate, NuklDate, dHWZ, 0.0)
                dAktStart = dr(4) * dZerfall
                dAktTest += dAktStart
            Next
        End If

        ' The vector-date activity of each nuclide is the total times its vector share.
        For Each dr As DataRow In dtInventar.Rows
            dr(2) = dAktTest * dr(1)
        Next

        dAktBez = 0.0
        ' Decay to the measurement date, summing into dAktBez for the share normalisation that
        ' follows.
        For Each dr As DataRow In dtInventar.Rows
            dHWZ = CDbl(dr(8))
            dZerfall = CalcZerfallsfaktor(NuklDate, MeaDate, dHWZ, 0.0)
            dr(4) = dr(2) * dZerfall
            dAktBez = dAktBez + dr(4)
        Next

        For Each dr As DataRow In dtInventar.Rows
            dr(3) = dr(4) / dAktBez
        Next

        ' MeaDate is reused for the target date, and the same decay and normalisation produce
        ' columns 6 and 5.
        MeaDate = Me.dteZiel.Text & " 12:00:00"
        dAktBez = 0.0
        For Each dr As DataRow In dtInventar.Rows
            dHWZ = CDbl(dr(8))
            dZerfall = CalcZerfallsfaktor(NuklDate, MeaDate, dHWZ, 0.0)
            dr(6) = dr(2) * dZerfall
            dAktBez = dAktBez + dr(6)
        Next

        For Each dr As DataRow In dtInventar.Rows
            dr(5) = dr(6) / dAktBez
        Next

    End Sub

    Private Sub CalcRest(ByVal lMode As Integer)
        Dim NuklDate, MeaDate As DateTime
        Dim tIndex As Integer
        NuklDate = Me.dteBezug.Text & " 12:00:00"
        If lMode = 1 Then
            MeaDate = Me.dteMessung.Text & " 12:00:00"
            tIndex = 3
        Else
            MeaDate = Me.dteZiel.Text & " 12:00:00"
            tIndex = 5
        End If
    End Sub

    ''' <summary>
    ''' Blanks the computed columns 2 to 6 while keeping nuclide, vector share, type and half-life,
    ''' so the grid shows no results that no longer match the inputs.
    ''' </summary>
    Private Sub ClearInventar()
        For Each dr As DataRow In dtInventar.Rows
            dr(2) = System.DBNull.Value
            dr(3) = System.DBNull.Value
            dr(4) = System.DBNull.Value
            dr(5) = System.DBNull.Value
            dr(6) = System.DBNull.Value
        Next
    End Sub

    ''' <summary>
    ''' Looks up a nuclide's vector share by trimmed, case-insensitive name. The first match wins,
    ''' and an unknown name gives 0; this includes Gesamt, which dtInventar never holds.
    ''' </summary>
    Private Function GetAnteil(ByVal sNuc As String) As Double
        If IsNothing(dtInventar) Then Return 0

        For Each dr As DataRow In dtInventar.Rows
            If Not UCase(Trim(CStr(dr(0)))) = UCase(Trim(sNuc)) Then Continue For
            Return CDbl(dr(1))
        Next

        Return 0.0
    End Function

    ''' <summary>
    ''' Same lookup against dtVNuklide, returning the HWZDays value, or 0 when the table is Nothing
    ''' or the nuclide is absent.
    ''' </summary>
    Private Function GetHWZ(ByVal sNuc As String) As Double
        If IsNothing(dtVNuklide) Then Return 0

        For Each dr As DataRow In dtVNuklide.Rows
            If Not UCase(Trim(CStr(dr(0)))) = UCase(Trim(sNuc)) Then Continue For
            Return CDbl(dr(1))
        Next

        Return 0.0
    End Function

    ''' <summary>
    ''' Sets both date editors to now, builds the nine-column dtInventar schema, binds it to the
    ''' grid and combos, and loads the vector list. Column positions: 0 Nuklid, 1 AnteilStart, 2
    ''' AktStart, 3 AnteilMessung, 4 AktMessung, 5 AnteilEnde, 6 AktEnde, 7 Art, 8 HWZ.
    ''' </summary>
    Private Sub Initialize()

        Me.dteMessung.Value = Now
        Me.dteZiel.Value = Now

        ' Rows and columns are both cleared so a repeated call rebuilds the schema from scratch.
        dtInventar.Rows.Clear()
        dtInventar.Columns.Clear()
        Dim col As DataColumn = New DataColumn()
        col.DataType = System.Type.GetType("System.String")
        col.ColumnName = "Nuklid"
        dtInventar.Columns.Add(col)
        col = New DataColumn()
        col.DataType = System.Type.GetType("System.Double")
        col.ColumnName = "AnteilStart"
        dtInventar.Columns.Add(col)
        col = New DataColumn()
        col.DataType = System.Type.GetType("System.Double")
        col.ColumnName = "AktStart"
        dtInventar.Columns.Add(col)
        col = New DataColumn()
        col.DataType = System.Type.GetType("System.Double")
        col.ColumnName = "AnteilMessung"
        dtInventar.Columns.Add(col)
        col = New DataColumn()
        col.DataType = System.Type.GetType("System.Double")
        col.ColumnName = "AktMessung"
        dtInventar.Columns.Add(col)
        col = New DataColumn()
        col.DataType = System.Type.GetType("System.Double")
        col.ColumnName = "AnteilEnde"
        dtInventar.Columns.Add(col)
        col = New DataColumn()
        col.DataType = System.Type.GetType("System.Double")
        col.ColumnName = "AktEnde"
        dtInventar.Columns.Add(col)
        col = New DataColumn()
        col.DataType = System.Type.GetType("System.String")
        col.ColumnName = "Art"
        dtInventar.Columns.Add(col)
        col = New DataColumn()
        col.DataType = System.Type.GetType("System.Double")
        col.ColumnName = "HWZ"
        dtInventar.Columns.Add(col)

        Me.grdInventar.DataSource = dtInventar
        With Me.grdInventar.DisplayLayout
            .AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ExtendLastColumn
            .Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
            .Override.SelectTypeCell = Infragistics.Win.UltraWinGrid.SelectType.Single
            .Override.SelectTypeRow = Infragistics.Win.UltraWinGrid.SelectType.Single

        End With

        ' These members are set before ReadVektoren binds the data, so the combo shows names and
        ' its Value returns the vector number that ReadVektor queries by.
        With Me.cmbVektor
            .DisplayMember = "Name"
            .ValueMember = "Nr"
        End With
        ReadVektoren()

        ' These bindings are temporary; ReadVektor rebinds the nuclide combos to a list that also
        ' holds the Gesamt entry.
        With Me.cmbNucAct
            .DataSource = dtInventar
            .DisplayMember = "Nuklid"
            .ValueMember = "Nuklid"
        End With

        With Me.cmbNucMas
            .DataSource = dtInventar
            .DisplayMember = "Nuklid"
            .ValueMember = "Nuklid"
        End With

        With Me.cmbNucVol
            .DataSource = dtInventar
            .DisplayMember = "Nuklid"
            .ValueMember = "Nuklid"
        End With

        optMethod.CheckedIndex = 0
    End Sub

    ''' <summary>
    ''' Loads the selected vector's date, lead nuclide and info text, then its nuclide shares into
    ''' dtInventar with each half-life, and a nuclide list headed by a Gesamt entry into the three
    ''' combos. Everything is cleared first, so with no selection or no database row the form is
    ''' left empty.
    ''' </summary>
    Private Sub ReadVektor()
        Dim iRow As Integer = 0
        Dim iVekNr As Integer = 0
        Dim sLeit As String = ""
        Dim sArg As String = ""
        Dim sWhereIn As String = ""
        Dim dt As DataTable = New DataTable
        Dim dr, drNew As DataRow

        dtInventar.Rows.Clear()
        Me.dteBezug.Value = Nothing
        ' The combos are unbound before dtInventar is refilled, and SelectedIndex -1 leaves no
        ' nuclide chosen.
        Me.cmbNucAct.DataSource = Nothing
        Me.cmbNucMas.DataSource = Nothing
        Me.cmbNucVol.DataSource = Nothing
        Me.cmbNucAct.SelectedIndex = -1
        Me.cmbNucMas.SelectedIndex = -1
        Me.cmbNucVol.SelectedIndex = -1

        Me.txtInfo.Text = ""

        If IsNothing(cmbVektor.DataSource) Then Exit Sub
        If cmbVektor.SelectedIndex < 0 Then Exit Sub
        iVekNr = CInt(cmbVektor.Value)
        ' The vector number is an Integer, so only digits enter the query text.
        sArg = "select Bezug, Leitnuklid, Info from Vektoren where Nr = " & iVekNr.ToString
        dt = frmMain.FillDataTable(sArg, cnVektor)

        If IsNothing(dt) Then Exit Sub
        If dt.Rows.Count < 1 Then Exit Sub

        dr = dt.Rows(0)
        If IsDate(dr("Bezug")) Then Me.dteBezug.Value = dr("Bezug")
        sLeit = Trim(dr("Leitnuklid").ToString)
        Me.txtInfo.Text = Trim(dr("Info").ToString)

        'Spaltenüberschrift mit Datum
        With grdInventar.DisplayLayout.Bands(0)
            .Columns(1).Header.Caption = Format(dteBezug.Value, "dd.MM.yyyy") & "Anteil"
            .Columns(3).Header.Caption = Format(dteMessung.Value, "dd.MM.yyyy") & "Anteil"
            .Columns(5).Header.Caption = Format(dteZiel.Value, "dd.MM.yyyy") & "Anteil"
        End With

        'Inventar lesen
        sArg = "select Nuklid, Anteil, Art from Anteile where VNr = " & iVekNr.ToString & " order by Nuklid"
        dt = frmMain.FillDataTable(sArg, cnVektor)
        'Leitnuklid einsetzen
        drNew = dt.NewRow
        drNew(0) = "Gesamt"
        drNew(1) = 1
        drNew(2) = ""
        dt.Rows.InsertAt(drNew, 0)

        For Each dr In dt.Rows
            If dr(0) <> "Gesamt" Then
                ' Quotes inside names are doubled so each name stays one SQL string literal.
                sWhereIn = sWhereIn & "'" & dr(0).ToString.Replace("'", "''") & "',"
            End If
        Next dr
        If Len(sWhereIn) > 0 Then
            sWhereIn = "(" & Strings.Left(sWhereIn, Len(sWhereIn) - 1) & ")"
        Else
            ' With no nuclides, the IN list ('') keeps the query valid.
            sWhereIn = "('')"
        End If

        'Vektor Nuklide lesen
        sArg = "select Name as Nuklid, HWZDays from Nuklide where Name in " & sWhereIn
        dtVNuklide = frmMain.FillDataTable(sArg, Nothing)

        For Each dr In dt.Rows
            If dr(0) <> "Gesamt" Then
                drNew = dtInventar.NewRow
                drNew(0) = dr(0)
                drNew(1) = dr(1)
                drNew(7) = dr(2)
                ' The half-life is fetched here, after dtVNuklide holds this vector's nuclides;
                ' CalcActivity reads it from column 8.
                drNew(8) = GetHWZ(drNew(0))
                dtInventar.Rows.Add(drNew)
            End If
        Next dr

        grdInventar.Selected.Rows.Clear()
        ' A vector without shares leaves the grid empty.
        If grdInventar.Rows.Count > 0 Then
            grdInventar.Rows(0).Selected = True
            grdInventar.ActiveRow = grdInventar.Rows(0)
        End If

        'Comboboxen setzen
        cmbNucAct.DataSource = dt
        cmbNucMas.DataSource = dt
        cmbNucVol.DataSource = dt
        ' The three combos share one row index; if the lead nuclide is not found, index 0 selects
        ' Gesamt.
        iRow = cmbNucAct.FindString(sLeit)
        If iRow < 0 Then iRow = 0
        cmbNucAct.SelectedIndex = iRow
        cmbNucMas.SelectedIndex = iRow
        cmbNucVol.SelectedIndex = iRow
    End Sub

    ''' <summary>
    ''' Reloads the vector list sorted by name and selects the first entry. Any exception from that
    ''' selection, such as on an empty list, is swallowed, leaving nothing selected.
    ''' </summary>
    Private Sub ReadVektoren()
        Dim sArg As String = "select Nr, Name from Vektoren order by Name"

        cmbVektor.DataSource = frmMain.FillDataTable(sArg, cnVektor)
        Try
            cmbVektor.SelectedIndex = 0
        Catch ex As Exception
        End Try
    End Sub

#End Region

#Region "I n p u t"
    ''' <summary>
    ''' Checks that a vector is selected and that the measurement and target dates are valid and not
    ''' before the vector date. For the dose-rate method with a measurement date away from the
    ''' vector date, it asks for confirmation before calling CalcActivity.
    ''' </summary>
    Private Sub btnCalculate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCalculate.Click
        Dim datVektor, datMessung, datZiel As DateTime
        Dim nDiff As Integer = 0
        Dim sMsg As String = ""

        If IsNothing(cmbVektor.DataSource) Then Exit Sub
        If cmbVektor.SelectedIndex < 0 Then Exit Sub
        If Not IsDate(dteMessung.Value) Or Not IsDate(dteZiel.Value) Then
            sMsg = "Geben Sie ein Mess- und ein Berechnungsdatum ein."
            MessageBoxEx.Show(sMsg, "Berechnung nicht möglich")
            Exit Sub
        End If

        datVektor = Me.dteBezug.Text & " 12:00:00"
        datMessung = Me.dteMessung.Text & " 12:00:00"
        datZiel = Me.dteZiel.Text & " 12:00:00"
        ' A measurement one day before the vector date is rejected; the same day is allowed.
        If datMessung < datVektor Or datZiel < datVektor Then
            sMsg = "Mess- und Berechnungsdatum dürfen nicht" & vbCrLf & _
                   "nicht vor dem Vektordatum " & datVektor.ToString("d") & " liegen."
            MessageBoxEx.Show(sMsg, "Berechnung nicht möglich")
            Exit Sub
        End If

        ' Any gap of one day or more triggers the warning. It says the half-life correction can
        ' shift the dose-rate contributions, so the entered total-activity-per-dose-rate factor
        ' must be valid at the measurement date.
        nDiff = Math.Abs(DateDiff(DateInterval.Day, datMessung, datVektor))
        If optMethod.CheckedIndex = 1 And nDiff > 0 Then
            sMsg = "Durch die HWZ-Korrektur verändern sich" & vbCrLf & _
                   "mit hoher Wahrscheinlichkeit die Beiträge" & vbCrLf & _
                   "der DL-bestimmenden Aktivitäten." & vbCrLf & _
                   "Das kann zu Fehlberechnungen führen !" & vbCrLf & vbCrLf & _
                   "Sind Sie sicher, dass der eingegebene" & vbCrLf & _
                   "Faktor 'Gesamtakt./DL' zum Messdatum" & vbCrLf & _
                   "richtig bestimmt ist ?"
            If MessageBoxEx.Show(sMsg, "A C H T U N G", _
                                  MessageBoxButtons.YesNo, _
                                  MessageBoxIcon.Warning) = Windows.Forms.DialogResult.No Then Exit Sub
        End If
        CalcActivity()
    End Sub

    ''' <summary>
    ''' Setting DialogResult closes the form when it is shown modally.
    ''' </summary>
    Private Sub btnClose_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
    End Sub

    ''' <summary>
    ''' Vectors may be edited in frmNVInit, so the list is reloaded afterwards, which reselects the
    ''' first vector.
    ''' </summary>
    Private Sub btnEdit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnEdit.Click
        Dim frmInit As New frmNVInit

        frmInit.ShowDialog()
        frmInit.Dispose()
        ReadVektoren()
    End Sub

    ''' <summary>
    ''' Exports the grid as shown, headers included, in the format picked by the dialog's filter
    ''' index, and stores the folder in settings for the next export.
    ''' </summary>
    Private Sub btnExcel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExcel.Click
        Dim coreExcelExporter As UltraGridExcelExporter

        If dtInventar Is Nothing Then Return
        If dtInventar.Rows.Count < 1 Then Return

        Dim sfDialog As New SaveFileDialog
        sfDialog.Filter = "Excel97To2003 (*.xls)|*.xls|Excel2007To... (*.xlsx)|*.xlsx"
        sfDialog.InitialDirectory = My.Settings.sXLSPath
        sfDialog.FileName = "Vektor"
        If Not sfDialog.ShowDialog = DialogResult.OK Then Exit Sub

        Me.Cursor = Cursors.WaitCursor
        coreExcelExporter = New UltraGridExcelExporter()
        ' FilterIndex is 1-based and follows the filter order: 1 is .xls, 2 is .xlsx.
        Select Case sfDialog.FilterIndex
            Case 1
                coreExcelExporter.Export(Me.grdInventar, sfDialog.FileName, Infragistics.Documents.Excel.WorkbookFormat.Excel97To2003)
            Case 2
                coreExcelExporter.Export(Me.grdInventar, sfDialog.FileName, Infragistics.Documents.Excel.WorkbookFormat.Excel2007)
        End Select
        'Dir merken
        My.Settings.sXLSPath = AddBackslash(Path.GetDirectoryName(sfDialog.FileName))
        My.Settings.Save()

        Me.Cursor = Cursors.Default
        MessageBoxEx.Show("Daten gespeichert.", "Excel-Export")
    End Sub

    ''' <summary>
    ''' Changing the lead nuclide in any of the three combos invalidates the results.
    ''' </summary>
    Private Sub cmbNuc_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbNucAct.SelectionChanged, cmbNucVol.SelectionChanged, cmbNucMas.SelectionChanged
        ClearInventar()

    End Sub

    Private Sub cmbVektor_SelectionChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cmbVektor.SelectionChanged
        ReadVektor()

    End Sub

    ''' <summary>
    ''' One handler serves both editors, so typing in the measurement or target date clears results.
    ''' </summary>
    Private Sub dteMessung_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles dteZiel.KeyPress, dteMessung.KeyPress
        ClearInventar()

    End Sub

    ''' <summary>
    ''' Shows the new target date in the column caption right after editing, before any
    ''' recalculation.
    ''' </summary>
    Private Sub dteZiel_AfterExitEditMode(ByVal sender As Object, ByVal e As System.EventArgs) Handles dteZiel.AfterExitEditMode

        Me.grdInventar.DisplayLayout.Bands(0).Columns(5). _
             Header.Caption = "Anteil " & Format(Me.dteZiel.Value, "dd.MM.yyyy")

    End Sub

    ''' <summary>
    ''' Initialize must run first, since ReadVektor fills dtInventar columns by index and sets
    ''' captions on the grid band that the binding creates.
    ''' </summary>
    Private Sub frmNVCalc_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Cursor = Cursors.WaitCursor

        Me.StartPosition = FormStartPosition.CenterParent
        Initialize()
        ReadVektor()

        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Resets every input to the group's background and every item to normal weight. It then bolds
    ''' the chosen method and gives that method's inputs the date editor's background, marking which
    ''' fields CalcActivity reads for that index.
    ''' </summary>
    Private Sub optMethod_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optMethod.ValueChanged
        Dim iIndex As Integer = 0
        Dim cBack As Color = Me.grbMethod.Appearance.BackColor

        For iIndex = 0 To (optMethod.Items.Count - 1)
            optMethod.Items(iIndex).Appearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.False
            cmbNucAct.Appearance.BackColor = cBack
            txtAct.Appearance.BackColor = cBack
            txtDL.Appearance.BackColor = cBack
            txtActDL.Appearance.BackColor = cBack
            txtCont.Appearance.BackColor = cBack
            txtArea.Appearance.BackColor = cBack
            txtVol.Appearance.BackColor = cBack
            cmbNucVol.Appearance.BackColor = cBack
            txtActVol.Appearance.BackColor = cBack
            txtMass.Appearance.BackColor = cBack
            cmbNucMas.Appearance.BackColor = cBack
            txtActMass.Appearance.BackColor = cBack

        Next

        iIndex = optMethod.CheckedIndex
        optMethod.Items(iIndex).Appearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True

        cBack = Me.dteMessung.Appearance.BackColor

        ' These indexes match CalcActivity: 0 activity, 1 dose rate, 2 contamination, 3 volume, 4
        ' mass.
        Select Case iIndex
            Case 0
                cmbNucAct.Appearance.BackColor = cBack
                txtAct.Appearance.BackColor = cBack

            Case 1
                txtDL.Appearance.BackColor = cBack
                txtActDL.Appearance.BackColor = cBack

            Case 2
                txtCont.Appearance.BackColor = cBack
                txtArea.Appearance.BackColor = cBack

            Case 3
                txtVol.Appearance.BackColor = cBack
                cmbNucVol.Appearance.BackColor = cBack
                txtActVol.Appearance.BackColor = cBack

            Case 4
                txtMass.Appearance.BackColor = cBack
                cmbNucMas.Appearance.BackColor = cBack
                txtActMass.Appearance.BackColor = cBack

        End Select

    End Sub

    Private Sub txtValue_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtAct.GotFocus
    End Sub

    ''' <summary>
    ''' Enter, Up and Down reformat the value to sFmt; for example, 0.00042 becomes 4.200E-04.
    ''' </summary>
    Private Sub txtValue_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtAct.KeyDown _
              , txtActDL.KeyDown _
              , txtActMass.KeyDown _
              , txtActVol.KeyDown _
              , txtArea.KeyDown _
              , txtCont.KeyDown _
              , txtDL.KeyDown _
              , txtMass.KeyDown _
              , txtVol.KeyDown
        Dim dVal As Double = 0.0

        Select Case e.KeyCode
            Case Keys.Enter, Keys.Up, Keys.Down
                dVal = CTextBoxToDouble(sender)
                sender.Text = Format(dVal, sFmt)

        End Select
    End Sub

    ''' <summary>
    ''' Each key is checked against the numeric format, then old results are cleared.
    ''' </summary>
    Private Sub txtValue_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtAct.KeyPress _
          , txtActDL.KeyPress _
          , txtActMass.KeyPress _
          , txtActVol.KeyPress _
          , txtArea.KeyPress _
          , txtCont.KeyPress _
          , txtDL.KeyPress _
          , txtMass.KeyPress _
          , txtVol.KeyPress

        CheckTextBoxNumericInput(sender, sFmt, e)
        ClearInventar()

    End Sub

    Private Sub txtValue_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtAct.LostFocus

    End Sub

#End Region

End Class
