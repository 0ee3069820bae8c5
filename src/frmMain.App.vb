' Startup, shutdown and screen scaling of the main window, plus a dose-rate feed shown in the
' status strip. AppStart reads the settings and checks that the data folder can be written to and
' cleared. It then restores the license and favourites backups, opens the database, fills the
' lookup tables, starts the clock thread and shows the last nuclide. AppClose stops that thread,
' closes the connection and writes the window position and feed choices back to My.Settings before
' ending the process. The feed runs from the menu or button into BfSODLDownload, which may fetch
' JSON to a file, parses it through cODL and binds the rows to the station combo; picking a
' station fills the strip labels.
Imports System.Data
Imports System.IO
Imports System.Xml
Imports System.Reflection
Imports System.Data.OleDb
Imports System.Net
Imports Newtonsoft
Imports System.Threading
Imports Infragistics.Win.UltraWinGrid
Imports IBGBFSODL
Imports JALSANIXUtil
Imports JALSANIXUtil.Basics

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

#Region "Declarations"

    ''' <summary>
    ''' Stays True until the last step of AppStart, so it marks the startup phase.
    ''' </summary>
    Private bFormLoad As Boolean = True
    Private bDecaySearchNuclide As Boolean = False
    Private sMouseOverNuc As String = ""
    ''' <summary>
    ''' Message of the last failed fetch; reset at the start of each BfSODLDownload and filled only
    ''' when BfSODLDownloadJSON throws.
    ''' </summary>
    Private sBfSError As String = ""
    Private m_PanStartPoint As Point = New Point
    ''' <summary>
    ''' Declared WithEvents so BfSODLLoadProgress can handle the Progress events raised while
    ''' ReadODLData parses the file.
    ''' </summary>
    Private WithEvents cODL As New clsBFSODL

#End Region

    Public Sub New()
        InitializeComponent()
    End Sub

#Region "Methods App"

    ''' <summary>
    ''' Scales the form from its design size to the screen it is on. Grid column widths use the
    ''' height ratio, the named editors and grids get fonts scaled by the width ratio, and all other
    ''' fonts use the height ratio. Scaling goes on only when the screen is 1024 wide or 768 high;
    ''' any other resolution leaves the form as designed. AutoScaleMode is set to None so WinForms
    ''' adds no scaling of its own to these factors.
    ''' </summary>
    Private Sub ResizeForm(ByVal objForm As Form, ByVal lDesignWidth As Integer, ByVal lDesignHeight As Integer)

        Const lStdWidth As Integer = 1024
        Const lStdHeight As Integer = 768

        Dim rHeight As Single = 0.0F
        Dim rWidth As Single = 0.0F

        ' Get the multiplied-by ratio for everything.
        objForm.AutoScaleMode = Windows.Forms.AutoScaleMode.None


        ' Index of the screen that holds the form; if the lookup throws, the first screen is used.
        Dim iScreen As Integer = 0
        Dim lDesignScreenHeight As Integer
        Dim lDesignScreenWidth As Integer

        Try
            Dim screens() = Screen.AllScreens
            Dim screen2 = Screen.FromControl(objForm)
            iScreen = System.Array.IndexOf(screens, screen2)

        Catch ex As Exception
            iScreen = 0
        End Try

        lDesignScreenHeight = Screen.AllScreens(iScreen).Bounds.Height
        lDesignScreenWidth = Screen.AllScreens(iScreen).Bounds.Width

        If lDesignScreenWidth <> lStdWidth And lDesignScreenHeight <> lStdHeight Then

            Exit Sub

        End If

        ' ################################################################################
        ' Set width-ratio
        ' ################################################################################

        rHeight = CSng(lDesignScreenHeight / lDesignHeight)
        ' Example: a 1024x768 screen with a design height of 600 gives rHeight = 1.28, so column 2
        ' of grdData becomes 160 * 1.28 = 204.8. The column widths are set before rDiff adjusts
        ' the ratios.
        rWidth = CSng(lDesignScreenWidth / lDesignWidth)

        grdData.DisplayLayout.Bands(0).Columns(2).Width = (160.0F * rHeight)
        grdAlpha.DisplayLayout.Bands(0).Columns(0).Width = (85.0F * rHeight)
        grdBeta.DisplayLayout.Bands(0).Columns(0).Width = (85.0F * rHeight)
        grdGamma.DisplayLayout.Bands(0).Columns(0).Width = (85.0F * rHeight)

        Dim rDiff As Single
        ' Shrinks both ratios so the scaled form takes 99% of the screen width. Example: screen
        ' 1024, form width 800, rWidth 1.28 gives 800 * 1.28 = 1024, so rDiff = 0.99, rWidth
        ' becomes 1.2672 and the form ends near 1013 px.
        rDiff = CSng(lDesignScreenWidth / (objForm.Width * rWidth) * 0.99)
        rHeight *= rDiff
        rWidth *= rDiff

        ' ####################################################
        ' Font als Rationale skalieren
        ' ####################################################

        txtSuche.Font = New Font(txtSuche.Font.FontFamily, CSng(txtSuche.Font.Size * rWidth), txtSuche.Font.Style,
                                     txtSuche.Font.Unit, 0)

        ' The named editors and grids scale their fonts by the width ratio. Every other control
        ' below uses the height ratio; ResizeControlStore passes the named ones over.
        cmbFavoriten.Font = New Font(cmbFavoriten.Font.FontFamily, CSng(cmbFavoriten.Font.Size * rWidth),
                                     cmbFavoriten.Font.Style,
                                     cmbFavoriten.Font.Unit, 0)

        grdElemente.Font = New Font(grdElemente.Font.FontFamily, CSng(grdElemente.Font.Size * rWidth),
            grdElemente.Font.Style,
            grdElemente.Font.Unit, 0)

        grdMasse.Font = New Font(grdMasse.Font.FontFamily, CSng(grdMasse.Font.Size * rWidth), grdMasse.Font.Style,
                                 grdMasse.Font.Unit, 0)

        grdData.Font = New Font(grdData.Font.FontFamily, CSng(grdData.Font.Size * rWidth), grdData.Font.Style,
            grdData.Font.Unit, 0)

        grdAlpha.Font = New Font(grdAlpha.Font.FontFamily, CSng(grdAlpha.Font.Size * rWidth), grdAlpha.Font.Style,
            grdAlpha.Font.Unit, 0)

        grdBeta.Font = New Font(grdBeta.Font.FontFamily, CSng(grdBeta.Font.Size * rWidth), grdBeta.Font.Style,
            grdBeta.Font.Unit, 0)

        grdGamma.Font = New Font(grdGamma.Font.FontFamily, CSng(grdGamma.Font.Size * rWidth), grdGamma.Font.Style,
            grdGamma.Font.Unit, 0)

        ' Form.Scale changes sizes and positions of the form and its children but not their fonts,
        ' which is why the fonts are scaled by hand here and in the loop below.
        objForm.Scale(New SizeF(rWidth, rHeight))


        ' Top-level leaf controls get the height ratio directly; containers are handed to
        ' ResizeControlStore, where the skip list applies.
        For Each objControl As Control In objForm.Controls()
            If objControl.HasChildren Then
                ResizeControlStore(objControl, rHeight)
            Else
                objControl.Font = New Font(objControl.Font.FontFamily, CSng(objControl.Font.Size * rHeight),
                                           objControl.Font.Style, objControl.Font.Unit, 0)
            End If
        Next

        objForm.Font = New Font(objForm.Font.FontFamily, CSng(objForm.Font.Size * rHeight), objForm.Font.Style,
                    objForm.Font.Unit, 0)

    End Sub

    Private Sub ResizeControlStore(ByVal oCtl As Control, ByVal rRatio As Single)

        If oCtl.HasChildren Then
            For Each objControl As Control In oCtl.Controls()
                ' These controls already got their width-ratio font in ResizeForm; skipping them
                ' also skips anything nested inside them.
                If {txtSuche, cmbFavoriten, grdElemente, grdMasse, grdData, grdAlpha, grdBeta, grdGamma}.Contains(objControl) Then Continue For
                If objControl.HasChildren Then
                    ResizeControlStore(objControl, rRatio)
                Else
                    objControl.Font = New Font(objControl.Font.FontFamily, CSng(objControl.Font.Size * rRatio), objControl.Font.Style, objControl.Font.Unit, 0)
                End If
            Next

            oCtl.Font = New Font(oCtl.Font.FontFamily, CSng(oCtl.Font.Size * rRatio), oCtl.Font.Style, oCtl.Font.Unit, 0)
        Else
            oCtl.Font = New Font(oCtl.Font.FontFamily, CSng(oCtl.Font.Size * rRatio), oCtl.Font.Style, oCtl.Font.Unit, 0)
        End If

    End Sub

    ''' <summary>
    ''' Returns False only when the user declines the prompt, which DevMode skips. Otherwise the
    ''' Finally block ends the process with End, even when a step in the Try fails.
    ''' </summary>
    Private Function AppClose() As Boolean

        AppClose = True

        If Not Setting.DevMode Then
            If MessageBoxEx.Show("SISy wirklich beenden ?", "Bitte bestätigen", MessageBoxButtons.YesNo) = Windows.Forms.DialogResult.No Then
                AppClose = False
                Exit Function
            End If
        End If

        Me.Cursor = Cursors.WaitCursor

        Try

            RemoveHandler grdData.AfterRowCollapsed, AddressOf GetDataExpanded
            RemoveHandler grdData.AfterRowExpanded, AddressOf GetDataExpanded

            ' The clock thread is started in AppStart and is aborted here only while it is still
            ' running.
            If tdUhr.IsAlive Then
                tdUhr.Abort()
            End If

            If conn.State = ConnectionState.Open Then
                conn.Close()
                conn.Dispose()
            End If

            With My.Settings

                ' An empty sNuclideShowed (ClearData sets it) keeps the earlier value; AppStart
                ' reads it back as the next search.
                If sNuclideShowed <> "" Then .sNuclideLast = sNuclideShowed

                .lScreenNr = GetFormScreenNumber(Me)
                .lScreenLeft = Me.Location.X
                .lScreenTop = Me.Location.Y
                .lScreenHeight = Me.Height
                .lScreenWidth = Me.Width
                .bAutoUpdateCheck = TsmiAutoUpdate.Checked

                .bDownloadBfSODL = tsmiBfSODL.Checked
                ' Combo items are DataRowView rows from the table bound in BfSODLDownload, and
                ' their Ort column holds the station name.
                If Not IsNothing(tscmbODLCity.SelectedItem) Then
                    Dim drv As DataRowView = tscmbODLCity.SelectedItem
                    .sBfSODLOrt = drv("Ort").ToString()
                End If

                .Save()

            End With

        Catch

        Finally
            End
        End Try

    End Function

    ''' <summary>
    ''' Order matters: settings and arguments come first, then the folder and permission checks,
    ''' backups, license and database. Only after those come the tables, the clock, the favourites
    ''' and the last nuclide. A missing folder, missing rights or a failed DatabaseOpen ends the
    ''' process.
    ''' </summary>
    Private Sub AppStart()

        ' Name und Version holen
        Dim oAssName As System.Reflection.AssemblyName
        oAssName = System.Reflection.Assembly.GetExecutingAssembly().GetName()

        lVersionMajor = oAssName.Version.Major
        lVersionMinor = oAssName.Version.Minor
        ' Major.minor.build of the running assembly, appended to the window title below.
        Dim AppVersion As String = lVersionMajor.ToString() + "." + lVersionMinor.ToString() + "." + oAssName.Version.Build.ToString
        Dim sArguments = System.Environment.GetCommandLineArgs
        Dim sMsg As String = ""

        TsmiNuklidvektor.Visible = False
        TsmiAutoUpdate.Visible = False

        TsmiUpdate.Visible = False

        '######################################################################
        '## Update verwaltet sich selbst, daher kein Update-Check nötig      ##
        '######################################################################
        My.Settings.bAutoUpdateCheck = False
        My.Settings.Save()

        ' Errors while reading settings are swallowed, so the labels and title may keep their
        ' designer values.
        Try
            Basics.GetSettings()
            lblTest.Visible = Setting.DevMode

            Setting.AppName = "SISy²"
            Setting.AppData = Setting.AppPath & "Daten\"
            Setting.LicProductID = 1
            sFavXML = Setting.AppData & "SISyFav.xml"

            TslblComputer.Text = Setting.PCName
            TslblIp.Text = Setting.PCIPAdress
            tslblMAC.Text = Setting.PCMACAdress

            TsmiAutoUpdate.Checked = My.Settings.bAutoUpdateCheck

            tsmiBfSODL.Checked = False
            tslblODLTime.Visible = tsmiBfSODL.Checked
            tslblODL.Visible = tsmiBfSODL.Checked
            tscmbODLCity.Visible = tsmiBfSODL.Checked
            tsbtnODLDownload.Visible = tsmiBfSODL.Checked
            tsprgODL.Visible = False

            Me.Refresh()
            Text = Text + "  " + AppVersion
        Catch ex As Exception

        End Try

        ' GetCommandLineArgs puts the program path at index 0; matching is case-insensitive. "1"
        ' moves the saved window position to 10,10, "noodl" turns the feed off and hides its menu
        ' item, and "?" does nothing.
        For i = 0 To sArguments.Length - 1
            Select Case sArguments(i).ToLower
                Case "?"
                Case "1" ' Fenster oben links 
                    With My.Settings
                        .lScreenLeft = 10
                        .lScreenTop = 10
                    End With
                Case "noodl"
                    My.Settings.bDownloadBfSODL = False
                    tsmiBfSODL.Visible = False
            End Select
        Next

        sMsg = Setting.AppData
        ' If the folder is still absent after CreateDirectory, the user is told and the process
        ' ends.
        If Not Directory.Exists(sMsg) Then
            Directory.CreateDirectory(sMsg)
            If Not Directory.Exists(sMsg) Then
                sMsg = "Das Verzeichnis " & sMsg & " konnte nicht erstellt werden." & vbCrLf &
                    "Offensichtlich fehlt Ihnen die Berechtigung, dieses Verzeichnis anzulegen." & vbCrLf &
                    "Bitten Sie einen Administrator, das Verzeichnis anzulegen." & vbCrLf & vbCrLf &
                    Setting.AppName & " ist nicht ausführbar."
                MsgBox(sMsg, , "Daten-Verzeichnis fehlt")
                End
            End If
        End If

        ' A probe file with a timestamp name tests the right to create files; deleting it
        ' afterwards tests the right to delete. Either failure ends the process.
        Dim sTmp As String = Setting.AppData & Now.ToString("yyyyMMdd_HHmmss") & ".txt"

        Try
            File.CreateText(sTmp).Dispose()
        Catch ex As Exception

        End Try

        If Not File.Exists(sTmp) Then
            sMsg = "Offensichtlich fehlt Ihnen die Berechtigung, Dateien im Verzeichnis" & vbCrLf &
                   Setting.AppData & " anzulegen." & vbCrLf &
                   "Bitten Sie einen Administrator, Ihnen diese Berechtigung zuzuweisen." & vbCrLf & vbCrLf &
                   Setting.AppName & " ist nicht ausführbar."
            MsgBox(sMsg, , "Datei-Berechtigung unzureichend")
            End
        Else
            Try
                File.Delete(sTmp)
            Catch ex As Exception

            End Try

            If File.Exists(sTmp) Then
                sMsg = "Offensichtlich fehlt Ihnen die Berechtigung, Dateien im Verzeichnis" & vbCrLf &
                       Setting.AppData & " zu löschen." & vbCrLf &
                       "Bitten Sie einen Administrator, Ihnen diese Berechtigung zuzuweisen." & vbCrLf & vbCrLf &
                       Setting.AppName & " ist nicht ausführbar."
                MsgBox(sMsg, , "Datei-Berechtigung unzureichend")
                End
            End If
        End If

        'Lizenz als Kopie zurückgeben
        sTmp = Replace(Setting.LicFile, "\SISy.lic", "\xSISy.lic")
        ' The backup license is copied back only when the live file is absent; an existing license
        ' is never overwritten.
        If File.Exists(sTmp) And Not File.Exists(Setting.LicFile) Then
            File.Copy(sTmp, Setting.LicFile)
        End If

        sTmp = Setting.AppData & "SISyFav.xml"
        sMsg = Setting.AppData & "xSISyFav.xml"
        ' Same rule for the favourites file: the backup is restored only when the live file is
        ' missing.
        If Not File.Exists(sTmp) And File.Exists(sMsg) Then
            File.Copy(sMsg, sTmp)
        End If

        ' The license is read before the database is opened.
        oLicense.ReadLicense(Setting.LicFile)

        If Not DatabaseOpen() Then
            End
        End If

        TsmiNuklidvektor.Visible = bVektorAvailable

        lblCopyright.Text = "(C) 1995-" & Year(Now).ToString
        ' Each decay grid keeps its design-time caption in Tag.
        grdAlpha.Tag = grdAlpha.Text
        grdBeta.Tag = grdBeta.Text
        grdGamma.Tag = grdGamma.Text

        ' ##################################
        ' Handler für grids aktivieren
        AddHandler grdData.AfterRowCollapsed, AddressOf GetDataExpanded
        AddHandler grdData.AfterRowExpanded, AddressOf GetDataExpanded
        DataGridInitialize()
        'Elemente
        sMsg = "select * from Allgemein order by NKurz"
        dtElemente = FillDataTable(sMsg, Nothing)

        'Dictionary
        sMsg = "select D as Deutsch, E as Englisch, F as Französisch from Dictionary order by D"
        dtDictionary = FillDataTable(sMsg, Nothing)

        'GWDeutsch
        sMsg = "select * from SSV19 order by [1],[1v]"
        dtGWDeutsch = FillDataTable(sMsg, Nothing)

        'GWSchweiz
        sMsg = "select * from [CH-STSV17Num] order by [1], [1v]"
        dtGWSchweiz = FillDataTable(sMsg, Nothing)

        'IAEA
        sMsg = "select Nuklid, Art, A1, A2 from IAEA19 order by Nuklid"
        dtGWIAEA = FillDataTable(sMsg, Nothing)

        'Nuklide
        sMsg = "select * from Nuklide order by Name, Meta"
        dtNuklide = FillDataTable(sMsg, Nothing)

        ReadElements()

        lblCopyright.Text = Replace(lblCopyright.Text, "2013", Year(Now).ToString)
        Tmr.Start()
        Try
            pnlMLUhr.BackColor = PnlLayout1.BackColor
            pnlMLUhr.BorderStyle = BorderStyle.None
            pnlMLUhr.Enabled = False
            tdUhr = New Thread(AddressOf MLUhr)
            ' Turns off the cross-thread check so MLUhr can write to controls from its own thread
            ' without an exception.
            CheckForIllegalCrossThreadCalls = False
            tdUhr.Start()
        Catch

        End Try

        FavComboInitialize()

        With My.Settings
            sNuclideSearch = .sNuclideLast
            ' An empty sort column falls back to "Element".
            If .sElementSortCol = "" Then .sElementSortCol = "Element"

            sMsg = .sXLSPath
            ' With no valid export path, the parent of the Documents folder is stored with a
            ' trailing backslash, e.g. C:\Users\A\Documents gives C:\Users\A\.
            If Not Directory.Exists(sMsg) Then
                sMsg = Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments)
                .sXLSPath = AddBackslash(Path.GetDirectoryName(sMsg))
            End If
        End With

        ' Shows data only when the saved search finds a nuclide.
        If SearchNuclide(sNuclideSearch) Then ShowData()

        txtSuche.Focus()

        bFormLoad = False

    End Sub

#End Region

#Region "Public Methods"

    ''' <summary>
    ''' Loads the stored dose-rate file and binds it to the station combo. bRefresh True forces a
    ''' fresh fetch first.
    ''' </summary>
    Public Sub BfSODLDownload(Optional ByRef bRefresh As Boolean = False)

        Dim bLDR As Boolean = False
        Dim s As String = ""
        Dim dt As New DataTable
        Dim DLMin As Date
        Dim DLMax As Date
        Dim DLTime As Date

        s = AddBackslash(Setting.AppData) & "BfSODLData.txt"
        sBfSError = ""

        ' Geladen wird nur auf Wunsch oder ohne gespeicherte Datei; misslingt der Download, bleibt die
        ' zuletzt gespeicherte Datei und wird angezeigt.
        If bRefresh Or Not File.Exists(s) Then
            Try
                Me.Cursor = Cursors.WaitCursor
                BfSODLDownloadJSON()
            Catch ex As Exception
                sBfSError = ex.Message
            Finally
                Me.Cursor = Cursors.Default
            End Try
            If sBfSError <> "" Then MessageBoxEx.Show(Me, sBfSError, "Fehler Datendownload BfS ODL")
        End If
        ' With no file, even after a fetch attempt, there is nothing to show.
        If Not File.Exists(s) Then Exit Sub

        ' ReadODLData raises Progress while parsing, which moves this bar through
        ' BfSODLLoadProgress.
        tsprgODL.Value = 0
        tsprgODL.Visible = True
        Try
            dt = cODL.ReadODLData(s)
            bLDR = dt.Rows.Count > 0
        Catch ex As Exception
            MessageBoxEx.Show(Me, ex.Message, "Fehler Datenanzeige BfS ODL")
        Finally
            tsprgODL.Visible = False
        End Try
        ' An empty table or a parse error stops here, before Compute would run on missing rows.
        If Not bLDR Then Exit Sub

        ' The tooltip shows when the file was written and the earliest and latest Messende in the
        ' data.
        DLTime = File.GetLastWriteTime(s)
        DLMin = dt.Compute("Min(Messende)", "")
        DLMax = dt.Compute("Max(Messende)", "")
        tslblODLTime.ToolTipText = "Download " & Format(DLTime, "dd.MM.yy HH:mm") & vbNewLine &
            "Messende " & Format(DLMin, "dd.MM.yy HH:mm") & " bis " & Format(DLMax, "dd.MM.yy HH:mm")

        ' The combo lists the rows themselves, so AppClose reads the picked station from its "Ort".
        ' A fresh download keeps the station picked in the strip, otherwise "Mein Ort" is shown.
        With tscmbODLCity.ComboBox
            s = If(bRefresh And .SelectedIndex >= 0, .Text, My.Settings.sBfSODLOrt)
            .DisplayMember = "Ort"
            .DataSource = dt
            ' FindStringExact returns -1 when the name is not listed, so the next line falls back
            ' to the first row.
            .SelectedIndex = .FindStringExact(s)
            If .SelectedIndex < 0 Then .SelectedIndex = 0
        End With

    End Sub

    ''' <summary>
    ''' Laden der von der BfS bereit gestellten Messwerte im JSON-Format
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub BfSODLDownloadJSON()

        Dim strStations As String = ""
        Dim sFile As String = ""
        Dim URL As String = ""
        sFile = AddBackslash(Setting.AppData) & "BfSODLData.txt"
        ' Asks the WFS service at the configured base URL for the latest one-hour values as JSON.
        ' Errors propagate to the Catch in BfSODLDownload, and WriteAllText with False replaces
        ' the old file.
        URL = My.Settings.sBfSODLURL & "?service=WFS&version=1.1.0&request=GetFeature&typeName=opendata:odlinfo_odl_1h_latest&outputFormat=application/json"
        'GET JSON
        Dim request As Net.HttpWebRequest = Net.HttpWebRequest.Create(URL)
        Dim response As Net.HttpWebResponse = request.GetResponse()
        Dim sr As StreamReader = New StreamReader(response.GetResponseStream())
        strStations = sr.ReadToEnd()
        response.Close()
        sr.Close()
        'WRITE JSON
        My.Computer.FileSystem.WriteAllText(sFile, strStations, False)

    End Sub

    Private Sub BfSODLLoadProgress(lPercent As Integer) _
        Handles cODL.Progress

        ' Values above 100 are dropped. DoEvents lets the strip repaint while parsing holds the UI
        ' thread.
        If lPercent > 100 Then Exit Sub

        tsprgODL.Value = lPercent
        Application.DoEvents()

    End Sub

    ''' <summary>
    ''' A result of 1 offers the download. Any other result shows the message unless bSilent is set,
    ''' and stores today as the license's update-check date. CheckUpdate here always returns 2, so
    ''' the second branch runs every time.
    ''' </summary>
    Public Sub Check4Update(ByVal bSilent As Boolean)

        Dim lRet As Integer
        Dim sMsg As String = ""

        lRet = CheckUpdate(sMsg)
        sMsg = "Ergebnis der Updateprüfung:" & vbNewLine & vbNewLine & sMsg

        If lRet = 1 Then

            sMsg += vbNewLine & "Jetzt downloaden ?"
            If MessageBoxEx.Show(sMsg, "Updateprüfung", MessageBoxButtons.YesNo) = Windows.Forms.DialogResult.Yes Then
                DownloadUpdate()
            End If

        Else

            If Not bSilent Then
                MessageBoxEx.Show(sMsg, "Updateprüfung")
            End If

            oLicense.UpdateCheckDate = CDate2Int(Date.Today)
            lRet = oLicense.WriteLicense(Setting.LicFile)

        End If

    End Sub

    ''' <summary>
    ''' Umwandeln alter Keys in neue Keys, um Updates wieder zu ermöglichen
    ''' Bedingung: Update = Download ist vor Release 2.5 nicht möglich
    ''' </summary>
    ''' <returns>True wenn Key aktualisiert werden sollte</returns>
    ''' <remarks></remarks>
    Public Function CheckIsOldKey() As Boolean

        ' Versions 2.0 to 2.4 return False at once. An empty client key leaves through Exit
        ' Function with the default False. Otherwise the key, stripped of its delimiters, is
        ' looked up in the stored list.
        Dim sClientkey As String = ""
        Dim sKeys As String = ""

        'Wenn Version >2.5 dann weiter. Ansonsten Funktion verlassen
        If lVersionMajor = 2 And lVersionMinor < 5 Then
            Return False
        End If

        'Wenn kein Clientkey vorhanden ist, dann Funktion verlassen
        If Len(oLicense.Clientkey) < 1 Then
            Exit Function
        End If

        sClientkey = clsCrypting.RemoveKeyDelimiter(oLicense.Clientkey)

        'Liste der zu checkenden Serien-Nummern in Base64
        sKeys = "<OLD_CLIENT_KEYS_BASE64>"

        Return IsValueInList(sClientkey, sKeys)

    End Function

    ''' <summary>
    ''' Gives a fixed answer: result 2 with the message that no update is available.
    ''' </summary>
    Public Function CheckUpdate(ByRef sMsg As String) As Integer

        sMsg = "Kein Update verfügbar"

        Return 2

    End Function

    ''' <summary>
    ''' Resets the display: column 3 is cleared in every row of dtDaten, rows 108 and 109 also clear
    ''' column 4, and row 304 gets its label "Dichte" back in column 2. The decay image and the
    ''' three decay tables are emptied too.
    ''' </summary>
    Private Sub ClearData()

        Dim lLine As Integer = 0
        sNuclideShowed = ""

        With txtSuche.Appearance
            .BackColor = Color.White
            .ForeColor = Color.Black
        End With

        For Each dr As DataRow In dtDaten.Rows

            ' Column 1 holds the row's line number, which picks the extra reset.
            lLine = Convert.ToInt32(dr(1))

            Select Case lLine
                Case 108, 109 ' Zerfallsprozesse
                    dr(4) = ""
                Case 304
                    dr(2) = "Dichte"
            End Select

            dr(3) = ""
        Next

        picZerfall.Image = Nothing

        dtAlpha.Clear()
        dtBeta.Clear()
        dtGamma.Clear()

        Me.Refresh()

    End Sub

#End Region

#Region "BfS ODL"

    ''' <summary>Die vier Elemente der ODL-Leiste folgen dem Menüpunkt.</summary>
    Private Sub tsmiBfSODL_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsmiBfSODL.CheckedChanged
        tslblODLTime.Visible = tsmiBfSODL.Checked
        tslblODL.Visible = tsmiBfSODL.Checked
        tscmbODLCity.Visible = tsmiBfSODL.Checked
        tsbtnODLDownload.Visible = tsmiBfSODL.Checked
    End Sub

    ''' <summary>
    ''' Einschalten zeigt zuerst die Messstellen (Mein Ort festlegen), danach füllt die gespeicherte
    ''' Datei die Leiste.
    ''' </summary>
    Private Sub tsmiBfSODL_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsmiBfSODL.Click
        ' Turning the item off only hides the strip through CheckedChanged. Turning it on first
        ' shows the station dialog, then loads the stored file, fetching one only if none exists.
        tsmiBfSODL.Checked = Not tsmiBfSODL.Checked
        If Not tsmiBfSODL.Checked Then Exit Sub

        Dim oForm As New frmBfSODL
        oForm.ShowDialog(Me)
        oForm.Dispose()
        BfSODLDownload()
    End Sub

    ''' <summary>
    ''' Always fetches fresh data, and keeps the station picked in the strip.
    ''' </summary>
    Private Sub tsbtnODLDownload_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsbtnODLDownload.Click
        BfSODLDownload(True)
    End Sub

    Private Sub tscmbODLCity_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles tscmbODLCity.SelectedIndexChanged
        ' TryCast and the Nothing check cover events with no row selected, such as while
        ' DataSource is being set.
        Dim drv As DataRowView = TryCast(tscmbODLCity.SelectedItem, DataRowView)
        If drv Is Nothing Then Exit Sub

        ' A null Wert shows "---"; otherwise three decimals, e.g. 0.1234 with unit µSv/h gives
        ' "0.123 µSv/h".
        tslblODL.Text = If(IsDBNull(drv("Wert")), "---", Format(drv("Wert"), "0.000")) & " " & drv("Einheit").ToString
        tslblODLTime.Text = Format(drv("Messende"), "dd.MM.yy HH:mm")
    End Sub

#End Region

End Class
