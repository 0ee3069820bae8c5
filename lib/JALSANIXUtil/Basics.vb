Imports System.Data
Imports System.Globalization
Imports System.IO
Imports System.Net
Imports System.Net.NetworkInformation
Imports System.Net.Sockets
Imports System.Text
Imports System.Windows.Forms

''' <summary>
''' Programmweite Angaben; GetSettings füllt sie, AppName, AppData und LicProductID setzt das Programm.
''' </summary>
Public Class clsSetting
    Public AppName As String = ""
    Public AppPath As String = ""
    Public AppData As String = ""
    Public PCName As String = ""
    Public PCIPAdress As String = ""
    Public PCMACAdress As String = ""
    Public LicFile As String = ""
    Public LicProductID As Integer = 0
    Public DevMode As Boolean = False

    ''' <summary>Dezimalzeichen der aktuellen Kultur.</summary>
    Public ReadOnly Property DecChar As String
        Get
            Return CultureInfo.CurrentCulture.NumberFormat.NumberDecimalSeparator
        End Get
    End Property
End Class

Public Module Basics

    Public Setting As New clsSetting

#Region "Einstellungen"

    ''' <summary>
    ''' Programmpfad, Rechnerangaben und Lizenzdatei (AppPath &amp; "Daten\SISy.lic"). DevMode ist nur
    ''' an, wenn die Umgebungsvariable SISY_DEVMODE den Wert 1 hat.
    ''' </summary>
    Public Sub GetSettings()
        With Setting
            .AppPath = AddBackslash(AppDomain.CurrentDomain.BaseDirectory)
            .LicFile = .AppPath & "Daten\SISy.lic"
            .PCName = Environment.MachineName
            .DevMode = (Environment.GetEnvironmentVariable("SISY_DEVMODE") = "1")
            Try
                For Each oIP As IPAddress In Dns.GetHostAddresses(Dns.GetHostName())
                    If oIP.AddressFamily = AddressFamily.InterNetwork Then .PCIPAdress = oIP.ToString : Exit For
                Next
                For Each oNic As NetworkInterface In NetworkInterface.GetAllNetworkInterfaces()
                    If oNic.OperationalStatus = OperationalStatus.Up AndAlso oNic.NetworkInterfaceType <> NetworkInterfaceType.Loopback Then
                        .PCMACAdress = String.Join("-", oNic.GetPhysicalAddress().GetAddressBytes().Select(Function(b) b.ToString("X2")))
                        Exit For
                    End If
                Next
            Catch ex As Exception
            End Try
        End With
    End Sub

    Public Function AddBackslash(ByVal sPath As String) As String
        If Right(sPath, 1) = "\" Or Right(sPath, 1) = "/" Then Return sPath
        Return sPath & "\"
    End Function

    ''' <summary>Nummer (Index in Screen.AllScreens) des Bildschirms, auf dem das Formular steht.</summary>
    Public Function GetFormScreenNumber(ByVal oForm As Form) As Integer
        Dim oScreen As Screen = Screen.FromControl(oForm)
        For i As Integer = 0 To Screen.AllScreens.Length - 1
            If Screen.AllScreens(i).DeviceName = oScreen.DeviceName Then Return i
        Next
        Return 0
    End Function

#End Region

#Region "Umwandlungen"

    Private Function IsNull(ByVal oValue As Object) As Boolean
        Return oValue Is Nothing OrElse IsDBNull(oValue)
    End Function

    Public Function CNull2Double(ByVal oValue As Object) As Double
        If IsNull(oValue) OrElse Not IsNumeric(oValue) Then Return 0
        Return CDbl(oValue)
    End Function

    Public Function CNull2Int32(ByVal oValue As Object) As Integer
        If IsNull(oValue) OrElse Not IsNumeric(oValue) Then Return 0
        Return CInt(oValue)
    End Function

    Public Function CNull2Boolean(ByVal oValue As Object) As Boolean
        If IsNull(oValue) Then Return False
        Return CBool(oValue)
    End Function

    Public Function CNull2Str(ByVal oValue As Object) As String
        If IsNull(oValue) Then Return ""
        Return oValue.ToString
    End Function

    ''' <summary>Wert als Double; DBNull lässt sich nicht umwandeln (InvalidCastException).</summary>
    Public Function CDouble(ByVal oValue As Object) As Double
        Return Convert.ToDouble(oValue)
    End Function

    Public Function CKelvin2Celsius(ByVal rKelvin As Double) As Double
        Return rKelvin - 273.15
    End Function

    ''' <summary>Datum als Zahl yyyyMMdd, z. B. 31.01.2024 → 20240131.</summary>
    Public Function CDate2Int(ByVal dDate As Date) As Integer
        Return dDate.Year * 10000 + dDate.Month * 100 + dDate.Day
    End Function

    ''' <summary>Datum als Jet-SQL-Literal #MM/dd/yyyy HH:mm:ss#; ein leerer Wert wird Null.</summary>
    Public Function CDate2Access(ByVal oDate As Object) As String
        If IsNull(oDate) OrElse CStr(oDate) = "" Then Return "Null"
        Return "#" & CDate(oDate).ToString("MM\/dd\/yyyy HH\:mm\:ss", CultureInfo.InvariantCulture) & "#"
    End Function

    ''' <summary>Zahl mit Punkt als Dezimalzeichen für SQL-Text.</summary>
    Public Function CDouble2SQL(ByVal rValue As Double) As String
        Return rValue.ToString("R", CultureInfo.InvariantCulture)
    End Function

    ''' <summary>
    ''' Liest die Zahl eines Eingabefelds (Text spät gebunden); Komma und Punkt gelten beide als
    ''' Dezimalzeichen. Keine Zahl ergibt 0.
    ''' </summary>
    Public Function CTextBoxToDouble(ByVal oTextBox As Object) As Double
        Dim sText As String = Trim(CNull2Str(oTextBox.Text))
        sText = Replace(Replace(sText, ",", Setting.DecChar), ".", Setting.DecChar)
        If Not IsNumeric(sText) Then Return 0
        Return Convert.ToDouble(sText)
    End Function

    ''' <summary>
    ''' Für KeyPress: lässt Ziffern und Steuerzeichen zu, Komma/Punkt nur bei einem Format mit
    ''' Nachkommastellen, E, + und - nur bei einem Format mit Exponent; alles andere wird verworfen.
    ''' </summary>
    Public Sub CheckTextBoxNumericInput(ByVal oTextBox As Object, ByVal sFormat As String, ByVal e As KeyPressEventArgs)
        Dim bOK As Boolean = Char.IsDigit(e.KeyChar) Or Char.IsControl(e.KeyChar)
        Select Case e.KeyChar
            Case ","c, "."c
                bOK = InStr(sFormat, ".") > 0
            Case "E"c, "e"c, "+"c, "-"c
                bOK = InStr(UCase(sFormat), "E") > 0
        End Select
        e.Handled = Not bOK
    End Sub

    ''' <summary>Zeitwert in der Einheit s, m, h, d oder y (a) in Tage; ein Jahr hat 365,25 d.</summary>
    Public Function CUnitTime2Day(ByVal rValue As Double, ByVal sUnit As String) As Double
        Select Case LCase(Trim(sUnit))
            Case "s" : Return rValue / 86400
            Case "m" : Return rValue / 1440
            Case "h" : Return rValue / 24
            Case "y", "a" : Return rValue * 365.25
            Case Else : Return rValue
        End Select
    End Function

    Public Function FormatSci(ByVal rValue As Double, ByVal sFormat As String, Optional ByVal sUnit As String = "") As String
        Return Format(rValue, sFormat) & sUnit
    End Function

    ''' <summary>
    ''' Ein Zehntel der Zehnerpotenz des Werts (3,5E+04 → 1E+03), der Schritt der Pfeiltasten.
    ''' Für 0 oder negative Werte gibt es keine Potenz: OverflowException.
    ''' </summary>
    Public Function ExponentZehntel(ByVal rValue As Double) As Double
        Return 10 ^ (CInt(Math.Floor(Math.Log10(rValue))) - 1)
    End Function

#End Region

#Region "Zerfall"

    ''' <summary>
    ''' Faktor, mit dem eine Aktivität zum Zeitpunkt dFrom zur Aktivität zum Zeitpunkt dTo wird
    ''' (liegt dTo vor dFrom, ist er größer als 1). Halbwertszeit in Tagen; ohne Halbwertszeit
    ''' (0, stabil) gilt rNoHWZ.
    ''' </summary>
    Public Function CalcZerfallsfaktor(ByVal dFrom As Date, ByVal dTo As Date, ByVal rHWZ As Double, Optional ByVal rNoHWZ As Double = 0.0) As Double
        If rHWZ <= 0 Then Return rNoHWZ
        Return Math.Exp(-Math.Log(2) * (dTo - dFrom).TotalDays / rHWZ)
    End Function

    ''' <summary>
    ''' Vorwärts: rAct ist die Aktivität bei dStart, Ergebnis die bei dEnd. Rückwärts: rAct ist die
    ''' Aktivität bei dEnd, Ergebnis die bei dStart. Halbwertszeit in Tagen; ist sie nicht größer
    ''' als 0, wird lError = 1 und das Ergebnis 0.
    ''' </summary>
    Public Function CalcActivity(ByVal dStart As Date, ByVal dEnd As Date, ByVal rHWZ As Double, ByVal rAct As Double, ByVal bForward As Boolean, ByRef lError As Integer) As Double
        lError = 0
        If rHWZ <= 0 Then
            lError = 1
            Return 0
        End If
        If bForward Then Return rAct * CalcZerfallsfaktor(dStart, dEnd, rHWZ)
        Return rAct * CalcZerfallsfaktor(dEnd, dStart, rHWZ)
    End Function

    ''' <summary>
    ''' Zerlegt die Zeitspanne in volle Kalenderjahre und den Rest in Tage, Stunden, Minuten und
    ''' Sekunden; TotalYears rechnet mit 365,25 d.
    ''' </summary>
    Public Sub CalcTimeDiff(ByVal dStart As Date, ByVal dEnd As Date, ByRef uDiff As udtTimeDiff)
        uDiff = New udtTimeDiff
        uDiff.TotalDays = (dEnd - dStart).TotalDays
        uDiff.TotalYears = uDiff.TotalDays / 365.25
        Do While dStart.AddYears(uDiff.Years + 1) <= dEnd
            uDiff.Years += 1
        Loop
        Dim tsRest As TimeSpan = dEnd - dStart.AddYears(uDiff.Years)
        uDiff.Days = tsRest.Days
        uDiff.Hours = tsRest.Hours
        uDiff.Minutes = tsRest.Minutes
        uDiff.Seconds = tsRest.Seconds
    End Sub

    ''' <summary>
    ''' Füllt dtChain mit der Zerfallskette von sNuclide aus dtNuklide (Spalten wie dtNuklide, jedes
    ''' Nuklid einmal, das Mutternuklid zuerst). bMainSeries = True folgt nur Tochter1 (Hauptreihe),
    ''' False auch Tochter2.
    ''' </summary>
    Public Sub GetNuclideDaughters(ByVal sNuclide As String, ByVal dtNuklide As DataTable, ByVal dtChain As DataTable, ByVal bMainSeries As Boolean)
        Dim lstNames As New List(Of String)
        Dim aCols As String() = If(bMainSeries, {"Tochter1"}, {"Tochter1", "Tochter2"})
        Dim i As Integer = 0

        dtChain.Clear()
        If dtChain.Columns.Count = 0 Then
            For Each oCol As DataColumn In dtNuklide.Columns
                dtChain.Columns.Add(oCol.ColumnName, oCol.DataType)
            Next
        End If

        lstNames.Add(Trim(sNuclide))
        Do While i < lstNames.Count
            Dim aRows As DataRow() = dtNuklide.Select("Name = '" & Replace(lstNames(i), "'", "''") & "'")
            If aRows.Length > 0 Then
                dtChain.ImportRow(aRows(0))
                For Each sCol As String In aCols
                    Dim sName As String = Trim(CNull2Str(aRows(0)(sCol)))
                    If sName <> "" AndAlso Not lstNames.Contains(sName, StringComparer.OrdinalIgnoreCase) Then lstNames.Add(sName)
                Next
            End If
            i += 1
        Loop
    End Sub

#End Region

#Region "Datenbank"

    ''' <summary>
    ''' Führt sSQL aus und gibt den ersten Wert des Ergebnisses zurück (kein Ergebnis: 0). Mit
    ''' bIdentity die Nummer des neuen Datensatzes (SELECT @@IDENTITY). Fehler: -1.
    ''' </summary>
    Public Function ExecuteScalarOLEDB(ByVal oConn As IDbConnection, ByVal sSQL As String, ByVal bIdentity As Boolean) As Integer
        Dim oResult As Object
        Try
            Using oCmd As IDbCommand = oConn.CreateCommand()
                oCmd.CommandText = sSQL
                If bIdentity Then
                    oCmd.ExecuteNonQuery()
                    oCmd.CommandText = "SELECT @@IDENTITY"
                End If
                oResult = oCmd.ExecuteScalar()
            End Using
            If IsNull(oResult) Then Return 0
            Return CInt(oResult)
        Catch ex As Exception
            Return -1
        End Try
    End Function

    ''' <summary>Führt sSQL aus; Anzahl der betroffenen Datensätze, Fehler: -1.</summary>
    Public Function ExecuteQueryOLEDB(ByVal oConn As IDbConnection, ByVal sSQL As String) As Integer
        Try
            Using oCmd As IDbCommand = oConn.CreateCommand()
                oCmd.CommandText = sSQL
                Return oCmd.ExecuteNonQuery()
            End Using
        Catch ex As Exception
            Return -1
        End Try
    End Function

    ''' <summary>Ergebnis von sSQL als Tabelle; Fehler: Nothing.</summary>
    Public Function FillTableOLEDB(ByVal sSQL As String, ByVal oConn As IDbConnection) As DataTable
        Dim dtTable As New DataTable
        Try
            Using oCmd As IDbCommand = oConn.CreateCommand()
                oCmd.CommandText = sSQL
                Using oReader As IDataReader = oCmd.ExecuteReader()
                    dtTable.Load(oReader)
                End Using
            End Using
            Return dtTable
        Catch ex As Exception
            Return Nothing
        End Try
    End Function

#End Region

#Region "Sonstiges"

    ''' <summary>
    ''' True, wenn sValue in sList steht. Die Liste hält die Werte Base64-kodiert, getrennt durch
    ''' Semikolon, Komma oder Leerraum; sValue wird ebenso kodiert verglichen.
    ''' </summary>
    Public Function IsValueInList(ByVal sValue As String, ByVal sList As String) As Boolean
        Dim sCoded As String = Convert.ToBase64String(Encoding.UTF8.GetBytes(CNull2Str(sValue)))
        Dim aItems As String() = CNull2Str(sList).Split({";"c, ","c, " "c, ControlChars.Cr, ControlChars.Lf, ControlChars.Tab}, StringSplitOptions.RemoveEmptyEntries)
        Return aItems.Contains(sCoded)
    End Function

    ''' <summary>
    ''' Lädt sURL (ftp/http) mit Benutzer und Passwort nach sFile. Erfolg: sTarget = sFile und
    ''' sMsgError = ""; sonst steht der Fehler in sMsgError.
    ''' </summary>
    Public Function DownloadFile(ByVal sURL As String, ByVal sFile As String, ByVal sUser As String, ByVal sPassword As String,
                                 ByRef sTarget As String, ByRef sMsgError As String) As Boolean
        sMsgError = ""
        Try
            Using oClient As New WebClient
                If sUser <> "" Then oClient.Credentials = New NetworkCredential(sUser, sPassword)
                oClient.DownloadFile(sURL, sFile)
            End Using
            sTarget = sFile
            Return True
        Catch ex As Exception
            sMsgError = ex.Message
            Return False
        End Try
    End Function

#End Region

End Module
