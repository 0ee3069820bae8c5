' Stand-in for the Jet/ACE OLE DB provider (System.Data.OleDb): Jet is a Windows DLL and Mono's
' System.Data.OleDb throws at construction. These classes are compiled into SISyII (a source type
' wins over System.Data's) and hand the program's Jet SQL on to SQLite through Mono.Data.Sqlite;
' JetSql.vb translates the SQL.
'
' The databases (Daten\SISy.mdb, Daten\SISyVektor.mdb) are SQLite files made from SQL text:
' - Column types: INTEGER (read as Int32 like Jet's Long; autonumber: INTEGER PRIMARY KEY
'   AUTOINCREMENT), DOUBLE (Double), TEXT (String), BOOLEAN stored as -1/0 like Jet (Boolean),
'   DATETIME stored as text 'yyyy-MM-dd HH:mm:ss' (DateTime).
' - Jet literals: True/False become -1/0, #M/d/yyyy HH:mm:ss# becomes 'yyyy-MM-dd HH:mm:ss'.
' - "Data Source=" names the file; "\" becomes "/", Provider and password are ignored.
' - Results are read whole on execution; computed columns take the type of their first value.
Imports System.Data.Common
Imports Mono.Data.Sqlite

Namespace Global.System.Data.OleDb

    Public Class OleDbConnection
        Inherits DbConnection

        Private oConn As SqliteConnection
        Private sConnectionString As String = ""
        Private sFile As String = ""

        Shared Sub New()
            JetSql.RegisterFunctions()
        End Sub

        Public Overrides Property ConnectionString As String
            Get
                Return sConnectionString
            End Get
            Set(ByVal value As String)
                sConnectionString = If(value, "")
                sFile = ""
                For Each sPart As String In sConnectionString.Split(";"c)
                    Dim lPos As Integer = sPart.IndexOf("="c)
                    If lPos > 0 AndAlso String.Compare(sPart.Substring(0, lPos).Trim, "Data Source", True) = 0 Then
                        sFile = sPart.Substring(lPos + 1).Trim.Trim(""""c).Replace("\"c, "/"c)
                    End If
                Next
            End Set
        End Property

        Public Overrides ReadOnly Property Database As String
            Get
                Return ""
            End Get
        End Property

        Public Overrides ReadOnly Property DataSource As String
            Get
                Return sFile
            End Get
        End Property

        Public Overrides ReadOnly Property ServerVersion As String
            Get
                ' A connection that was never opened or is already closed has oConn Nothing, so
                ' this throws NullReferenceException where the real OleDbConnection throws
                ' InvalidOperationException.
                Return oConn.ServerVersion
            End Get
        End Property

        Public Overrides ReadOnly Property State As ConnectionState
            Get
                Return If(oConn Is Nothing, ConnectionState.Closed, oConn.State)
            End Get
        End Property

        Friend ReadOnly Property Sqlite As SqliteConnection
            Get
                Return oConn
            End Get
        End Property

        Public Overrides Sub Open()
            ' A missing file raises FileNotFoundException here, whereas the Jet provider reports
            ' it as an OleDbException.
            If Not Global.System.IO.File.Exists(sFile) Then
                Throw New Global.System.IO.FileNotFoundException("Die Datei '" & sFile & "' wurde nicht gefunden.", sFile)
            End If
            oConn = New SqliteConnection(New SqliteConnectionStringBuilder With {.DataSource = sFile, .FailIfMissing = True}.ToString)
            oConn.Open()
        End Sub

        Public Overrides Sub Close()
            If oConn IsNot Nothing Then oConn.Dispose()
            oConn = Nothing
        End Sub

        ''' <summary>Only the collection "Tables", with the Jet columns TABLE_CATALOG, TABLE_SCHEMA, TABLE_NAME, TABLE_TYPE.</summary>
        Public Overrides Function GetSchema(ByVal collectionName As String) As DataTable
            ' Any collection but Tables throws NotSupportedException; the real provider also
            ' offers others such as Columns and Indexes.
            If String.Compare(collectionName, "Tables", True) <> 0 Then Throw New NotSupportedException(collectionName)
            Dim dtSchema As New DataTable("Tables")
            For Each sColumn As String In {"TABLE_CATALOG", "TABLE_SCHEMA", "TABLE_NAME", "TABLE_TYPE"}
                dtSchema.Columns.Add(sColumn, GetType(String))
            Next
            Using oCmd As New SqliteCommand("select name, upper(type) from sqlite_master where type in ('table', 'view') and name not like 'sqlite_%' order by name", oConn)
                Using oReader As SqliteDataReader = oCmd.ExecuteReader
                    While oReader.Read
                        dtSchema.Rows.Add(Nothing, Nothing, oReader.GetString(0), oReader.GetString(1))
                    End While
                End Using
            End Using
            Return dtSchema
        End Function

        Public Overrides Sub ChangeDatabase(ByVal databaseName As String)
            Throw New NotSupportedException()
        End Sub

        Protected Overrides Function BeginDbTransaction(ByVal isolationLevel As IsolationLevel) As DbTransaction
            ' Transactions are refused here, unlike the real OleDbConnection, which supports
            ' BeginTransaction.
            Throw New NotSupportedException()
        End Function

        Protected Overrides Function CreateDbCommand() As DbCommand
            Return New OleDbCommand("", Me)
        End Function

        Protected Overrides Sub Dispose(ByVal disposing As Boolean)
            If disposing Then Close()
            MyBase.Dispose(disposing)
        End Sub
    End Class

    Public Class OleDbCommand
        Inherits DbCommand

        Private ReadOnly oCmd As New SqliteCommand

        Public Sub New(ByVal sSql As String, ByVal oConnection As OleDbConnection)
            CommandText = sSql
            DbConnection = oConnection
        End Sub

        Public Overrides Property CommandText As String
        Public Overrides Property CommandTimeout As Integer = 30
        Public Overrides Property CommandType As CommandType = CommandType.Text
        Public Overrides Property DesignTimeVisible As Boolean
        Public Overrides Property UpdatedRowSource As UpdateRowSource
        Protected Overrides Property DbTransaction As DbTransaction
        Protected Overrides Property DbConnection As DbConnection

        Public Shadows ReadOnly Property Parameters As OleDbParameterCollection
            Get
                ' Each call wraps the same SQLite parameters in a new object with only
                ' AddWithValue, unlike the real command's full OleDbParameterCollection.
                Return New OleDbParameterCollection(oCmd.Parameters)
            End Get
        End Property

        Protected Overrides ReadOnly Property DbParameterCollection As DbParameterCollection
            Get
                Return oCmd.Parameters
            End Get
        End Property

        ''' <summary>The SQLite command with the translated SQL; parameters lose their names, as Jet binds ? by position.</summary>
        Private Function Prepared() As SqliteCommand
            oCmd.Connection = CType(DbConnection, OleDbConnection).Sqlite
            oCmd.CommandText = JetSql.Translate(CommandText)
            For Each oParam As SqliteParameter In oCmd.Parameters
                oParam.ParameterName = Nothing
            Next
            Return oCmd
        End Function

        Public Shadows Function ExecuteReader() As OleDbDataReader
            Return New OleDbDataReader(Prepared.ExecuteReader)
        End Function

        ''' <summary>
        ''' The behavior argument is ignored, so CloseConnection, for example, leaves the connection
        ''' open when the reader closes, unlike with the real provider.
        ''' </summary>
        Protected Overrides Function ExecuteDbDataReader(ByVal behavior As CommandBehavior) As DbDataReader
            Return ExecuteReader()
        End Function

        Public Overrides Function ExecuteNonQuery() As Integer
            Return Prepared.ExecuteNonQuery
        End Function

        Public Overrides Function ExecuteScalar() As Object
            Using oReader As OleDbDataReader = ExecuteReader()
                If oReader.Read Then Return oReader.GetValue(0)
            End Using
            Return Nothing
        End Function

        ''' <summary>
        ''' Cancel and Prepare do nothing here, whereas the real command tries to cancel execution
        ''' or prepare the statement on the data source.
        ''' </summary>
        Public Overrides Sub Cancel()
        End Sub

        Public Overrides Sub Prepare()
        End Sub

        Protected Overrides Function CreateDbParameter() As DbParameter
            Return oCmd.CreateParameter
        End Function

        Protected Overrides Sub Dispose(ByVal disposing As Boolean)
            If disposing Then oCmd.Dispose()
            MyBase.Dispose(disposing)
        End Sub
    End Class

    ''' <summary>AddWithValue only, as the program uses it; the parameters live in the SQLite command.</summary>
    Public Class OleDbParameterCollection
        Private ReadOnly oParams As SqliteParameterCollection

        Friend Sub New(ByVal oParameters As SqliteParameterCollection)
            oParams = oParameters
        End Sub

        Public Function AddWithValue(ByVal sName As String, ByVal oValue As Object) As DbParameter
            Return oParams.AddWithValue(sName, oValue)
        End Function
    End Class

    Public Class OleDbDataAdapter
        Inherits DbDataAdapter

        Public Sub New(ByVal sSql As String, ByVal oConnection As OleDbConnection)
            SelectCommand = New OleDbCommand(sSql, oConnection)
        End Sub
    End Class

    ''' <summary>
    ''' Holds the whole result, read on execution, with Jet's types: integers as Int32, floats as
    ''' Double. A computed column (no declared type) takes the type of its first value, else String.
    ''' </summary>
    Public Class OleDbDataReader
        Inherits DbDataReader

        Private ReadOnly aNames As String()
        Private ReadOnly aTypes As Type()
        Private ReadOnly lRows As New List(Of Object())
        Private ReadOnly lAffected As Integer
        Private lRow As Integer = -1
        Private bClosed As Boolean

        Friend Sub New(ByVal oReader As SqliteDataReader)
            Dim lCount As Integer = oReader.FieldCount
            ReDim aNames(lCount - 1)
            ReDim aTypes(lCount - 1)
            For i As Integer = 0 To lCount - 1
                aNames(i) = oReader.GetName(i)
                If oReader.GetDataTypeName(i) <> "" Then aTypes(i) = JetType(oReader.GetFieldType(i))
            Next
            While oReader.Read
                Dim aValues(lCount - 1) As Object
                For i As Integer = 0 To lCount - 1
                    Dim oValue As Object = oReader.GetValue(i)
                    If TypeOf oValue Is Single Then oValue = oReader.GetDouble(i)
                    If TypeOf oValue Is Long Then oValue = CInt(oValue)
                    If aTypes(i) Is Nothing AndAlso Not TypeOf oValue Is DBNull Then aTypes(i) = oValue.GetType
                    aValues(i) = oValue
                Next
                lRows.Add(aValues)
            End While
            oReader.Close()
            lAffected = oReader.RecordsAffected
            For i As Integer = 0 To lCount - 1
                If aTypes(i) Is Nothing Then aTypes(i) = GetType(String)
            Next
        End Sub

        Private Shared Function JetType(ByVal oType As Type) As Type
            If oType Is GetType(Long) Then Return GetType(Integer)
            If oType Is GetType(Single) Then Return GetType(Double)
            Return oType
        End Function

        Public Overrides ReadOnly Property FieldCount As Integer
            Get
                Return aNames.Length
            End Get
        End Property

        Public Overrides ReadOnly Property HasRows As Boolean
            Get
                Return lRows.Count > 0
            End Get
        End Property

        Public Overrides ReadOnly Property IsClosed As Boolean
            Get
                Return bClosed
            End Get
        End Property

        Public Overrides ReadOnly Property RecordsAffected As Integer
            Get
                Return lAffected
            End Get
        End Property

        Public Overrides ReadOnly Property Depth As Integer
            Get
                Return 0
            End Get
        End Property

        Default Public Overrides ReadOnly Property Item(ByVal ordinal As Integer) As Object
            Get
                Return GetValue(ordinal)
            End Get
        End Property

        Default Public Overrides ReadOnly Property Item(ByVal name As String) As Object
            Get
                Return GetValue(GetOrdinal(name))
            End Get
        End Property

        Public Overrides Function Read() As Boolean
            lRow += 1
            Return lRow < lRows.Count
        End Function

        Public Overrides Function NextResult() As Boolean
            Return False
        End Function

        ''' <summary>
        ''' Close only sets the flag; Read and the Get methods keep working afterwards, whereas the
        ''' real reader throws InvalidOperationException once closed.
        ''' </summary>
        Public Overrides Sub Close()
            bClosed = True
        End Sub

        Public Overrides Function GetName(ByVal ordinal As Integer) As String
            Return aNames(ordinal)
        End Function

        Public Overrides Function GetOrdinal(ByVal name As String) As Integer
            Dim lIndex As Integer = Array.FindIndex(aNames, Function(s) String.Compare(s, name, True) = 0)
            If lIndex < 0 Then Throw New IndexOutOfRangeException(name)
            Return lIndex
        End Function

        Public Overrides Function GetFieldType(ByVal ordinal As Integer) As Type
            Return aTypes(ordinal)
        End Function

        Public Overrides Function GetDataTypeName(ByVal ordinal As Integer) As String
            ' Gives the .NET type name, such as Int32, where the real OleDbDataReader gives the
            ' OLE DB name, such as DBTYPE_I4.
            Return aTypes(ordinal).Name
        End Function

        Public Overrides Function GetValue(ByVal ordinal As Integer) As Object
            Return lRows(lRow)(ordinal)
        End Function

        Public Overrides Function GetValues(ByVal values As Object()) As Integer
            Dim lCount As Integer = Math.Min(values.Length, aNames.Length)
            Array.Copy(lRows(lRow), values, lCount)
            Return lCount
        End Function

        Public Overrides Function IsDBNull(ByVal ordinal As Integer) As Boolean
            Return TypeOf GetValue(ordinal) Is DBNull
        End Function

        Public Overrides Function GetBoolean(ByVal ordinal As Integer) As Boolean
            ' Converts with VB rules, so a stored -1 gives True; the real typed getters do no
            ' conversion and throw InvalidCastException when the stored type is another.
            Return CBool(GetValue(ordinal))
        End Function

        Public Overrides Function GetByte(ByVal ordinal As Integer) As Byte
            Return CByte(GetValue(ordinal))
        End Function

        Public Overrides Function GetChar(ByVal ordinal As Integer) As Char
            Return CChar(GetValue(ordinal))
        End Function

        Public Overrides Function GetDateTime(ByVal ordinal As Integer) As Date
            Return CDate(GetValue(ordinal))
        End Function

        Public Overrides Function GetDecimal(ByVal ordinal As Integer) As Decimal
            Return CDec(GetValue(ordinal))
        End Function

        Public Overrides Function GetDouble(ByVal ordinal As Integer) As Double
            Return CDbl(GetValue(ordinal))
        End Function

        Public Overrides Function GetFloat(ByVal ordinal As Integer) As Single
            Return CSng(GetValue(ordinal))
        End Function

        Public Overrides Function GetGuid(ByVal ordinal As Integer) As Guid
            Return CType(GetValue(ordinal), Guid)
        End Function

        Public Overrides Function GetInt16(ByVal ordinal As Integer) As Short
            Return CShort(GetValue(ordinal))
        End Function

        Public Overrides Function GetInt32(ByVal ordinal As Integer) As Integer
            Return CInt(GetValue(ordinal))
        End Function

        Public Overrides Function GetInt64(ByVal ordinal As Integer) As Long
            Return CLng(GetValue(ordinal))
        End Function

        Public Overrides Function GetString(ByVal ordinal As Integer) As String
            Return CStr(GetValue(ordinal))
        End Function

        Public Overrides Function GetBytes(ByVal ordinal As Integer, ByVal dataOffset As Long, ByVal buffer() As Byte, ByVal bufferOffset As Integer, ByVal length As Integer) As Long
            ' GetBytes and GetChars are not supported here; the real reader copies binary or
            ' character data into the buffer.
            Throw New NotSupportedException()
        End Function

        Public Overrides Function GetChars(ByVal ordinal As Integer, ByVal dataOffset As Long, ByVal buffer() As Char, ByVal bufferOffset As Integer, ByVal length As Integer) As Long
            Throw New NotSupportedException()
        End Function

        Public Overrides Function GetEnumerator() As IEnumerator
            Return New DbEnumerator(Me)
        End Function

        ''' <summary>Column name, ordinal, type and size, enough for DataTable.Load.</summary>
        Public Overrides Function GetSchemaTable() As DataTable
            Dim dtSchema As New DataTable("SchemaTable")
            dtSchema.Columns.Add("ColumnName", GetType(String))
            dtSchema.Columns.Add("ColumnOrdinal", GetType(Integer))
            dtSchema.Columns.Add("DataType", GetType(Type))
            dtSchema.Columns.Add("ColumnSize", GetType(Integer))
            dtSchema.Columns.Add("AllowDBNull", GetType(Boolean))
            For i As Integer = 0 To aNames.Length - 1
                ' Every column is reported with size -1 and AllowDBNull True, not its real size
                ' and nullability.
                dtSchema.Rows.Add(aNames(i), i, aTypes(i), -1, True)
            Next
            Return dtSchema
        End Function
    End Class

End Namespace
