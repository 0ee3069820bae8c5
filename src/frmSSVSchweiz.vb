''' <summary>
''' A dialog that, on load, centres on its parent, takes its caption from a literature text, and
''' shows limit values from the CH-STSV17Num table in a grid where clicking selects a single row.
''' </summary>
Public Class frmSSVSchweiz

    Dim dtGrenzwerte As New DataTable
    Private Sub frmSSVSchweiz_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        StartPosition = FormStartPosition.CenterParent

        ' Line breaks in the literature text become spaces so the caption stays on one line.
        Text = " " & Replace(frmMain.GetLiteratur("STSV13"), vbNewLine, " ")

        With grdGrenzwerte.DisplayLayout
            .Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
            .Override.SelectTypeCell = Infragistics.Win.UltraWinGrid.SelectType.Single
            .Override.SelectTypeRow = Infragistics.Win.UltraWinGrid.SelectType.Single

            .AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns

            .GroupByBox.Hidden = True

        End With
        Dim strSQL As String

        ' The iif(isnull(...)) guards keep a missing suffix column from making the joined S1, S10
        ' or S11 text null, and columns 10 and 11 are formatted in scientific notation.
        strSQL = "select [0] as OZ, trim([1])+' '+iif(isnull([1v]),'',[1v]) as S1, [2] as S2, [3] as S3, [4] as S4, [5] as S5, [6] as S6, [7] as S7, [8] as S8, [9] as S9," & _
            "  format([10],'0E+00')+' '+iif(isnull([10v]),'',[10v]) as S10, format([11],'0E+00')+' '+iif(isnull([11v]),'',[11v]) as S11, [12] as S12, [13] as S13" & _
            " from [CH-STSV17Num] order by [0],[1],[1v]"

        dtGrenzwerte = frmMain.FillDataTable(strSQL, Nothing)
        grdGrenzwerte.DataSource = dtGrenzwerte


        With grdGrenzwerte.DisplayLayout
            ' Sorts by "OZ" in ascending order
            .Bands(0).SortedColumns.Clear()

            .Bands(0).SortedColumns.Add("OZ", False)
            ' S1 is the secondary key, so rows with equal OZ are ordered by their S1 text.
            .Bands(0).SortedColumns.Add("S1", False)
        End With

    End Sub
End Class
