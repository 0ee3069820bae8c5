' Part of the stand-in for the Jet/ACE OLE DB provider (see OleDb.vb): turns the Jet SQL that the
' program holds into SQLite SQL and adds the Jet functions SQLite lacks (CStr, Len, Format).
' SQLite itself knows iif, trim, like with %, [bracketed] names, ? and nested joins in brackets.
Imports System.Globalization
Imports System.Text.RegularExpressions
Imports Mono.Data.Sqlite

Namespace Global.System.Data.OleDb

    Friend NotInheritable Class JetSql
        ' 'text', [name], #date#, numbers (1E+20 stays one token), words, blanks, single characters
        Private Shared ReadOnly oToken As New Regex("'(?:[^']|'')*'|\[[^\]]*\]|#[^#]*#|\d+(?:\.\d*)?(?:[eE][+-]?\d+)?|[\w@]+|\s+|.")
        Private Shared ReadOnly aTextFunctions As String() = {"trim", "cstr", "format"}

        Public Shared Sub RegisterFunctions()
            SqliteFunction.RegisterFunction(GetType(JetCStr))
            SqliteFunction.RegisterFunction(GetType(JetLen))
            SqliteFunction.RegisterFunction(GetType(JetFormat))
        End Sub

        ''' <summary>
        ''' True/False → -1/0 (Jet's values), #date# → 'yyyy-MM-dd HH:mm:ss', IsNull(x) → ((x) is null),
        ''' TOP n → LIMIT n, @@IDENTITY → last_insert_rowid(), + → || where an operand is text (a
        ''' 'literal', Trim, CStr, Format or an iif giving text).
        ''' </summary>
        Public Shared Function Translate(ByVal sSql As String) As String
            Dim aTokens As String() = oToken.Matches(sSql).Cast(Of Match).Select(Function(oMatch) oMatch.Value).ToArray
            Dim aOut As String() = CType(aTokens.Clone, String())
            Dim sLimit As String = ""
            For i As Integer = 0 To aTokens.Length - 1
                Select Case aTokens(i).ToLowerInvariant
                    Case "true" : aOut(i) = "-1"
                    Case "false" : aOut(i) = "0"
                    Case "@@identity" : aOut(i) = "last_insert_rowid()"
                    Case "isnull"
                        aOut(i) = "("
                        aOut(Matching(aTokens, NextToken(aTokens, i), 1)) = ") is null)"
                    Case "top"
                        Dim lCount As Integer = NextToken(aTokens, i)
                        If Regex.IsMatch(aTokens(NextToken(aTokens, i, -1)), "^(select|distinct)$", RegexOptions.IgnoreCase) Then
                            sLimit = " limit " & aTokens(lCount)
                            aOut(i) = ""
                            aOut(lCount) = ""
                        End If
                    Case "+"
                        If IsText(aTokens, NextToken(aTokens, i, -1), -1) OrElse IsText(aTokens, NextToken(aTokens, i), 1) Then aOut(i) = "||"
                End Select
                If aTokens(i).StartsWith("#") Then
                    aOut(i) = "'" & Date.Parse(aTokens(i).Trim("#"c), CultureInfo.InvariantCulture).ToString("yyyy-MM-dd HH:mm:ss", CultureInfo.InvariantCulture) & "'"
                End If
            Next
            Return String.Concat(aOut) & sLimit
        End Function

        ''' <summary>Whether the operand that ends (lDir -1) or starts (lDir 1) at token j is text.</summary>
        Private Shared Function IsText(ByVal aTokens As String(), ByVal j As Integer, ByVal lDir As Integer) As Boolean
            If j < 0 OrElse j >= aTokens.Length Then Return False
            If aTokens(j).StartsWith("'") Then Return True
            Dim lOpen As Integer = NextToken(aTokens, j)
            Dim lName As Integer = j
            If lDir < 0 Then
                If aTokens(j) <> ")" Then Return False
                lOpen = Matching(aTokens, j, -1)
                lName = NextToken(aTokens, lOpen, -1)
            ElseIf lOpen >= aTokens.Length OrElse aTokens(lOpen) <> "(" Then
                Return False
            End If
            If lName < 0 Then Return False
            Dim sName As String = aTokens(lName).ToLowerInvariant
            If aTextFunctions.Contains(sName) Then Return True
            If sName <> "iif" Then Return False
            ' iif gives text when its second or third argument does
            Dim lDepth As Integer = 0
            For k As Integer = lOpen + 1 To aTokens.Length - 1
                Select Case aTokens(k)
                    Case "(" : lDepth += 1
                    Case ")"
                        If lDepth = 0 Then Exit For
                        lDepth -= 1
                    Case ","
                        If lDepth = 0 AndAlso IsText(aTokens, NextToken(aTokens, k), 1) Then Return True
                End Select
            Next
            Return False
        End Function

        Private Shared Function Matching(ByVal aTokens As String(), ByVal j As Integer, ByVal lDir As Integer) As Integer
            Dim lDepth As Integer = 0
            Do
                If aTokens(j) = "(" Then lDepth += 1
                If aTokens(j) = ")" Then lDepth -= 1
                If lDepth = 0 Then Return j
                j += lDir
            Loop
        End Function

        ''' <summary>The next (lDir 1) or previous (lDir -1) token that is not blank.</summary>
        Private Shared Function NextToken(ByVal aTokens As String(), ByVal j As Integer, Optional ByVal lDir As Integer = 1) As Integer
            Do
                j += lDir
            Loop While j >= 0 AndAlso j < aTokens.Length AndAlso aTokens(j).Trim = ""
            Return j
        End Function
    End Class

    ''' <summary>Jet's CStr: the value as VB writes it (60 → "60").</summary>
    <SqliteFunction(Name:="cstr", Arguments:=1, FuncType:=FunctionType.Scalar)>
    Friend Class JetCStr
        Inherits SqliteFunction
        Public Overrides Function Invoke(ByVal args() As Object) As Object
            If TypeOf args(0) Is DBNull Then Return DBNull.Value
            Return CStr(args(0))
        End Function
    End Class

    ''' <summary>Jet's Len: Null stays Null.</summary>
    <SqliteFunction(Name:="len", Arguments:=1, FuncType:=FunctionType.Scalar)>
    Friend Class JetLen
        Inherits SqliteFunction
        Public Overrides Function Invoke(ByVal args() As Object) As Object
            If TypeOf args(0) Is DBNull Then Return DBNull.Value
            Return CStr(args(0)).Length
        End Function
    End Class

    ''' <summary>Jet's Format(x, mask) as VB's Format gives it; Null stays Null.</summary>
    <SqliteFunction(Name:="format", Arguments:=2, FuncType:=FunctionType.Scalar)>
    Friend Class JetFormat
        Inherits SqliteFunction
        Public Overrides Function Invoke(ByVal args() As Object) As Object
            If TypeOf args(0) Is DBNull Then Return DBNull.Value
            Return Strings.Format(args(0), CStr(args(1)))
        End Function
    End Class

End Namespace
