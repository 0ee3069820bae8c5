''' <summary>
''' Loads the limit values from the IAEA19 table and shows them as formatted text in an Infragistics
''' grid. On load, the handler first takes the window title from frmMain's literature lookup and
''' sets the grid to single-row selection. It then fills dtGrenzwerte through frmMain.FillDataTable,
''' binds the table to the grid, and aligns and sorts the bound columns.
''' </summary>
Public Class frmIAEA

    Dim dtGrenzwerte As New DataTable
    Private Sub frmIAEA_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.StartPosition = FormStartPosition.CenterParent
        ' Line breaks in the literature text become spaces, so the title stays on one line.
        Me.Text = " " + Replace(frmMain.GetLiteratur("IAEA19"), ControlChars.NewLine, " ")
        Dim sSQL As String

        With Me.grdGrenzwerte.DisplayLayout
            .Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
            .Override.SelectTypeCell = Infragistics.Win.UltraWinGrid.SelectType.Single
            .Override.SelectTypeRow = Infragistics.Win.UltraWinGrid.SelectType.Single
            .AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
            .GroupByBox.Hidden = True
        End With

        ' The query builds display strings. A null A1 or A2 shows 'unbegrenzt'. Numbers use format
        ' '0E+00', so 3000 becomes 3E+03, followed by the optional footnote column. A null Art
        ' leaves the nuclide with a trailing space.
        sSQL = "select trim(Nuklid)+' '+iif(isnull(Art),'',Art) as S1, iif(A1 is Null,'unbegrenzt',format(A1,'0E+00')+' '+iif(isnull(A1FN),'',A1FN)) as S2, iif(A2 is Null,'unbegrenzt',format(A2,'0E+00')) as S3, format(Befreit,'0E+00')+' '+iif(isnull(BefreitFN),'',BefreitFN) as S4, format(BefreitSpez,'0E+00')+' '+iif(isnull(BefreitSpezFN),'',BefreitSpezFN) as S5 from IAEA19 order by Nuklid, Art"
        dtGrenzwerte = frmMain.FillDataTable(sSQL, Nothing)
        Me.grdGrenzwerte.DataSource = dtGrenzwerte

        ' Column indexes 0 to 4 follow S1 to S5 in the select list, so reordering the query shifts
        ' these settings.
        With Me.grdGrenzwerte.DisplayLayout.Bands(0)
            .Columns(0).CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
            .Columns(1).CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
            .Columns(2).CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
            .Columns(3).CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
            .Columns(4).CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
            .SortedColumns.Clear()
            ' The grid clears any earlier sort and sorts ascending on the combined text S1.
            .SortedColumns.Add("S1", False)
        End With
    End Sub

End Class
