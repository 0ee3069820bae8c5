' Decay display part of frmZerfall. PaintDecay takes the decay chain of the chosen nuclide from
' GetNuclideDaughters and computes activity and atom counts for each member at lIntervalle + 1
' evenly spaced times through CalcMotherDaughter. It stores the results in the lstDecay grid,
' where column 0 holds the sum, and then fills the legend list lsvNuklide and draws the chart.
' Selecting a legend entry makes TableFillData copy that nuclide's column of lstDecay into
' dtDecay, which grdDecay displays. Most routines first call GetValues so that shared inputs such
' as rActStart, rDauer, lIntervalle, bForward and sTimeUnit reflect the controls. The chart draw
' handlers relabel the x axis by rDauerIntervall.
Imports JALSANIXUtil
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win
Imports Infragistics.UltraChart.Shared.Events
Imports Infragistics.UltraChart.Core.Primitives

Partial Public Class frmZerfall
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Aborts with a beep when no nuclide is loaded, the start activity is 0 or the duration is 0.
    ''' Otherwise it rebuilds lstDecay from scratch and reselects the legend.
    ''' </summary>
    Private Sub PaintDecay()
        Dim rAct0 As Double = 0
        Dim rTime As Double = 0
        Dim i As Integer = 0
        Dim j As Integer = 0
        Dim k As Integer = 0
        Dim lStabil As Integer = 0

        If IsNothing(oNuc) Then
            Beep()
            Exit Sub
        End If

        ' This must run before the checks below, so that rActStart and rDauer hold the current
        ' inputs.
        GetValues()
        rAct0 = rActStart
        If rAct0 = 0 Then
            Beep()
            Exit Sub
        End If

        If rDauer = 0 Then
            Beep()
            Exit Sub
        End If


        Me.Cursor = Cursors.WaitCursor


        ' The table is cleared so that the chain of a previously shown nuclide is not mixed into
        ' the new one.
        dtDaughters.Clear()
        sNuclideSearch = sNuc
        JALSANIXUtil.Basics.GetNuclideDaughters(sNuclideSearch, dtNuklide, dtDaughters, True)


        If IsNothing(dtDaughters) Then
            Me.Cursor = Cursors.Default
            Exit Sub
        End If

        ' Each chain row becomes a clsNuclide that starts with zero activity and zero atoms; HWZ
        ' holds the half-life in days.
        Dim lstNuclide As New List(Of ModGlobal.clsNuclide)
        For j = 0 To dtDaughters.Rows.Count - 1
            Dim oNew As New ModGlobal.clsNuclide
            With oNew
                .Activity = 0
                .Atoms = 0
                .HWZ = dtDaughters.Rows(j).Item("HWZDays")
                .Name = dtDaughters.Rows(j).Item("Name")
            End With
            lstNuclide.Add(oNew)
        Next
        lStabil = 0
        ' lStabil becomes the number of members before the first HWZ = 0. For the chain A(5 d),
        ' B(2 d), C(0), the loop stops at j = 3, so lStabil = 2. If no member is stable, lStabil
        ' stays 0, only the sum column exists and the label is not updated.
        For j = 1 To lstNuclide.Count
            If lstNuclide(j - 1).HWZ = 0 Then
                lStabil = j - 1
                lblStabil.Text = "Stab. Endnuklid: " & lstNuclide(j - 1).Name
                Exit For
            End If
        Next j

        ' The array has lIntervalle + 1 rows by lStabil + 1 columns; column j holds member j - 1
        ' and column 0 holds the sum.
        ReDim lstDecay(lIntervalle, lStabil)
        ' Initialisierung der einzelnen Elemente
        For i = 0 To lIntervalle
            For j = 0 To lStabil
                lstDecay(i, j) = New ModGlobal.clsNuclide
            Next j
        Next i

        ' Berechnung der Summenaktivität
        For i = 0 To lIntervalle
            ' The steps are evenly spaced. With rDauer = 10 and lIntervalle = 5, the times are 0,
            ' 2, 4, 6, 8 and 10.
            rTime = i * (rDauer / lIntervalle)

            ' The loop below reads Activity and Atoms back from lstNuclide after this call for the
            ' time rTime.
            CalcMotherDaughter(lstNuclide, rAct0, rTime, lStabil)

            ' Column 0 collects the sum of all radioactive members at this time step (none for
            ' a stable nuclide).
            lstDecay(i, 0).Name = "Summe"
            For j = 1 To lStabil
                lstDecay(i, j).Name = lstNuclide(j - 1).Name
                lstDecay(i, j).Activity = lstNuclide(j - 1).Activity
                lstDecay(i, j).Atoms = lstNuclide(j - 1).Atoms
                ' The sum is the total activity of the radioactive members only. For example, 600
                ' Bq plus 250 Bq gives 850 Bq in column 0. Atoms are never summed.
                lstDecay(i, 0).Activity += lstNuclide(j - 1).Activity
            Next j
        Next i


        ' Nuklidbeschriftung versehen
        lsvNuklide.Items.Clear()
        j = 0
        ' Lists every chain member except the last. The colors run from aColor(0) upward, and from
        ' the 17th entry on j is reset after each item, so every later entry gets aColor(1).
        For k = 1 To lstNuclide.Count - 1
            Dim oItem As New ListViewItem(lstNuclide(k - 1).Name)
            oItem.SubItems.Add(lstNuclide(k - 1).HWZ.ToString)
            oItem.ForeColor = aColor(j)
            lsvNuklide.Items.Add(oItem)
            j = j + 1
            If k > 15 Then j = 1
        Next k
        ' Summenaktivität implementieren
        lsvNuklide.Items.Add("Summe")
        lsvNuklide.Items(lsvNuklide.Items.Count - 1).ForeColor = aColor(16)

        PaintChart()

        ' Selecting an item raises SelectedIndexChanged, which fills the table for the first
        ' entry.
        lsvNuklide.Items(0).Selected = True

        Me.Cursor = Cursors.Default

    End Sub

    ''' <summary>
    ''' Sperrt die Felder, die die gewählte Berechnung ausgibt: bei Aktivität die Aktivität am
    ''' anderen Ende, bei Zeitpunkt Datum und Uhrzeit am anderen Ende.
    ''' </summary>
    Private Sub SetValues()
        GetValues()
        Dim bTime As Boolean = (optCalcMode.CheckedIndex = 1)
        ' In activity mode the end that is computed becomes read-only: with bForward the end
        ' activity is locked, otherwise the start activity is locked. In time mode the same rule
        ' applies to the date and time fields.
        txtAktBeginn.ReadOnly = Not bTime And Not bForward
        txtAktEnde.ReadOnly = Not bTime And bForward
        dteBeginn.ReadOnly = bTime And Not bForward : timBeginn.ReadOnly = dteBeginn.ReadOnly
        dteEnde.ReadOnly = bTime And bForward : timEnde.ReadOnly = dteEnde.ReadOnly
    End Sub


    ''' <summary>
    ''' Rebuilds dtDecay as an Int32 ID plus six text columns, so the formatted strings go straight
    ''' into the grid. grdDecay_InitializeLayout styles the columns by index 0–6 and relies on this
    ''' order.
    ''' </summary>
    Private Sub TableInitialize()
        Dim oColumn As DataColumn

        dtDecay.Rows.Clear()
        dtDecay.Columns.Clear()

        oColumn = New DataColumn
        oColumn.DataType = System.Type.GetType("System.Int32")
        oColumn.ColumnName = "ID"
        dtDecay.Columns.Add(oColumn)

        oColumn = New DataColumn
        oColumn.DataType = System.Type.GetType("System.String")
        oColumn.ColumnName = "Zeit"
        dtDecay.Columns.Add(oColumn)

        oColumn = New DataColumn
        oColumn.DataType = System.Type.GetType("System.String")
        oColumn.ColumnName = "Datum"
        dtDecay.Columns.Add(oColumn)

        oColumn = New DataColumn
        oColumn.DataType = System.Type.GetType("System.String")
        oColumn.ColumnName = "Uhrzeit"
        dtDecay.Columns.Add(oColumn)

        oColumn = New DataColumn
        oColumn.DataType = System.Type.GetType("System.String")
        oColumn.ColumnName = "Akt"
        dtDecay.Columns.Add(oColumn)

        oColumn = New DataColumn
        oColumn.DataType = System.Type.GetType("System.String")
        oColumn.ColumnName = "Anzahl"
        dtDecay.Columns.Add(oColumn)

        oColumn = New DataColumn
        oColumn.DataType = System.Type.GetType("System.String")
        oColumn.ColumnName = "Prozent"
        dtDecay.Columns.Add(oColumn)

        grdDecay.DataSource = dtDecay


    End Sub

    ''' <summary>
    ''' Needs lstDecay from PaintDecay. It repopulates dtDecay with one row per time step for the
    ''' single legend entry selected, and leaves the table empty otherwise.
    ''' </summary>
    Private Sub TableFillData()
        Dim rDays As Double = 0
        Dim rAktMax As Double = 0
        Dim rTime As Double = 0
        Dim i As Integer = 0
        Dim k As Integer = 0
        Dim sFormat As String = ""
        Dim sNuklid As String = ""
        Dim oDiff As TimeSpan = Nothing


        dtDecay.Clear()

        ' Aktuelle Eingaben zuordnen
        GetValues()

        ' Only the start date and start time are checked here; the end values go to CDate
        ' unchecked.
        If Not IsDate(dteBeginn.Text) Or Not IsDate(timBeginn.Text) Then Beep() : Exit Sub

        ' Startzeit und Datum als Datumsvariable definieren
        Dim sDatum As String = dteEnde.Text & " " & timEnde.Text
        Dim sDatumStart As String = dteBeginn.Text & " " & timBeginn.Text
        Dim dtEnde As Date = CDate(sDatum)
        Dim dtStart As Date = CDate(sDatumStart)

        ' Aktuelle Zeit definieren
        Dim dtNow As Date = dtStart

        Dim oItem As ListViewItem
        With lsvNuklide
            ' SelectedIndexChanged also fires when a selection is removed; the count of 0 then
            ' exits, leaving the table cleared.
            If .SelectedIndices.Count <> 1 Then Exit Sub
            oItem = .SelectedItems(0)
            sNuklid = oItem.Text.Trim
        End With

        ' Array durchsuchen nach aktuellem Nuklid
        For k = 0 To lstDecay.GetUpperBound(1)
            If lstDecay(0, k).Name.Trim.ToLower = sNuklid.ToLower Then Exit For
        Next k
        If sNuklid <> "Summe" Then
            If IsNumeric(oItem.SubItems(1).Text) Then
                ' Appends the half-life taken from the legend's second column, e.g. "A (5.00E+00
                ' d)".
                sNuklid &= " (" & Basics.FormatSci(Convert.ToDouble(oItem.SubItems(1).Text), "0.00E+00", "") & " d)"
            End If
        End If
        lblNuklid.Text = sNuklid

        If k > lstDecay.GetUpperBound(1) Then Exit Sub


        ' The column's maximum activity over all steps is the base for the Prozent column.
        For i = 0 To lstDecay.GetUpperBound(0)
            If lstDecay(i, k).Activity > rAktMax Then rAktMax = lstDecay(i, k).Activity
        Next i
        For i = 0 To lstDecay.GetUpperBound(0)
            rDays = rDauer * (i / lIntervalle)

            ' Aktuelle Zeit zuordnen
            dtNow = dtStart.AddDays(rDays)
            ' Pins the last row to the entered end date and time, so rounding in rDauer never
            ' shows there.
            If i = lstDecay.GetUpperBound(0) Then dtNow = dtEnde

            Dim oRow As DataRow = dtDecay.NewRow
            oRow("ID") = i
            oDiff = dtNow.Subtract(dtStart)


            ' Elapsed time from the start, in the unit sTimeUnit; a year counts as 365.25 days, so
            ' 730.5 days give 2.000.
            Select Case sTimeUnit.ToLower
                Case "y" : rTime = oDiff.TotalDays / 365.25
                Case "d" : rTime = oDiff.TotalDays
                Case "h" : rTime = oDiff.TotalHours
                Case "m" : rTime = oDiff.TotalMinutes
                Case "s" : rTime = oDiff.TotalSeconds
            End Select

            sFormat = "0.000"
            ' Nonzero values outside 0.001–1000 switch to scientific notation: 1500 shows as
            ' 1.500E03 and 0.0005 as 5.000E-04.
            If rTime <> 0 And (rTime < 0.001 Or rTime > 1000) Then sFormat = "0.000E-00"
            oRow("Zeit") = Format(rTime, sFormat)
            oRow("Datum") = dtNow.ToShortDateString()
            oRow("Uhrzeit") = dtNow.ToString("T")
            oRow("Akt") = FormatAkt2(lstDecay(i, k).Activity)
            oRow("Anzahl") = FormatAkt2(lstDecay(i, k).Atoms)
            ' A zero atom count shows as blank, which covers the sum column, whose Atoms
            ' PaintDecay never sets.
            If lstDecay(i, k).Atoms = 0 Then oRow("Anzahl") = ""
            ' Percent of the column maximum: 250 Bq against a maximum of 1000 Bq gives 25.00.
            rTime = 100 * (lstDecay(i, k).Activity / rAktMax)
            oRow("Prozent") = Format(rTime, "0.00")

            dtDecay.Rows.Add(oRow)
        Next i

    End Sub


    Private Sub btnBerechnen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBerechnen.Click
        CalcDecay()
    End Sub

    ''' <summary>
    ''' Redraws the chart from the data already computed, without recalculating.
    ''' </summary>
    Private Sub btnRefresh_Click(sender As System.Object, e As System.EventArgs) Handles btnRefresh.Click

        PaintChart()
    End Sub

    ''' <summary>
    ''' Rewrites only the numeric x-axis labels to t × rDauerIntervall with at most one decimal;
    ''' label 3 with rDauerIntervall 1.5 becomes 4.5. Exceptions are swallowed so that relabeling
    ''' never interrupts drawing.
    ''' </summary>
    Private Sub chtAktivitaet_ChartDrawItem(sender As Object, e As ChartDrawItemEventArgs) Handles chtAktivitaet.ChartDrawItem

        'Call when the ChartDrawItem event is fired.
        'Change the text of the Axis Annotations, but only of x-intervals

        Try
            'Ignore drawing events for items other than axis annotations. The annotations for the xAxis are the only ones drawn in the ChartArea.
            If IsNothing(e.Primitive.Path) Then Exit Sub
            If e.Primitive.Path.ToLower <> "border.title.grid.x" Then Exit Sub

            Dim txt As Infragistics.UltraChart.Core.Primitives.Text = TryCast(e.Primitive, Infragistics.UltraChart.Core.Primitives.Text)
            If txt Is Nothing Then Exit Sub

            'Convert to double that represents the measure to be converted.  
            'First, get the string representing the measure to be converted.
            Dim t As Double
            If Not Double.TryParse(txt.GetTextString(), t) Then
                Exit Sub
            End If

            txt.SetTextString(Format(t * rDauerIntervall, "0.#"))

        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Same relabeling as chtAktivitaet_ChartDrawItem, applied to the atoms chart.
    ''' </summary>
    Private Sub chtAtome_ChartDrawItem(sender As Object, e As ChartDrawItemEventArgs) Handles chtAtome.ChartDrawItem
        Try

            'Ignore drawing events for items other than axis annotations. The annotations for the xAxis are the only ones drawn in the ChartArea.
            If IsNothing(e.Primitive.Path) Then Exit Sub
            If e.Primitive.Path.ToLower <> "border.title.grid.x" Then Exit Sub

            Dim txt As Infragistics.UltraChart.Core.Primitives.Text = TryCast(e.Primitive, Infragistics.UltraChart.Core.Primitives.Text)
            If txt Is Nothing Then Exit Sub

            'Convert to double that represents the measure to be converted.  
            'First, get the string representing the measure to be converted.
            Dim t As Double
            If Not Double.TryParse(txt.GetTextString(), t) Then
                Exit Sub
            End If

            txt.SetTextString(Format(t * rDauerIntervall, "0.#"))

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Either option change recomputes which input fields are read-only.
    ''' </summary>
    Private Sub ctlCalcOption_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optCalcMode.ValueChanged, optDirection.ValueChanged
        SetValues()
    End Sub

    ''' <summary>
    ''' Leaving a date or time field refreshes the shared values, so later calculations see the
    ''' edit.
    ''' </summary>
    Private Sub ctlInput_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dteBeginn.Leave, dteEnde.Leave, timBeginn.Leave, timEnde.Leave
        GetValues()
    End Sub

    Private Sub frmZerfall_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Starts with the nuclide from the main search, selected so that typing replaces it.
        txtNuklid.Text = frmMain.txtSuche.Text
        txtNuklid.Focus()
        txtNuklid.SelectAll()

        dteBeginn.Text = Now.ToLongDateString
        ' The default span is zero: the end takes the same date and 12:00 time as the start.
        timBeginn.Text = "12:00:00"

        dteEnde.Text = dteBeginn.Text
        timEnde.Text = timBeginn.Text

        txtAktBeginn.Text = Format(1000000.0, sFmt)
        txtAktEnde.Text = ""
        Basics.CTextBoxToDouble(txtAktBeginn)

        TableInitialize()

        ' Entries 0–15 color the legend members; entry 16 is kept for the Summe line.
        aColor(0) = Color.Black
        aColor(1) = Color.IndianRed
        aColor(2) = Color.DarkOrange
        aColor(3) = Color.Goldenrod
        aColor(4) = Color.SeaGreen
        aColor(5) = Color.DeepSkyBlue
        aColor(6) = Color.MediumPurple
        aColor(7) = Color.Orchid
        aColor(8) = Color.CornflowerBlue
        aColor(9) = Color.LimeGreen
        aColor(10) = Color.Gray
        aColor(11) = Color.DarkRed
        aColor(12) = Color.OliveDrab
        aColor(13) = Color.DeepPink
        aColor(14) = Color.DarkViolet
        aColor(15) = Color.Magenta
        aColor(16) = Color.Red

        GetNuc()

        InitChart()
    End Sub

    ''' <summary>
    ''' Exits while fewer than two columns exist. It otherwise assumes the seven columns in the
    ''' order set by TableInitialize, addressed by index.
    ''' </summary>
    Private Sub grdDecay_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles grdDecay.InitializeLayout
        Dim lColumns As Integer = 0
        Dim i As Integer = 0

        grdDecay.DisplayLayout.AutoFitStyle = AutoFitStyle.ExtendLastColumn

        With e.Layout.Bands(0)
            lColumns = .Columns.Count
            If lColumns < 2 Then Exit Sub

            With grdDecay.DisplayLayout.Bands(0)
                .Columns(0).CellAppearance.TextHAlign = HAlign.Center
                .Columns(1).CellAppearance.TextHAlign = HAlign.Right
                .Columns(2).CellAppearance.TextHAlign = HAlign.Center
                .Columns(3).CellAppearance.TextHAlign = HAlign.Center
                .Columns(4).CellAppearance.TextHAlign = HAlign.Right
                .Columns(5).CellAppearance.TextHAlign = HAlign.Right
                .Columns(6).CellAppearance.TextHAlign = HAlign.Right
                .Columns(0).Header.Caption = "Int."
                .Columns(1).Header.Caption = "Zerfallszeit"
                .Columns(2).Header.Caption = "Datum"
                .Columns(3).Header.Caption = "Uhrzeit"
                .Columns(4).Header.Caption = "Aktivität (Bq)"
                .Columns(5).Header.Caption = "Atome (rel.)"
                .Columns(6).Header.Caption = "% max."
                .Columns(0).Width = 53
                .Columns(1).Width = 97
                .Columns(2).Width = 114
                .Columns(3).Width = 106
                .Columns(4).Width = 105
                .Columns(5).Width = 99
                .Columns(6).Width = 64
                For i = 0 To 6
                    .Columns(i).SortIndicator = SortIndicator.Descending
                Next i
            End With
        End With

    End Sub

    Private Sub lsvNuklide_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lsvNuklide.SelectedIndexChanged
        TableFillData()
    End Sub


    ''' <summary>
    ''' Limits keystrokes to numeric input in the scientific format; the end-activity box uses the
    ''' same rule.
    ''' </summary>
    Private Sub txtAktBeginn_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtAktBeginn.KeyPress
        Basics.CheckTextBoxNumericInput(txtAktBeginn, "0.000E-00", e)
    End Sub

    Private Sub txtAktEnde_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtAktEnde.KeyPress
        Basics.CheckTextBoxNumericInput(txtAktEnde, "0.000E-00", e)
    End Sub


    Private Sub txtNuklid_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtNuklid.KeyDown
        ' Enter and leaving the box both load the typed nuclide through GetNuc.
        If e.KeyCode = Keys.Enter Then GetNuc()
    End Sub

    Private Sub txtNuklid_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtNuklid.Leave
        GetNuc()
    End Sub


    Private Sub txtNuklid_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtNuklid.ValueChanged
        ' Any edit of the name clears the shown results; they return only after a new calculation.
        ClearData()
    End Sub

    Private Sub txtZIDauer_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtZIDauer.KeyPress
        ' The duration box accepts numbers in fixed "0.00" format, not scientific notation.
        Basics.CheckTextBoxNumericInput(txtZIDauer, "0.00", e)
    End Sub

End Class
