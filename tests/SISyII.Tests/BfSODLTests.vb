Imports System.IO
Imports System.Net
Imports System.Net.Sockets
Imports System.Windows.Forms
Imports JALSANIXUtil
Imports SISyII

''' <summary>
''' Starts the BfS stand-in (stubs/bfs-odl, built with this project) on a free port for the tests
''' of BfSODLTests and stops it after them.
''' </summary>
Public Class BfSODLServer
    Implements IDisposable

    Public ReadOnly sURL As String
    Private ReadOnly oProcess As Process

    Public Sub New()
        ' The server folder is found by swapping tests/SISyII.Tests for stubs/bfs-odl in the test
        ' output path, so both build outputs must sit side by side under one root.
        Dim sDir As String = AppDomain.CurrentDomain.BaseDirectory.Replace(Path.Combine("tests", "SISyII.Tests"), Path.Combine("stubs", "bfs-odl"))
        Dim lPort As Integer = FreePort()
        ' The exe runs under mono with the port as its only argument, and the path is quoted for
        ' spaces. UseShellExecute must be False for standard output to be redirected.
        oProcess = Process.Start(New ProcessStartInfo("mono", """" & Path.Combine(sDir, "bfs-odl.exe") & """ " & lPort) With {
                                 .UseShellExecute = False, .RedirectStandardOutput = True})
        ' Reading the first output line blocks until the server has written it, so no test sends a
        ' request before the server is ready.
        oProcess.StandardOutput.ReadLine()  ' "bereit"
        sURL = "http://localhost:" & lPort & "/ogc/opendata/ows"
    End Sub

    Public Shared Function FreePort() As Integer
        ' Port 0 lets the system pick a free loopback port, and the listener is stopped at once to
        ' release it. A test below also uses this to build a URL that nothing answers.
        Dim oListener As New TcpListener(IPAddress.Loopback, 0)
        oListener.Start()
        FreePort = CType(oListener.LocalEndpoint, IPEndPoint).Port
        oListener.Stop()
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        oProcess.Kill()
        oProcess.WaitForExit()
    End Sub

End Class

''' <summary>
''' The dose-rate strip of the main window and the station table frmBfSODL against the stand-in;
''' the service URL, "Mein Ort" and the saved file are restored after each test.
''' </summary>
Public Class BfSODLTests
    Implements IClassFixture(Of BfSODLServer), IDisposable

    Private ReadOnly sFile As String
    ''' <summary>
    ''' Field initializers run before the constructor body, so sURL and sOrt hold the settings from
    ''' before the constructor points the URL at the server.
    ''' </summary>
    Private ReadOnly sURL As String = Global.SISyII.My.Settings.sBfSODLURL
    Private ReadOnly sOrt As String = Global.SISyII.My.Settings.sBfSODLOrt
    ''' <summary>
    ''' Stays Nothing when no saved file existed; Dispose then deletes the file the test wrote
    ''' instead of restoring it.
    ''' </summary>
    Private ReadOnly aSaved() As Byte

    ''' <summary>
    ''' xUnit creates one BfSODLServer for all tests of the class, but a new instance of this class,
    ''' and so this constructor, for every test.
    ''' </summary>
    Public Sub New(ByVal oServer As BfSODLServer)
        StartProgram()
        sFile = Setting.AppData & "BfSODLData.txt"
        If File.Exists(sFile) Then aSaved = File.ReadAllBytes(sFile)
        Global.SISyII.My.Settings.sBfSODLURL = oServer.sURL
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        eAnswer = DialogResult.OK
        ' Switches the strip off and unbinds the station list on the UI thread, so the next test
        ' starts from an unchecked strip.
        UI(Sub()
               frmMain.tsmiBfSODL.Checked = False
               frmMain.tscmbODLCity.ComboBox.DataSource = Nothing
           End Sub)
        With Global.SISyII.My.Settings
            .sBfSODLURL = sURL
            .sBfSODLOrt = sOrt
            .Save()
        End With
        If aSaved Is Nothing Then File.Delete(sFile) Else File.WriteAllBytes(sFile, aSaved)
    End Sub

    ''' <summary>frmBfSODL shown and downloaded through its button; oCheck runs on it before it closes.</summary>
    Private Shared Sub WithTable(ByVal oCheck As Action(Of frmBfSODL))
        UI(Sub()
               Dim oForm As New frmBfSODL
               oForm.Show()
               Application.DoEvents()
               Try
                   Raise(oForm.btnDownload, "Click", EventArgs.Empty)
                   oCheck(oForm)
               Finally
                   oForm.Close()
                   oForm.Dispose()
               End Try
           End Sub)
    End Sub

    Private Shared Function Row(ByVal oForm As frmBfSODL, ByVal sOrt As String) As DataGridViewRow
        ' First throws when no row shows that Ort, which fails the calling test.
        Return oForm.dgvData.Rows.Cast(Of DataGridViewRow).First(Function(r) r.Cells("Ort").Value.ToString = sOrt)
    End Function

    Private Shared Function Zeit(ByVal sUTC As String) As String
        ' Date.Parse turns the "Z" timestamp into local time, so the expected text follows the
        ' machine's time zone.
        Return Format(Date.Parse(sUTC), "dd.MM.yy HH:mm")
    End Function

    ''' <summary>
    ''' Switching the strip on opens frmBfSODL (worked through here by a timer, as a user would):
    ''' Download, Festlegen and Markieren; the strip then shows Mein Ort, another pick shows its
    ''' own value, and with the service gone Download shows the error and keeps the saved data.
    ''' </summary>
    <Fact>
    Public Sub StripShowsMeinOrtFromTheStationTable()
        Dim sMarked As String = ""
        Dim oError As Exception = Nothing
        eAnswer = DialogResult.Yes

        UI(Sub()
               ' The timer is started before PerformClick so that its ticks, every 100 ms, can
               ' find and work the frmBfSODL that the click opens.
               Dim oTimer As New Timer With {.Interval = 100}
               AddHandler oTimer.Tick, Sub()
                                           Dim oDlg As frmBfSODL = Application.OpenForms.OfType(Of frmBfSODL).FirstOrDefault()
                                           ' Ticks before the dialog is visible do nothing. Stop
                                           ' then keeps the handler from running a second time.
                                           If oDlg Is Nothing OrElse Not oDlg.Visible Then Exit Sub
                                           oTimer.Stop()
                                           Try
                                               Raise(oDlg.btnDownload, "Click", EventArgs.Empty)
                                               ' Dresden is picked and saved with btnOrtSave, and
                                               ' the cursor then moves to row 0. btnOrtSelect must
                                               ' move it back to the saved Dresden, which sMarked
                                               ' records.
                                               oDlg.dgvData.CurrentCell = Row(oDlg, "Dresden").Cells(0)
                                               Raise(oDlg.btnOrtSave, "Click", EventArgs.Empty)
                                               oDlg.dgvData.CurrentCell = oDlg.dgvData.Rows(0).Cells(0)
                                               Raise(oDlg.btnOrtSelect, "Click", EventArgs.Empty)
                                               sMarked = oDlg.dgvData.CurrentRow.Cells("Ort").Value.ToString
                                           Catch ex As Exception
                                               ' An exception in the handler is kept and rethrown
                                               ' after UI returns, so that this test reports it.
                                               ' Finally closes the dialog either way.
                                               oError = ex
                                           Finally
                                               oDlg.Close()
                                           End Try
                                       End Sub
               oTimer.Start()
               frmMain.tsmiBfSODL.PerformClick()
           End Sub)
        If oError IsNot Nothing Then Throw oError

        Assert.Equal("Dresden", Global.SISyII.My.Settings.sBfSODLOrt)
        Assert.Equal("Dresden", sMarked)
        UI(Sub()
               Assert.True(frmMain.tsmiBfSODL.Checked)
               Assert.True(frmMain.tscmbODLCity.Visible)
               Assert.Equal("Dresden", frmMain.tscmbODLCity.Text)
               ' Format writes the expected value in the current culture's number form. Dresden
               ' reads 0.089 µSv/h, measured at 10:00 UTC.
               Assert.Equal(Format(0.089, "0.000") & " µSv/h", frmMain.tslblODL.Text)
               Assert.Equal(Zeit("2024-05-06T10:00:00Z"), frmMain.tslblODLTime.Text)

               ' Picking Schneeberg in the strip's list switches to that station's 0.118 at 09:00
               ' UTC without another download.
               frmMain.tscmbODLCity.SelectedIndex = frmMain.tscmbODLCity.FindStringExact("Schneeberg")
               Assert.Equal(Format(0.118, "0.000") & " µSv/h", frmMain.tslblODL.Text)
               Assert.Equal(Zeit("2024-05-06T09:00:00Z"), frmMain.tslblODLTime.Text)
           End Sub)

        Dim sSaved As String = File.ReadAllText(sFile)
        Dim lMessages As Integer = lstMessages.Count
        ' The URL now points at a free port with no server, so the download from the strip's
        ' button fails.
        Global.SISyII.My.Settings.sBfSODLURL = "http://localhost:" & BfSODLServer.FreePort() & "/ogc/opendata/ows"
        UI(Sub() Raise(frmMain.tsbtnODLDownload, "Click", EventArgs.Empty))
        ' The failure yields exactly one message and leaves the saved file unchanged. The strip
        ' keeps showing Schneeberg and its last value.
        Assert.Equal(lMessages + 1, lstMessages.Count)
        Assert.Equal(sSaved, File.ReadAllText(sFile))
        UI(Sub()
               Assert.Equal("Schneeberg", frmMain.tscmbODLCity.Text)
               Assert.Equal(Format(0.118, "0.000") & " µSv/h", frmMain.tslblODL.Text)
           End Sub)
    End Sub

    ''' <summary>GeoJSON gives [Länge, Breite]; the column shows Breite / Länge.</summary>
    <Fact>
    Public Sub BreiteLaengeIsLatitudeFirst()
        ' Flensburg's latitude 54.7836 comes first, then its longitude 9.4347, each written with
        ' ToString in the current culture.
        WithTable(Sub(oForm) Assert.Equal((54.7836).ToString & " / " & (9.4347).ToString, Row(oForm, "Flensburg").Cells("Breite/Länge").Value))
    End Sub

    <Fact>
    Public Sub StationWithoutTerrestrialAndCosmicPartsIsShown()
        WithTable(Sub(oForm)
                      Dim oRow As DataGridViewRow = Row(oForm, "Schneeberg")
                      ' All 8 stations are listed. Schneeberg has a reading, but its terrestrial
                      ' and cosmic cells hold empty strings.
                      Assert.Equal(8, oForm.dgvData.Rows.Count)
                      Assert.Equal((0.118).ToString & " µSv/h", oRow.Cells("Messwert").Value)
                      Assert.Equal("", oRow.Cells("..terrestrisch").Value)
                      Assert.Equal("", oRow.Cells("..kosmisch").Value)
                  End Sub)
    End Sub

End Class
