' Searches a nuclide database for alpha, beta or gamma lines, filtered by optional ranges for
' energy, emission probability and half-life, and shows the matches in a grid that can be exported
' to Excel. SearchNucs builds and runs the SQL into dtResult. It then stores each column's maximum
' in rMaxE, rMaxW and rMaxH and copies every row into dtShow through RowAdd. The grid is bound to
' dtShow, and its InitializeRow handler bolds the cells that equal those maxima. TableInitialize
' must run before any search because it defines dtShow's columns, and the grid layout handlers
' index those columns by position. Changing a filter input calls ClearData, so stale results are
' removed.
Imports JALSANIXUtil
Imports JALSANIXUtil.Basics
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid

Public Class frmSearch

#Region "  Declarations "

#End Region 'Declarations

#Region "  Properties  "

    Private Property CheckedItem As ValueListItem

#End Region 'Properties

#Region "  Events  "
    ''' <summary>
    ''' Exports grdResults to .xls or .xlsx in btnExcel_Click.
    ''' </summary>
    Private WithEvents oEE As New UltraWinGrid.ExcelExport.UltraGridExcelExporter

#End Region 'Events

#Region "  Methods "

#End Region 'Methods

#Region "  Eventhandler & Properties  "
    ''' <summary>
    ''' Empties the raw and displayed tables, rebinds the grid so it shows no rows, and resets the
    ''' hit counter. Exceptions from clearing or binding are swallowed so the label is still reset.
    ''' </summary>
    Private Sub ClearData()
        Try
            dtResult.Rows.Clear()
            dtShow.Rows.Clear()
            grdResults.DataBind()
        Catch ex As Exception

        End Try
        lblFound.Text = "gefunden: 0"
    End Sub
    ''' <summary>
    ''' Converts one query row into a display row whose column order matches TableInitialize.
    ''' </summary>
    Private Sub RowAdd(ByVal oResult As DataRow)

        Dim rTmp As Double = 0
        Dim sTmp As String = ""
        Dim sEnergie As String = ""

        Dim oRow As DataRow = dtShow.NewRow
        oRow("Nuklid") = oResult("Name")
        ' Beta lines are stored with a maximum energy (EMaximal), the other kinds with a single
        ' line energy. This must pick the same column the SQL selected.
        sEnergie = IIf(optArt.CheckedIndex = 1, "EMaximal", "Energie").ToString
        oRow("Energie") = oResult(sEnergie)

        ' The database holds emission as a fraction, and the display shows percent, so 0.8519
        ' becomes "85.190000". The raw fraction is also copied to the hidden Emission column for
        ' the maximum comparison.
        rTmp = oResult("Emission") * 100
        oRow("Prozent") = Format(rTmp, "0.000000")

        ' The readable half-life text joins the stored value and its unit. Sorting and maxima use
        ' the separate HWZDays number.
        rTmp = oResult("HWZWert")
        sTmp = CStr(oResult("HWZEinheit"))
        oRow("HWZ") = Format(rTmp, "0.000E-00") & " " & sTmp

        oRow("HWZDays") = oResult("HWZDays")
        oRow("Emission") = oResult("Emission")


        dtShow.Rows.Add(oRow)

    End Sub
    ''' <summary>
    ''' Runs the search. The radiation kind selects the source table, each active range option adds
    ''' one condition, and the results are loaded into the grid with their maxima highlighted.
    ''' </summary>
    Private Sub SearchNucs()

        Dim rFrom As Double = 0
        Dim rUntil As Double = 0
        Dim sW As String = ""
        Dim sE As String = ""
        Dim sH As String = ""
        Dim sSQL As String = ""
        Dim sWhere As String = ""
        Dim sEneL As String = ""

        Me.Cursor = Cursors.WaitCursor
        ClearData()
        Select Case optArt.CheckedIndex
            Case 0 : sEneL = "Alpha"
            Case 1 : sEneL = "Beta"
            Case 2 : sEneL = "Gamma"
        End Select

        ' Despite the left join, the where clause below requires HWZWert and HWZDays to be
        ' non-null. Only lines whose nuclide has a half-life in Nuklide are returned.
        sSQL = "select " & sEneL & ".Name, " & sEneL & "." & (IIf(optArt.CheckedIndex = 1, "EMaximal", "Energie")) & _
                ", " & sEneL & ".Emission," & _
                " Nuklide.HWZWert, Nuklide.HWZEinheit, Nuklide.HWZDays" & _
                " from " & sEneL & " left join Nuklide on " & sEneL & ".Name = Nuklide.Name"

        ' "where" ist nötig um die "and" - Zusammensetzung einheitlicher zu gestalten
        sWhere = " where Nuklide.HWZWert is not Null and Nuklide.HWZDays is not Null"

        ' Each range works the same way: a zero lower bound gives "<= upper", a zero upper bound
        ' gives ">= lower", otherwise "between". With both bounds zero the condition becomes "<=
        ' 0".
        If optE.CheckedIndex = 1 Then ' Energie eingrenzen
            rFrom = CTextBoxToDouble(txtEVon)
            rUntil = CTextBoxToDouble(txtEBis)
            sE = "(" & sEneL & "." & ((IIf(optArt.CheckedIndex = 1, "EMaximal", "Energie"))) & " "
            If rFrom = 0 Then
                sE = sE & "<= " & CDouble2SQL(rUntil)
            ElseIf rUntil = 0 Then
                sE = sE & ">= " & CDouble2SQL(rFrom)
            Else
                sE = sE & "between " & CDouble2SQL(rFrom) & " and " & CDouble2SQL(rUntil)
            End If
            sWhere = sWhere & " and " & sE & ")"
        End If

        If optW.CheckedIndex = 1 Then ' Emission eingrenzen
            rFrom = CTextBoxToDouble(txtWVon)
            rUntil = CTextBoxToDouble(txtWBis)
            ' The user enters percent, but the column stores fractions, so an entry of 10 becomes
            ' 0.1.
            rFrom = rFrom / 100#
            rUntil = rUntil / 100#
            sW = "(" & sEneL & ".Emission "
            If rFrom = 0 Then
                sW = sW & "<= " & CDouble2SQL(rUntil)
            ElseIf rUntil = 0 Then
                sW = sW & ">= " & CDouble2SQL(rFrom)
            Else
                sW = sW & "between " & CDouble2SQL(rFrom) & " and " & CDouble2SQL(rUntil)
            End If
            sWhere = sWhere & " and " & sW & ")"
        End If

        ' Both bounds are converted to days with the unit chosen in their own combo, so they can
        ' use different units and still be compared against HWZDays.
        If optH.CheckedIndex = 1 Then ' die HWZ eingrenzen
            rFrom = CTextBoxToDouble(txtHVon)
            ' sEneL is reused here for the unit name, which is why the later code derives the
            ' energy column name again instead of reading sEneL.
            sEneL = cmbHVon.SelectedItem.ToString
            rFrom = CUnitTime2Day(rFrom, sEneL)
            rUntil = CTextBoxToDouble(txtHBis)
            sEneL = cmbHBis.SelectedItem.ToString
            rUntil = CUnitTime2Day(rUntil, sEneL)
            sH = "(Nuklide.HWZDays "
            If rFrom = 0 Then
                sH = sH & "<= " & CDouble2SQL(rUntil)
            ElseIf rUntil = 0 Then
                sH = sH & ">= " & CDouble2SQL(rFrom)
            Else
                sH = sH & "between " & CDouble2SQL(rFrom) & " and " & CDouble2SQL(rUntil)
            End If
            sWhere = sWhere & " and " & sH & ")"
        End If

        ' Results come sorted by energy first and emission second. The first grid row is therefore
        ' the lowest-energy line.
        sSQL = sSQL & sWhere & " order by " & (IIf(optArt.CheckedIndex = 1, "EMaximal", "Energie")) & ", Emission"

        ' FillDataTable may return Nothing, which the check below handles by leaving the grid
        ' empty.
        dtResult = frmMain.FillDataTable(sSQL, Nothing)

        ' The maxima are reset to -1 before each query. They keep that value if nothing is found.
        rMaxE = -1#
        rMaxW = -1#
        rMaxH = -1#
        If Not (dtResult Is Nothing) Then

            If dtResult.Rows.Count > 0 Then
                ' The energy column name is rebuilt because sEneL may now hold a half-life unit.
                sEneL = IIf(optArt.CheckedIndex = 1, "EMaximal", "Energie").ToString
                rMaxE = CDouble(dtResult.Compute("max(" & sEneL & ")", ""))
                rMaxW = CDouble(dtResult.Compute("max(Emission)", ""))
                rMaxH = CDouble(dtResult.Compute("max(HWZDays)", ""))

                ' The grid marks the maxima as each row is added, so they are known first.
                For Each oRow As DataRow In dtResult.Rows
                    Call RowAdd(oRow)
                Next oRow

                lblFound.Text = "gefunden: " & Format(dtResult.Rows.Count, "0")

                ' Selects and activates the first row so a fresh result has a current row.
                With grdResults
                    .Rows(0).Selected = True
                    .ActiveRow = .Rows(0)
                End With
            End If
        End If

        Me.Cursor = Cursors.Default

    End Sub
    ''' <summary>
    ''' Builds the schema of dtShow and binds it to the grid. The positions are 0 Nuklid, 1 Energie,
    ''' 2 Prozent, 3 HWZ text, 4 HWZDays and 5 Emission, and the layout code below relies on them.
    ''' </summary>
    Private Sub TableInitialize()
        Dim oCol As DataColumn

        dtShow.Rows.Clear()
        dtShow.Columns.Clear()

        ' Spalten dtShow anlegen 
        oCol = New DataColumn
        oCol.DataType = Type.GetType("System.String")
        oCol.ColumnName = "Nuklid"
        dtShow.Columns.Add(oCol)

        oCol = New DataColumn
        oCol.DataType = Type.GetType("System.Double")
        oCol.ColumnName = "Energie"
        dtShow.Columns.Add(oCol)

        oCol = New DataColumn
        oCol.DataType = Type.GetType("System.Double")
        oCol.ColumnName = "Prozent"
        dtShow.Columns.Add(oCol)

        oCol = New DataColumn
        oCol.DataType = Type.GetType("System.String")
        oCol.ColumnName = "HWZ"
        dtShow.Columns.Add(oCol)

        oCol = New DataColumn
        oCol.DataType = Type.GetType("System.Double")
        oCol.ColumnName = "HWZDays"
        dtShow.Columns.Add(oCol)

        oCol = New DataColumn
        oCol.DataType = Type.GetType("System.Double")
        oCol.ColumnName = "Emission"
        dtShow.Columns.Add(oCol)

        ' Binding raises InitializeLayout, which sets captions, widths and visibility for these
        ' columns.
        grdResults.DataSource = dtShow

        With grdResults.DisplayLayout.Bands(0)
            .Columns(1).Format = "0.000000"
            .Columns(2).Format = "0.000000"
            ' HWZ is a text column like "value unit", so text order would not follow duration. The
            ' comparer sorts it by the row's HWZDays instead.
            .Columns(3).SortComparer = New GridSortComparer
            .Columns(4).Format = "0.000E-00"
        End With

    End Sub
    Private Sub btnExcel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExcel.Click

        Dim sMsg As String = ""
        Dim oDlg As SaveFileDialog

        ' An empty or missing result produces no file.
        If dtShow Is Nothing Then Exit Sub
        If dtShow.Rows.Count < 1 Then Exit Sub

        ' #560: Xls-Export nur bis 100 Linien
        If dtShow.Rows.Count > 100 Then
            sMsg = "Derzeit können leider nur max. 100 Linien exportiert werden."
            MessageBoxEx.Show(sMsg, "Sorry")
            Exit Sub
        End If

        oDlg = New SaveFileDialog()
        oDlg.Filter = "Excel97To2003 (*.xls)|*.xls|Excel2007To... (*.xlsx)|*.xlsx"
        oDlg.InitialDirectory = My.Settings.sXLSPath
        oDlg.FileName = "Nuklidsuche"

        ' The chosen filter decides the workbook format: index 1 writes Excel 97–2003, index 2
        ' writes Excel 2007.
        If oDlg.ShowDialog = Windows.Forms.DialogResult.OK Then
            Cursor = Cursors.WaitCursor
            Select Case oDlg.FilterIndex
                Case 1 : oEE.Export(grdResults, oDlg.FileName, Infragistics.Documents.Excel.WorkbookFormat.Excel97To2003)
                Case 2 : oEE.Export(grdResults, oDlg.FileName, Infragistics.Documents.Excel.WorkbookFormat.Excel2007)
            End Select


            ' Remembers the target folder with a trailing backslash, so the next save dialog opens
            ' there.
            My.Settings.sXLSPath = Basics.AddBackslash(System.IO.Path.GetDirectoryName(oDlg.FileName))
            Cursor = Cursors.Default

        End If
    End Sub
    Private Sub btnRefresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRefresh.Click
        Call SearchNucs()
    End Sub
    Private Sub cmbHVonBis_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbHBis.SelectionChanged, cmbHVon.SelectionChanged
        Call ClearData()
    End Sub
    Private Sub frmSearch_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Defaults are applied only while the unit combo has no selection. They set emission to at
        ' least 10 %, half-life to at least 1 in the unit at index 3, and leave the energy
        ' filter's state as it is.
        If cmbHVon.SelectedIndex = -1 Then

            StartPosition = FormStartPosition.CenterParent

            txtEVon.Text = Format(0.0, sFmt)
            txtEBis.Text = Format(0.0, sFmt)
            txtWVon.Text = Format(10.0, sFmt)
            txtWBis.Text = Format(0.0, sFmt)

            optW.CheckedIndex = 1

            txtHVon.Text = Format(1.0, sFmt)
            txtHBis.Text = Format(0.0, sFmt)
            optH.CheckedIndex = 1

            cmbHVon.SelectedIndex = 3
            cmbHBis.SelectedIndex = 3

            TableInitialize()

        End If
    End Sub
    Private Sub grdResults_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles grdResults.InitializeLayout


        ' Runs whenever the grid binds. The layout is only configured once dtShow has its columns.
        grdResults.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ExtendLastColumn

        ' The code below indexes up to column 5, so it waits until TableInitialize's columns
        ' exist.
        If e.Layout.Bands(0).Columns.Count < 2 Then Exit Sub

        With grdResults.DisplayLayout.Bands(0)
            .Columns(0).CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
            .Columns(1).CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            .Columns(2).CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            .Columns(3).CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            .Columns(4).CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right


            .Columns(0).Header.Caption = "Nuklid"
            .Columns(1).Header.Caption = "E (Mev)"
            .Columns(2).Header.Caption = "Emission (%)"
            .Columns(3).Header.Caption = "Halbwertszeit"
            .Columns(4).Header.Caption = "HWZ (d)"

            .Columns(0).Width = 70      'Nuklid
            .Columns(1).Width = 110     '"
            .Columns(2).Width = 110     '"
            .Columns(3).Width = 110     '"
            ' The text half-life is hidden, and the numeric day column is shown as "HWZ (d)". The
            ' Emission fraction stays hidden because it serves only the maximum test.
            .Columns(3).Hidden = True   'Text
            .Columns(4).Width = 110     'HWZ
            .Columns(5).Hidden = True   'Emission

        End With

    End Sub
    Private Sub grdResults_InitializeRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs) Handles grdResults.InitializeRow

        Dim oBand As UltraWinGrid.UltraGridBand = Me.grdResults.DisplayLayout.Bands(0)

        ' Each row is compared with the maxima computed before RowAdd ran. Every row tied at a
        ' maximum is bolded.
        If e.Row.GetCellValue(oBand.Columns("Energie")) = rMaxE Then
            With e.Row
                With .Cells("Energie")
                    .Appearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
                End With
            End With
        End If
        ' The maximum is tested on the hidden fraction column, but the visible percent cell is the
        ' one bolded.
        If e.Row.GetCellValue(oBand.Columns("Emission")) = rMaxW Then
            With e.Row
                With .Cells("Prozent")
                    .Appearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
                End With
            End With
        End If

        ' Both the hidden text cell and the visible day value are bolded for the longest
        ' half-life.
        If e.Row.GetCellValue(oBand.Columns("HWZDays")) = rMaxH Then
            With e.Row
                With .Cells("HWZ")
                    .Appearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
                End With
                With .Cells("HWZDays")
                    .Appearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
                End With
            End With
        End If


    End Sub
    Private Sub grdResults_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles grdResults.MouseUp

    End Sub
    Private Sub oEE_CellExporting(ByVal sender As Object, ByVal e As UltraWinGrid.ExcelExport.CellExportingEventArgs) Handles oEE.CellExporting

    End Sub
    ''' <summary>
    ''' Only the checked radiation kind is shown in bold. Old results are cleared because they
    ''' belong to another table.
    ''' </summary>
    Private Sub optArt_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optArt.ValueChanged
        Dim i As Integer = 0

        For i = 0 To optArt.Items.Count - 1
            optArt.Items(i).Appearance.FontData.Bold = DefaultableBoolean.False
        Next i

        ' With no item checked, accessing CheckedItem fails and the error is ignored, leaving all
        ' items unbolded.
        Try
            With optArt.CheckedItem
                .Appearance.FontData.Bold = DefaultableBoolean.True
            End With
        Catch Exc As Exception

        End Try

        Call ClearData()

    End Sub
    Private Sub optEWH_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optH.ValueChanged, optW.ValueChanged, optE.ValueChanged
        Call ClearData()
    End Sub
    ''' <summary>
    ''' Typing into a range box turns that filter on and clears the results. The other five KeyPress
    ''' handlers do the same for their own box.
    ''' </summary>
    Private Sub txtEVon_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtEVon.KeyPress
        CheckTextBoxNumericInput(txtEVon, sFmt, e)
        optE.CheckedIndex = 1
        Call ClearData()
    End Sub
    Private Sub txtEBis_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtEBis.KeyPress
        CheckTextBoxNumericInput(txtEBis, sFmt, e)
        optE.CheckedIndex = 1
        Call ClearData()
    End Sub
    Private Sub txtHVon_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtHVon.KeyPress
        CheckTextBoxNumericInput(txtHVon, sFmt, e)
        optH.CheckedIndex = 1
        Call ClearData()
    End Sub
    Private Sub txtHBis_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtHBis.KeyPress
        CheckTextBoxNumericInput(txtHBis, sFmt, e)
        optH.CheckedIndex = 1
        Call ClearData()
    End Sub
    Private Sub txtWVon_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtWVon.KeyPress
        CheckTextBoxNumericInput(txtWVon, sFmt, e)
        optW.CheckedIndex = 1
        Call ClearData()
    End Sub
    Private Sub txtWBis_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtWBis.KeyPress
        CheckTextBoxNumericInput(txtWBis, sFmt, e)
        optW.CheckedIndex = 1
        Call ClearData()
    End Sub
#End Region 'Eventhandler & Properties
#Region "  Functions & Subs  "
    ''' <summary>
    ''' Raw query result, holding the original columns that RowAdd reads.
    ''' </summary>
    Private dtResult As New DataTable
    ''' <summary>
    ''' Grid data source, with its columns defined in TableInitialize.
    ''' </summary>
    Private dtShow As New DataTable
    Private lCol As Integer = 0
    ''' <summary>
    ''' Maxima of energy, emission fraction and half-life in days, used by InitializeRow to bold
    ''' cells.
    ''' </summary>
    Private rMaxE As Double = 0
    Private rMaxW As Double = 0
    Private rMaxH As Double = 0
    ''' <summary>
    ''' Number format for the range text boxes and for the numeric input check.
    ''' </summary>
    Private sFmt As String = "0.000"

#End Region 'Functions & Subs

    ''' <summary>
    ''' Orders grid cells by the HWZDays value of the rows they belong to, not by their own
    ''' contents.
    ''' </summary>
    Private Class GridSortComparer
        Implements System.Collections.IComparer

        Public Function Compare(ByVal x As Object, ByVal y As Object) As Integer _
           Implements System.Collections.IComparer.Compare

            Dim xCell As UltraGridCell = x
            Dim yCell As UltraGridCell = y

            ' Each Double is converted to Decimal and compared, returning a negative, zero or
            ' positive result.
            Return Decimal.Compare(CDec(DirectCast(xCell.Row.Cells("HWZDays").Value, Double)), _
                CDec(DirectCast(yCell.Row.Cells("HWZDays").Value, Double)))
        End Function
    End Class


End Class
