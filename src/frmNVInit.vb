' Lets the user pick a stored record from the Vektoren table, edit its list of Nuklid shares
' (Anteil) and its key entry (Leitnuklid), then normalise and save it. On load, Initialize fills
' the source list grdNuklid from the Nuklide table, builds the in-memory table dtVektor and loads
' the record list. Selecting a record runs ReadVektor, which refills dtVektor from the Anteile
' table. RowAdd, RowRemove, the txtAnteil editor and btnNormalize change dtVektor and then call
' CalcSum to refresh the total labels. SaveVektor reads its sum check back from lblS, so the
' labels must be current before a save.
Imports System.Data.OleDb
Imports System.Windows.Forms
Imports Infragistics.Win
Imports JALSANIXUtil
Imports JALSANIXUtil.Basics

Public Class frmNVInit

    ''' <summary>
    ''' Set while txtSearch_TextChanged moves the grdNuklid selection, so a nested TextChanged call
    ''' returns at once.
    ''' </summary>
    Dim bBusy As Boolean = False

    ''' <summary>
    ''' Scientific format, used for the grid's Anteil column, for typed values and for totals
    ''' outside the fixed range chosen in GetFormat.
    ''' </summary>
    Private sFmt As String = "0.000E00"
    Private sFmt2 As String = "0.000"
    ''' <summary>
    ''' Rows of the Nuklide query shown in grdNuklid; the Art1 column stays in the data for RowAdd
    ''' even though the grid hides it.
    ''' </summary>
    Private dtVNuklide As New DataTable
    ''' <summary>
    ''' Three columns (Nuklid, Anteil, Art) bound to both grdVektor and cmbKey, so rows added or
    ''' removed here show up in the grid and in the key list.
    ''' </summary>
    Private dtVektor As New DataTable

    ''' <summary>
    ''' Adds up Anteil by Art: rows with Art "a" go into the first total and every other Art into
    ''' the second. For example, a 0.2, b 0.5 and x 0.3 give 0.200, 0.800 and 1.000.
    ''' </summary>
    Private Sub CalcSum()

        Dim iRow As Integer = 0
        Dim rAnteil As Double = 0
        Dim rA As Double = 0
        Dim rB As Double = 0
        Dim rS As Double = 0
        Dim sArt As String = ""

        lblA.Text = ""
        lblB.Text = ""
        lblS.Text = ""

        If IsNothing(dtVektor) = True Then Exit Sub

        ' Loops over the table's row count but reads the grid cells; both hold the same rows
        ' because grdVektor is bound to dtVektor.
        For iRow = 0 To dtVektor.Rows.Count - 1
            With grdVektor.Rows(iRow)
                rAnteil = .Cells("Anteil").Value
                sArt = .Cells("Art").Value.ToString
            End With
            If sArt = "a" Then
                rA += rAnteil
            Else
                rB += rAnteil
            End If
        Next

        rS = rA + rB
        lblA.Text = Format(rA, GetFormat(rA))
        lblB.Text = Format(rB, GetFormat(rB))
        lblS.Text = Format(rS, GetFormat(rS))

    End Sub

    ''' <summary>
    ''' Zero and values from 0.001 to 100 get the fixed format, anything else the scientific one.
    ''' For example, 0.25 shows as "0.250", 0.0005 as "5.000E-04", and any negative value is
    ''' formatted as scientific.
    ''' </summary>
    Private Function GetFormat(rVal As Double) As String

        If rVal = 0 Then
            Return sFmt2
        ElseIf rVal < 0.001 Or rVal > 100 Then
            Return sFmt
        Else
            Return sFmt2
        End If

    End Function

    ''' <summary>
    ''' The order matters: dtVektor's columns must exist before grdVektor is bound, because the
    ''' layout code indexes columns 0 to 2. cmbVektor's member names are set before ReadVektoren
    ''' gives it a data source.
    ''' </summary>
    Private Sub Initialize()

        Dim i As Integer
        Dim sSQL As String = ""

        sSQL = "select Name as Nuklid, Art1 from Nuklide where Art1 <> 'st' order by Name"
        dtVNuklide = frmMain.FillDataTable(sSQL, Nothing)
        grdNuklid.DataSource = dtVNuklide
        With grdNuklid.DisplayLayout
            For i = 0 To .Bands(0).Columns.Count - 1
                ' Band columns and table columns are matched by index, so every column except
                ' Nuklid is hidden.
                If LCase(dtVNuklide.Columns(i).ColumnName) <> "nuklid" Then .Bands(0).Columns(i).Hidden = True
            Next
            .Override.CellClickAction = UltraWinGrid.CellClickAction.RowSelect
            .AutoFitStyle = UltraWinGrid.AutoFitStyle.ExtendLastColumn
            .Scrollbars = UltraWinGrid.Scrollbars.Horizontal
        End With
        grdNuklid.Selected.Rows.Clear()
        ' Preselects the first row so that RowAdd finds exactly one selected row straight after
        ' opening.
        grdNuklid.Rows(0).Selected = True
        grdNuklid.ActiveRow = grdNuklid.Rows(0)

        dtVektor.Rows.Clear()
        dtVektor.Columns.Clear()
        Dim dc As DataColumn
        dc = New DataColumn
        dc.DataType = Type.GetType("System.String")
        dc.ColumnName = "Nuklid"
        dtVektor.Columns.Add(dc)
        dc = New DataColumn
        dc.DataType = Type.GetType("System.Double")
        dc.ColumnName = "Anteil"
        dtVektor.Columns.Add(dc)
        dc = New DataColumn
        dc.DataType = Type.GetType("System.String")
        dc.ColumnName = "Art"
        dtVektor.Columns.Add(dc)
        grdVektor.DataSource = dtVektor
        grdVektor.DisplayLayout.Override.CellClickAction = UltraWinGrid.CellClickAction.CellSelect
        With grdVektor.DisplayLayout.Bands(0)
            ' Only Anteil is editable; Art is hidden but kept, because CalcSum and SaveVektor read
            ' it.
            .Columns(0).CellActivation = UltraWinGrid.Activation.Disabled
            .Columns(0).Width = 78
            .Columns(1).Header.Appearance.TextHAlign = HAlign.Center
            .Columns(1).CellAppearance.TextHAlign = HAlign.Right
            .Columns(1).Format = sFmt
            .Columns(1).Width = 78
            .Columns(2).Hidden = True
        End With
        grdVektor.DisplayLayout.AutoFitStyle = UltraWinGrid.AutoFitStyle.ExtendLastColumn
        ' Anteil cells are edited through txtAnteil, and its Value property carries the number, so
        ' txtAnteil's key handlers drive the grid navigation.
        With UltraControlContainerEditor1
            .EditingControl = txtAnteil
            .EditingControlPropertyName = "Value"
        End With
        grdVektor.DisplayLayout.Bands(0).Columns(1).EditorComponent = UltraControlContainerEditor1
        grdVektor.DisplayLayout.Bands(0).Columns(1).CellActivation = Infragistics.Win.UltraWinGrid.Activation.AllowEdit
        grdVektor.DisplayLayout.Bands(0).Columns(1).CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        txtInfo.MaxLength = 255

        With cmbVektor
            .DisplayMember = "Name"
            .ValueMember = "Nr"
        End With
        ReadVektoren()
        With cmbKey
            .DataSource = dtVektor
            .DisplayMember = "Nuklid"
            .ValueMember = "Nuklid"
        End With

    End Sub

    ''' <summary>
    ''' Clears the form and loads the header (Bezug, Leitnuklid, Info) and then the Anteile rows of
    ''' the selected Nr. It picks the row with the largest share as the key when Leitnuklid is
    ''' blank. For example, X 0.3 and Y 0.7 with a blank Leitnuklid select Y.
    ''' </summary>
    Private Sub ReadVektor()

        Dim rA As Double = 0
        Dim iRow As Integer = 0
        Dim iSel As Integer = 0
        Dim sSearch As String = ""
        Dim sLeit As String = ""
        Dim sSQL As String = ""
        Dim dtD As New DataTable

        ' Everything is cleared before the checks, so a record without stored rows shows an empty
        ' grid and empty totals.
        dtVektor.Rows.Clear()
        dteBezug.Value = Nothing
        cmbKey.SelectedIndex = -1
        lblA.Text = ""
        lblB.Text = ""
        lblS.Text = ""
        txtInfo.Text = ""

        If IsNothing(cmbVektor.DataSource) = True Then Exit Sub
        If cmbVektor.SelectedIndex < 0 Then Exit Sub
        iSel = cmbVektor.Value
        sSQL = "select Bezug, Leitnuklid, Info from Vektoren where Nr = " & iSel.ToString
        dtD = frmMain.FillDataTable(sSQL, cnVektor)
        If IsNothing(dtD) = True Then Exit Sub
        If dtD.Rows.Count < 1 Then Exit Sub

        With dtD.Rows(0)
            ' A Bezug that is not a date leaves the date control empty, and SaveVektor then
            ' refuses to save.
            If IsDate(.Item("Bezug")) = True Then dteBezug.Value = .Item("Bezug")
            sLeit = Trim(.Item("Leitnuklid").ToString)
            txtInfo.Text = Trim(.Item("Info").ToString)
        End With

        sSQL = "select Nuklid, Anteil, Art from Anteile where VNr = " & iSel.ToString & " order by Nuklid"
        dtD = frmMain.FillDataTable(sSQL, cnVektor)
        If IsNothing(dtD) = True Then Exit Sub
        If dtD.Rows.Count < 1 Then Exit Sub

        With dtD.Rows
            For Each dr As DataRow In dtD.Rows
                Dim drn As DataRow = dtVektor.NewRow
                ' The copy is by position, which relies on the select listing Nuklid, Anteil, Art
                ' in dtVektor's column order.
                drn(0) = dr(0)
                drn(1) = dr(1)
                drn(2) = dr(2)
                dtVektor.Rows.Add(drn)
                If IsNumeric(drn(1)) = True Then
                    ' rA starts at 0 and the comparison is strict, so only positive shares qualify
                    ' and on a tie the first in Nuklid order wins. If none is positive, sSearch
                    ' stays empty.
                    If drn(1) > rA Then
                        sSearch = drn(0)
                        rA = drn(1)
                    End If
                End If
            Next
        End With

        grdVektor.Selected.Rows.Clear()
        grdVektor.Rows(0).Selected = True
        grdVektor.ActiveRow = grdVektor.Rows(0)

        If Len(sLeit) = 0 Then
            sLeit = sSearch
        End If

        ' cmbKey lists dtVektor's Nuklid values, so the key is looked up among the rows just
        ' loaded.
        iRow = cmbKey.FindString(sLeit)
        cmbKey.SelectedIndex = iRow
        CalcSum()

    End Sub

    ''' <summary>
    ''' Reloads the record list and selects the first entry. The Try absorbs the error when the list
    ''' is empty, and grpNuklide is enabled only when a record ends up selected.
    ''' </summary>
    Private Sub ReadVektoren()

        Dim sSQL As String

        sSQL = "select Nr, Name from Vektoren order by Name"
        cmbVektor.DataSource = frmMain.FillDataTable(sSQL, cnVektor)
        Try
            cmbVektor.SelectedIndex = 0
        Catch ex As Exception
        End Try
        grpNuklide.Enabled = False
        If IsNothing(cmbVektor.DataSource) = True Then Exit Sub
        If cmbVektor.SelectedIndex < 0 Then Exit Sub
        grpNuklide.Enabled = True

    End Sub

    ''' <summary>
    ''' Adds the single selected grdNuklid entry with share 0. Art is the first letter of Art1 in
    ''' lower case, so "AB" becomes "a". An entry already present is activated with a beep instead
    ''' of being added again.
    ''' </summary>
    Private Sub RowAdd()

        Dim iRow As Integer = 0
        Dim sArt As String = ""
        Dim sValue As String = ""

        If grdNuklid.Selected.Rows.Count <> 1 Then Exit Sub
        sValue = grdNuklid.Selected.Rows(0).Cells("Nuklid").Value.ToString
        sArt = Strings.Left(LCase(grdNuklid.Selected.Rows(0).Cells("Art1").Value.ToString), 1)
        iRow = frmMain.GetRowIndexGrid(grdVektor, "Nuklid", sValue)
        If iRow > -1 Then
            grdVektor.Rows(iRow).Activate()
            Beep()
        Else
            Dim dr As DataRow = dtVektor.NewRow
            dr("Nuklid") = sValue
            dr("Anteil") = 0
            dr("Art") = sArt
            dtVektor.Rows.Add(dr)
            ' Re-sorts the grid so that the new row appears in its sorted place.
            grdVektor.DisplayLayout.Bands(0).Columns("Nuklid").Band.SortedColumns.RefreshSort(True)
            CalcSum()
        End If

    End Sub

    ''' <summary>
    ''' Looks up the active grid row by its Nuklid and removes the underlying DataRow, which also
    ''' drops it from cmbKey.
    ''' </summary>
    Private Sub RowRemove()

        Dim iRow As Integer = 0
        Dim sValue As String = ""

        If grdVektor.ActiveRow Is Nothing Then Exit Sub
        sValue = grdVektor.ActiveRow.Cells("Nuklid").Value.ToString
        iRow = frmMain.GetRowIndexGrid(grdVektor, "Nuklid", sValue)
        If iRow > -1 Then
            dtVektor.Rows.Remove(grdVektor.Rows(iRow).ListObject.Row)
            CalcSum()
        End If

    End Sub

    ''' <summary>
    ''' Each failed check overwrites sSQL, so only the last failing message shows (in order: date,
    ''' sum, key, no rows). The sum from lblS is rounded to two decimals: 0.996 passes and 0.994
    ''' fails.
    ''' </summary>
    Private Sub SaveVektor()

        Dim dr As DataRow
        Dim rS As Decimal = 0
        Dim iRecAff As Integer = 0
        Dim iSel As Integer = 0
        Dim sSQL As String = ""

        If IsNothing(cmbVektor.DataSource) = True Then Exit Sub
        If cmbVektor.SelectedIndex < 0 Then Exit Sub
        iSel = cmbVektor.Value

        sSQL = ""
        If IsDate(dteBezug.Value) = False Then sSQL = "Sie müssen ein Bezugsdatum angeben."
        If IsNumeric(lblS.Text) = False Then
            sSQL = "Die Summe der Anteile muss 1 sein."
        Else
            rS = CDec(lblS.Text)
            If Math.Round(rS, 2, MidpointRounding.AwayFromZero) <> 1 Then sSQL = "Die Summe der Anteile muss 1 sein."
        End If
        If cmbKey.SelectedIndex < 0 Then sSQL = "Sie müssen ein Schlüsselnuklid angeben."
        If dtVektor.Rows.Count < 1 Then sSQL = "Sie müssen mindestens ein Nuklid angeben."

        If sSQL <> "" Then
            MessageBoxEx.Show(sSQL, "Speichern nicht möglich")
            Exit Sub
        End If

        ' Single quotes in text values are doubled; the date goes through CDate2Access from the
        ' control's text.
        sSQL = "update Vektoren set Leitnuklid = '" & Replace(cmbKey.Value.ToString, "'", "''") & "', Bezug = " & CDate2Access(dteBezug.Text) & ", Info = '" & Replace(txtInfo.Text, "'", "''") & "' where Nr = " & iSel.ToString
        iRecAff = ExecuteScalarOLEDB(cnVektor, sSQL, False)
        If iRecAff = -1 Then
            MessageBoxEx.Show("Fehler beim Speichern des Vektors.", "Nuklidvektor speichern")
            Exit Sub
        End If

        ' Shares are replaced, not merged: all Anteile rows for this Nr are deleted, then each
        ' dtVektor row is inserted.
        sSQL = "delete from Anteile where VNr = " & iSel.ToString
        iRecAff = ExecuteQueryOLEDB(cnVektor, sSQL)

        With dtVektor.Rows
            For Each dr In dtVektor.Rows
                sSQL = "insert into Anteile (VNr, Nuklid, Art, Anteil) values (" & iSel.ToString & ", '" & Replace(dr("Nuklid").ToString, "'", "''") & "', '" & Replace(dr("Art").ToString, "'", "''") & "', " & CDouble2SQL(CDbl(dr("Anteil"))) & ")"
                iRecAff = ExecuteScalarOLEDB(cnVektor, sSQL, False)
                If iRecAff < 0 Then
                    MessageBoxEx.Show("Fehler beim Speichern der Anteile.", "Nuklidvektor speichern")
                    Exit Sub
                End If
            Next
        End With

        MessageBoxEx.Show("Daten erfolgreich gespeichert.", "Nuklidvektor speichern")

    End Sub

    ''' <summary>
    ''' After confirmation, deletes the Anteile rows of the record first and then its Vektoren row,
    ''' then reloads the list, which selects the first remaining record.
    ''' </summary>
    Private Sub btnDelete_Click(sender As System.Object, e As System.EventArgs) Handles btnDelete.Click

        Dim iRet As Integer = 0
        Dim iSel As Integer = 0
        Dim sSQL As String = ""

        If IsNothing(cmbVektor.DataSource) = True Then Exit Sub
        If cmbVektor.SelectedIndex < 0 Then Exit Sub
        iSel = cmbVektor.Value

        sSQL = "Sind Sie sicher, dass Sie den Vektor löschen möchten ?"
        iRet = MessageBoxEx.Show(sSQL, "Vektor löschen bestätigen", MessageBoxButtons.YesNo)
        ' Only an explicit No cancels.
        If iRet = MsgBoxResult.No Then Exit Sub

        sSQL = "delete from Anteile where VNr = " & iSel.ToString
        iRet = ExecuteQueryOLEDB(cnVektor, sSQL)

        sSQL = "delete from Vektoren where Nr = " & iSel.ToString
        iRet = ExecuteQueryOLEDB(cnVektor, sSQL)

        ReadVektoren()

    End Sub

    ''' <summary>
    ''' Opens frmNVNew with VRecNr 0. On OK it reloads the list and selects the record number the
    ''' dialog leaves in VRecNr.
    ''' </summary>
    Private Sub btnNew_Click(sender As System.Object, e As System.EventArgs) Handles btnNew.Click

        Dim frm As New frmNVNew

        frm.VRecNr = 0
        frm.ShowDialog()
        If frm.DialogResult <> Windows.Forms.DialogResult.OK Then Exit Sub
        ReadVektoren()
        cmbVektor.Value = frm.VRecNr

    End Sub

    ''' <summary>
    ''' Refuses when any share is non-numeric or zero, naming the first such entry. Otherwise it
    ''' divides every share by the total; for example, 2, 3 and 5 give a total of 10 and become 0.2,
    ''' 0.3 and 0.5.
    ''' </summary>
    Private Sub btnNormalize_Click(sender As System.Object, e As System.EventArgs) Handles btnNormalize.Click

        Dim bNaN As Boolean = False
        Dim dr As DataRow
        Dim rTot As Double = 0
        Dim sMsg As String = ""

        If dtVektor.Rows.Count < 1 Then Exit Sub

        For Each dr In dtVektor.Rows
            If IsNumeric(dr(1)) = False Then
                bNaN = True
            Else
                If dr(1) = 0 Then bNaN = True
            End If
            If bNaN = True Then
                sMsg = "Geben Sie zu " & dr(0).ToString & " einen Anteil ein."
                MessageBoxEx.Show(sMsg, "Normieren nicht möglich")
                Exit Sub
            Else
                rTot += CDbl(dr(1))
            End If
        Next

        ' Zero shares are already rejected, but positive and negative shares can still cancel out
        ' to a total of 0.
        If rTot = 0 Then Exit Sub
        For Each dr In dtVektor.Rows
            dr(1) /= rTot
        Next
        CalcSum()

    End Sub

    Private Sub btnSave_Click(sender As Object, e As EventArgs) Handles btnSave.Click
        SaveVektor()
    End Sub

    ''' <summary>
    ''' Every selection change reloads from the database, so unsaved edits to the previous record
    ''' are discarded.
    ''' </summary>
    Private Sub cmbVektor_SelectionChanged(sender As Object, e As EventArgs) Handles cmbVektor.SelectionChanged

        ReadVektor()

    End Sub

    Private Sub frmNVInit_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Cursor = Cursors.WaitCursor
        Me.StartPosition = FormStartPosition.CenterParent
        Initialize()
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub grdNuklid_DoubleClickRow(sender As Object, e As Infragistics.Win.UltraWinGrid.DoubleClickRowEventArgs) Handles grdNuklid.DoubleClickRow
        RowAdd()
    End Sub

    Private Sub picAdd_Click(sender As Object, e As EventArgs) Handles picAdd.Click
        RowAdd()
    End Sub

    Private Sub picRemove_Click(sender As Object, e As EventArgs) Handles picRemove.Click
        RowRemove()
    End Sub

    ''' <summary>
    ''' Selecting the whole text makes typing replace the old value.
    ''' </summary>
    Private Sub txtAnteil_GotFocus(sender As Object, e As EventArgs) Handles txtAnteil.GotFocus

        txtAnteil.SelectAll()

    End Sub

    ''' <summary>
    ''' Enter, Up and Down parse the text, rewrite it in sFmt, leave edit mode so the grid takes the
    ''' value, and recompute the totals. Enter and Down then move to the cell below and Up to the
    ''' cell above, re-entering edit mode. e.Handled stops the key's default handling.
    ''' </summary>
    Private Sub txtAnteil_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles txtAnteil.KeyDown

        Dim rVal As Double = 0

        Select Case e.KeyCode

            Case Keys.Enter, Keys.Up, Keys.Down
                rVal = CTextBoxToDouble(txtAnteil)
                txtAnteil.Text = Format(rVal, sFmt)
                grdVektor.Focus()
                grdVektor.PerformAction(UltraWinGrid.UltraGridAction.ExitEditMode, False, False)
                CalcSum()

        End Select

        If e.KeyCode = Keys.Enter Or e.KeyCode = Keys.Down Then
            grdVektor.PerformAction(UltraWinGrid.UltraGridAction.BelowCell, False, False)
            e.Handled = True
            grdVektor.PerformAction(UltraWinGrid.UltraGridAction.EnterEditMode, False, False)
        End If

        If e.KeyCode = Keys.Up Then
            grdVektor.PerformAction(UltraWinGrid.UltraGridAction.AboveCell, False, False)
            e.Handled = True
            grdVektor.PerformAction(UltraWinGrid.UltraGridAction.EnterEditMode, False, False)
        End If

    End Sub

    Private Sub txtAnteil_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles txtAnteil.KeyPress
        ' Keystrokes are filtered by CheckTextBoxNumericInput against sFmt.
        CheckTextBoxNumericInput(txtAnteil, sFmt, e)
    End Sub

    ''' <summary>
    ''' Keeps the totals current when the editor is left by clicking rather than with a key.
    ''' </summary>
    Private Sub txtAnteil_LostFocus(sender As Object, e As EventArgs) Handles txtAnteil.LostFocus
        CalcSum()
    End Sub

    ''' <summary>
    ''' Incremental search: the trimmed, lower-cased text plus "*" is matched with Like against the
    ''' first column, and the first match is selected and activated. For example, "ab" becomes "ab*"
    ''' and matches "abc". Characters such as ?, # or [ in the input act as pattern symbols.
    ''' </summary>
    Private Sub txtSearch_TextChanged(sender As Object, e As EventArgs) Handles txtSearch.TextChanged

        Dim id As Integer = 0
        Dim sSearch As String = ""

        If bBusy = True Then Exit Sub
        sSearch = Trim(txtSearch.Text)
        If Len(sSearch) < 1 Then Exit Sub

        bBusy = True
        sSearch = LCase(sSearch) & "*"
        For id = 0 To grdNuklid.Rows.Count - 1
            If LCase(grdNuklid.Rows(id).Cells(0).Value.ToString) Like sSearch Then
                grdNuklid.Selected.Rows.Clear()
                grdNuklid.Rows(id).Selected = True
                grdNuklid.ActiveRow = grdNuklid.Rows(id)
                Exit For
            End If
        Next
        bBusy = False

    End Sub
End Class
