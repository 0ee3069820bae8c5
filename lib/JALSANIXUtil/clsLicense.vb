Imports System.IO

''' <summary>Sucht den Schlüssel von oLic in der Lizenzdatenbank und setzt dessen IDs.</summary>
Public Delegate Function OnlineLookup(ByRef oLic As clsLicense) As Boolean

''' <summary>
''' Lizenz des Programms. Die Lizenzdatei ist eine Textdatei mit Zeilen Name=Wert (Clientkey, Art,
''' UpdateCheckDate, IDClientkey, IDCustomer2Product, IDCustomer, IDProductClient, Allowed).
''' </summary>
Public Class clsLicense

    Private Const cNotRegistered As String = "nicht registriert"

    Public Property Clientkey As String = ""
    Public Property Art As String = cNotRegistered
    ''' <summary>Datum der letzten Updateprüfung als yyyyMMdd (CDate2Int).</summary>
    Public Property UpdateCheckDate As Integer
    Public Property IDClientkey As Integer
    Public Property IDCustomer2Product As Integer
    Public Property IDCustomer As Integer
    Public Property IDProductClient As Integer
    Public Property Allowed As Integer
    ''' <summary>Leer nach Erfolg, sonst der Grund des Fehlschlags.</summary>
    Public Property ErrorMsg As String = ""
    ''' <summary>Online-Prüfung eines Schlüssels; das Programm setzt sie.</summary>
    Public Property LookupOnline As OnlineLookup

    Private Sub Clear()
        Clientkey = ""
        Art = cNotRegistered
        IDClientkey = 0
        IDCustomer2Product = 0
        IDCustomer = 0
        IDProductClient = 0
        Allowed = 0
    End Sub

    ''' <summary>Liest die Lizenzdatei; fehlt sie, gilt das Programm als nicht registriert.</summary>
    Public Function ReadLicense(ByVal sFile As String) As Boolean
        Clear()
        UpdateCheckDate = 0
        If Not File.Exists(sFile) Then Return False
        For Each sLine As String In File.ReadAllLines(sFile)
            Dim lPos As Integer = InStr(sLine, "=")
            If lPos < 2 Then Continue For
            Dim sValue As String = Mid(sLine, lPos + 1)
            Select Case Left(sLine, lPos - 1)
                Case "Clientkey" : Clientkey = sValue
                Case "Art" : Art = sValue
                Case "UpdateCheckDate" : UpdateCheckDate = Basics.CNull2Int32(sValue)
                Case "IDClientkey" : IDClientkey = Basics.CNull2Int32(sValue)
                Case "IDCustomer2Product" : IDCustomer2Product = Basics.CNull2Int32(sValue)
                Case "IDCustomer" : IDCustomer = Basics.CNull2Int32(sValue)
                Case "IDProductClient" : IDProductClient = Basics.CNull2Int32(sValue)
                Case "Allowed" : Allowed = Basics.CNull2Int32(sValue)
            End Select
        Next
        Return True
    End Function

    ''' <summary>Schreibt die Lizenzdatei; 0 = gespeichert, -1 = Fehler.</summary>
    Public Function WriteLicense(ByVal sFile As String) As Integer
        Try
            File.WriteAllLines(sFile, {
                "Clientkey=" & Clientkey,
                "Art=" & Art,
                "UpdateCheckDate=" & UpdateCheckDate,
                "IDClientkey=" & IDClientkey,
                "IDCustomer2Product=" & IDCustomer2Product,
                "IDCustomer=" & IDCustomer,
                "IDProductClient=" & IDProductClient,
                "Allowed=" & Allowed})
            Return 0
        Catch ex As Exception
            Return -1
        End Try
    End Function

    ''' <summary>
    ''' Fragt den Schlüssel ab und lässt ihn über LookupOnline prüfen; nur ein Schlüssel, den die
    ''' Lizenzdatenbank für dieses Produkt kennt, wird in Setting.LicFile gespeichert. Mit
    ''' bClearOldKey wird der bisherige Schlüssel vorher gelöscht.
    ''' </summary>
    Public Sub RegisterLicense(Optional ByVal bClearOldKey As Boolean = False)
        Dim sKey As String
        Dim oLic As New clsLicense

        ErrorMsg = ""
        If bClearOldKey Then
            Clear()
            WriteLicense(Basics.Setting.LicFile)
        End If

        sKey = Trim(InputBox("Bitte geben Sie Ihren Lizenzschlüssel ein:", "Registrierung " & Basics.Setting.AppName))
        If sKey = "" Then
            ErrorMsg = "Es wurde kein Schlüssel eingegeben."
            Return
        End If

        oLic.Clientkey = sKey
        If LookupOnline Is Nothing Then
            ErrorMsg = "Der Schlüssel kann nicht geprüft werden: Es ist keine Online-Prüfung eingerichtet."
        ElseIf Not LookupOnline(oLic) Then
            ErrorMsg = "Die Online-Prüfung des Schlüssels ist fehlgeschlagen."
        ElseIf oLic.IDClientkey < 1 Then
            ErrorMsg = "Der Schlüssel ist in der Lizenzdatenbank nicht vorhanden, oder der Lizenzserver ist nicht erreichbar."
        ElseIf oLic.IDProductClient <> Basics.Setting.LicProductID Then
            ErrorMsg = "Der Schlüssel gilt nicht für dieses Produkt."
        Else
            Clientkey = sKey
            Art = "Vollversion"
            IDClientkey = oLic.IDClientkey
            IDCustomer2Product = oLic.IDCustomer2Product
            IDCustomer = oLic.IDCustomer
            IDProductClient = oLic.IDProductClient
            Allowed = oLic.Allowed
            If WriteLicense(Basics.Setting.LicFile) <> 0 Then ErrorMsg = "Die Lizenzdatei konnte nicht geschrieben werden."
        End If
    End Sub

End Class
