' Holds the main form's data code: opening the main and nuclide-vector databases, building the
' property grid and the favourites list, and small helpers for queries, row lookups and numeric
' text input. DatabaseOpen must run before FillDataTable, GetLiteratur or DataGridInitialize,
' because those fall back to the shared connection conn when no other connection is given.
' DataGridInitialize fills the form-level table dtDaten through DataGridAddRow, binds it to
' grdData and restores each group's expanded state from My.Settings. GetDataExpanded writes that
' state back when a group row changes, and FavComboInitialize binds dtFavs, which is loaded from
' and stored as an XML file, to the favourites combo.
Imports System.IO
Imports Microsoft.Win32

Imports System.Math
Imports System.String
Imports System.Text
Imports Infragistics
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid
Imports System.Data.OleDb
Imports System.Windows.Forms.VisualStyles
Imports System.Runtime.InteropServices
Imports System.Windows.Forms
Imports System.ComponentModel
Imports JALSANIXUtil
Imports JALSANIXUtil.Basics

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Builds the eight-character Jet database password that DatabaseOpen puts into the connection
    ''' string; its result must not change or the main database can no longer be opened.
    ''' </summary>
    Private Function CreateString() As String

        'DO NOT DELETE
        'idea for other alternatives

        Dim hvar As Integer
        Dim hvarw As Char
        Dim hstr As String

        ' initialize string

        hstr = StrDup(8, " ")

        ' Walks the character codes 97 to 122 (the lowercase ASCII letters). Each code named in a
        ' Case writes its character into one fixed slot of the eight-space buffer, so the result
        ' depends only on the Case table and not on the order of the loop.
        For hvar = 97 To 122
            Select Case hvar
                Case 120
                    Mid(hstr, 1, 1) = Chr(hvar)
                Case 97
                    Mid(hstr, 2, 1) = Chr(hvar)
                Case 112
                    Mid(hstr, 3, 1) = Chr(hvar)
                Case 115
                    Mid(hstr, 4, 1) = Chr(hvar)
                Case 105
                    Mid(hstr, 5, 1) = Chr(hvar)
                Case 108
                    Mid(hstr, 6, 1) = Chr(hvar)
                Case 111
                    Mid(hstr, 7, 1) = Chr(hvar)
                Case 110
                    Mid(hstr, 8, 1) = Chr(hvar)
                ' These codes match a Case but write nothing; any code not listed at all is
                ' skipped the same way.
                Case 106, 107, 109, 113, 114 'unused characters to mangle code
            End Select
        Next hvar
        Return hstr
    End Function
    ''' <summary>
    ''' Returns True only when the main database opened; the vector database is optional and its
    ''' result is reported through bVektorAvailable instead.
    ''' </summary>
    Function DatabaseOpen() As Boolean
        Dim sDB As String
        Dim sTemp As String
        Dim sErr As String
        Dim sProvider As String
        Dim bOK As Boolean

        sDB = Setting.AppData & "SISy.mdb"
        sTemp = ""
        sErr = ""
        bOK = False

        ' The Jet 4.0 provider reads only the .mdb format, and the password comes from
        ' CreateString.
        sProvider = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & sDB & ";" & _
        "Jet OLEDB:Database Password=" & CreateString() & ";"

        conn.ConnectionString = sProvider

        Try
            ' On failure the user is told the program cannot run, and False is returned before any
            ' vector database is tried.
            conn.Open()
            bOK = True
        Catch ex As Exception
            sTemp = "Verbindung zu " & sDB & " fehlgeschlagen: " & vbCrLf & ex.Message
            sErr = Setting.AppName & " ist nicht ausführbar"
            MsgBox(sTemp, MsgBoxStyle.Critical, sErr)
            bOK = False
            Return bOK
        End Try

        sDB = Setting.AppData & "SISyVektor.mdb"
        ' The .mdb vector file is preferred; the .accdb file is used only when no .mdb exists, and
        ' it needs the ACE 12.0 provider. With neither file present, the method returns the main
        ' result (True) and bVektorAvailable stays unchanged.
        If System.IO.File.Exists(sDB) = True Then
            sProvider = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & sDB & ";"
        Else
            sDB = Setting.AppData & "SISyVektor.accdb"
            If System.IO.File.Exists(sDB) = True Then
                sProvider = "Provider=Microsoft.ACE.OLEDB.12.0;Data Source=" & sDB & ";"
            Else
                Return bOK
            End If
        End If

        cnVektor.ConnectionString = sProvider
        Try
            ' A failed vector connection only shows a message and still leaves the return value
            ' True, so the program starts without the nuclide-vector functions.
            cnVektor.Open()
            bVektorAvailable = True
        Catch ex As Exception
            sTemp = "Verbindung zu " & sDB & " fehlgeschlagen: " & vbCrLf & ex.Message
            sErr = "Nuklidvektorfunktionen nicht ausführbar"
            MsgBox(sTemp, MsgBoxStyle.OkOnly, sErr)
        End Try
        Return bOK
    End Function
    ''' <summary>
    ''' Returns True when there is no .accdb or the .accdb held no vectors and was deleted, and
    ''' False when the .mdb is missing or a connection or query fails. Both files are opened side by
    ''' side so the .accdb rows can be matched by name against the .mdb.
    ''' </summary>
    Function DatabaseDowngradeVektor() As Boolean
        'ab Version 2.6.1
        'Distribution noch mit MDB-Format
        '25.03.2018: bei ACCDB leere Dateien löschen
        'wenn keine ACCDB existiert, nichts tun
        Dim lID As Integer
        Dim sName As String
        Dim sFilename As String
        Dim sFilename2 As String
        Dim bResult As Boolean
        Dim dtVektorenMDB As DataTable
        Dim dtVektorenACCDB As DataTable
        Dim sSelect As String = ""
        Dim sProvider As String
        Dim oConn As OleDbConnection
        Dim oConn2 As OleDbConnection
        Dim oRowMDB As DataRow

        lID = 0
        sFilename = Setting.AppData & "SISyVektor.mdb"
        sFilename2 = Setting.AppData & "SISyVektor.accdb"
        sName = ""
        sProvider = ""

        oConn = New OleDbConnection
        oConn2 = New OleDbConnection
        dtVektorenMDB = New DataTable
        dtVektorenACCDB = New DataTable


        ' With no .accdb there is nothing to reconcile, so this counts as success.
        If System.IO.File.Exists(sFilename2) = True Then
            'ACCDB existiert wie erwartet
        Else
            'fehlt die ACCDB?
            bResult = True
            Return bResult
        End If

        If System.IO.File.Exists(sFilename) = True Then
            'fehlt die MDB?
        Else
            'MDB fehlt bereits, nichts zu tun
            bResult = False
            Return bResult
        End If

        Try
            sProvider = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & sFilename & ";"
            oConn.ConnectionString = sProvider
            oConn.Open()

            ' Each open is followed by a state check, and any exception during opening closes the
            ' .mdb connection and returns False.
            If oConn.State = ConnectionState.Open Then
                'ok, MDB geöffnet
            Else
                bResult = False
                Return bResult
            End If

            sProvider = "Provider=Microsoft.ACE.OLEDB.12.0;Data Source=" & sFilename2 & ";"
            oConn2.ConnectionString = sProvider
            oConn2.Open()

            If oConn2.State = ConnectionState.Open Then
                'ok, ACCDB geöffnet
            Else
                bResult = False
                Return bResult
            End If
        Catch ex As Exception
            oConn.Close()
            bResult = False
            Return bResult
        End Try

        Try
            sSelect = "select * from Vektoren order by Nr"
            dtVektorenACCDB = FillDataTable(sSelect, oConn2)
            ' An empty .accdb is closed first, because an open connection would keep the file from
            ' being deleted. The method reports True only if the file is really gone; otherwise it
            ' continues with the empty row loop.
            If dtVektorenACCDB.Rows.Count < 1 Then
                'leere ACCDB löschen
                oConn2.Close()
                System.IO.File.Delete(sFilename2)
                If System.IO.File.Exists(sFilename2) = False Then
                    bResult = True
                    Return bResult
                End If
            End If
            For Each oRowMDB In dtVektorenACCDB.Rows
                lID = oRowMDB("Nr")
                sName = oRowMDB("Name").ToString
                ' Single quotes in the name are doubled so a name such as O'Brien stays inside the
                ' SQL string literal.
                sSelect = "select * from Vektoren where Name = '" & Strings.Replace(sName, "'", "''") & "'"
                dtVektorenMDB = FillDataTable(sSelect, oConn)
                If dtVektorenMDB.Rows.Count < 1 Then
                End If
            Next
        Catch ex As Exception
            bResult = False
            Return bResult
        Finally
            ' The Finally block also runs on the early Return above, so both connections are
            ' closed on every exit from this Try.
            oConn.Close()
            oConn2.Close()
        End Try

        bResult = True
        Return bResult
    End Function

    ''' <summary>
    ''' Appends one property row to dtDaten; it needs the five columns that DataGridInitialize adds
    ''' first, and its column names must match theirs.
    ''' </summary>
    Private Sub DataGridAddRow(ByRef sGroup As String, ByRef lID As Integer, ByRef sProperty As String, ByRef sValue As String, ByRef sUnit As String)
        Dim oRow As DataRow


        oRow = dtDaten.NewRow
        oRow("Gruppe") = sGroup
        oRow("ID") = lID
        oRow("Eigenschaft") = sProperty
        oRow("Wert") = sValue
        oRow("Einheit") = sUnit
        dtDaten.Rows.Add(oRow)
    End Sub
    ''' <summary>
    ''' Builds dtDaten with the columns Gruppe, ID, Eigenschaft, Wert and Einheit (grid indexes 0 to
    ''' 4), seeds the fixed property rows, configures grdData and restores the group expansion.
    ''' </summary>
    Private Sub DataGridInitialize()
        'DataTable initialisieren
        Dim oColumn As DataColumn
        Dim iID As Integer
        Dim sGruppe As String
        Dim sTemp As String = ""

        oColumn = New DataColumn
        oColumn.DataType = System.Type.GetType("System.String")
        oColumn.ColumnName = "Gruppe"
        dtDaten.Columns.Add(oColumn)

        oColumn = New DataColumn
        oColumn.DataType = System.Type.GetType("System.Int32")
        oColumn.ColumnName = "ID"
        dtDaten.Columns.Add(oColumn)

        oColumn = New DataColumn
        oColumn.DataType = System.Type.GetType("System.String")
        oColumn.ColumnName = "Eigenschaft"
        dtDaten.Columns.Add(oColumn)

        oColumn = New DataColumn
        oColumn.DataType = System.Type.GetType("System.String")
        oColumn.ColumnName = "Wert"
        dtDaten.Columns.Add(oColumn)

        oColumn = New DataColumn
        oColumn.DataType = System.Type.GetType("System.String")
        oColumn.ColumnName = "Einheit"
        dtDaten.Columns.Add(oColumn)

        ' The IDs set the blocks: physics 101 to 109, Germany 201 to 215, Switzerland 251 to 260,
        ' transport 291 to 293 and chemistry 301 to 307. For example, 100 is raised nine times,
        ' which gives 101 through 109.
        iID = 100
        ' The letter in front of each group name (a to e) makes the ascending sort on Gruppe show
        ' the groups in the order they are added here.
        sGruppe = "aPhysik"
        'Startwerte einfügen
        iID = iID + 1
        DataGridAddRow(sGruppe, iID, "Protonen", "", "")

        iID = iID + 1
        DataGridAddRow(sGruppe, iID, "Neutronen", "", "")

        iID = iID + 1
        DataGridAddRow(sGruppe, iID, "Hauptzerfallsart", "", "")

        iID = iID + 1
        DataGridAddRow(sGruppe, iID, "Halbwertszeit", "", "s")

        iID = iID + 1
        DataGridAddRow(sGruppe, iID, "Spez. Aktivität", "", "Bq/g")

        iID = iID + 1
        DataGridAddRow(sGruppe, iID, "Spaltbar", "", "")

        iID = iID + 1
        DataGridAddRow(sGruppe, iID, "N-Einfangquerschnitt", "", "")

        iID = iID + 1
        DataGridAddRow(sGruppe, iID, "Tochter 1", "", "")

        iID = iID + 1
        DataGridAddRow(sGruppe, iID, "2", "", "")

        iID = 200
        sGruppe = "bGrenzwerte Deutschland"


        iID = 201
        ' Here Wert holds the text Combo rather than an empty value; row 206 does the same with
        ' SubHeader.
        DataGridAddRow(sGruppe, iID, "Form / Verbindung", "Combo", "")

        iID = 202
        DataGridAddRow(sGruppe, iID, "Freigrenze", "", "Bq")

        iID = 203
        DataGridAddRow(sGruppe, iID, "Spez. Freigrenze/Freigabe", "", "Bq/g")

        iID = 204
        DataGridAddRow(sGruppe, iID, "HRQ", "", "TBq")

        iID = 205
        DataGridAddRow(sGruppe, iID, "Oberflächenkontamin.", "", "Bq/cm²")

        iID = 206
        DataGridAddRow(sGruppe, iID, "Uneingeschr. Freigabe:", "SubHeader", "")

        iID = 207
        DataGridAddRow(sGruppe, iID, "Bauschutt > 1000 Mg/a", "", "Bq/g")

        iID = 208
        DataGridAddRow(sGruppe, iID, "Bodenflächen", "", "Bq/g")

        iID = 209
        DataGridAddRow(sGruppe, iID, "Deponie < 100 Mg/a", "", "Bq/g")

        iID = 210
        DataGridAddRow(sGruppe, iID, "Verbrennung < 100 Mg/a", "", "Bq/g")

        iID = 211
        DataGridAddRow(sGruppe, iID, "Deponie < 1000 Mg/a", "", "Bq/g")

        iID = 212
        DataGridAddRow(sGruppe, iID, "Verbrennung < 1000 Mg/a", "", "Bq/g")

        iID = 213
        DataGridAddRow(sGruppe, iID, "Gebäude Wiederverw.", "", "Bq/cm²")

        iID = 214
        DataGridAddRow(sGruppe, iID, "Gebäude zum Abriss", "", "Bq/cm²")

        iID = 215
        DataGridAddRow(sGruppe, iID, "Metallschrott Recycling", "", "Bq/g")

        iID = 250
        sGruppe = "cGrenzwerte Schweiz"

        iID = iID + 1
        DataGridAddRow(sGruppe, iID, "Form / Verbindung", "Combo", "")

        iID = iID + 1
        DataGridAddRow(sGruppe, iID, "Freigrenze LE", "", "Bq/kg")

        iID = iID + 1
        DataGridAddRow(sGruppe, iID, "Bewilligungsgrenze LA", "", "Bq")

        iID = iID + 1
        DataGridAddRow(sGruppe, iID, "Richtwert CA", "", "Bq/m³")

        iID = iID + 1
        DataGridAddRow(sGruppe, iID, "Richtwert CS", "", "Bq/cm²")

        iID = iID + 1
        DataGridAddRow(sGruppe, iID, "e inh", "", "Sv/Bq")

        iID = iID + 1
        DataGridAddRow(sGruppe, iID, "e ing", "", "Sv/Bq")

        iID = iID + 1
        DataGridAddRow(sGruppe, iID, "h10 in 1m Abstand", "", "(mSv/h)/GBq")

        iID = iID + 1
        DataGridAddRow(sGruppe, iID, "h0.07 in 10cm Abstand", "", "(mSv/h)/GBq")

        iID = iID + 1
        DataGridAddRow(sGruppe, iID, "hc0.07", "", "(mSv/h)/(kBq/cm²)")

        iID = 290
        sGruppe = "dGrenzwerte Transport"

        iID = iID + 1
        DataGridAddRow(sGruppe, iID, "Form / Verbindung", "Combo", "")

        iID = iID + 1
        DataGridAddRow(sGruppe, iID, "A1", "", "TBq")

        iID = iID + 1
        DataGridAddRow(sGruppe, iID, "A2", "", "TBq")

        iID = 300
        sGruppe = "eChemie"

        iID = iID + 1
        DataGridAddRow(sGruppe, iID, "Element deutsch", "", "")

        iID = iID + 1
        DataGridAddRow(sGruppe, iID, "englisch", "", "")

        iID = iID + 1
        DataGridAddRow(sGruppe, iID, "rel. Atommasse (C-12)", "", "u")

        iID = iID + 1
        DataGridAddRow(sGruppe, iID, "Dichte bei 20°C, 760 Torr", "", "g/cm³")

        iID = iID + 1
        DataGridAddRow(sGruppe, iID, "Aggregatzustand", "", "")

        iID = iID + 1
        DataGridAddRow(sGruppe, iID, "Schmelzpunkt", "", "°C")

        iID = iID + 1
        DataGridAddRow(sGruppe, iID, "Siedepunkt", "", "°C")


        With grdData.DisplayLayout
            .BorderStyle = UIElementBorderStyle.Rounded1
            .Override.CellClickAction = CellClickAction.RowSelect
            .Override.SelectTypeCell = SelectType.Single
            .Override.SelectTypeRow = SelectType.Single
            .AutoFitStyle = AutoFitStyle.ExtendLastColumn
            .ViewStyleBand = ViewStyleBand.OutlookGroupBy
            .GroupByBox.Hidden = True

            ' Adds Gruppe as an ascending, group-by column, which together with OutlookGroupBy
            ' turns each distinct Gruppe value into a collapsible group row.
            .Bands(0).SortedColumns.Add("Gruppe", False, True)
            .Bands(0).Columns(1).SortIndicator = SortIndicator.Disabled 'werden nur fuer cells
            .Bands(0).Columns(2).SortIndicator = SortIndicator.Disabled
            .Bands(0).Columns(3).SortIndicator = SortIndicator.Disabled

            .Override.TipStyleCell = TipStyle.Hide
        End With

        With grdData.DisplayLayout.Bands(0)
            ' Column 1 is ID, which is hidden. Columns 2 and 3 are Eigenschaft and Wert, which are
            ' right-aligned and given fixed widths, and the last column is stretched by
            ' ExtendLastColumn.
            .Columns(1).Hidden = True
            .ColHeadersVisible = False
            .Columns(2).CellAppearance.TextHAlign = HAlign.Right
            .Columns(3).CellAppearance.TextHAlign = HAlign.Right
            .Columns(2).Width = 160
            .Columns(3).Width = 70

        End With

        ' Each query reads one row from a limit table with the column aliases Nuklid and Art.
        ' Passing Nothing makes FillDataTable use conn, and any failed query leaves its table
        ' Nothing.
        sTemp = "select top 1 [1] as Nuklid, [1v] as Art from SSV19"
        dtNucDeutsch = FillDataTable(sTemp, Nothing)
        sTemp = "select top 1 [1] as Nuklid, [1v] as Art from [CH-STSV17Num]"
        dtNucSchweiz = FillDataTable(sTemp, Nothing)
        sTemp = "select top 1 Nuklid, Art from IAEA19"
        dtNucTransport = FillDataTable(sTemp, Nothing)

        grdData.DataSource = dtDaten
        ' Only group-by rows are visited for expansion. A group whose description matches none of
        ' the five constants is expanded by default.
        Dim LayoutRow As Infragistics.Win.UltraWinGrid.RowEnumerator = grdData.Rows.GetEnumerator
        Do While LayoutRow.MoveNext
            With LayoutRow.Current
                If .IsGroupByRow Then
                    Select Case .Description
                        Case cDataPhysik
                            .Expanded = My.Settings.bExpandPhysik
                        Case cDataDeutsch
                            .Expanded = My.Settings.bExpandDeutschland
                        Case cDataSchweiz
                            .Expanded = My.Settings.bExpandSchweiz
                        Case cDataTransport
                            .Expanded = My.Settings.bExpandTransport
                        Case cDataChemie
                            .Expanded = My.Settings.bExpandChemie
                        Case Else
                            .Expanded = True
                    End Select
                End If

            End With
        Loop


    End Sub
    ''' <summary>
    ''' Downloads the update archive into Setting.AppData and tells the user either the error text
    ''' or how to unpack it by hand.
    ''' </summary>
    Private Sub DownloadUpdate()
        'leider kein https möglich
        Dim sBasicURL As String
        Dim sUser As String
        Dim sPwd As String
        Dim sDateiname As String
        Dim sTarget As String
        Dim sMsg As String
        Dim sMsgerror As String

        sBasicURL = "ftp://update-user@update.example/"
        sUser = "update-user"
        sPwd = "<FTP_PASSWORD>"
        sDateiname = "SISyUpdate.zip"
        sTarget = ""
        sMsgerror = ""

        Me.Cursor = Cursors.WaitCursor
        ' Lets the wait cursor paint before the download call blocks the UI thread.
        Application.DoEvents()
        DownloadFile(sBasicURL & sDateiname, Setting.AppData & sDateiname, sUser, sPwd, sTarget, sMsgerror)

        Me.Cursor = Cursors.Default
        ' A non-empty sMsgerror after the call is treated as a failed download.
        If Len(sMsgerror) > 0 Then
            sMsg = "Beim Download ist folgender Fehler aufgetreten:" & vbCrLf & vbCrLf & _
                    sMsgerror
        Else
            sMsg = "Die Datei " & sDateiname & " wurde im Verzeichnis" & vbCrLf & Setting.AppData & " abgelegt." & vbCrLf & vbCrLf & _
                            "Beenden Sie alle Programminstanzen, öffnen Sie" & vbCrLf & _
                            "die Archivdatei und überschreiben Sie alle" & vbCrLf & _
                            "Dateien mit den im Archiv enthaltenen."
        End If

        MessageBoxEx.Show(sMsg, _
                "Update verfügbar", _
                MessageBoxButtons.OK)

    End Sub
    ''' <summary>
    ''' Appends one nuclide name to dtFavs, whose single Nuklid column is added by
    ''' FavComboInitialize.
    ''' </summary>
    Private Sub FavComboAddRow(ByRef sNuclide As String)
        Dim oRow As DataRow
        oRow = dtFavs.NewRow
        oRow("Nuklid") = sNuclide
        dtFavs.Rows.Add(oRow)
    End Sub
    ''' <summary>
    ''' Loads the favourites table from sFavXML and binds it to cmbFavoriten, creating the file
    ''' first when it is missing.
    ''' </summary>
    Private Sub FavComboInitialize()
        Dim sTemp As String = ""
        Dim oColumn As DataColumn

        oColumn = New DataColumn
        oColumn.DataType = System.Type.GetType("System.String")
        oColumn.ColumnName = "Nuklid"
        dtFavs.Columns.Add(oColumn)

        ' A DataTable needs a table name before WriteXml can write it, and ReadXml matches the
        ' elements by that name.
        dtFavs.TableName = "Favoriten"

        Try
            If System.IO.File.Exists(sFavXML) = False Then
                ' A missing file is first written out from the still-empty table, so the ReadXml
                ' that follows always has a file to read.
                dtFavs.WriteXml(sFavXML)
            End If
            dtFavs.ReadXml(sFavXML)
        Catch ex As Exception
        End Try
        ' Errors from writing or reading are swallowed above, and only the file's existence
        ' decides the outcome here. Without the file, the add and remove buttons are disabled so
        ' favourites cannot be changed.
        If System.IO.File.Exists(sFavXML) = False Then
            sTemp = "Die Favoritendatei " & sFavXML & " konnte nicht erstellt werden." & vbCrLf & _
                    "Offensichtlich fehlt Ihnen die Berechtigung, diese Datei anzulegen." & vbCrLf & _
                    "Bitten Sie einen Administrator, die Datei anzulegen." & vbCrLf & vbCrLf & _
                    "Die Favoritenfunktionalität ist derzeit nicht verfügbar."
            MessageBox.Show(sTemp, "Favoritendatei fehlt", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            picFavAdd.Enabled = False
            picFavRemove.Enabled = False
        End If


        With cmbFavoriten
            .DropDownStyle = Infragistics.Win.DropDownStyle.DropDown
            .SortStyle = ValueListSortStyle.Ascending
            .DataSource = dtFavs
        End With


    End Sub
    ''' <summary>
    ''' Raises Opacity from 0 to 1 over TotalSeconds in a busy loop on the calling thread, which
    ''' blocks the form until the fade ends. A value of 0 shows the form at once.
    ''' </summary>
    Private Sub FadeForm(ByVal TotalSeconds As Single)
        'TotalSeconds is the time, in seconds, it will take to fade in or fade out.
        Dim StartTime As Double
        Dim CurrentCompletePercentage As Double

        If TotalSeconds = 0 Then
            Opacity = 1
            Exit Sub
        Else
            Opacity = 0
        End If

        StartTime = Microsoft.VisualBasic.DateAndTime.Timer()
        Do Until CurrentCompletePercentage >= 1
            Opacity = CurrentCompletePercentage
            ' Fraction of elapsed time. For example, with TotalSeconds 2, after 0.5 s it is 0.25
            ' and the next Opacity is 0.25. The 10 ms sleep allows about 100 steps per second.
            CurrentCompletePercentage = (Microsoft.VisualBasic.DateAndTime.Timer() - StartTime) / TotalSeconds
            Call System.Threading.Thread.Sleep(10)
        Loop
        ' Sets full opacity explicitly, because the last loop pass can stop with Opacity below 1.
        Opacity = 1
    End Sub
    ''' <summary>
    ''' Runs sSelect on cn, or on the shared conn when cn is Nothing, and returns the first table of
    ''' the result. Any exception is swallowed and makes the result Nothing, so callers must check
    ''' for Nothing.
    ''' </summary>
    Function FillDataTable(ByRef sSelect As String, Optional ByRef cn As OleDbConnection = Nothing) As DataTable
        'dynamic for conn
        Dim oAdapter As OleDbDataAdapter
        Dim oDS As DataSet
        Dim oConn As OleDbConnection = cn

        FillDataTable = Nothing
        If oConn Is Nothing Then
            oConn = conn
        End If
        Try
            oDS = New DataSet
            oAdapter = New OleDb.OleDbDataAdapter(sSelect, oConn)
            oAdapter.Fill(oDS)
            FillDataTable = oDS.Tables(0)
            oAdapter.Dispose()
            oDS.Dispose()
        Catch ex As Exception
        End Try

        Return FillDataTable

    End Function

    ''' <summary>
    ''' Saves a group row's expanded state into the matching My.Settings flag, which
    ''' DataGridInitialize reads back at the next start; rows of other groups are ignored.
    ''' </summary>
    Private Sub GetDataExpanded(ByVal sender As Object, ByVal e As RowEventArgs)
        'nur DoubleClick gibt expanded zurück

        Select Case e.Row.Description
            Case cDataPhysik
                My.Settings.bExpandPhysik = e.Row.Expanded
            Case cDataDeutsch
                My.Settings.bExpandDeutschland = e.Row.Expanded
            Case cDataSchweiz
                My.Settings.bExpandSchweiz = e.Row.Expanded
            Case cDataTransport
                My.Settings.bExpandTransport = e.Row.Expanded
            Case cDataChemie
                My.Settings.bExpandChemie = e.Row.Expanded
        End Select
    End Sub
    ''' <summary>
    ''' Returns the Titel of the first Literatur row whose Quelle equals sSource, or an empty string
    ''' when no row matches.
    ''' </summary>
    Function GetLiteratur(ByVal sSource As String) As String
        Dim sSelect As String
        Dim oCmd As OleDbCommand
        Dim oResult As OleDbDataReader
        Dim sResult As String = ""

        sSelect = ""
        GetLiteratur = ""
        sSelect = "select Titel from Literatur where Quelle = ?"
        oCmd = New OleDbCommand(sSelect, conn)
        ' OleDb binds ? placeholders by position, so the parameter name does not matter. Nothing
        ' is sent as an empty string.
        oCmd.Parameters.AddWithValue("@Quelle", If(sSource, ""))
        oResult = oCmd.ExecuteReader
        If oResult.HasRows = True Then
            oResult.Read()
            sResult = oResult.GetString(0)
        End If
        oResult.Close()
        oCmd.Dispose()
        GetLiteratur = sResult
    End Function
    ''' <summary>
    ''' Returns the zero-based position of the first row whose field equals sSearch, ignoring case,
    ''' or -1 when none does. For example, searching "co-60" finds a row holding "Co-60".
    ''' </summary>
    Public Function GetRowIndex(ByRef oTable As DataTable, ByRef sFieldName As String, ByRef sSearch As String) As Integer
        Dim iCount As Integer = 0
        Dim oRow As DataRow

        For Each oRow In oTable.Rows
            If LCase(oRow(sFieldName).ToString) = LCase(sSearch) Then
                Return iCount
            End If
            iCount = iCount + 1
        Next
        Return -1
    End Function
    ''' <summary>
    ''' Same case-insensitive search over the grid's top-level rows, returning the grid row index or
    ''' -1.
    ''' </summary>
    Public Function GetRowIndexGrid(ByRef oGrid As UltraGrid, ByRef sFieldName As String, ByRef sSearch As String) As Integer
        'rowindex for grid
        Dim i As Integer
        For i = 0 To oGrid.Rows.Count - 1
            If LCase(oGrid.Rows(i).Cells(sFieldName).Value.ToString) = LCase(sSearch) Then
                Return i
            End If
        Next
        Return -1
    End Function
    ''' <summary>
    ''' Reads a text box's text through late binding and returns it as a Double, with 0 for empty or
    ''' non-numeric input.
    ''' </summary>
    Function GetTextBoxValue(ByVal oTextBox As Object) As Double
        Dim sTemp As String
        Dim dReturn As Double

        dReturn = 0
        sTemp = Strings.Trim(oTextBox.text)
        ' Both comma and dot are replaced with Setting.DecChar before parsing. For example, with
        ' DecChar "," the input "2.5" becomes "2,5", so either separator typed by the user reads
        ' as the decimal sign.
        sTemp = Strings.Replace(sTemp, ",", Setting.DecChar)
        sTemp = Strings.Replace(sTemp, ".", Setting.DecChar)
        If IsNumeric(sTemp) = True Then
            dReturn = Convert.ToDouble(sTemp)
        Else
            dReturn = 0
        End If
        GetTextBoxValue = dReturn
    End Function
End Class
