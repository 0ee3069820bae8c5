' Shows hourly readings from measuring sites in a read-only grid, using a JSON feed from a WFS
' service that is cached in a local file. On load the form builds a fixed 13-column string table
' and binds it to the grid. When the form is first shown it fills the grid from the cached file.
' The download button fetches fresh JSON, overwrites the cache and then fills the grid again from
' that file. A place saved in the user settings is shown in a label and used to select its row
' after each fill.
Imports IBGUtil
Imports IBGBFSODL
Imports Newtonsoft.Json


Public Class frmBfSODL

    ''' <summary>
    ''' Path of the local JSON cache. It is set in Load, written by the download and read by the
    ''' parse, so neither can run before Load.
    ''' </summary>
    Dim sFile As String = ""
    ''' <summary>
    ''' Bound to the grid. Its columns are created once in InitGrid, and each parse replaces its
    ''' rows.
    ''' </summary>
    Dim oTblData As New DataTable

    Private Sub BfSODLJSONDownload()
        Dim sJSON As String = ""
        Dim sUrl As String = ""
        Dim sMsg As String = ""

        ' Appends a fixed WFS GetFeature query asking for JSON to the base address kept in the
        ' settings.
        sUrl = My.Settings.sBfSODLURL & "?service=WFS&version=1.1.0&request=GetFeature&typeName=opendata:odlinfo_odl_1h_latest&outputFormat=application/json"
        Try
            Me.Cursor = Cursors.WaitCursor

            Dim request As Net.HttpWebRequest = Net.WebRequest.Create(sUrl)
            Dim response As Net.HttpWebResponse = request.GetResponse()
            Dim sr As IO.StreamReader = New IO.StreamReader(response.GetResponseStream(), True)
            sJSON = sr.ReadToEnd()
            response.Close()
            sr.Close()

            ' Overwrites the cache rather than appending to it. The parse then reads this file,
            ' not sJSON, so the grid always matches what is on disk. If the request fails, the old
            ' file stays as it was and nothing is parsed.
            My.Computer.FileSystem.WriteAllText(sFile, sJSON, False)
            BfSODLJSONParse()

        Catch ex As Exception
            sMsg = ex.Message
            MessageBoxEx.Show(Me, sMsg, "Fehler Datendownload")
        Finally
            Me.Cursor = Cursors.Default
        End Try

    End Sub

    Private Sub BfSODLJSONParse()
        ' aktuell lokale Daten anzeigen
        Dim sContent As String = ""
        Dim sMsg As String = ""
        Dim sOrt As String = ""

        ' This happens on first start before any download. The grid keeps its current content.
        If Not IO.File.Exists(sFile) Then
            sMsg = sFile & vbNewLine & "nicht vorhanden. Betätigen Sie den Knopf Download."
            MessageBoxEx.Show(Me, sMsg, "Fehler Datenanzeige")
            Exit Sub
        End If

        sOrt = My.Settings.sBfSODLOrt

        Me.Cursor = Cursors.WaitCursor
        ' Lets the wait cursor appear before the blocking file read and parse.
        Application.DoEvents()
        Try
            ' Reset first so that a failed parse still leaves the label reading unknown.
            lblStand.Text = "Stand: unbekannt"

            sOrt = My.Settings.sBfSODLOrt
            If Len(sOrt) = 0 Then sOrt = "nicht festgelegt"
            lblOrt.Text = sOrt

            ' Clear removes the rows but keeps the columns from InitGrid. The grid stays unbound
            ' while the table is refilled and is bound again once the loop ends.
            oTblData.Clear()
            dgvData.DataSource = Nothing

            sContent = My.Computer.FileSystem.ReadAllText(sFile)
            Dim oJSON = JsonConvert.DeserializeObject(Of clsBFSJSON)(sContent)

            sOrt = Format(oJSON.timestamp, "dd.MM.yy HH:mm")
            lblStand.Text = "Stand: " & sOrt

            ' Each feature becomes one row. The string keys must match the column names created in
            ' InitGrid.
            For Each oFeature As clsBFSJSONFeature In oJSON.features
                Dim oRow As DataRow = oTblData.NewRow
                oRow("PLZ") = oFeature.properties.plz.ToString
                oRow("Ort") = oFeature.properties.name.ToString
                oRow("Status") = oFeature.properties.site_status_text.ToString
                sOrt = Format(oFeature.properties.start_measure, "dd.MM.yy HH:mm")
                oRow("Messstart") = sOrt
                sOrt = Format(oFeature.properties.end_measure, "dd.MM.yy HH:mm")
                oRow("Messende") = sOrt
                sOrt = oFeature.properties.value.ToString
                ' The unit is appended only when there is a value. A missing value therefore
                ' leaves the cell empty instead of showing a bare unit, while a value text "0.1"
                ' with unit text "u" gives "0.1 u".
                If Len(sOrt) > 0 Then
                    sOrt = sOrt & " " & oFeature.properties.unit.ToString
                End If
                oRow("Messwert") = sOrt
                oRow("..terrestrisch") = oFeature.properties.value_terrestrial.ToString
                oRow("..kosmisch") = oFeature.properties.value_cosmic.ToString

                ' Any value other than 1 leaves the cell unset.
                If oFeature.properties.validated = 1 Then
                    oRow("Geprüft") = "X"
                End If
                ' GeoJSON stores longitude first and latitude second. Index 1 is therefore shown
                ' before index 0 to match the column heading.
                oRow("Breite/Länge") = oFeature.geometry.coordinates(1).ToString & " / " & oFeature.geometry.coordinates(0).ToString
                oRow("Höhe ü. NN") = oFeature.properties.height_above_sea.ToString
                oRow("Messgröße") = oFeature.properties.nuclide.ToString
                oRow("Messdauer") = oFeature.properties.duration.ToString

                oTblData.Rows.Add(oRow)
            Next

            dgvData.DataSource = oTblData
            ' Mono sizes AllCells columns only as they are added, not for the rows bound with them.
            dgvData.AutoResizeColumns()
            ' Rows(0) below would throw on an empty table.
            If oTblData.Rows.Count > 0 Then
                ' Tries to select the saved place in column 1 (Ort). If that call returns False,
                ' the first row is selected and scrolled into view instead.
                If Not DGVSelectRow2String(dgvData, 1, My.Settings.sBfSODLOrt, True) Then
                    With dgvData
                        Dim oRow1 As DataGridViewRow = .Rows(0)
                        .FirstDisplayedScrollingRowIndex = 0
                        .CurrentCell = oRow1.Cells(0)
                        oRow1.Selected = True
                    End With
                End If
            End If
        Catch ex As Exception
            sMsg = ex.Message
            MessageBoxEx.Show(Me, sMsg, "Fehler Datenanzeige")
        Finally
            Me.Cursor = Cursors.Default
            Application.DoEvents()
        End Try
    End Sub

    ''' <summary>
    ''' Columns are added in the fixed order 0 to 12. The numeric indexes below and the column index
    ''' 1 used for selecting a place rely on this order.
    ''' </summary>
    Private Sub InitGrid()
        ' PLZ, Ort, Status, Messstart, Messende, Messwert, terrestrisch, kosmisch, geprüft, Breite/Länge, Höhe ü. NN, Messgröße, Messdauer

        oTblData.Columns.Add("PLZ", GetType(String)).SetOrdinal(0)
        oTblData.Columns.Add("Ort", GetType(String)).SetOrdinal(1)
        oTblData.Columns.Add("Status", GetType(String)).SetOrdinal(2)
        oTblData.Columns.Add("Messstart", GetType(String)).SetOrdinal(3)
        oTblData.Columns.Add("Messende", GetType(String)).SetOrdinal(4)
        oTblData.Columns.Add("Messwert", GetType(String)).SetOrdinal(5)
        oTblData.Columns.Add("..terrestrisch", GetType(String)).SetOrdinal(6)
        oTblData.Columns.Add("..kosmisch", GetType(String)).SetOrdinal(7)
        oTblData.Columns.Add("geprüft", GetType(String)).SetOrdinal(8)
        oTblData.Columns.Add("Breite/Länge", GetType(String)).SetOrdinal(9)
        oTblData.Columns.Add("Höhe ü. NN", GetType(String)).SetOrdinal(10)
        oTblData.Columns.Add("Messgröße", GetType(String)).SetOrdinal(11)
        oTblData.Columns.Add("Messdauer", GetType(String)).SetOrdinal(12)
        dgvData.DataSource = oTblData
        dgvData.ReadOnly = True
        ' Columns are sized to their content.
        dgvData.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.AllCells

        With dgvData
            .Columns(0).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight       ' PLZ
            .Columns(1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft        ' Ort
            .Columns(2).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft        ' Status
            .Columns(3).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft        ' Messstart
            .Columns(4).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft        ' Messende
            .Columns(5).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight       ' Messwert
            .Columns(6).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight       ' terrestrisch
            .Columns(7).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight       ' kosmisch
            .Columns(8).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter      ' geprüft
            .Columns(9).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter      ' Breite/Länge
            .Columns(10).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight      ' Höhe ü. NN
            .Columns(11).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft       ' Messgröße
            .Columns(12).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight      ' Messdauer
            ' All columns hold strings, so this sort on PLZ compares text rather than numbers.
            .Sort(.Columns(0), System.ComponentModel.ListSortDirection.Ascending)
        End With

    End Sub

    Private Sub btnDownload_Click(sender As System.Object, e As System.EventArgs) Handles btnDownload.Click
        BfSODLJSONDownload()
    End Sub

    ''' <summary>
    ''' The place name is taken from the current row. It is saved only after a Yes, and Save writes
    ''' it to disk at once so it survives a restart.
    ''' </summary>
    Private Sub btnOrtSave_Click(sender As System.Object, e As System.EventArgs) Handles btnOrtSave.Click
        Dim oRow As DataGridViewRow
        Dim sOrt As String = ""
        Dim sText As String = ""
        Dim eResult As DialogResult

        Try
            oRow = DGVGetCurrentRow(dgvData)
            sOrt = CStr(oRow.Cells("Ort").Value)
            sText = "Möchten Sie den Ort" & vbNewLine & vbNewLine & sOrt & vbNewLine & vbNewLine & "als 'Mein Ort' festlegen ?"

            eResult = MessageBoxEx.Show(Me, sText, "Mein Ort", MessageBoxButtons.YesNo)
            If eResult = DialogResult.Yes Then
                My.Settings.sBfSODLOrt = sOrt
                My.Settings.Save()
                lblOrt.Text = sOrt
            End If

        Catch ex As Exception
            MessageBoxEx.Show(Me, ex.Message, "Mein Ort")
        End Try
    End Sub

    ''' <summary>
    ''' With no saved place there is nothing to search for. The result of the search is ignored, so
    ''' a place that is not found leaves the selection unchanged.
    ''' </summary>
    Private Sub btnOrtSelect_Click(sender As System.Object, e As System.EventArgs) Handles btnOrtSelect.Click
        Dim sOrt As String = My.Settings.sBfSODLOrt

        If sOrt = "" Then Exit Sub

        DGVSelectRow2String(dgvData, 1, sOrt, True)
    End Sub

    ''' <summary>
    ''' Load must build the cache path and the grid columns before Shown triggers the first parse.
    ''' </summary>
    Private Sub frmBfSODL_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load

        ' wg. Win10
        Net.ServicePointManager.SecurityProtocol = Net.SecurityProtocolType.Tls12

        lblStand.Text = "Stand: unbekannt"

        ' The cache lives in the application data folder under a fixed file name.
        sFile = AddBackslash(Setting.AppData) & "BfSODLData.txt"
        lblFile.Text = "Lokale Datei: " & sFile

        InitGrid()

    End Sub

    ''' <summary>
    ''' Refresh and DoEvents paint the finished form before the blocking parse starts, so the window
    ''' is visible while the data loads.
    ''' </summary>
    Private Sub frmBfSODL_Shown(sender As Object, e As System.EventArgs) Handles Me.Shown

        Me.Refresh()
        Application.DoEvents()

        BfSODLJSONParse()

    End Sub

    Private Sub lnkBfSLizenz_Click(sender As System.Object, e As System.EventArgs) Handles lnkBfSLizenz.Click
        Dim sMsg As String = ""

        Try
            Me.Cursor = Cursors.WaitCursor
            ' Opens the licence page in the default browser through the shell. Failures such as a
            ' missing browser are shown in a message box.
            System.Diagnostics.Process.Start("https://www.govdata.de/dl-de/by-2-0")
        Catch ex As Exception
            sMsg = ex.Message
            MessageBoxEx.Show(Me, sMsg, "Fehler Browser-Aufruf")
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    Private Sub lnkBfSODL_Click(sender As System.Object, e As System.EventArgs) Handles lnkBfSODL.Click
        Dim sMsg As String = ""

        Try
            Me.Cursor = Cursors.WaitCursor
            ' The link label's own text is used as the address.
            System.Diagnostics.Process.Start(lnkBfSODL.Text)
        Catch ex As Exception
            sMsg = ex.Message
            MessageBoxEx.Show(Me, sMsg, "Fehler Browser-Aufruf")
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub
End Class
