' Fills the main form's nuclide display. The read routines load the mass list, the nuclide table
' and the gamma lines. ShowData runs when exactly one element row and one mass row are selected.
' It writes nuclide, element and limit values into the dtDaten rows, keyed by the ID in column 1,
' then draws the decay chain and loads the alpha, beta and gamma lines. ShowDataNucSpecific fills
' one limit group and runs again from the grdData events when the user picks another Art.
' SearchNuclide turns typed text into grid selections, and a right click on any result grid
' exports it to Excel.
Imports System.Data.OleDb
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid
Imports IBGUtil

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

#Region "   Read - Daten ermitteln"

    ''' <summary>
    ''' Loads the gamma lines of one nuclide into grdGamma and writes the row count into the grid
    ''' caption. Quotes in the name are doubled so that a name containing an apostrophe stays one
    ''' SQL string literal.
    ''' </summary>
    Private Sub ReadEnergyGamma(ByVal sNuclide As String)
        ' Emission is multiplied by 100 so that the values match the "Emission (%)" header set
        ' below.
        Dim sSQLGamma As String = "select Energie, Emission*100 from Gamma" _
                                & " where Name = '" & Replace(sNuclide, "'", "''") & "'" _
                                & " order by Energie"
        dtGamma = FillDataTable(sSQLGamma, Nothing)

        ' grdGamma.Tag holds the caption template; the caption is reset to it while the grid is
        ' rebuilt.
        grdGamma.Text = grdGamma.Tag

        ' Datenquelle und Verhalten festlegen

        With grdGamma
            ' Binding the DataTable creates band 0 with the two query columns, which the
            ' Columns(0) and Columns(1) blocks below rely on.
            .DataSource = dtGamma

            With .DisplayLayout
                ' Clicking a cell selects its whole row, and only one cell or row can be selected
                ' at a time.
                .Override.CellClickAction = CellClickAction.RowSelect
                .ViewStyleBand = ViewStyleBand.Vertical

                .Override.SelectTypeCell = SelectType.Single
                .Override.SelectTypeRow = SelectType.Single

                .AutoFitStyle = AutoFitStyle.ExtendLastColumn
            End With
        End With

        ' Spaltenbreiten anpassen

        With grdGamma.DisplayLayout.Bands(0).Columns(0)
            .CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            .Header.Caption = "E [MeV]"
            .Format = "0.000000"
            .Width = 85
        End With

        With grdGamma.DisplayLayout.Bands(0).Columns(1)
            .CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            .Header.Caption = "Emission (%)"
            .Format = "0.000000"
        End With

        ' Every "0" in the template is replaced by the row count; for example, a Tag of "Gamma
        ' (0)" with 12 lines gives "Gamma (12)".
        grdGamma.Text = Replace(grdGamma.Tag, "0", dtGamma.Rows.Count.ToString)

    End Sub

    ''' <summary>
    ''' Builds the mass list for the element selected in grdElemente and preselects its first entry.
    ''' If no single element is selected, the grid is bound to the emptied dtMasse.
    ''' </summary>
    Private Sub ReadMass()
        Dim oRow As UltraGridRow = Nothing
        Dim ds As New DataSet
        Dim sSQL As String
        Dim da As OleDb.OleDbDataAdapter

        ' The text typed so far is kept in the Tag before the list is rebuilt.
        txtSuche.Tag = txtSuche.Text

        ' Datatable leeren
        dtMasse.Clear()

        If grdElemente.Selected.Rows.Count = 1 Then
            oRow = grdElemente.Selected.Rows(0)

            ' Metastable states get an "m" suffix. Sorting Meta descending puts them ahead of the
            ' ground state of the same mass, so "99m" comes before "99".
            sSQL = "select CStr(MZahl)+iif(Meta=true,'m','') as [Masse] from Nuklide" _
                 & " where NKurz = '" & Replace(oRow.Cells("S").Value.ToString, "'", "''") & "'" _
                 & " order by MZahl, Meta desc"

            da = New OleDbDataAdapter(sSQL, conn)
            da.Fill(ds)
            ' The new table replaces the field, so grdMasse is rebound below to the current list.
            dtMasse = ds.Tables(0)

            da.Dispose()
            ds.Dispose()
        End If

        ' Datenquelle und Verhalten festlegen

        With grdMasse
            .DataSource = dtMasse

            With .DisplayLayout
                .Override.CellClickAction = CellClickAction.RowSelect
                .ViewStyleBand = ViewStyleBand.Vertical

                .Override.SelectTypeCell = SelectType.Single
                .Override.SelectTypeRow = SelectType.Single

                ' The sort indicator is turned off on the mass column, because the query already
                ' fixes the order and the text values ("99m") would not sort numerically.
                .Bands(0).Columns(0).SortIndicator = SortIndicator.Disabled

                .AutoFitStyle = AutoFitStyle.ExtendLastColumn
            End With
        End With

        ' An empty list leaves nothing selected, so ShowData will exit on its selection check.
        If grdMasse.Rows.Count = 0 Then Exit Sub
        ' The first mass is both selected and made active, which gives ShowData its single
        ' selected mass row.
        grdMasse.Rows(0).Selected = True
        grdMasse.ActiveRow = grdMasse.Rows(0)
    End Sub


    ''' <summary>
    ''' Loads every nuclide into dtNuklide. ShowData looks nuclides up by Name in this table, and
    ''' GetNuclideDaughters builds the decay chain from it.
    ''' </summary>
    Private Sub ReadNuclides()
        Dim sSQL As String

        sSQL = "select * from Nuklide" _
             & " order by Name, Meta"

        dtNuklide = FillDataTable(sSQL, Nothing)
    End Sub

#End Region

#Region "   Registrierung"

    ''' <summary>
    ''' The online lookup delegate must be set before RegisterLicense runs. The license file is read
    ''' back afterwards, whether or not registration reported an error.
    ''' </summary>
    Private Sub Registrieren(Optional bClearOldKey As Boolean = False)

        oLicense.LookupOnline = AddressOf GetIDsOnline
        oLicense.RegisterLicense(bClearOldKey)

        If oLicense.ErrorMsg <> "" Then
            MessageBoxEx.Show(oLicense.ErrorMsg, "Registrierung misslungen")
        End If

        oLicense.ReadLicense(Setting.LicFile)
    End Sub

#End Region

#Region "   Ergebnisanzeige"

    ''' <summary>
    ''' Parses text such as "u-235" into an element pattern ("u") and a mass pattern ("235"), both
    ''' lowercased and matched with Like, so wildcards work. Returns True only when a mass row also
    ''' matched; an element match without a mass only selects the element.
    ''' </summary>
    Private Function SearchNuclide(ByVal sSearch As String) As Boolean
        Dim nPos As Integer = 0
        Dim nRow As Integer = 0
        Dim sName As String = ""
        Dim sMass As String = ""
        Dim bFound As Boolean = False

        sName = Trim(LCase(sSearch))

        nPos = InStr(sName, "-")

        If nPos > 0 Then
            sMass = Mid(sName, nPos + 1)
            sName = Strings.Left(sName, nPos - 1)
        End If

        If Len(sName) > 0 Then
            ' nRow counts grid rows by hand so that the matching row can be selected by index.
            For Each oRow As UltraGridRow In grdElemente.Rows
                If LCase(oRow.Cells("S").Value.ToString) Like sName Then
                    grdElemente.Rows(nRow).Selected = True
                    ' The mass rows searched are those grdMasse holds at this moment.
                    If Len(sMass) > 0 Then
                        ' nRow is reused as the mass-row index, which is safe because the element
                        ' loop is left right after this inner search.
                        nRow = 0
                        For Each oMass As UltraGridRow In grdMasse.Rows
                            If LCase(oMass.Cells("Masse").Value.ToString) Like sMass Then
                                grdMasse.Rows(nRow).Selected = True
                                bFound = True
                                Exit For
                            Else
                                nRow += 1
                            End If
                        Next
                        Exit For
                    End If
                End If
                nRow += 1
            Next
        End If

        Return bFound

    End Function


    ''' <summary>
    ''' Shows the message used for functions that are not yet available.
    ''' </summary>
    Private Sub ShowComingSoon()
        Dim sMsg As String = "Diese Funktion wird sobald als möglich" & vbCrLf _
                           & "per Update zur Verfügung gestellt."

        MessageBoxEx.Show(sMsg, "Information", MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub


    ''' <summary>
    ''' Rebuilds every displayed value for the nuclide formed from the selected element and mass,
    ''' e.g. "Cs" and "137" give "Cs-137". Values are written into dtDaten column 3, units into
    ''' column 4 and labels into column 2. ClearData runs first, so a failed lookup leaves the rows
    ''' empty.
    ''' </summary>
    Private Sub ShowData()
        Dim bSpaltbar As Boolean = False
        Dim dVal As Double = 0
        Dim sFmt As String = ""
        Dim sArt As String = ""
        Dim sNuklid As String = ""

        Dim findNuklid() As DataRow
        Dim oRowUltra As UltraGridRow = Nothing

        Dim oBackColor As Color
        Dim oForeColor As Color

        ClearData()

        ' Both grids need exactly one selected row; otherwise the display stays cleared.
        If grdElemente.Selected.Rows.Count <> 1 Then Exit Sub
        If grdMasse.Selected.Rows.Count <> 1 Then Exit Sub

        ' Nuklidabkürzung ermitteln
        oRowUltra = grdElemente.Selected.Rows(0)
        ' Column "S" holds the element symbol and must match NKurz in dtElemente, which is used
        ' further down.
        sNuklid = oRowUltra.Cells("S").Value.ToString

        ' Suchinfo abstellen
        sNuclideSearch = sNuklid & "-"

        oRowUltra = grdMasse.Selected.Rows(0)
        ' The result is the key used for every later lookup: Name in dtNuklide, the limit tables,
        ' MutterTochter and the energy reads.
        sNuclideSearch &= oRowUltra.Cells("Masse").Value.ToString

        With txtSuche
            .Tag = sNuclideSearch
            .Text = sNuclideSearch
            .SelectionStart = Len(sNuclideSearch)
        End With

        ' Nuklid-Tabelle absuchen
        findNuklid = dtNuklide.Select("Name='" & sNuclideSearch & "'")

        ' Suchmuster 'NUKLID-MASSENZAHL' trifft zu
        ' Mehrfachtreffer sind systembedingt nicht zulässig!

        If findNuklid.Count = 1 Then
            ' gefunden = treffer-datenrow

            ' Suche nach bekannter Nuklid-Suche, als Info in der Suchbox anzeigen,
            ' gleichzeitig immer gleicher Text wie in des markierte/angeklickte Nuklid
            sNuclideShowed = sNuclideSearch

            ' Art festlegen (Zerfallsart)
            oBackColor = Color.White
            ' White on black is used when Art1 has none of the codes below, and then sArt stays
            ' empty.
            oForeColor = Color.Black
            ' The first decay mode sets both the Art text and the colour of the search box.
            Select Case LCase(findNuklid(0)("Art1").ToString)
                Case "a" : sArt = "Alpha" : oBackColor = Color.Yellow : oForeColor = Color.Black
                Case "b+" : sArt = "Beta +" : oBackColor = Color.OrangeRed : oForeColor = Color.White
                Case "b-" : sArt = "Beta -" : oBackColor = Color.RoyalBlue : oForeColor = Color.White
                Case "sf" : sArt = "Spontan" : oBackColor = Color.LightGreen : oForeColor = Color.Black
                Case "st" : sArt = "Stabil" : oBackColor = Color.Black : oForeColor = Color.White
            End Select

            With txtSuche.Appearance
                .BackColor = oBackColor
                .ForeColor = oForeColor
            End With

            For Each dr As DataRow In dtDaten.Rows
                ' Only the IDs listed here are filled from the nuclide row; other rows keep the
                ' values left by ClearData.
                Select Case Convert.ToInt32(dr(1))
                    Case 101 : dr(3) = findNuklid(0)("PZahl").ToString
                    Case 102 : dr(3) = findNuklid(0)("NZahl").ToString
                    Case 103 : dr(3) = sArt
                    Case 104
                        dVal = CNull2Double(findNuklid(0)("HWZWert"))
                        ' Half-lives above 100000 are shown in exponent form (e.g. 4.47E+09); a
                        ' zero or null value leaves the cell empty.
                        If dVal > 100000 Then
                            dr(3) = Format(dVal, "0.00E+00")
                        ElseIf dVal <> 0 Then
                            dr(3) = dVal.ToString
                        End If
                        ' The year unit "y" is shown as "a".
                        dr(4) = Replace(findNuklid(0)("HWZEinheit").ToString, "y", "a")
                    Case 105
                        dVal = CNull2Double(findNuklid(0)("SpezAkt"))
                        If dVal <> 0 Then
                            dr(3) = Format(dVal, "0.0E+00")
                        End If
                    Case 106
                        bSpaltbar = CNull2Boolean(findNuklid(0)("Spaltbar"))
                        dr(3) = IIf(bSpaltbar, "Ja", "Nein").ToString
                    Case 108
                        dr(3) = findNuklid(0)("Tochter1").ToString
                        ' The daughter name from dtNuklide is replaced by ShowDaughterDetail when
                        ' MutterTochter has a matching row.
                        ShowDaughterDetail(dr, True)
                    Case 109
                        dr(3) = findNuklid(0)("Tochter2").ToString
                        ShowDaughterDetail(dr, False)
                End Select
            Next
        End If

        ' Aktions-Grenzwerte zum Nuklid aus verschiedenen Tabellen

        '--- TABELLE 1
        sFmt = "select [1] as Nuklid, [1v] as Art" _
             & " from SSV19" _
             & " where [1]='" & Replace(sNuclideSearch, "'", "''") & "'" _
             & " order by [1], [1v]"

        ' Each limit table gets its own query for the nuclide. The result feeds the Art drop-down
        ' of the group, and the first Art found fills that group.
        dtNucDeutsch = FillDataTable(sFmt, Nothing)
        cmbNucDeutsch.DataSource = dtNucDeutsch
        ' FillDataTable may return Nothing, so the table is checked before its rows are read.
        If Not dtNucDeutsch Is Nothing Then
            If dtNucDeutsch.Rows.Count > 0 Then
                '--- LADEN ALLER KOMBINATIONEN DER GEWÄHLTEN KATEGORIE
                Me.ShowDataNucSpecific(cDataDeutsch, dtNucDeutsch.Rows(0).Item("Art").ToString)
            End If
        End If

        '--- TABELLE 2
        sFmt = "select [1] as Nuklid, [1v] as Art" _
             & " from [CH-STSV17Num]" _
             & " where [1]='" & Replace(sNuclideSearch, "'", "''") & "'" _
             & " order by [1], [1v]"

        dtNucSchweiz = FillDataTable(sFmt, Nothing)
        cmbNucSchweiz.DataSource = dtNucSchweiz
        If Not dtNucSchweiz Is Nothing Then
            If dtNucSchweiz.Rows.Count > 0 Then
                '--- LADEN ALLER KOMBINATIONEN DER GEWÄHLTEN KATEGORIE
                Me.ShowDataNucSpecific(cDataSchweiz, dtNucSchweiz.Rows(0).Item("Art").ToString)
            End If
        End If


        '--- TABELLE 3
        sFmt = "select Nuklid, Art" _
             & " from IAEA19" _
             & " where Nuklid='" & Replace(sNuclideSearch, "'", "''") & "'" _
             & " order by Nuklid, Art"

        dtNucTransport = FillDataTable(sFmt, Nothing)
        cmbNucTransport.DataSource = dtNucTransport
        If Not dtNucTransport Is Nothing Then
            If dtNucTransport.Rows.Count > 0 Then
                '--- LADEN ALLER KOMBINATIONEN DER GEWÄHLTEN KATEGORIE
                Me.ShowDataNucSpecific(cDataTransport, dtNucTransport.Rows(0).Item("Art").ToString)
            End If
        End If

        ' Element-Element-Tabelle
        findNuklid = dtElemente.Select("NKurz='" & sNuklid & "'")
        ' Element data is looked up by symbol, so every mass of one element shows the same rows
        ' 107 and 301-307.
        If findNuklid.Count = 1 Then
            For Each dr As DataRow In dtDaten.Rows
                Select Case Convert.ToInt32(dr(1))
                    Case 107
                        dVal = CNull2Double(findNuklid(0)("Sigma"))
                        If dVal <> 0 Then
                            dr(3) = Format(dVal, "0.0####")
                        End If
                    Case 301 : dr(4) = findNuklid(0)("NName").ToString
                    Case 302 : dr(4) = findNuklid(0)("EName").ToString
                    Case 303 : dr(3) = findNuklid(0)("RAMasse").ToString
                    Case 304
                        ' When DText is set, the density label gets its text appended in brackets.
                        sFmt = findNuklid(0)("DText").ToString
                        If Len(sFmt) > 0 Then
                            dr(2) = "Dichte (" & sFmt & ")"
                        End If
                        dr(3) = findNuklid(0)("Dichte").ToString
                    Case 305
                        ' The AZ codes 0, 1 and 2 map to solid, liquid and gaseous; any other
                        ' value leaves the cell empty.
                        Select Case CNull2Int32(findNuklid(0)("AZ"))
                            Case 0 : sFmt = "fest"
                            Case 1 : sFmt = "flüssig"
                            Case 2 : sFmt = "gasförmig"
                            Case Else : sFmt = ""
                        End Select
                        dr(3) = sFmt
                    Case 306
                        dr(4) = "°C"
                        ' Melting and boiling points are stored in kelvin. They are shown in °C,
                        ' with the kelvin value kept in the unit text; zero leaves only "°C".
                        dVal = CNull2Double(findNuklid(0)("MPkt"))
                        If dVal <> 0 Then
                            dr(3) = Format(CKelvin2Celsius(dVal), "0.00")
                            dr(4) = "°C (" & Format(dVal, "0.0") & " K)"
                        End If
                    Case 307
                        dr(4) = "°C"
                        dVal = CNull2Double(findNuklid(0)("BPkt"))
                        If dVal <> 0 Then
                            dr(3) = Format(CKelvin2Celsius(dVal), "0.00")
                            dr(4) = "°C (" & Format(dVal, "0.0") & " K)"
                        End If
                End Select
            Next
        End If

        ' Rohdaten eines Zerfallsbaumes sammeln
        Dim dtDecay As New DataTable

        ' The wait cursor covers the decay-chain build, which walks dtNuklide.
        Me.Cursor = Cursors.WaitCursor

        ' Zerfallsgruppendiagramm generieren
        ' - Basis bildet eine Datatable
        ' - in GetNuclideDaughters() wird die Kette aufgebaut.
        GetNuclideDaughters(sNuclideSearch, dtNuklide, dtDecay, False)
        PaintDecayChart(dtDecay)

        Me.Cursor = Cursors.Default

        ' Daten zum Nuklid einlesen
        ReadEnergyAlpha(sNuclideSearch)
        ' The alpha, beta and gamma grids are reloaded on each call, always for the same nuclide
        ' key.
        ReadEnergyBeta(sNuclideSearch)
        ReadEnergyGamma(sNuclideSearch)

        ' zusätzlicher Refresh - Zerfallsgruppendiagramm bleibt sonst stehen
        Me.Refresh()
    End Sub


    ''' <summary>
    ''' Fills the limit rows of one group for the shown nuclide and the picked form (Art): rows
    ''' 202-215 from SSV19, 252-260 from CH-STSV17Num and 292-293 from IAEA19. Each entry of aCol
    ''' names the table column of the next row; an empty entry is the sub-header 206.
    ''' </summary>
    Public Sub ShowDataNucSpecific(ByVal sGroup As String, ByVal sArt As String)
        ' dtGW is the full limit table of the group. dtNuc is the drop-down table that ShowData
        ' filled for the shown nuclide.
        Dim dtGW As DataTable
        Dim dtNuc As DataTable
        Dim sNucCol As String = "1"
        Dim sArtCol As String = "1v"
        Dim lFirst As Integer
        Dim aCol() As String
        Dim oGW As DataRow = Nothing

        Select Case sGroup
            Case cDataDeutsch
                dtGW = dtGWDeutsch : dtNuc = dtNucDeutsch : lFirst = 201
                ' Example: the row with ID 215 gives lIndex 14 and reads column "14". ID 206 gives
                ' lIndex 5, hits the empty entry and is left alone.
                aCol = {"2", "3", "4", "5", "", "6", "7", "8", "9", "10", "11", "12", "13", "14"}
            Case cDataSchweiz
                dtGW = dtGWSchweiz : dtNuc = dtNucSchweiz : lFirst = 251
                aCol = {"9", "10", "11", "12", "4", "5", "6", "7", "8"}
            Case cDataTransport
                dtGW = dtGWIAEA : dtNuc = dtNucTransport : lFirst = 291
                ' The IAEA table names its columns Nuklid and Art, while the two other tables use
                ' "1" and "1v".
                sNucCol = "Nuklid" : sArtCol = "Art"
                aCol = {"A1", "A2"}
            Case Else
                Exit Sub
        End Select

        If dtGW Is Nothing Or dtNuc Is Nothing Then Exit Sub
        If dtNuc.Rows.Count < 1 Then Exit Sub

        ' The drop-down table holds the rows of the nuclide shown, so its first row names it.
        For Each oRow As DataRow In dtGW.Rows
            ' The first row matching both nuclide and Art is taken.
            If oRow(sNucCol).ToString = dtNuc.Rows(0)("Nuklid").ToString And CNull2Str(oRow(sArtCol)) = sArt Then
                oGW = oRow
                Exit For
            End If
        Next
        If oGW Is Nothing Then Exit Sub

        For Each dr As DataRow In dtDaten.Rows
            ' Row IDs are relative to lFirst, so rows of the other groups fall outside
            ' 0..aCol.Length and are not touched.
            Dim lIndex As Integer = Convert.ToInt32(dr(1)) - lFirst
            If lIndex = 0 Then
                dr(3) = sArt
            ElseIf lIndex > 0 And lIndex <= aCol.Length Then
                If aCol(lIndex - 1) <> "" Then
                    ' Numeric limits are shown in exponent form, e.g. 2000 becomes "2.0E+03"; text
                    ' entries are copied unchanged.
                    If IsNumeric(oGW(aCol(lIndex - 1))) Then
                        dr(3) = Format(CNull2Double(oGW(aCol(lIndex - 1))), "0.0E+00")
                    Else
                        dr(3) = CNull2Str(oGW(aCol(lIndex - 1)))
                    End If
                End If
            End If
        Next
    End Sub


    ''' <summary>
    ''' Writes the first (bFirst) or second daughter of the shown nuclide into the mother row. The
    ''' daughters are ranked by branching share, largest first. With fewer daughters than needed,
    ''' the row keeps the name set by ShowData.
    ''' </summary>
    Private Sub ShowDaughterDetail(ByVal oRowMother As DataRow, ByVal bFirst As Boolean)
        Dim dVal As Double = 0
        Dim sFmt As String
        Dim dtDaughter As New DataTable
        Dim oRow As DataRow = Nothing

        sFmt = "select * from MutterTochter" _
             & " where Mutter = '" & Replace(sNuclideSearch, "'", "''") & "'" _
             & " order by Anteil desc"
        dtDaughter = FillDataTable(sFmt, Nothing)

        If bFirst Then
            If dtDaughter.Rows.Count < 1 Then Exit Sub
            oRow = dtDaughter.Rows(0)
        Else
            If dtDaughter.Rows.Count < 2 Then Exit Sub
            oRow = dtDaughter.Rows(1)
        End If

        If oRow Is Nothing Then Exit Sub

        oRowMother(3) = oRow("Tochter").ToString
        dVal = oRow("Anteil")

        ' The format follows the share, e.g. 94.6 gives "94.60", 0.5 gives "0.500" and 0.0002
        ' gives "2.0E-04".
        Select Case dVal
            Case Is > 1 : sFmt = "0.00"
            Case 0.001 To 1 : sFmt = "0.000"
            Case Is < 0.01 : sFmt = "0.0E+00"
        End Select

        ' The share is shown as a percent followed by the decay mode, e.g. "94.60% b-".
        oRowMother(4) = Format(dVal, sFmt) & "% " & oRow("Zerfall").ToString

    End Sub

#End Region

#Region "   Grid-Ereignisse"

    ''' <summary>
    ''' The group rows show their name without the ordering letter, which is how DataGridInitialize
    ''' and GetDataExpanded compare them with the cData constants.
    ''' </summary>
    Private Sub grdData_InitializeLayout(ByVal sender As Object, ByVal e As InitializeLayoutEventArgs) Handles grdData.InitializeLayout
        ' Group rows are renamed from their group value, dropping its first character.
        For Each oRow As UltraGridRow In e.Layout.Rows
            If oRow.IsGroupByRow Then oRow.Description = Mid(CType(oRow, UltraGridGroupByRow).Value.ToString, 2)
        Next
        For Each oDropDown As UltraDropDown In {cmbNucDeutsch, cmbNucSchweiz, cmbNucTransport}
            ' Value and display are both the Art text, so the cell value passed on by
            ' AfterCellUpdate is the Art itself.
            oDropDown.ValueMember = "Art"
            oDropDown.DisplayMember = "Art"
        Next
    End Sub

    ''' <summary>
    ''' The "Form / Verbindung" rows pick the Art of their limit table; row 206 is a sub-header.
    ''' </summary>
    Private Sub grdData_InitializeRow(ByVal sender As Object, ByVal e As InitializeRowEventArgs) Handles grdData.InitializeRow
        ' Attaching the drop-down makes only the Art rows 201, 251 and 291 editable as choice
        ' lists.
        Select Case Convert.ToInt32(e.Row.Cells("ID").Value)
            Case 201 : e.Row.Cells("Wert").ValueList = cmbNucDeutsch
            Case 251 : e.Row.Cells("Wert").ValueList = cmbNucSchweiz
            Case 291 : e.Row.Cells("Wert").ValueList = cmbNucTransport
            Case 206 : e.Row.Appearance.FontData.Bold = DefaultableBoolean.True
        End Select
    End Sub

    ''' <summary>
    ''' Picking a new Art in a group's first row refills the rest of that group through
    ''' ShowDataNucSpecific.
    ''' </summary>
    Private Sub grdData_AfterCellUpdate(ByVal sender As Object, ByVal e As CellEventArgs) Handles grdData.AfterCellUpdate
        Select Case Convert.ToInt32(e.Cell.Row.Cells("ID").Value)
            Case 201 : ShowDataNucSpecific(cDataDeutsch, e.Cell.Value.ToString)
            Case 251 : ShowDataNucSpecific(cDataSchweiz, e.Cell.Value.ToString)
            Case 291 : ShowDataNucSpecific(cDataTransport, e.Cell.Value.ToString)
        End Select
    End Sub

    ''' <summary>The strongest alpha line (largest emission of dtAlpha) shows its emission bold.</summary>
    Private Sub grdAlpha_InitializeRow(ByVal sender As Object, ByVal e As InitializeRowEventArgs) Handles grdAlpha.InitializeRow
        ' The maximum is computed again for every row initialised, and every row tied at the
        ' maximum is shown bold.
        If e.Row.Cells(1).Value = dtAlpha.Compute("Max([" & dtAlpha.Columns(1).ColumnName & "])", "") Then
            e.Row.Cells(1).Appearance.FontData.Bold = DefaultableBoolean.True
        End If
    End Sub

#End Region

#Region "   Excel-Export der Tabellen"

    ''' <summary>
    ''' A right click saves that grid as shown to an Excel file chosen in the save dialog.
    ''' </summary>
    Private Sub grdAlphaBetaGammaData_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles grdAlpha.MouseUp, grdBeta.MouseUp, grdGamma.MouseUp, grdData.MouseUp

        Dim oGrid As UltraGrid = CType(sender, UltraGrid)
        Dim oDlg As SaveFileDialog
        Dim oUEEX As UltraWinGrid.ExcelExport.UltraGridExcelExporter

        ' Only a right click on a grid with rows opens the save dialog.
        If e.Button <> Windows.Forms.MouseButtons.Right Then Exit Sub
        If oGrid.Rows.Count < 1 Then Exit Sub

        oDlg = New SaveFileDialog()
        oDlg.Filter = "Excel97To2003 (*.xls)|*.xls|Excel2007To... (*.xlsx)|*.xlsx"
        oDlg.InitialDirectory = My.Settings.sXLSPath
        ' The file name joins the shown nuclide and the grid name without its first three letters,
        ' e.g. "Cs-137 Gamma" for grdGamma.
        oDlg.FileName = sNuclideShowed & " " & Mid(oGrid.Name, 4)

        If oDlg.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
            Cursor = Cursors.WaitCursor
            oUEEX = New UltraWinGrid.ExcelExport.UltraGridExcelExporter
            ' FilterIndex is 1-based and follows the order of the two filter entries.
            Select Case oDlg.FilterIndex
                Case 1 : oUEEX.Export(oGrid, oDlg.FileName, Infragistics.Documents.Excel.WorkbookFormat.Excel97To2003)
                Case 2 : oUEEX.Export(oGrid, oDlg.FileName, Infragistics.Documents.Excel.WorkbookFormat.Excel2007)
            End Select

            ' The chosen folder is stored with a trailing backslash and becomes the start folder
            ' of the next export.
            My.Settings.sXLSPath = AddBackslash(System.IO.Path.GetDirectoryName(oDlg.FileName))
            Cursor = Cursors.Default
        End If
    End Sub

#End Region

End Class
