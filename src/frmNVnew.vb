' Dialog that creates a new nuclide vector row in the Vektoren table, either empty or as a copy of
' an existing vector. Load fills the copy-source combo with all vectors sorted by name. Save
' checks the copy choice, a non-empty name and that the name is not taken, then calls SaveVektor.
' SaveVektor inserts the row, stores its number in VRecNr and, when copying, carries over the
' header fields and every Anteile row. The dialog closes with OK only after a successful save, so
' callers can then read VRecNr.
Imports JALSANIXUtil
Imports JALSANIXUtil.Basics

Public Class frmNVNew

    ''' <summary>
    ''' Set from the insert result in SaveVektor, so after an OK result it holds the new vector's
    ''' Nr.
    ''' </summary>
    Private lVRecNr As Integer = 0
    Public Property VRecNr() As Integer
        Get
            Return lVRecNr
        End Get
        Set(ByVal value As Integer)
            lVRecNr = value
        End Set
    End Property

    ''' <summary>
    ''' Returns False after showing a message at the first failed step. Steps already done stay in
    ''' the database.
    ''' </summary>
    Private Function SaveVektor(ByVal sName As String, _
                                ByVal lCopyFrom As Integer) As Boolean

        Dim lAffectedRec As Integer = 0
        Dim sSQL As String = ""
        Dim dTab As New DataTable
        Dim dRow As DataRow

        Me.Cursor = Cursors.WaitCursor

        ' Quotes are doubled for SQL, so a name a'b is sent as 'a''b'.
        sSQL = "insert into Vektoren (Name) values ('" & sName.Replace("'", "''") & "')"
        lVRecNr = ExecuteScalarOLEDB(cnVektor, sSQL, True)
        ' The insert's scalar result is taken as the new Nr; anything below 1 counts as failure.
        If lVRecNr < 1 Then
            MessageBoxEx.Show("Fehler beim Speichern des Vektors.", "Nuklidvektor neu anlegen")
            Me.Cursor = Cursors.Default
            Return False
        End If

        ' A lCopyFrom of 0 means no source, so the new vector keeps only its name.
        If lCopyFrom > 0 Then
            ' copy from 
            sSQL = "select * from Vektoren where Nr = " & lCopyFrom.ToString
            dTab = frmMain.FillDataTable(sSQL, cnVektor)
            If IsNothing(dTab) Then
                MessageBoxEx.Show("Fehler beim Speichern des Vektors.", "Nuklidvektor neu anlegen")
                Me.Cursor = Cursors.Default
                Return False
            End If
            dRow = dTab.Rows(0)
            ' Copies Leitnuklid, Bezug and Info from the source row onto the new row, which
            ' already has its own Name.
            sSQL = "update Vektoren set Leitnuklid = '" & dRow("Leitnuklid").ToString().Replace("'", "''") & "'," & _
                   " Bezug = " & CDate2Access(dRow("Bezug")) & "," & _
                   " Info = '" & dRow("Info").ToString().Replace("'", "''") & "'" & _
                   " where Nr = " & lVRecNr.ToString
            lAffectedRec = ExecuteScalarOLEDB(cnVektor, sSQL, False)
            ' Only -1 is treated as failure here, unlike the inserts, which require at least 1.
            If lAffectedRec = -1 Then
                MessageBoxEx.Show("Fehler beim Speichern des Vektors.", "Nuklidvektor neu anlegen")
                Me.Cursor = Cursors.Default
                Return False
            End If

            sSQL = "select * from Anteile where VNr = " & lCopyFrom.ToString
            dTab = frmMain.FillDataTable(sSQL, cnVektor)
            If IsNothing(dTab) Then
                MessageBoxEx.Show("Fehler beim Speichern der Anteile.", "Nuklidvektor neu anlegen")
                Me.Cursor = Cursors.Default
                Return False
            End If

            ' Clears any Anteile rows under the new Nr, so the copy ends with exactly the source's
            ' rows.
            sSQL = "delete from Anteile where VNr = " & lVRecNr.ToString
            lAffectedRec = ExecuteQueryOLEDB(cnVektor, sSQL)

            ' Each source part is inserted under the new Nr. A failure stops the loop and keeps
            ' the rows inserted so far.
            For Each dRow In dTab.Rows
                sSQL = "insert into Anteile (VNr, Nuklid, Art, Anteil)" & _
                       " values (" & lVRecNr.ToString & ", '" & dRow("Nuklid").ToString().Replace("'", "''") & "'," & _
                                  " '" & dRow("Art").ToString().Replace("'", "''") & "'," & _
                                  " " & CDouble2SQL(dRow("Anteil")) & ")"
                lAffectedRec = ExecuteScalarOLEDB(cnVektor, sSQL, True)
                If lAffectedRec < 1 Then
                    MessageBoxEx.Show("Fehler beim Speichern der Anteile.", "Nuklidvektor neu anlegen")
                    Me.Cursor = Cursors.Default
                    Return False
                End If
            Next
        End If

        Return True

    End Function


    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
    End Sub

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click

        Dim lCopyFrom As Integer = 0
        Dim sName As String = ""
        Dim sMsgCap As String = "Nuklidvektor neu anlegen"
        Dim sSQL As String = ""

        lCopyFrom = 0
        If optCopy.Checked Then
            If cmbVektor.SelectedIndex < 0 Then
                MessageBoxEx.Show("Wählen Sie den zu kopierenden Vektor.", sMsgCap)
                Exit Sub
            End If
            ' Value is the Nr column, because ValueMember is set to Nr on load.
            lCopyFrom = Convert.ToInt32(cmbVektor.Value)
        End If

        sName = CNull2Str(txtName.Text)
        If sName = "" Then
            MessageBoxEx.Show("Geben Sie eine Bezeichnung ein.", sMsgCap)
            Exit Sub
        End If

        ' An exact-match count; an existing name gives 1 and blocks the save.
        sSQL = "select count(Nr) from Vektoren where Name = '" & sName.Replace("'", "''") & "'"
        Dim lRecs As Integer = ExecuteScalarOLEDB(cnVektor, sSQL, False)
        If lRecs > 0 Then
            MessageBoxEx.Show("Die Bezeichnung existiert bereits.", sMsgCap)
            Exit Sub
        End If

        ' On failure the dialog stays open, so the user can retry.
        If SaveVektor(sName, lCopyFrom) Then
            Me.DialogResult = Windows.Forms.DialogResult.OK
        End If

    End Sub

    Private Sub frmNVNew_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Dim sSQL As String = ""

        sSQL = "select Nr, Name from Vektoren order by Name"
        With cmbVektor
            .DataSource = frmMain.FillDataTable(sSQL, cnVektor)
            .DisplayMember = "Name"
            .ValueMember = "Nr"
            ' Setting index 0 on an empty list throws; the first vector is made without a copy.
            Try
                .SelectedIndex = 0
            Catch ex As Exception
            End Try
        End With

        ' Caps name input at 50 characters.
        txtName.MaxLength = 50
    End Sub

End Class
