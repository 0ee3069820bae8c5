Imports System.IO
Imports JALSANIXUtil

''' <summary>
''' Registration against the licence database of stubs/licence-db (MariaDB, started by .ci/run),
''' which holds no keys, and the update check.
''' </summary>
Public Class RegistrationTests

    Public Sub New()
        StartProgram()
    End Sub

    <Fact>
    Public Sub MadeUpKeyAndEmptyEntryAreRefused()
        ' The database is checked first, so the refusal below comes from the key lookup and not
        ' from an unreachable server, which would give the same message.
        Assert.True(OpenMySQLDB(), "Die Lizenzdatenbank läuft nicht.")
        lstMessages.Clear()
        Try
            ' sInput supplies the key that the register click reads, and Finally empties it again.
            sInput = "ABCD-EFGH-1234"
            UI(Sub() Raise(frmMain.tsmiRegister, "Click", EventArgs.Empty))
            Assert.Contains("Der Schlüssel ist in der Lizenzdatenbank nicht vorhanden, oder der Lizenzserver ist nicht erreichbar.", lstMessages)

            sInput = ""
            UI(Sub() Raise(frmMain.tsmiRegister, "Click", EventArgs.Empty))
            Assert.Contains("Es wurde kein Schlüssel eingegeben.", lstMessages)
        Finally
            sInput = ""
        End Try
        ' Neither attempt stores a key, and the licence file, if present, does not hold the
        ' made-up key.
        Assert.Equal("", oLicense.Clientkey)
        If File.Exists(Setting.LicFile) Then Assert.DoesNotContain("ABCD", File.ReadAllText(Setting.LicFile))
    End Sub

    <Fact>
    Public Sub UpdateCheckReportsNoneAndRecordsTheDate()
        lstMessages.Clear()
        UI(Sub() Raise(frmMain.TsmiUpdate, "Click", EventArgs.Empty))
        Assert.Contains(lstMessages, Function(s) s.Contains("Kein Update verfügbar"))
        ' The check records today as UpdateCheckDate, in CDate2Int form, in the licence file.
        Assert.Contains("UpdateCheckDate=" & CDate2Int(Date.Today), File.ReadAllText(Setting.LicFile))
    End Sub

End Class
