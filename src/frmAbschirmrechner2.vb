' Calculates gamma dose rates and doses behind a shield. The unshielded rate comes from activity,
' a per-nuclide constant and distance; the shielded rate divides it by a factor interpolated from
' a per-material thickness table; the dose is rate times duration. ReadTables loads materials,
' nuclides and one table per material into dsSF. CalcDL then reads the controls, sets the shared
' fields (rSF, sNuklid, rDicke and others) and hands them to ShowData, which also fills a grid
' with the thickness of every material that gives the same factor. Editing either dose-rate box
' works backward to an activity, writes it into txtAkt and calls CalcDL, so everything is
' recomputed from that activity.
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win
Imports JALSANIXUtil.Basics
Imports System.Windows.Forms

Public Class frmAbschirmrechner2

    ''' <summary>
    ''' Nuclide list bound to cmbNuklid; the DL column of the selected row becomes rGK in CalcDL.
    ''' </summary>
    Dim dtGammaNuklide As New DataTable
    ''' <summary>
    ''' Material list (ID, Stoff, Dichte) bound to cmbStoff; its Stoff values also name the cached
    ''' tables in dsSF and the rows of dtVergleich.
    ''' </summary>
    Dim dtStoffe As New DataTable
    ''' <summary>
    ''' Source of the comparison grid, with string columns Material and F and one row per material;
    ''' ShowGridSF writes an equivalent thickness into F.
    ''' </summary>
    Dim dtVergleich As New DataTable

    ''' <summary>
    ''' Cache of one table per material, named after the material, holding a cm column and one
    ''' column per nuclide, with rows in cm order as read.
    ''' </summary>
    Dim dsSF As New DataSet

    ''' <summary>
    ''' ID of the selected material, used only to save the selection on closing so it can be matched
    ''' again on load.
    ''' </summary>
    Dim lStoff As Integer = 0
    Dim rAbstand As Double = 0
    Dim rAkt As Double = 0 'Bq
    Dim rAufbau As Double = 0
    ''' <summary>
    ''' Starting duration only; CalcDL overwrites it from txtDauer.
    ''' </summary>
    Dim rDauer As Double = 2000.0 'h
    Dim rDosis As Double = 0
    Dim rDichte As Double = 0 'g/cm³
    Dim rDicke As Double = 0   'cm
    Dim rDLMit As Double = 0
    Dim rDLOhne As Double = 0
    Dim rGK As Double = 0 'z.B. Cs-137  Sv m² / Bq h
    ''' <summary>
    ''' Shielding factor for the current material, thickness and nuclide, shared by CalcDL,
    ''' ShowData, CalcDBetween and the backward calculations, which divide or multiply dose rates by
    ''' it.
    ''' </summary>
    Dim rSF As Double = 0
    ''' <summary>
    ''' Column name looked up in every material table, so it must be set before CalcSFBetween or
    ''' CalcDBetween runs.
    ''' </summary>
    Dim sNuklid As String = ""
    Dim sStoff As String = ""

    ''' <summary>
    ''' Inverse of CalcSFBetween: finds the thickness of sMaterial that gives the current rSF by
    ''' interpolating cm linearly against the table value, with 1/rSF as the target value. Returns 0
    ''' when there are no tables, the material or nuclide column is missing, rSF is zero, or the
    ''' first row already meets the target.
    ''' </summary>
    Private Function CalcDBetween(ByVal sMaterial As String) As Double
        'aktuelle Materialtabelle aus DS (Material) lesen, Zeile und Spalte auswerten
        Dim lPos As Integer = 0
        Dim Lp As Integer
        Dim r1 As Double
        Dim dtMaterial As New DataTable
        Dim dr As DataRow
        Dim r2 As Double
        Dim r3 As Double
        Dim rTrans2 As Double
        Dim rDickeTemp2 As Double
        Dim rCm As Double
        Dim rCm2 As Double

        If dsSF.Tables.Count = 0 Then Return 0                  'Leerer DS. Was tun???

        dtMaterial = Nothing                                        'Suche akt. Material-Tabelle
        For Each tabX As DataTable In dsSF.Tables
            ' Table names are compared case-insensitively here, while SFTableExist compares them
            ' exactly.
            If UCase(tabX.TableName) = UCase(sMaterial) Then        'was ist mit DT-Namen???
                dtMaterial = tabX
                Exit For
            End If
        Next

        If IsNothing(dtMaterial) Then Return 0   'Tabelle nicht gefunden.   Was tun???
        'Spaltenposition ermitteln
        For Each colX As DataColumn In dtMaterial.Columns
            If UCase(colX.ColumnName) = UCase(sNuklid) Then
                lPos = colX.Ordinal
                Exit For
            End If
        Next
        ' Ordinal 0 counts as not found, so a nuclide column in the first position is never used.
        If lPos < 1 Or lPos > dtMaterial.Columns.Count Then
            Return 0    'Spalte nicht gefunden.  Was tun???
        End If
        If rSF = 0 Then Return 0

        ' The target table value is the reciprocal of the factor, e.g. rSF = 4 gives r1 = 0.25.
        r1 = 1 / rSF

        dr = Nothing
        ' Picks the first row, in cm order, whose value is at or below the target; the
        ' interpolation uses that row and the one before it.
        For Lp = 0 To dtMaterial.Rows.Count - 1
            If CDbl(dtMaterial.Rows(Lp).Item(lPos)) <= r1 Then
                dr = dtMaterial.Rows(Lp)
                Exit For
            End If
        Next

        ' If no row reaches the target, the last two rows are used, so the result is extrapolated
        ' beyond the table.
        If IsNothing(dr) Then
            Lp = dtMaterial.Rows.Count - 1
            dr = dtMaterial.Rows(Lp)
        End If
        r2 = CDbl(dr.Item(lPos))

        rCm = CDbl(dr.Item("cm"))

        If Lp < 1 Then
            Return 0    'Wert ist kleiner als der kleinste Tabellenwert
        End If

        dr = dtMaterial.Rows(Lp - 1)
        rTrans2 = CDbl(dr.Item(lPos))
        rCm2 = CDbl(dr.Item("cm"))
        ' Example with rows (cm, value) (1, 0.5) and (2, 0.2) and r1 = 0.25: r3 = (2-1)/(0.2-0.5)
        ' = -3.333, rDickeTemp2 = 1 + 3.333*0.5 = 2.667, result = -3.333*0.25 + 2.667 = 1.83 cm.
        ' Equal values would leave the slope undefined, so the row's cm is returned instead.
        If rTrans2 <> r2 Then
            Try
                r3 = (rCm - rCm2) / (r2 - rTrans2)
                rDickeTemp2 = rCm2 - r3 * rTrans2
                CalcDBetween = r3 * r1 + rDickeTemp2
            Catch ex As Exception
                CalcDBetween = 0
            End Try
        Else
            CalcDBetween = rCm
        End If


    End Function
    ''' <summary>
    ''' Returns the shielding factor of sMaterial at rDicke for the current nuclide. It reads the
    ''' two rows that bracket rDicke, turns each value into a factor by taking its reciprocal, and
    ''' interpolates the factors linearly in cm. Returns 0 in the same missing-data cases as
    ''' CalcDBetween and when rDicke lies below the first row's cm.
    ''' </summary>
    Private Function CalcSFBetween(ByVal sMaterial As String) As Double

        'aktuelle Materialtabelle aus DS (Material) lesen, Zeile und Spalte auswerten
        Dim lPos As Integer = 0
        Dim Lp As Integer
        Dim dtMaterial As New DataTable
        Dim dr As DataRow
        Dim r1 As Double
        Dim r2 As Double
        Dim r3 As Double
        Dim rDickeTemp As Double
        Dim rDickeTemp2 As Double
        Dim rSFaktor2 As Double

        If dsSF.Tables.Count = 0 Then Return 0                  'Leerer DS. Was tun???

        dtMaterial = Nothing                                        'Suche akt. Material-Tabelle
        For Each tabX As DataTable In dsSF.Tables
            If UCase(tabX.TableName) = UCase(sMaterial) Then        'was ist mit DT-Namen???
                dtMaterial = tabX
                Exit For
            End If
        Next

        If IsNothing(dtMaterial) Then Return 0   'Tabelle nicht gefunden.   Was tun???
        'Spaltenposition ermitteln
        For Each colX As DataColumn In dtMaterial.Columns
            If UCase(colX.ColumnName) = UCase(sNuklid) Then
                lPos = colX.Ordinal
                Exit For
            End If
        Next
        If lPos < 1 Or lPos > dtMaterial.Columns.Count Then
            Return 0    'Spalte nicht gefunden.  Was tun???
        End If

        dr = Nothing
        ' suche erstes größeres Tupel ( aus Dicke und SF)
        For Lp = 0 To dtMaterial.Rows.Count - 1
            If CDbl(dtMaterial.Rows(Lp).Item("cm")) >= rDicke Then
                dr = dtMaterial.Rows(Lp)
                Exit For
            End If
        Next


        If IsNothing(dr) Then
            Lp = dtMaterial.Rows.Count - 1
            dr = dtMaterial.Rows(Lp)
        End If
        r1 = CDbl(dr.Item("cm"))
        ' The factor is the reciprocal of the stored value, e.g. a value of 0.2 gives r2 = 5.
        r2 = 1 / CDbl(dr.Item(lPos))

        ' An exact thickness match needs no interpolation; this also covers rDicke equal to the
        ' first row's cm, where Lp is 0.
        If rDicke = r1 Then Return r2

        If Lp < 1 Then
            Return 0    'Wert ist kleiner als der kleinste Tabellenwert
        End If

        dr = dtMaterial.Rows(Lp - 1)
        rDickeTemp = CDbl(dr.Item("cm"))
        rSFaktor2 = 1 / CDbl(dr.Item(lPos))   'SF der kleineren Dicke

        ' Example: rDicke = 1.5 between rows (1, 0.5) and (2, 0.2) gives factors 2 and 5, r3 = 3
        ' per cm, intercept 2 - 3*1 = -1, result 3*1.5 - 1 = 3.5. Rows with equal cm fall back to
        ' the upper row's factor.
        If rDickeTemp <> r1 Then
            Try
                r3 = (r2 - rSFaktor2) / (r1 - rDickeTemp)     'SFaktor-Differenz pro Dicke
                rDickeTemp2 = rSFaktor2 - r3 * rDickeTemp   'SFaktor für x = 0
                'Dickenapproximation
                CalcSFBetween = r3 * rDicke + rDickeTemp2        'SFaktor nach Dickenapproximation
            Catch ex As Exception
                CalcSFBetween = 0
            End Try
        Else
            CalcSFBetween = r2
        End If


    End Function
    ''' <summary>
    ''' Reads material, thickness, distance, nuclide, activity and duration from the controls,
    ''' computes rSF, both dose rates and the dose, then displays them through ShowData. Every early
    ''' exit after ClearData leaves the outputs blank when input is incomplete.
    ''' </summary>
    Private Sub CalcDL()

        ' Returns before ClearData, so the previous results stay visible.
        If Not txtDicke.Enabled Then Exit Sub    'Kein Material nötig

        ClearData()

        If IsNothing(cmbStoff.SelectedItem) Then Exit Sub            'kein Material gewählt

        'Ausgewähltes Material lesen
        Dim drSelected As DataRowView = CType(cmbStoff.SelectedItem.ListObject, DataRowView)
        If IsNothing(drSelected) Then Exit Sub            'kein Material gewählt
        sStoff = CStr(drSelected("Stoff"))
        lStoff = CInt(drSelected("ID"))
        rDichte = CDbl(drSelected("Dichte"))
        rDicke = CTextBoxToDouble(txtDicke)    'cm
        rAbstand = CTextBoxToDouble(txtAbstand)
        ' A zero distance ends the run here, before the division by its square below.
        If rAbstand = 0 Then
            Exit Sub
        End If
        'Ausgewähltes Nuklid lesen

        If IsNothing(cmbNuklid.SelectedItem) Then Exit Sub            'kein Nuklid gewählt
        Dim drSelected2 As DataRowView = CType(cmbNuklid.SelectedItem.ListObject, DataRowView)
        If IsNothing(drSelected2) Then Exit Sub            'kein Nuklid gewählt
        sNuklid = CStr(drSelected2("Nuklid"))


        'GK und DL holen

        'z.A.: DL angegeben, GK ~=~ DL und Umrechnung von Dosis rückwärts
        rGK = CDbl(drSelected2("DL"))


        rAkt = 0
        ' Activity is always taken from txtAkt; the backward calculations rely on this by writing
        ' their derived activity into that box before calling CalcDL.
        rAkt = CTextBoxToDouble(txtAkt)

        'F-Faktor berechnen, 1 = SFaktor
        rSF = CalcSFBetween(sStoff)

        'DL's berechnen
        Try
            ' Example: rAkt = 1E+09, rGK = 1E-04 and rAbstand = 0.1 give 1E+09 * 1E-04 * 1E-12 /
            ' 0.01 = 1E-05; with rSF = 3.5, rDLMit is about 2.9E-06.
            rDLOhne = rAkt * rGK * 0.000000000001 / (rAbstand ^ 2)
            rDLMit = rDLOhne / rSF
        Catch ex As Exception
            rDLOhne = 0
            rDLMit = 0
        End Try

        'Dosis berechnen
        Try
            rDauer = CTextBoxToDouble(txtDauer)
            ' The duration multiplies the shielded rate, e.g. 2.9E-06 * 2000 = 5.7E-03; -1 marks a
            ' failure and ShowData shows it as "?".
            rDosis = rDLMit * rDauer
        Catch ex As Exception
            rDosis = -1
        End Try

        'Anzeige GK und DL.'s
        ShowData()
    End Sub
    ''' <summary>
    ''' Blanks every result field and each F cell of the comparison grid; the grid is refilled only
    ''' when ShowData runs.
    ''' </summary>
    Private Sub ClearData()
        Me.txtDLMit.Text = ""
        Me.txtDLOhne.Text = ""
        Me.lblDosis.Text = ""
        Me.lblSFaktor.Text = ""
        Me.lblDR.Text = ""
        For Each dr As DataRow In dtVergleich.Rows
            dr("F") = ""
        Next
    End Sub


    ''' <summary>
    ''' Reads the raw table of one material from the table named SFGamma plus the material name,
    ''' sorted by cm, which is the order both interpolation functions depend on.
    ''' </summary>
    Private Function GetSFTable(ByVal sStoff As String) As DataTable
        'Lese alle Zeilen der Materialtabellen aus der Access-DB
        Dim sSQL As String = ""
        Dim dtTemp As New DataTable(sStoff)

        ' Any "]" in the name is doubled so the name stays inside the bracketed identifier.
        sSQL = "select * from [SFGamma" & Replace(sStoff, "]", "]]") & "] order by cm"
        dtTemp = FillTableOLEDB(sSQL, conn)

        Return dtTemp
    End Function
    ''' <summary>
    ''' Loads materials and nuclides into the combos, caches each material table in dsSF once, and
    ''' builds and formats the comparison grid. A material whose table can't be read is skipped
    ''' without a message, so later lookups for it return 0.
    ''' </summary>
    Private Sub ReadTables()


        Dim dr As DataRow
        Dim dtTemp As New DataTable
        Dim sStoff As String = ""
        Dim sSQL As String = ""

        'Lese die Materialtabelle(n)
        sSQL = "select ID, Stoff, Dichte from SFStoffe order by Stoff"
        dtStoffe = frmMain.FillDataTable(sSQL, conn)
        cmbStoff.DataSource = dtStoffe
        cmbStoff.SelectedIndex = 0
        'Materialverzeichnis auf DS umpuffern
        For Each dr In dtStoffe.Rows
            sStoff = CNull2Str(dr("Stoff"))     'Dazu gehörige Tabellen-Rohdaten lesen

            'Tabellen-Rohdaten (eine Tabelle je Material) in DS abspeichern
            Try

                ' Tables already cached are not read again, so repeated calls add no duplicates.
                If Not SFTableExist(sStoff) Then
                    dtTemp = GetSFTable(sStoff)
                    ' The table name must equal the Stoff value, because CalcSFBetween and
                    ' CalcDBetween find the table by this name.
                    dtTemp.TableName = sStoff       'TabellenName sollte Material sein, unveränderte Materialtabelle anlegen
                    sSQL = dtTemp.TableName
                    dsSF.Tables.Add(dtTemp)
                End If
            Catch exTbl As Exception
                sSQL = exTbl.Message
            End Try
        Next

        '-------------------------------------
        'Nuklide auf Combobox ablegen
        sSQL = "select distinct ID, Nuklid, DL from SFGammaDL where DL > 0 order by Nuklid"
        ' Only nuclides with a positive DL are listed, so rGK taken from a selection is nonzero
        ' for the backward activity formulas.
        dtGammaNuklide = frmMain.FillDataTable(sSQL)
        Me.cmbNuklid.DataSource = dtGammaNuklide
        If dtGammaNuklide.Rows.Count > 0 Then                  'Sollte auch munter liefern...
            Me.cmbNuklid.SelectedIndex = 0
        End If

        Me.cmbStoff.SelectedIndex = 0

        'Vergleichstabelle initialisieren
        Dim col0 As DataColumn

        ' Columns and rows are only added when missing, so calling ReadTables again keeps the
        ' existing comparison rows.
        If dtVergleich.Columns.Count < 1 Then
            col0 = New DataColumn()
            col0.DataType = System.Type.GetType("System.String")
            col0.ColumnName = "Material"
            dtVergleich.Columns.Add(col0)
        End If

        If dtVergleich.Columns.Count < 2 Then
            col0 = New DataColumn()
            col0.DataType = System.Type.GetType("System.String")
            col0.ColumnName = "F"
            dtVergleich.Columns.Add(col0)
        End If

        If dtVergleich.Rows.Count < 1 Then
            'lese alle Stoffe...
            For Each dr In dtStoffe.Rows
                Dim drTemp As DataRow = dtVergleich.NewRow
                drTemp("Material") = dr("Stoff")
                ' Placeholder until ShowGridSF writes the computed thickness.
                drTemp("F") = "1"
                dtVergleich.Rows.Add(drTemp)
            Next
        End If

        'Vergleichstabelle anzeigen
        With dgvVergleich
            .DataSource = dtVergleich
            .RowHeadersVisible = False

            .ColumnHeadersDefaultCellStyle.Font = New Font("Microsoft Sans Serif", 8, FontStyle.Regular)
            .Font = New Font("Microsoft Sans Serif", 9, FontStyle.Regular)

            .Columns("Material").HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleLeft
            .Columns("Material").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
            .Columns("Material").SortMode = DataGridViewColumnSortMode.NotSortable

            .Columns("F").AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
            .Columns("F").HeaderText = "Dicke [cm]"
            .Columns("F").HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter

            .Columns("F").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            .Columns("F").SortMode = DataGridViewColumnSortMode.NotSortable

            .AutoResizeColumns()
            .SelectionMode = DataGridViewSelectionMode.FullRowSelect

        End With
        ' Fills the grid before any CalcDL run, using whatever rSF and sNuklid hold at that
        ' moment.
        ShowGridSF()
    End Sub
    ''' <summary>
    ''' Backward path from a typed shielded dose rate: multiplies it by rSF to get the unshielded
    ''' rate, inverts the dose-rate formula for the activity and writes that into txtAkt, then lets
    ''' CalcDL recompute all outputs from it. Any exception is swallowed and CalcDL still runs with
    ''' the old activity.
    ''' </summary>
    Private Sub ReCalcDLOhne()

        Try
            rDLMit = CTextBoxToDouble(txtDLMit)
            rDLOhne = rDLMit * rSF
            Me.txtDLOhne.Text = FormatSci(rDLOhne, "0.0E+00")
            ' Example: 1E-05 * 0.01 / (1E-04 * 1E-12) = 1E+09, which gives back the activity of
            ' the CalcDL example.
            rAkt = rDLOhne * ((rAbstand) ^ 2) / (rGK * 0.000000000001)

            ' As in ShowData, a zero activity (an empty box) leaves the typed text in place.
            If rAkt <> 0 Then Me.txtAkt.Text = FormatSci(rAkt, "0.0E+00")

        Catch ex As Exception

        End Try
        CalcDL()
    End Sub
    ''' <summary>
    ''' Same backward path starting from a typed unshielded rate: the activity is derived directly
    ''' and the shielded rate by dividing by rSF; CalcDL then rewrites both boxes from the new
    ''' activity.
    ''' </summary>
    Private Sub ReCalcDLMit()

        Try
            rDLOhne = CTextBoxToDouble(txtDLOhne)

            rAkt = rDLOhne * ((rAbstand) ^ 2) / (rGK * 0.000000000001)

            If rAkt <> 0 Then Me.txtAkt.Text = FormatSci(rAkt, "0.0E+00")
            rDLMit = rDLOhne / rSF
            Me.txtDLMit.Text = FormatSci(rDLMit, "0.0E+00")
        Catch ex As Exception

        End Try
        CalcDL()
    End Sub
    ''' <summary>
    ''' Shared Scroll handler for all six spin scrollbars: picks the text box by the sender's name,
    ''' steps its value and writes it back, while the calculation runs later on MouseUp.
    ''' SmallIncrement lowers the value and SmallDecrement raises it.
    ''' </summary>
    Private Sub ScrollUpDown(ByVal sender As Object, ByVal e As System.Windows.Forms.ScrollEventArgs)
        Dim d As Double = 0
        Dim sFormat As String = ""
        Dim txtBox As Infragistics.Win.UltraWinEditors.UltraTextEditor = Nothing

        ' Names are compared in lower case; an unknown sender changes nothing.
        Select Case LCase(sender.name)
            Case "scrabstand"
                txtBox = txtAbstand
            Case "scrakt"
                txtBox = txtAkt
            Case "scrdauer"
                txtBox = txtDauer
            Case "scrdicke"
                txtBox = txtDicke
            Case "scrdlmit"
                txtBox = txtDLMit
            Case "scrdlohne"
                txtBox = txtDLOhne
            Case Else
                Exit Sub
        End Select
        d = CTextBoxToDouble(txtBox)
        Select Case LCase(sender.name)
            Case "scrabstand"
                If e.Type = ScrollEventType.SmallIncrement Then
                    ' Distance isn't stepped down once it is 0.1 or less; otherwise it moves by
                    ' 0.1.
                    If d <= 0.1 Then Return
                    d = d - 0.1
                ElseIf e.Type = ScrollEventType.SmallDecrement Then
                    d = d + 0.1
                End If
            Case "scrakt", "scrdlmit", "scrdlohne"
                sFormat = "0.0E+00"
                If e.Type = ScrollEventType.SmallIncrement Then
                    ' Scientific fields step by an amount ExponentZehntel derives from the current
                    ' value and are written back in 0.0E+00 format.
                    d = d - ExponentZehntel(d)
                ElseIf e.Type = ScrollEventType.SmallDecrement Then
                    d = d + ExponentZehntel(d)
                End If
            Case "scrdicke"
                If e.Type = ScrollEventType.SmallIncrement Then
                    If d <= 0.1 Then Return
                    ' Thickness steps grow with size: 0.1 up to 1 cm, 1 cm up to 50 cm, tens above
                    ' that, snapping to a multiple of 10 first. Examples: 57 goes down to 50 and
                    ' up to 60; 50 goes down to 49 and up to 60.
                    If d > 50 Then
                        If d Mod 10 <> 0 Then
                            d = (d \ 10) * 10
                        Else
                            d = d - 10
                        End If
                    Else
                        If d <= 1 Then
                            d = d - 0.1
                        Else
                            d = d - 1
                        End If
                    End If
                ElseIf e.Type = ScrollEventType.SmallDecrement Then
                    If d >= 1 And d < 50 Then
                        d = d + 1
                    ElseIf d <= 1 Then
                        d = d + 0.1
                    Else
                        If d Mod 10 <> 0 Then
                            d = ((d \ 10) + 1) * 10
                        Else
                            d = d + 10
                        End If
                    End If
                End If
            Case "scrdauer"
                If e.Type = ScrollEventType.SmallIncrement Then
                    ' Duration isn't stepped down once it is 1 or less; otherwise it moves by
                    ' whole hours.
                    If d <= 1 Then Return
                    d = d - 1
                ElseIf e.Type = ScrollEventType.SmallDecrement Then
                    d = d + 1
                End If
            Case Else
        End Select
        ' Distance, thickness and duration use an empty format string; only the scientific fields
        ' set one.
        txtBox.Text = Format(d, sFormat)
    End Sub
    ''' <summary>
    ''' Exact, case-sensitive name match, used by ReadTables so a material is not cached twice.
    ''' </summary>
    Private Function SFTableExist(ByVal sStoff As String) As Boolean

        If dsSF.Tables.Count = 0 Then Return False

        For Each tabX As DataTable In dsSF.Tables
            If tabX.TableName = sStoff Then
                Return True
            End If
        Next
        Return False
    End Function
    ''' <summary>
    ''' Writes the shared fields into the output controls and refreshes the grid; it reads only
    ''' fields, so it has to follow CalcDL or a backward calculation.
    ''' </summary>
    Private Sub ShowData()

        'sichtbar: GK, DR, t02, DL, SFaktor, Dosis
        Me.lblDichte.Text = rDichte.ToString
        ' Thickness times density, cm * g/cm³ = g/cm², e.g. 2 cm at density 2.5 gives 5.00.
        Me.lblDR.Text = Format(rDicke * rDichte, "0.00")
        Me.lblGK.Text = Format(rGK, "0.000E+00")
        If rAkt <> 0 Then 'Aktivität ist immer gefüllt, ansonsten in rGK leeren!!!!!
            Me.txtAkt.Text = FormatSci(rAkt, "0.0E+00")
        End If

        ' Zero dose rates leave their boxes empty instead of showing 0.
        Me.txtDLOhne.Text = ""
        Me.txtDLMit.Text = ""

        If rDLOhne <> 0 Then

            Me.txtDLOhne.Text = FormatSci(rDLOhne, "0.0E+00")
        End If
        If rDLMit <> 0 Then

            Me.txtDLMit.Text = FormatSci(rDLMit, "0.0E+00")
        End If

        ' Factors of 1000 and more switch to FormatSci with the pattern 0.00.
        If rSF < 1000 Then

            Me.lblSFaktor.Text = Format(rSF, "0.00")

        Else
            Me.lblSFaktor.Text = FormatSci(rSF, "0.00")
        End If


        If rDosis = -1 Then
            Me.lblDosis.Text = "?"
        Else
            Me.lblDosis.Text = FormatSci(rDosis, "0.0E+00")
        End If

        ShowGridSF()


    End Sub
    ''' <summary>
    ''' Fills column F with the thickness each material needs for the current rSF and nuclide,
    ''' computed by CalcDBetween; 0.0 appears where a material lacks the table, the column or the
    ''' range. The group title shows lblSFaktor, which ShowData sets first.
    ''' </summary>
    Private Sub ShowGridSF()

        Dim d As Double = 0
        Dim s As String = ""
        s = "Vergleich zu F = " & Me.lblSFaktor.Text
        grpVergleich.Text = s

        For Each dr As DataRow In dtVergleich.Rows
            s = CStr(dr("Material"))
            d = CalcDBetween(s)

            dr("F") = Format(d, "0.0")
        Next

    End Sub
    ''' <summary>
    ''' Any change of nuclide or material triggers a full recalculation.
    ''' </summary>
    Private Sub cmbNuklid_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbNuklid.SelectionChanged
        CalcDL()
    End Sub
    Private Sub cmbStoff_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbStoff.SelectionChanged
        CalcDL()
    End Sub
    ''' <summary>
    ''' Detaches the scroll handlers added on load and saves the current inputs for the next load;
    ''' CLng rounds the duration to a whole number.
    ''' </summary>
    Private Sub frmAbschirmrechner2_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        RemoveHandler Me.scrAbstand.Scroll, AddressOf ScrollUpDown
        RemoveHandler Me.scrAkt.Scroll, AddressOf ScrollUpDown
        RemoveHandler Me.scrDauer.Scroll, AddressOf ScrollUpDown
        RemoveHandler Me.scrDicke.Scroll, AddressOf ScrollUpDown
        RemoveHandler Me.scrDLMit.Scroll, AddressOf ScrollUpDown
        RemoveHandler Me.scrDLOhne.Scroll, AddressOf ScrollUpDown

        With My.Settings
            .rShieldActivity = rAkt
            .rShieldDistance = rAbstand
            .lShieldDuration = CLng(rDauer)
            .lShieldMaterial = lStoff
            .sShieldNuclide = sNuklid
            .rShieldThickness = rDicke
        End With
    End Sub
    ''' <summary>
    ''' Order matters: ReadTables fills the combos before saved settings select entries in them, and
    ''' CalcDL runs last, once every input is set.
    ''' </summary>
    Private Sub frmAbschirmrechner2_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.StartPosition = FormStartPosition.CenterParent

        ReadTables()

        Dim lP As Integer
        Dim drTemp As DataRowView

        With My.Settings
            ' A stored zero counts as no saved value, so defaults apply: 1E+09 Bq, 2000 h,
            ' distance 0.1 and 1 cm.
            If .rShieldActivity = 0 Then .rShieldActivity = 1000000000
            If .lShieldDuration = 0 Then .lShieldDuration = 2000
            If .rShieldDistance = 0 Then .rShieldDistance = 0.1
            If .rShieldThickness = 0 Then .rShieldThickness = 1

            Me.txtAbstand.Text = .rShieldDistance.ToString
            Me.txtAkt.Text = FormatSci(.rShieldActivity, "0.0E+00")
            Me.txtDicke.Text = .rShieldThickness.ToString
            Me.txtDauer.Text = .lShieldDuration.ToString
        End With

        'Werte normieren
        CTextBoxToDouble(txtDicke)
        CTextBoxToDouble(txtAkt)

        AddHandler Me.scrAbstand.Scroll, AddressOf ScrollUpDown
        AddHandler Me.scrAkt.Scroll, AddressOf ScrollUpDown
        AddHandler Me.scrDauer.Scroll, AddressOf ScrollUpDown
        AddHandler Me.scrDicke.Scroll, AddressOf ScrollUpDown
        AddHandler Me.scrDLMit.Scroll, AddressOf ScrollUpDown
        AddHandler Me.scrDLOhne.Scroll, AddressOf ScrollUpDown


        With My.Settings
            ' A zero ID means nothing was saved; if no entry's ID matches, the first entry chosen
            ' by ReadTables stays selected.
            If .lShieldMaterial <> 0 Then       'stelle das zuletzt benutzte Material ein.
                For lP = 0 To Me.cmbStoff.ValueList.ValueListItems.Count - 1

                    drTemp = CType(Me.cmbStoff.Items.Item(lP).ListObject, DataRowView)
                    If CInt(drTemp("ID")) = .lShieldMaterial Then
                        Me.cmbStoff.SelectedIndex = lP
                        Exit For
                    End If
                Next
            End If

            If Len(.sShieldNuclide) > 0 Then        'stelle das zuletzt benutzte Nuklid ein.
                For lP = 0 To Me.cmbNuklid.ValueList.ValueListItems.Count - 1

                    drTemp = CType(Me.cmbNuklid.Items.Item(lP).ListObject, DataRowView)
                    ' Nuclides are matched by exact name.
                    If CStr(drTemp("Nuklid")) = .sShieldNuclide Then
                        Me.cmbNuklid.SelectedIndex = lP
                        Exit For
                    End If
                Next
            End If
        End With


        CalcDL()
    End Sub
    ''' <summary>
    ''' Runs the calculation once after scrolling, since ScrollUpDown only updates the text.
    ''' </summary>
    Private Sub scrAbstand_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles scrAbstand.MouseUp
        CalcDL()
    End Sub
    Private Sub scrAkt_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles scrAkt.MouseUp
        CalcDL()
    End Sub
    Private Sub scrDauer_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles scrDauer.MouseUp
        CalcDL()
    End Sub
    Private Sub scrDicke_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles scrDicke.MouseUp
        CalcDL()
    End Sub
    ''' <summary>
    ''' Backward path like ReCalcDLOhne, but the value is read with frmMain.GetTextBoxValue; the
    ''' local rAkt hides the field, which is set through Me.rAkt.
    ''' </summary>
    Private Sub scrDLMit_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles scrDLMit.MouseUp

        rDLMit = frmMain.GetTextBoxValue(txtDLMit)
        Try

            Dim rDl As Double = rDLMit * rSF

            Me.txtDLOhne.Text = FormatSci(rDl, "0.0E+00")

            Dim rAkt As Double = rDl * ((rAbstand) ^ 2) / (rGK * 0.000000000001)

            Me.txtAkt.Text = FormatSci(rAkt, "0.0E+00")
            rDLOhne = rDl
            Me.rAkt = rAkt

        Catch ex As Exception

        End Try
        CalcDL()
    End Sub
    ''' <summary>
    ''' Mirror of scrDLMit_MouseUp, starting from the unshielded rate.
    ''' </summary>
    Private Sub scrDLOhne_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles scrDLOhne.MouseUp

        rDLOhne = frmMain.GetTextBoxValue(txtDLOhne)
        Try


            Dim rAkt As Double = rDLOhne * ((rAbstand) ^ 2) / (rGK * 0.000000000001)

            Me.txtAkt.Text = FormatSci(rAkt, "0.0E+00")


            Dim rDL As Double = rDLOhne / rSF
            Me.txtDLMit.Text = FormatSci(rDL, "0.0E+00")
            rDLMit = rDL
            Me.rAkt = rAkt

        Catch ex As Exception

        End Try
        CalcDL()
    End Sub
    ''' <summary>
    ''' Handles both the activity and distance boxes; Enter recalculates.
    ''' </summary>
    Private Sub txtAkt_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtAkt.KeyDown, txtAbstand.KeyDown
        If e.KeyCode = Keys.Enter Then
            CalcDL()
        End If
    End Sub
    Private Sub txtAkt_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtAkt.KeyPress
        CheckTextBoxNumericInput(Me.txtAkt, "0.0E-00", e)

    End Sub
    ''' <summary>
    ''' Leaving either box recalculates, so a value typed without Enter still takes effect.
    ''' </summary>
    Private Sub txtAkt_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtAkt.Leave, txtAbstand.Leave
        CalcDL()
    End Sub
    Private Sub txtDauer_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtDauer.KeyDown
        If e.KeyCode = Keys.Enter Then
            CalcDL()
        End If
    End Sub
    Private Sub txtDauer_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtDauer.KeyPress
        CheckTextBoxNumericInput(Me.txtDauer, "0", e)    'Eingabe nur numerisch erlauben
    End Sub
    Private Sub txtDauer_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtDauer.Leave
        CalcDL()
    End Sub
    Private Sub txtDicke_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtDicke.KeyDown
        If e.KeyCode = Keys.Enter Then
            CalcDL()
        End If
    End Sub
    Private Sub txtDicke_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtDicke.KeyPress
        CheckTextBoxNumericInput(Me.txtDicke, "0.0", e)
    End Sub
    Private Sub txtDicke_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtDicke.Leave
        CalcDL()
    End Sub
    ''' <summary>
    ''' The dose-rate boxes use the backward paths instead of CalcDL, so a typed rate drives the
    ''' activity.
    ''' </summary>
    Private Sub txtDLMit_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtDLMit.KeyDown
        If e.KeyCode = Keys.Enter Then
            ReCalcDLOhne()
        End If
    End Sub
    Private Sub txtDLMit_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtDLMit.KeyPress
        CheckTextBoxNumericInput(Me.txtDLMit, "0.0E-00", e)
    End Sub
    Private Sub txtDLMit_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtDLMit.Leave
        ReCalcDLOhne()
    End Sub
    Private Sub txtDLOhne_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtDLOhne.KeyDown
        If e.KeyCode = Keys.Enter Then
            ReCalcDLMit()
        End If
    End Sub
    Private Sub txtDLOhne_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtDLOhne.KeyPress
        CheckTextBoxNumericInput(Me.txtDLOhne, "0.0E-00", e)  'Eingabe nur numerisch erlauben

    End Sub
    Private Sub txtDLOhne_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtDLOhne.Leave
        ReCalcDLMit()
    End Sub
End Class
