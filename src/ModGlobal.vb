' Holds the state the whole program shares: the MySQL and OLE DB connection objects, the license
' objects, the common DataTables and the current search strings. It also holds the helpers that
' open those connections and look up data. GetIDsOnline resolves a license client key to its
' related IDs through a chain of single-value MySQL queries. Each query goes through GetMySQL_INT,
' which opens the shared MySQL connection on demand with OpenMySQLDB and closes it again after
' every query. OpenKundenDB opens the shared Access connection only once and keeps it open.
' ReadNuclide finds a nuclide row by name in the shared dtNuklide table.
Imports System.Data.OleDb
Imports MySql.Data.MySqlClient
Imports System.IO.IsolatedStorage
Imports Newtonsoft.Json
Imports JALSANIXUtil
Imports IBGBFSODL


Module ModGlobal

#Region "Constants"
    Public Const sUser As String = "Admin"
    Public Const sPassword As String = "<password>"

    Public Const cDataPhysik As String = "Physik"
    Public Const cDataDeutsch As String = "Grenzwerte Deutschland"
    Public Const cDataSchweiz As String = "Grenzwerte Schweiz"
    Public Const cDataTransport As String = "Grenzwerte Transport"
    Public Const cDataChemie As String = "Chemie"
#End Region

#Region "Datenbanken"
    Public bVektorAvailable As Boolean = False
    Public lVersionMajor As Integer = 0
    Public lVersionMinor As Integer = 0

    Public conn As New System.Data.OleDb.OleDbConnection

    Public cnVektor As New System.Data.OleDb.OleDbConnection
    Public oMySQLDB As New MySqlConnection

    Public cnKunden As New System.Data.OleDb.OleDbConnection
    Public oLicense As New JALSANIXUtil.clsLicense
    Public oBfSODL As New IBGBFSODL.clsBFSODL

    ' DATATABLES
    Public dtAlpha As New DataTable
    Public dtBeta As New DataTable
    Public dtGamma As New DataTable
    Public dtAuswahl As New DataTable
    Public dtDictionary As New DataTable
    Public dtElemente As New DataTable
    Public dtFavs As New DataTable
    Public dtGWDeutsch As New DataTable
    Public dtGWSchweiz As New DataTable
    Public dtGWIAEA As New DataTable
    Public dtMasse As New DataTable
    Public dtNuklide As New DataTable
    Public dtDaten As New DataTable     ' "Mutterdatentab"

    Public dtNucDeutsch As New DataTable
    Public dtNucSchweiz As New DataTable
    Public dtNucTransport As New DataTable

    Public sFavXML As String = ""

    Public sNuclideSearch As String = "" ' Nuclid that was searched by the Main Search
    Public sNuclideShowed As String = "" ' Nuclid that is actually displayed (not necessarily identical to sNuclideSearch)

    Public DlgColorResult As DialogResult
    Public DlgMessageResult As DialogResult

#End Region


    ''' <summary>
    ''' Mutable record for one member of a decay chain. frmZerfall fills HWZ from the chain's
    ''' HWZDays column and treats HWZ = 0 as the stable end nuclide.
    ''' </summary>
    Public Class clsNuclide
        Private m_Activity As Double
        Private m_Atoms As Double
        Private m_HWZ As Double
        Private m_Name As String

        Public Property Activity() As Double
            Get
                Return m_Activity
            End Get
            Set(value As Double)
                m_Activity = value
            End Set
        End Property

        Public Property Atoms() As Double
            Get
                Return m_Atoms
            End Get
            Set(value As Double)
                m_Atoms = value
            End Set
        End Property

        Public Property HWZ() As Double
            Get
                Return m_HWZ
            End Get
            Set(value As Double)
                m_HWZ = value
            End Set
        End Property

        Public Property Name() As String
            Get
                Return m_Name
            End Get
            Set(value As String)
                m_Name = value
            End Set
        End Property

        Public Sub New()
        End Sub
    End Class

#Region "Online- SOD"
    ''' <summary>
    ''' Walks from the client key to the tblClientKeys ID, then to Kunde2ProduktID, and from that
    ''' row to KundenID, ProduktID and Anzahl, storing each result on oLic. It returns True even
    ''' when rows are missing, because GetMySQL_INT reports those as -1 instead of throwing, so
    ''' callers must check the IDs themselves.
    ''' </summary>
    Public Function GetIDsOnline(ByRef oLic As JALSANIXUtil.clsLicense) As Boolean
        ' The delimiter-free key is what gets compared with the stored Clientkey; this line runs
        ' outside the Try, so an exception here reaches the caller.
        Dim sMD5 As String = JALSANIXUtil.clsCrypting.RemoveKeyDelimiter(oLic.Clientkey)
        Dim sSql As String = ""
        Try
            sSql = "select ID from tblClientKeys where Clientkey = @Clientkey"
            oLic.IDClientkey = GetMySQL_INT(sSql, New MySqlParameter("@Clientkey", sMD5))
            ' Only the first query takes a parameter; the later ones embed the integer from the
            ' previous step, so an earlier -1 turns into a lookup of ID -1.
            sSql = "select Kunde2ProduktID from tblClientKeys where ID = " & oLic.IDClientkey.ToString
            oLic.IDCustomer2Product = GetMySQL_INT(sSql)
            sSql = "select KundenID from tblKunde2Produkt where ID = " & oLic.IDCustomer2Product.ToString
            oLic.IDCustomer = GetMySQL_INT(sSql)
            sSql = "select ProduktID from tblKunde2Produkt where ID = " & oLic.IDCustomer2Product.ToString
            oLic.IDProductClient = GetMySQL_INT(sSql)
            sSql = "select Anzahl from tblKunde2Produkt where ID = " & oLic.IDCustomer2Product.ToString
            oLic.Allowed = GetMySQL_INT(sSql)
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function


    ''' <summary>
    ''' Overload for queries that need no parameter; it passes Nothing so that no parameter is
    ''' added.
    ''' </summary>
    Public Function GetMySQL_INT(sSQL As String) As Integer
        Return GetMySQL_INT(sSQL, Nothing)
    End Function

    ''' <summary>
    ''' Returns column 0 of the first row as Int32. It returns -1 when the connection cannot be
    ''' opened, when no row comes back, or on any error such as a DBNull or non-integer value.
    ''' </summary>
    Private Function GetMySQL_INT(sSQL As String, oParam As MySqlParameter) As Integer
        Dim lInt As Integer = -1
        If Not OpenMySQLDB() Then Return -1
        Dim oCom As MySqlCommand = Nothing
        Dim oDR As MySqlDataReader = Nothing


        Try
            oCom = New MySqlCommand(sSQL, oMySQLDB)
            If oParam IsNot Nothing Then oCom.Parameters.Add(oParam)
            oDR = oCom.ExecuteReader
            If oDR.HasRows Then
                oDR.Read()
                lInt = oDR.GetInt32(0)
            End If
            oDR.Close()

        Catch ex As Exception
            lInt = -1
        Finally
            ' Closing in Finally means the connection is never held between calls, so every query
            ' reconnects through OpenMySQLDB.
            If oMySQLDB.State = ConnectionState.Open Then oMySQLDB.Close()
        End Try
        Return lInt
    End Function
#End Region

#Region "OSC- Library- SQL-Connectivity"
    ''' <summary>
    ''' Rebuilds the connection string from My.Settings and opens the connection only when it is
    ''' Closed; in any other state it returns True unchanged. It returns False on any exception.
    ''' </summary>
    Public Function OpenMySQLDB() As Boolean
        Try
            ' The connection string must not be reassigned while the connection is open, hence
            ' this guard.
            If oMySQLDB.State = ConnectionState.Closed Then
                With My.Settings
                    oMySQLDB.ConnectionString = "SERVER=" & .sPHPServer & "; DATABASE=" & .sPHPDatabase & "; USER ID=" & .sPHPUser & "; PASSWORD=" & .sPHPPassword & "; PORT=" & .sPHPPort & ";charset=utf8"
                End With
                oMySQLDB.Open()
            End If
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Opens the Access customer file in the AppData folder through Jet 4.0. It returns True at
    ''' once if the connection is already open. On failure it shows a critical message box and
    ''' returns False.
    ''' </summary>
    Public Function OpenKundenDB() As Boolean
        Dim sFilename As String = Basics.Setting.AppData & "SISyKunden.mdb"
        Dim sError As String = ""
        Dim sCaption As String = ""

        If cnKunden.State = ConnectionState.Open Then Return True
        ' This assignment to the function name is the result the Catch path falls through with.
        OpenKundenDB = False
        sCaption = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & sFilename & ";"
        cnKunden.ConnectionString = sCaption
        Try
            cnKunden.Open()
            Return True
        Catch ex As Exception
            sError = "Verbindung zu " & sFilename & " fehlgeschlagen: " & vbNewLine & ex.Message
            sCaption = Basics.Setting.AppName & " ist nicht ausführbar"
            MsgBox(sError, MsgBoxStyle.Critical, sCaption)
        End Try
    End Function
#End Region


    ''' <summary>
    ''' Linear scan that returns the first row whose trimmed Name matches sNuclide
    ''' case-insensitively, for example " co-60 " matching "CO-60". It returns Nothing for an empty
    ''' table, a short name or no match.
    ''' </summary>
    Public Function ReadNuclide(ByVal sNuclide As String) As DataRow
        Dim oNuc As DataRow = Nothing

        If IsNothing(dtNuklide) Then
            oNuc = Nothing
        ElseIf dtNuklide.Rows.Count < 1 Then
            oNuc = Nothing
        ElseIf Len(sNuclide) < 3 Then
            oNuc = Nothing
        Else
            For i As Integer = 0 To dtNuklide.Rows.Count - 1
                If dtNuklide.Rows(i).Item("Name").ToString.ToUpper.Trim = sNuclide.Trim.ToUpper Then
                    oNuc = dtNuklide.Rows(i)
                    Exit For
                End If
            Next i
        End If

        Return oNuc
    End Function

End Module
