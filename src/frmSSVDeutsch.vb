''' <summary>
''' Shows the rows of table SSV19 in a read-only, single-row-select grid when the form opens, with
''' the caption taken from frmMain's literature text and the rows sorted by OZ, then S1.
''' </summary>
Public Class frmSSVDeutsch

    Dim dtGrenzwerte As New DataTable

    Private Sub frmSSVDeutsch_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load

        StartPosition = FormStartPosition.CenterParent
        ' Line breaks become spaces so a multi-line literature text fits the one-line title bar.
        Me.Text = " " & Replace(frmMain.GetLiteratur("SSV19"), vbCrLf, " ")

        Dim sSQL As String

        With grdGrenzwerte.DisplayLayout
            .Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
            .Override.SelectTypeCell = Infragistics.Win.UltraWinGrid.SelectType.Single
            .Override.SelectTypeRow = Infragistics.Win.UltraWinGrid.SelectType.Single
            .AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
            .GroupByBox.Hidden = True
        End With

        ' S1 joins the trimmed column [1] and [1v] with one space, so "A " and "x" give "A x".
        sSQL = "select [0] as OZ, trim([1])+' '+[1v] as S1, [2] as S2, [3] as S3, [4] as S4, [5] as S5, [6] as S6, [7] as S7, [8] as S8, [9] as S9, [10] as S10, [11] as S11, [12] as S12, [13] as S13, [14] as S14, [15] as S15 from SSV19 order by [0],[1],[1v]"
        dtGrenzwerte = frmMain.FillDataTable(sSQL, Nothing)
        grdGrenzwerte.DataSource = dtGrenzwerte

        With grdGrenzwerte.DisplayLayout
            ' Clearing first leaves only OZ, then S1, as ascending sort keys on the freshly bound
            ' rows.
            .Bands(0).SortedColumns.Clear()
            .Bands(0).SortedColumns.Add("OZ", False)
            .Bands(0).SortedColumns.Add("S1", False)
        End With

    End Sub

End Class
