' Stand-in for the Infragistics WinForms grid controls UltraGrid and UltraDropDown, drawn by hand on a
' WinForms Control: binds a DataTable, sorts, groups (OutlookGroupBy), selects, edits, and
' raises the grid events the program handles. Written from how the program's files use them.
Imports System.Collections.Generic
Imports System.ComponentModel
Imports System.Data
Imports System.Drawing
Imports System.Globalization
Imports System.Linq
Imports System.Windows.Forms
Imports Infragistics.Win

Namespace Infragistics.Win.UltraWinGrid

    ''' <summary>What UltraGrid and UltraDropDown share: the layout and the data source.</summary>
    Public MustInherit Class UltraGridBase
        Inherits InitializableControl

        Private oSource As Object
        Private ReadOnly oLayout As UltraGridLayout

        Protected Sub New()
            oLayout = New UltraGridLayout(Me)
        End Sub

        Public ReadOnly Property DisplayLayout As UltraGridLayout
            Get
                Return oLayout
            End Get
        End Property
        ''' <summary>A DataTable (what the program binds); setting it (again) rebinds.</summary>
        Public Property DataSource As Object
            Get
                Return oSource
            End Get
            Set(ByVal value As Object)
                oSource = value
                OnDataSourceChanged()
            End Set
        End Property
        ''' <summary>
        ''' The value is kept but never read, so it changes no drawing here, unlike UltraGrid, where
        ''' it decides whether the operating system's theme styles are used.
        ''' </summary>
        Public Property UseOsThemes As DefaultableBoolean

        Friend Function GetDataView() As DataView
            ' Only a DataTable gives rows in this stub: a DataView, a DataSet or any other list
            ' leaves the grid empty, unlike UltraGrid, which binds to any IList or IListSource.
            Dim dt As DataTable = TryCast(oSource, DataTable)
            Return If(dt Is Nothing, Nothing, dt.DefaultView)
        End Function
        Protected Overridable Sub OnDataSourceChanged()
        End Sub
        Friend Overridable Sub OnLayoutChanged(ByVal bRows As Boolean)
            Invalidate()
        End Sub
    End Class

    ''' <summary>An invisible list that grid cells use as value list (the rows of its DataSource).</summary>
    Public Class UltraDropDown
        Inherits UltraGridBase
        Implements IValueList

        ''' <summary>Column giving the cell value (first column when not set).</summary>
        Public Property ValueMember As String = ""
        ''' <summary>Column giving the shown text (ValueMember when not set).</summary>
        Public Property DisplayMember As String = ""

        Public Function GetValueListItems() As IList(Of ValueListItem) Implements IValueList.GetValueListItems
            Dim lItems As New List(Of ValueListItem)
            Dim dv As DataView = GetDataView()
            If dv Is Nothing OrElse dv.Table.Columns.Count = 0 Then Return lItems
            Dim sValue As String = If(ValueMember <> "", ValueMember, dv.Table.Columns(0).ColumnName)
            Dim sText As String = If(DisplayMember <> "", DisplayMember, sValue)
            For Each drv As DataRowView In dv
                lItems.Add(New ValueListItem(drv(sValue), drv(sText).ToString) With {.ListObject = drv})
            Next
            Return lItems
        End Function
    End Class

    Public Class UltraGrid
        Inherits UltraGridBase

        Private Const INDENT As Integer = 18
        Private oView As DataView
        Private ReadOnly oRows As RowsCollection
        Private ReadOnly oSelected As GridSelected
        Private ReadOnly dicRows As New Dictionary(Of DataRow, UltraGridRow)
        Private ReadOnly dicGroups As New Dictionary(Of String, UltraGridGroupByRow)
        Private lData As New List(Of UltraGridRow)
        Private bDirty As Boolean = True, bBuilding As Boolean, bBinding As Boolean
        Private oActiveRow As UltraGridRow, oActiveCell As UltraGridCell
        Private lGroupDepth As Integer, lTopIndex As Integer, lScrollX As Integer
        Private WithEvents oVScroll As New VScrollBar
        Private WithEvents oHScroll As New HScrollBar
        Private ReadOnly aCols As New List(Of KeyValuePair(Of UltraGridColumn, Rectangle))
        Private rRows As Rectangle
        Private oEditCell As UltraGridCell, oEditCtl As Control, sEditProp As String, oTextEditor As TextBox
        Private ReadOnly oHooked As New HashSet(Of Control)
        Private oList As ListBox, oListCell As UltraGridCell

        Public Event InitializeLayout(ByVal sender As Object, ByVal e As InitializeLayoutEventArgs)
        Public Event InitializeRow(ByVal sender As Object, ByVal e As InitializeRowEventArgs)
        Public Event AfterSelectChange(ByVal sender As Object, ByVal e As AfterSelectChangeEventArgs)
        Public Event AfterRowActivate As EventHandler
        Public Event AfterRowExpanded(ByVal sender As Object, ByVal e As RowEventArgs)
        Public Event AfterRowCollapsed(ByVal sender As Object, ByVal e As RowEventArgs)
        Public Event AfterCellUpdate(ByVal sender As Object, ByVal e As CellEventArgs)
        Public Event DoubleClickRow(ByVal sender As Object, ByVal e As DoubleClickRowEventArgs)

        Public Sub New()
            SetStyle(ControlStyles.AllPaintingInWmPaint Or ControlStyles.OptimizedDoubleBuffer Or ControlStyles.UserPaint Or
                     ControlStyles.ResizeRedraw Or ControlStyles.Selectable, True)
            oRows = New RowsCollection(Me)
            oSelected = New GridSelected(Me)
            oVScroll.Visible = False
            oHScroll.Visible = False
            Controls.Add(oVScroll)
            Controls.Add(oHScroll)
            BackColor = SystemColors.Window
        End Sub

#Region "Public members"
        ''' <summary>Top-level rows in shown order: group-by rows when grouped, else the data rows.</summary>
        Public ReadOnly Property Rows As RowsCollection
            Get
                Return oRows
            End Get
        End Property
        Public ReadOnly Property Selected As GridSelected
            Get
                Return oSelected
            End Get
        End Property
        ''' <summary>Setting it raises AfterRowActivate (it does not select the row).</summary>
        Public Property ActiveRow As UltraGridRow
            Get
                EnsureRows()
                Return oActiveRow
            End Get
            Set(ByVal value As UltraGridRow)
                If value Is oActiveRow Then Exit Property
                ExitEdit(True)
                oActiveRow = value
                If oActiveCell IsNot Nothing AndAlso oActiveCell.Row IsNot value Then oActiveCell = Nothing
                If value IsNot Nothing Then EnsureVisible(value)
                Invalidate()
                ' Only AfterRowActivate is raised here, unlike UltraGrid, which also raises
                ' BeforeRowActivate and the deactivation events of the row being left.
                RaiseEvent AfterRowActivate(Me, EventArgs.Empty)
            End Set
        End Property
        Public Property ActiveCell As UltraGridCell
            Get
                Return oActiveCell
            End Get
            Set(ByVal value As UltraGridCell)
                If value IsNot Nothing Then ActiveRow = value.Row
                oActiveCell = value
                Invalidate()
            End Set
        End Property

        ''' <summary>Reads the data source again and raises InitializeLayout.</summary>
        Public Sub DataBind()
            Bind()
        End Sub

        Public Function PerformAction(ByVal eAction As UltraGridAction, Optional ByVal bShift As Boolean = False, Optional ByVal bControl As Boolean = False) As Boolean
            Select Case eAction
                Case UltraGridAction.ExitEditMode
                    If oEditCell Is Nothing Then Return False
                    ExitEdit(True)
                Case UltraGridAction.EnterEditMode
                    Return oActiveCell IsNot Nothing AndAlso CanEdit(oActiveCell, False) AndAlso BeginEdit(oActiveCell)
                Case UltraGridAction.BelowCell
                    Return MoveActive(1)
                Case UltraGridAction.AboveCell
                    Return MoveActive(-1)
            End Select
            ' Any other action is ignored here yet still reports True, while UltraGrid carries out
            ' each of its actions and returns whether it did.
            Return True
        End Function
#End Region

#Region "Binding and rows"
        Protected Overrides Sub OnDataSourceChanged()
            ExitEdit(False)
            If oView IsNot Nothing Then RemoveHandler oView.ListChanged, AddressOf View_ListChanged
            oView = GetDataView()
            If oView IsNot Nothing Then AddHandler oView.ListChanged, AddressOf View_ListChanged
            dicRows.Clear()
            dicGroups.Clear()
            oSelected.Rows.lItems.Clear()
            oActiveRow = Nothing
            oActiveCell = Nothing
            lTopIndex = 0
            Bind()
        End Sub

        ''' <summary>Columns follow the data; rows are made, then InitializeLayout, then InitializeRow per row.</summary>
        Private Sub Bind()
            SyncColumns()
            bBinding = True
            Try
                bDirty = True
                EnsureRows()
                RaiseEvent InitializeLayout(Me, New InitializeLayoutEventArgs(DisplayLayout))
            Finally
                bBinding = False
            End Try
            EnsureRows()
            FirePendingInits()
            Invalidate()
        End Sub

        Private Sub SyncColumns()
            If oView Is Nothing Then Exit Sub
            Dim oBand As UltraGridBand = DisplayLayout.Bands(0)
            oBand.Columns.SyncTo(oView.Table.Columns.Cast(Of DataColumn).Select(Function(c) c.ColumnName).ToList)
            For Each oCol As UltraGridColumn In oBand.Columns
                oCol.DataType = oView.Table.Columns(oCol.Key).DataType
            Next
        End Sub

        Private Sub View_ListChanged(ByVal sender As Object, ByVal e As ListChangedEventArgs)
            Select Case e.ListChangedType
                Case ListChangedType.ItemChanged
                    ' Values changed in place: the rows keep their order (RefreshSort sorts again).
                    If e.NewIndex >= 0 AndAlso e.NewIndex < oView.Count Then
                        Dim oRow As UltraGridRow = Nothing
                        If dicRows.TryGetValue(oView(e.NewIndex).Row, oRow) AndAlso oRow.bInitialized AndAlso Not bBinding Then FireInitializeRow(oRow)
                    End If
                Case ListChangedType.PropertyDescriptorAdded, ListChangedType.PropertyDescriptorDeleted, ListChangedType.PropertyDescriptorChanged
                    SyncColumns()
                    bDirty = True
                Case ListChangedType.ItemDeleted
                    ' A removed row ends the editing of its cell, once the removal is complete.
                    If oEditCell IsNot Nothing AndAlso IsHandleCreated Then BeginInvoke(New MethodInvoker(Sub() If oEditCell IsNot Nothing AndAlso
                        (oEditCell.Row.oDataRow.RowState And (DataRowState.Deleted Or DataRowState.Detached)) <> 0 Then ExitEdit(False)))
                    bDirty = True
                Case Else
                    bDirty = True
            End Select
            Invalidate()
        End Sub

        ''' <summary>Re-reads, sorts and groups the rows when the data or the sort changed.</summary>
        Friend Sub EnsureRows()
            If Not bDirty OrElse bBuilding Then Exit Sub
            bBuilding = True
            Try
                bDirty = False
                Dim oBand As UltraGridBand = DisplayLayout.Bands(0)
                Dim lNew As New List(Of UltraGridRow)
                If oView IsNot Nothing Then
                    For Each drv As DataRowView In oView
                        Dim oRow As UltraGridRow = Nothing
                        If Not dicRows.TryGetValue(drv.Row, oRow) Then
                            oRow = New UltraGridRow(Me, drv.Row)
                            dicRows.Add(drv.Row, oRow)
                        End If
                        oRow.oView = drv
                        lNew.Add(oRow)
                    Next
                End If
                If dicRows.Count > lNew.Count Then
                    Dim oKeep As New HashSet(Of UltraGridRow)(lNew)
                    For Each dr As DataRow In dicRows.Keys.ToArray
                        If Not oKeep.Contains(dicRows(dr)) Then dicRows.Remove(dr)
                    Next
                    oSelected.Rows.lItems.RemoveAll(Function(r) Not oKeep.Contains(r))
                    If oActiveRow IsNot Nothing AndAlso Not oActiveRow.IsGroupByRow AndAlso Not oKeep.Contains(oActiveRow) Then
                        oActiveRow = Nothing
                        oActiveCell = Nothing
                    End If
                End If
                Dim aSort As List(Of UltraGridColumn) = oBand.SortedColumns.Where(Function(c) oBand.Columns.lItems.Contains(c)).ToList
                If aSort.Count > 0 Then lNew = lNew.OrderBy(Function(r) r, New RowComparer(aSort)).ToList
                lData = lNew
                Dim aGroup As New List(Of UltraGridColumn)
                If DisplayLayout.ViewStyleBand = ViewStyleBand.OutlookGroupBy Then aGroup = aSort.Where(Function(c) c.bGroupBy).ToList
                lGroupDepth = aGroup.Count
                oRows.lRows = BuildLevel(lNew, aGroup, 0, Nothing, "")
            Finally
                bBuilding = False
            End Try
            If Not bBinding Then FirePendingInits()
        End Sub

        ''' <summary>One group row per run of equal values (rows are sorted by the group column); group rows are kept per value.</summary>
        Private Function BuildLevel(ByVal lRows As List(Of UltraGridRow), ByVal aGroup As List(Of UltraGridColumn), ByVal lLevel As Integer,
                                    ByVal oParent As UltraGridGroupByRow, ByVal sPath As String) As List(Of UltraGridRow)
            If lLevel >= aGroup.Count Then
                For Each oRow As UltraGridRow In lRows
                    oRow.oParent = oParent
                Next
                Return lRows
            End If
            Dim oCol As UltraGridColumn = aGroup(lLevel)
            Dim lResult As New List(Of UltraGridRow)
            Dim lPos As Integer = 0
            While lPos < lRows.Count
                Dim oValue As Object = lRows(lPos).GetCellValue(oCol)
                Dim lRun As New List(Of UltraGridRow)
                While lPos < lRows.Count AndAlso CompareValues(lRows(lPos).GetCellValue(oCol), oValue) = 0
                    lRun.Add(lRows(lPos))
                    lPos += 1
                End While
                Dim sKey As String = sPath & ChrW(1) & oCol.Key & ChrW(2) & Convert.ToString(oValue)
                Dim oGroup As UltraGridGroupByRow = Nothing
                If Not dicGroups.TryGetValue(sKey, oGroup) Then
                    oGroup = New UltraGridGroupByRow(Me, oCol, oValue)
                    dicGroups.Add(sKey, oGroup)
                End If
                oGroup.oParent = oParent
                oGroup.Rows.lRows = BuildLevel(lRun, aGroup, lLevel + 1, oGroup, sKey)
                lResult.Add(oGroup)
            End While
            Return lResult
        End Function

        Private Sub FirePendingInits()
            For Each oRow As UltraGridRow In lData.ToArray
                If Not oRow.bInitialized Then FireInitializeRow(oRow)
            Next
        End Sub

        Private Sub FireInitializeRow(ByVal oRow As UltraGridRow)
            oRow.bInitialized = True
            RaiseEvent InitializeRow(Me, New InitializeRowEventArgs(oRow))
        End Sub

        Private Class RowComparer
            Implements IComparer(Of UltraGridRow)
            Private ReadOnly aSort As List(Of UltraGridColumn)
            Public Sub New(ByVal aColumns As List(Of UltraGridColumn))
                aSort = aColumns
            End Sub
            Public Function Compare(ByVal x As UltraGridRow, ByVal y As UltraGridRow) As Integer Implements IComparer(Of UltraGridRow).Compare
                For Each oCol As UltraGridColumn In aSort
                    Dim l As Integer
                    If oCol.SortComparer IsNot Nothing Then
                        l = oCol.SortComparer.Compare(x.Cells(oCol), y.Cells(oCol))
                    Else
                        l = CompareValues(x.GetCellValue(oCol), y.GetCellValue(oCol))
                    End If
                    If oCol.eSort = SortIndicator.Descending Then l = -l
                    If l <> 0 Then Return l
                Next
                Return 0
            End Function
        End Class

        ''' <summary>Empty values first; same types by their own order; text without case.</summary>
        Friend Shared Function CompareValues(ByVal a As Object, ByVal b As Object) As Integer
            Dim bNullA As Boolean = a Is Nothing OrElse IsDBNull(a)
            Dim bNullB As Boolean = b Is Nothing OrElse IsDBNull(b)
            If bNullA OrElse bNullB Then Return If(bNullA, If(bNullB, 0, -1), 1)
            If TypeOf a Is String AndAlso TypeOf b Is String Then Return String.Compare(CStr(a), CStr(b), StringComparison.CurrentCultureIgnoreCase)
            If a.GetType Is b.GetType AndAlso TypeOf a Is IComparable Then Return CType(a, IComparable).CompareTo(b)
            If IsNumeric(a) AndAlso IsNumeric(b) Then Return CDbl(a).CompareTo(CDbl(b))
            Return String.Compare(a.ToString, b.ToString, StringComparison.CurrentCultureIgnoreCase)
        End Function

        Protected Overrides Sub Dispose(ByVal disposing As Boolean)
            If disposing AndAlso oView IsNot Nothing Then RemoveHandler oView.ListChanged, AddressOf View_ListChanged
            MyBase.Dispose(disposing)
        End Sub

        Friend Overrides Sub OnLayoutChanged(ByVal bRows As Boolean)
            If bRows Then bDirty = True
            Invalidate()
        End Sub

        ''' <summary>A row's or cell's own Appearance, made on first use; its changes repaint the grid.</summary>
        Friend Function OwnAppearance(ByRef oAppearance As Appearance) As Appearance
            If oAppearance Is Nothing Then
                oAppearance = New Appearance
                AddHandler oAppearance.Changed, AddressOf OnAppearanceChanged
            End If
            Return oAppearance
        End Function

        Private Sub OnAppearanceChanged(ByVal sender As Object, ByVal e As EventArgs)
            Invalidate()
        End Sub
#End Region

#Region "Selection, activation, expansion"
        ''' <summary>bSingle: selecting a row unselects the others unless SelectTypeRow is Extended.</summary>
        Friend Sub SetRowSelected(ByVal oRow As UltraGridRow, ByVal bSelect As Boolean, ByVal bSingle As Boolean)
            If oRow Is Nothing OrElse oRow.IsGroupByRow Then Exit Sub
            Dim lSel As List(Of UltraGridRow) = oSelected.Rows.lItems
            If bSelect Then
                If lSel.Contains(oRow) AndAlso (Not bSingle OrElse lSel.Count = 1) Then Exit Sub
                If bSingle AndAlso DisplayLayout.Override.SelectTypeRow <> SelectType.Extended Then lSel.Clear()
                If Not lSel.Contains(oRow) Then lSel.Add(oRow)
                EnsureVisible(oRow)
            ElseIf Not lSel.Remove(oRow) Then
                Exit Sub
            End If
            OnSelectionChanged()
        End Sub

        Friend Sub OnSelectionChanged()
            Invalidate()
            ' No BeforeSelectChange comes first here, so a handler can't cancel a selection,
            ' unlike UltraGrid, where that event can stop the change.
            RaiseEvent AfterSelectChange(Me, New AfterSelectChangeEventArgs)
        End Sub

        Friend Sub OnRowExpandedChanged(ByVal oRow As UltraGridGroupByRow)
            ExitEdit(True)
            Invalidate()
            ' Only the After events are raised here, unlike UltraGrid, which first raises
            ' BeforeRowExpanded or BeforeRowCollapsed, and either can cancel the change.
            If oRow.Expanded Then
                RaiseEvent AfterRowExpanded(Me, New RowEventArgs(oRow))
            Else
                RaiseEvent AfterRowCollapsed(Me, New RowEventArgs(oRow))
            End If
        End Sub

        ''' <summary>Moves the active row (and cell column) by lStep data rows and selects it.</summary>
        Private Function MoveActive(ByVal lStep As Integer) As Boolean
            ExitEdit(True)
            Dim lDisp As List(Of UltraGridRow) = GetDisplayRows().FindAll(Function(r) Not r.IsGroupByRow)
            If lDisp.Count = 0 Then Return False
            Dim i As Integer = lDisp.IndexOf(oActiveRow)
            Dim j As Integer = Math.Max(0, Math.Min(lDisp.Count - 1, If(i < 0, 0, CLng(i) + lStep)))
            If j = i Then Return False
            Dim oCol As UltraGridColumn = If(oActiveCell IsNot Nothing, oActiveCell.Column, Nothing)
            ActiveRow = lDisp(j)
            If oCol IsNot Nothing Then oActiveCell = lDisp(j).Cells(oCol)
            If DisplayLayout.Override.SelectTypeRow <> SelectType.None Then SetRowSelected(lDisp(j), True, True)
            Return True
        End Function

        Private Function GetDisplayRows() As List(Of UltraGridRow)
            EnsureRows()
            Dim lDisp As New List(Of UltraGridRow)
            AddDisplayRows(lDisp, oRows.lRows)
            Return lDisp
        End Function

        Private Sub AddDisplayRows(ByVal lDisp As List(Of UltraGridRow), ByVal lRows As List(Of UltraGridRow))
            For Each oRow As UltraGridRow In lRows
                lDisp.Add(oRow)
                If oRow.IsGroupByRow AndAlso oRow.Expanded Then AddDisplayRows(lDisp, CType(oRow, UltraGridGroupByRow).Rows.lRows)
            Next
        End Sub

        Private Sub EnsureVisible(ByVal oRow As UltraGridRow)
            Dim i As Integer = GetDisplayRows().IndexOf(oRow)
            If i < 0 Then Exit Sub
            Dim lVisible As Integer = Math.Max(1, (ClientSize.Height - CaptionHeight() - HeaderHeight() - FooterHeight()) \ RowHeight)
            If i < lTopIndex Then lTopIndex = i
            If i >= lTopIndex + lVisible Then lTopIndex = i - lVisible + 1
        End Sub
#End Region

#Region "Columns and geometry"
        ''' <summary>Shown columns in display order (Header.VisiblePosition); group-by columns are left out when grouped.</summary>
        Friend Function GetVisibleColumns() As List(Of UltraGridColumn)
            Dim bGrouped As Boolean = DisplayLayout.ViewStyleBand = ViewStyleBand.OutlookGroupBy
            Dim lCols As List(Of UltraGridColumn) = DisplayLayout.Bands(0).Columns.lItems
            Return lCols.Where(Function(c) Not c.Hidden AndAlso Not (bGrouped AndAlso c.bGroupBy)).
                OrderBy(Function(c) If(c.Header.VisiblePosition >= 0, c.Header.VisiblePosition, 1000 + lCols.IndexOf(c))).ToList
        End Function

        Private ReadOnly Property RowHeight As Integer
            Get
                Return Font.Height + 4 + 2 * DisplayLayout.Override.CellPadding
            End Get
        End Property
        Private Function CaptionHeight() As Integer
            If DisplayLayout.CaptionVisible = DefaultableBoolean.False OrElse Text = "" Then Return 0
            Return Font.Height + 8
        End Function
        Private Function HeaderHeight() As Integer
            Dim oBand As UltraGridBand = DisplayLayout.Bands(0)
            If Not oBand.ColHeadersVisible Then Return 0
            Dim lLines As Integer = Math.Max(1, oBand.ColHeaderLines)
            For Each oCol As UltraGridColumn In GetVisibleColumns()
                lLines = Math.Max(lLines, oCol.Header.Caption.Split(ControlChars.Lf).Length)
            Next
            ' The drawn line is higher than Font.Height under Mono; a last line that doesn't fit isn't drawn.
            Return lLines * TextRenderer.MeasureText("X", Font).Height + 6
        End Function
        Private Function FooterHeight() As Integer
            Return If(DisplayLayout.Bands(0).Summaries.Count > 0, RowHeight, 0)
        End Function

        ''' <summary>Column rectangles (x and width), rows area and scroll bars for the current size.</summary>
        Private Sub DoLayout()
            Dim lCount As Integer = GetDisplayRows().Count
            Dim lRowH As Integer = RowHeight
            Dim yTop As Integer = CaptionHeight() + HeaderHeight()
            Dim hRows As Integer = Math.Max(0, ClientSize.Height - yTop - FooterHeight())
            ' No row selector column is drawn or given room here, unlike UltraGrid, which shows
            ' row selectors at the left of the rows by default.
            Dim lX0 As Integer = lGroupDepth * INDENT
            Dim aVis As List(Of UltraGridColumn) = GetVisibleColumns()
            Dim aW As List(Of Integer) = aVis.Select(Function(c) c.Width).ToList
            Dim lTotal As Integer = aW.Sum
            Dim bV As Boolean = lCount * lRowH > hRows
            Dim wAvail As Integer = ClientSize.Width - If(bV, SystemInformation.VerticalScrollBarWidth, 0)
            Dim eFit As AutoFitStyle = DisplayLayout.AutoFitStyle
            Dim bH As Boolean = eFit <> AutoFitStyle.ResizeAllColumns AndAlso lX0 + lTotal > wAvail
            If bH Then
                hRows = Math.Max(0, hRows - SystemInformation.HorizontalScrollBarHeight)
                If Not bV AndAlso lCount * lRowH > hRows Then
                    bV = True
                    wAvail -= SystemInformation.VerticalScrollBarWidth
                End If
            End If
            If aW.Count > 0 AndAlso lTotal > 0 Then
                If eFit = AutoFitStyle.ResizeAllColumns Then
                    Dim lRest As Integer = wAvail - lX0
                    For i As Integer = 0 To aW.Count - 1
                        aW(i) = If(i = aW.Count - 1, lRest, CInt(aW(i) * CDbl(wAvail - lX0) / lTotal))
                        lRest -= aW(i)
                    Next
                ElseIf eFit = AutoFitStyle.ExtendLastColumn AndAlso lX0 + lTotal < wAvail Then
                    aW(aW.Count - 1) += wAvail - lX0 - lTotal
                End If
            End If
            Dim lVisible As Integer = Math.Max(1, hRows \ lRowH)
            lTopIndex = Math.Max(0, Math.Min(lTopIndex, lCount - lVisible))
            SetScroll(oVScroll, bV, New Rectangle(ClientSize.Width - SystemInformation.VerticalScrollBarWidth, yTop, SystemInformation.VerticalScrollBarWidth, hRows),
                      lCount - 1, lVisible, lTopIndex)
            If Not bH Then lScrollX = 0
            lScrollX = Math.Max(0, Math.Min(lScrollX, lX0 + lTotal - wAvail))
            SetScroll(oHScroll, bH, New Rectangle(0, ClientSize.Height - SystemInformation.HorizontalScrollBarHeight, wAvail, SystemInformation.HorizontalScrollBarHeight),
                      lX0 + lTotal, Math.Max(1, wAvail), lScrollX)
            aCols.Clear()
            Dim x As Integer = lX0 - lScrollX
            For i As Integer = 0 To aVis.Count - 1
                aCols.Add(New KeyValuePair(Of UltraGridColumn, Rectangle)(aVis(i), New Rectangle(x, 0, aW(i), 0)))
                x += aW(i)
            Next
            rRows = New Rectangle(0, yTop, wAvail, hRows)
        End Sub

        Private Shared Sub SetScroll(ByVal oBar As ScrollBar, ByVal bShow As Boolean, ByVal rBounds As Rectangle, ByVal lMax As Integer, ByVal lLarge As Integer, ByVal lValue As Integer)
            oBar.Visible = bShow
            If Not bShow Then Exit Sub
            If oBar.Bounds <> rBounds Then oBar.Bounds = rBounds
            oBar.Value = 0
            oBar.Maximum = Math.Max(0, lMax)
            oBar.LargeChange = Math.Max(1, lLarge)
            oBar.Value = Math.Max(0, Math.Min(lValue, oBar.Maximum))
        End Sub

        Private Sub oVScroll_Scroll(ByVal sender As Object, ByVal e As ScrollEventArgs) Handles oVScroll.Scroll
            ExitEdit(True)
            lTopIndex = e.NewValue
            Invalidate()
        End Sub
        Private Sub oHScroll_Scroll(ByVal sender As Object, ByVal e As ScrollEventArgs) Handles oHScroll.Scroll
            ExitEdit(True)
            lScrollX = e.NewValue
            Invalidate()
        End Sub

        Private Function GetLevel(ByVal oRow As UltraGridRow) As Integer
            Dim l As Integer = 0
            Dim oParent As UltraGridRow = oRow.oParent
            While oParent IsNot Nothing
                l += 1
                oParent = oParent.oParent
            End While
            Return l
        End Function

        ''' <summary>The cell's rectangle on screen (empty when scrolled out or hidden).</summary>
        Private Function GetCellRect(ByVal oCell As UltraGridCell) As Rectangle
            DoLayout()
            Dim i As Integer = GetDisplayRows().IndexOf(oCell.Row) - lTopIndex
            Dim lIdx As Integer = aCols.FindIndex(Function(p) p.Key Is oCell.Column)
            If i < 0 OrElse lIdx < 0 Then Return Rectangle.Empty
            Dim r As New Rectangle(aCols(lIdx).Value.X, rRows.Top + i * RowHeight, aCols(lIdx).Value.Width, RowHeight)
            If r.Bottom > rRows.Bottom Then Return Rectangle.Empty
            Return r
        End Function

        Private Function HitRow(ByVal pt As Point, ByRef oCol As UltraGridColumn) As UltraGridRow
            DoLayout()
            oCol = Nothing
            If Not rRows.Contains(pt) Then Return Nothing
            Dim lDisp As List(Of UltraGridRow) = GetDisplayRows()
            Dim i As Integer = lTopIndex + (pt.Y - rRows.Top) \ RowHeight
            If i >= lDisp.Count Then Return Nothing
            For Each p As KeyValuePair(Of UltraGridColumn, Rectangle) In aCols
                If pt.X >= p.Value.X AndAlso pt.X < p.Value.Right Then oCol = p.Key
            Next
            Return lDisp(i)
        End Function

        Private Function HitHeader(ByVal pt As Point) As UltraGridColumn
            DoLayout()
            Dim yTop As Integer = CaptionHeight()
            If pt.Y < yTop OrElse pt.Y >= yTop + HeaderHeight() Then Return Nothing
            For Each p As KeyValuePair(Of UltraGridColumn, Rectangle) In aCols
                If pt.X >= p.Value.X AndAlso pt.X < p.Value.Right Then Return p.Key
            Next
            Return Nothing
        End Function
#End Region

#Region "Text and painting"
        Friend Function GetCellText(ByVal oRow As UltraGridRow, ByVal oCol As UltraGridColumn) As String
            Dim oValue As Object = oRow.GetCellValue(oCol)
            Dim oCell As UltraGridCell = If(oRow.Cells Is Nothing, Nothing, oRow.Cells.GetIfSet(oCol))
            Dim oValueList As IValueList = If(oCell IsNot Nothing, oCell.ValueList, Nothing)
            If oValueList IsNot Nothing AndAlso Not IsDBNull(oValue) Then
                For Each oItem As ValueListItem In oValueList.GetValueListItems
                    If CompareValues(oItem.DataValue, oValue) = 0 Then Return oItem.ToString
                Next
            End If
            Return FormatValue(oValue, oCol.Format)
        End Function

        Friend Shared Function FormatValue(ByVal oValue As Object, ByVal sFormat As String) As String
            If oValue Is Nothing OrElse IsDBNull(oValue) Then Return ""
            If sFormat <> "" AndAlso TypeOf oValue Is IFormattable Then Return CType(oValue, IFormattable).ToString(sFormat, CultureInfo.CurrentCulture)
            Return oValue.ToString
        End Function

        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            DoLayout()
            Dim g As Graphics = e.Graphics
            Dim oLay As UltraGridLayout = DisplayLayout
            Dim oOver As UltraGridOverride = oLay.Override
            Dim oBand As UltraGridBand = oLay.Bands(0)
            oLay.Appearance.PaintBack(g, ClientRectangle, SystemColors.Window)
            Dim hCap As Integer = CaptionHeight()
            If hCap > 0 Then
                Dim r As New Rectangle(0, 0, ClientSize.Width, hCap)
                oLay.CaptionAppearance.PaintBack(g, r, SystemColors.Control)
                oLay.CaptionAppearance.DrawText(g, Text, Font, r, ColorOr(oLay.CaptionAppearance.ForeColor, SystemColors.ControlText), oLay.CaptionAppearance.GetTextFlags(HAlign.Center))
            End If
            ' No group-by box is drawn or given room here, even in OutlookGroupBy view, unlike
            ' UltraGrid, which shows one above the headers unless it is hidden.
            Dim hHead As Integer = HeaderHeight()
            If hHead > 0 Then
                For Each p As KeyValuePair(Of UltraGridColumn, Rectangle) In aCols
                    Dim r As New Rectangle(p.Value.X, hCap, p.Value.Width, hHead)
                    Dim a As New Appearance
                    oOver.HeaderAppearance.MergeInto(a)
                    p.Key.Header.Appearance.MergeInto(a)
                    a.PaintBack(g, r, SystemColors.Control)
                    g.DrawRectangle(SystemPens.ControlDark, r.X, r.Y, r.Width - 1, r.Height - 1)
                    Dim rText As Rectangle = Rectangle.Inflate(r, -3, -2)
                    If oBand.SortedColumns.Contains(p.Key) AndAlso Not p.Key.bGroupBy Then
                        rText.Width -= 12
                        Dim xm As Integer = r.Right - 10, ym As Integer = r.Top + r.Height \ 2
                        Dim aPts() As Point = If(p.Key.eSort = SortIndicator.Descending,
                            {New Point(xm - 4, ym - 2), New Point(xm + 4, ym - 2), New Point(xm, ym + 3)},
                            {New Point(xm - 4, ym + 2), New Point(xm + 4, ym + 2), New Point(xm, ym - 3)})
                        g.FillPolygon(SystemBrushes.ControlDarkDark, aPts)
                    End If
                    a.DrawText(g, p.Key.Header.Caption, Font, rText, ColorOr(a.ForeColor, SystemColors.ControlText),
                             (a.GetTextFlags(HAlign.Left) And Not TextFormatFlags.SingleLine) Or TextFormatFlags.WordBreak)
                Next
            End If
            Dim lDisp As List(Of UltraGridRow) = GetDisplayRows()
            Dim lRowH As Integer = RowHeight
            Dim y As Integer = rRows.Top
            g.SetClip(rRows)
            For i As Integer = lTopIndex To lDisp.Count - 1
                If y >= rRows.Bottom Then Exit For
                PaintRow(g, lDisp(i), New Rectangle(0, y, rRows.Width, lRowH))
                y += lRowH
            Next
            g.ResetClip()
            PaintSummaries(g, oBand)
            If oLay.BorderStyle <> UIElementBorderStyle.None Then
                Using oPen As New Pen(ColorOr(oLay.Appearance.BorderColor, SystemColors.ControlDark))
                    g.DrawRectangle(oPen, 0, 0, ClientSize.Width - 1, ClientSize.Height - 1)
                End Using
            End If
        End Sub

        Private Sub PaintRow(ByVal g As Graphics, ByVal oRow As UltraGridRow, ByVal rRow As Rectangle)
            Dim oOver As UltraGridOverride = DisplayLayout.Override
            If oRow.IsGroupByRow Then
                Dim oGroup As UltraGridGroupByRow = CType(oRow, UltraGridGroupByRow)
                Dim x As Integer = GetLevel(oRow) * INDENT
                Dim r As New Rectangle(x, rRow.Y, Math.Max(0, rRow.Width - x), rRow.Height)
                Dim a As New Appearance
                oOver.GroupByRowAppearance.MergeInto(a)
                oGroup.Column.GroupByRowAppearance.MergeInto(a)
                If oRow.oAppearance IsNot Nothing Then oRow.oAppearance.MergeInto(a)
                a.PaintBack(g, r, SystemColors.Control)
                Dim rBox As New Rectangle(x + 4, rRow.Y + (rRow.Height - 9) \ 2, 8, 8)
                g.FillRectangle(SystemBrushes.Window, rBox)
                g.DrawRectangle(SystemPens.ControlDarkDark, rBox)
                g.DrawLine(SystemPens.ControlText, rBox.Left + 2, rBox.Top + 4, rBox.Right - 2, rBox.Top + 4)
                If Not oGroup.Expanded Then g.DrawLine(SystemPens.ControlText, rBox.Left + 4, rBox.Top + 2, rBox.Left + 4, rBox.Bottom - 2)
                a.DrawText(g, oGroup.Description, Font, New Rectangle(x + 18, rRow.Y, Math.Max(0, r.Right - x - 18), rRow.Height),
                         ColorOr(a.ForeColor, SystemColors.ControlText), TextFormatFlags.VerticalCenter Or TextFormatFlags.EndEllipsis Or TextFormatFlags.NoPrefix)
                g.DrawLine(SystemPens.ControlDark, r.Left, r.Bottom - 1, r.Right, r.Bottom - 1)
                Exit Sub
            End If
            Dim bSel As Boolean = oSelected.Rows.lItems.Contains(oRow)
            Dim bActive As Boolean = oRow Is oActiveRow
            For Each p As KeyValuePair(Of UltraGridColumn, Rectangle) In aCols
                Dim r As New Rectangle(p.Value.X, rRow.Y, p.Value.Width, rRow.Height)
                If r.Right < 0 OrElse r.Left > rRow.Right Then Continue For
                Dim oCell As UltraGridCell = oRow.Cells(p.Key)
                Dim a As New Appearance
                oOver.RowAppearance.MergeInto(a)
                oOver.CellAppearance.MergeInto(a)
                p.Key.CellAppearance.MergeInto(a)
                If oRow.oAppearance IsNot Nothing Then oRow.oAppearance.MergeInto(a)
                If oCell.oAppearance IsNot Nothing Then oCell.oAppearance.MergeInto(a)
                Dim cFore As Color = ColorOr(a.ForeColor, SystemColors.WindowText)
                ' Selected rows are highlighted; the active row too when ActiveRowAppearance gives a colour.
                Dim aSel As Appearance = Nothing
                If bActive AndAlso Not oOver.ActiveRowAppearance.BackColor.IsEmpty Then
                    aSel = oOver.ActiveRowAppearance
                ElseIf bSel Then
                    aSel = New Appearance
                End If
                If aSel IsNot Nothing Then
                    Using oBrush As New SolidBrush(ColorOr(aSel.BackColor, SystemColors.Highlight))
                        g.FillRectangle(oBrush, r)
                    End Using
                    cFore = ColorOr(aSel.ForeColor, SystemColors.HighlightText)
                Else
                    a.PaintBack(g, r, SystemColors.Window)
                End If
                If p.Key.CellActivation = Activation.Disabled Then cFore = SystemColors.GrayText
                Dim rText As Rectangle = Rectangle.Inflate(r, -2, 0)
                If oCell.ValueList IsNot Nothing AndAlso p.Key.CellActivation = Activation.AllowEdit Then
                    Dim rButton As Rectangle = GetListButton(r)
                    ControlPaint.DrawComboButton(g, rButton, ButtonState.Normal)
                    rText.Width -= rButton.Width
                End If
                a.DrawText(g, GetCellText(oRow, p.Key), Font, rText, cFore, a.GetTextFlags(HAlign.Left))
                Using oPen As New Pen(ColorOr(a.BorderColor, Color.Silver))
                    g.DrawLine(oPen, r.Right - 1, r.Top, r.Right - 1, r.Bottom - 1)
                    g.DrawLine(oPen, r.Left, r.Bottom - 1, r.Right - 1, r.Bottom - 1)
                End Using
            Next
        End Sub

        Private Shared Function GetListButton(ByVal rCell As Rectangle) As Rectangle
            Return New Rectangle(rCell.Right - 17, rCell.Top + 1, 16, rCell.Height - 2)
        End Function

        ''' <summary>The summaries in a fixed footer under the rows, each under its position column.</summary>
        Private Sub PaintSummaries(ByVal g As Graphics, ByVal oBand As UltraGridBand)
            Dim hFoot As Integer = FooterHeight()
            If hFoot = 0 Then Exit Sub
            Dim rFoot As New Rectangle(0, rRows.Bottom, rRows.Width, hFoot)
            g.FillRectangle(SystemBrushes.Control, rFoot)
            For Each oSum As SummarySettings In oBand.Summaries
                Dim oSource As UltraGridColumn = oBand.Columns.Find(oSum.SourceColumnKey)
                Dim lIdx As Integer = aCols.FindIndex(Function(p) String.Equals(p.Key.Key, oSum.SummaryPositionColumnKey, StringComparison.OrdinalIgnoreCase))
                If oSource Is Nothing OrElse lIdx < 0 Then Continue For
                Dim r As New Rectangle(aCols(lIdx).Value.X, rFoot.Y, aCols(lIdx).Value.Width, hFoot)
                oSum.Appearance.PaintBack(g, r, SystemColors.Control)
                Dim rValue As Double = oSum.Calculate(lData.Select(Function(x) x.GetCellValue(oSource)))
                oSum.Appearance.DrawText(g, String.Format(CultureInfo.CurrentCulture, oSum.DisplayFormat, rValue), Font, Rectangle.Inflate(r, -2, 0),
                         ColorOr(oSum.Appearance.ForeColor, SystemColors.ControlText), oSum.Appearance.GetTextFlags(HAlign.Right))
            Next
            g.DrawLine(SystemPens.ControlDark, rFoot.Left, rFoot.Top, rFoot.Right, rFoot.Top)
        End Sub

        Protected Overrides Sub OnTextChanged(ByVal e As EventArgs)
            MyBase.OnTextChanged(e)
            Invalidate()
        End Sub
        Protected Overrides Sub OnFontChanged(ByVal e As EventArgs)
            MyBase.OnFontChanged(e)
            Invalidate()
        End Sub
#End Region

#Region "Mouse and keyboard"
        Protected Overrides Sub OnMouseDown(ByVal e As MouseEventArgs)
            MyBase.OnMouseDown(e)
            CloseValueList()
            ExitEdit(True)
            If Not Focused Then Focus()
            If e.Button <> MouseButtons.Left Then Exit Sub
            ' A press on a header only sorts here: dragging neither sizes nor moves columns,
            ' unlike UltraGrid, which allows both by default.
            Dim oHeader As UltraGridColumn = HitHeader(e.Location)
            If oHeader IsNot Nothing Then
                If e.Clicks = 1 Then HeaderClick(oHeader)
                Exit Sub
            End If
            Dim oCol As UltraGridColumn = Nothing
            Dim oRow As UltraGridRow = HitRow(e.Location, oCol)
            If oRow Is Nothing Then Exit Sub
            If oRow.IsGroupByRow Then
                If e.Clicks = 1 Then oRow.Expanded = Not oRow.Expanded
                Exit Sub
            End If
            ActiveRow = oRow
            If oCol IsNot Nothing Then oActiveCell = oRow.Cells(oCol)
            If DisplayLayout.Override.SelectTypeRow <> SelectType.None Then
                If DisplayLayout.Override.SelectTypeRow = SelectType.Extended AndAlso (ModifierKeys And Keys.Control) = Keys.Control Then
                    SetRowSelected(oRow, Not oRow.Selected, False)
                Else
                    SetRowSelected(oRow, True, True)
                End If
            End If
            If oCol Is Nothing OrElse e.Clicks <> 1 Then Exit Sub
            Dim oCell As UltraGridCell = oRow.Cells(oCol)
            If oCell.ValueList IsNot Nothing AndAlso oCol.CellActivation = Activation.AllowEdit AndAlso GetListButton(GetCellRect(oCell)).Contains(e.Location) Then
                ShowValueList(oCell)
            ElseIf CanEdit(oCell, True) Then
                BeginEdit(oCell)
            End If
        End Sub

        Protected Overrides Sub OnMouseDoubleClick(ByVal e As MouseEventArgs)
            MyBase.OnMouseDoubleClick(e)
            If e.Button <> MouseButtons.Left Then Exit Sub
            Dim oCol As UltraGridColumn = Nothing
            Dim oRow As UltraGridRow = HitRow(e.Location, oCol)
            If oRow IsNot Nothing AndAlso Not oRow.IsGroupByRow Then RaiseEvent DoubleClickRow(Me, New DoubleClickRowEventArgs(oRow))
        End Sub

        Protected Overrides Sub OnMouseWheel(ByVal e As MouseEventArgs)
            MyBase.OnMouseWheel(e)
            ExitEdit(True)
            lTopIndex = Math.Max(0, lTopIndex - Math.Sign(e.Delta) * 3)
            Invalidate()
        End Sub

        ''' <summary>Header click sorts (SortSingle/SortMulti; Ctrl keeps the other sort columns with SortMulti).</summary>
        Private Sub HeaderClick(ByVal oCol As UltraGridColumn)
            Dim eAction As HeaderClickAction = DisplayLayout.Override.HeaderClickAction
            If (eAction <> HeaderClickAction.SortSingle AndAlso eAction <> HeaderClickAction.SortMulti) OrElse Not oCol.CanSort Then Exit Sub
            ExitEdit(True)
            Dim oSorted As SortedColumnsCollection = oCol.Band.SortedColumns
            Dim bDescending As Boolean = oSorted.Contains(oCol) AndAlso oCol.eSort = SortIndicator.Ascending
            If eAction = HeaderClickAction.SortSingle OrElse (ModifierKeys And Keys.Control) <> Keys.Control Then
                For Each oOther As UltraGridColumn In oSorted.ToArray
                    If Not oOther.bGroupBy AndAlso oOther IsNot oCol Then oSorted.Remove(oOther)
                Next
            End If
            oSorted.Add(oCol, bDescending, oCol.bGroupBy)
        End Sub

        Protected Overrides Function IsInputKey(ByVal keyData As Keys) As Boolean
            Select Case keyData And Keys.KeyCode
                Case Keys.Up, Keys.Down, Keys.PageUp, Keys.PageDown, Keys.Home, Keys.End, Keys.Enter
                    Return True
            End Select
            Return MyBase.IsInputKey(keyData)
        End Function

        Protected Overrides Sub OnKeyDown(ByVal e As KeyEventArgs)
            MyBase.OnKeyDown(e)
            If e.Handled Then Exit Sub
            Dim lPage As Integer = Math.Max(1, rRows.Height \ RowHeight - 1)
            Select Case e.KeyCode
                Case Keys.Down : MoveActive(1)
                Case Keys.Up : MoveActive(-1)
                Case Keys.PageDown : MoveActive(lPage)
                Case Keys.PageUp : MoveActive(-lPage)
                Case Keys.Home : MoveActive(-Integer.MaxValue \ 2)
                Case Keys.End : MoveActive(Integer.MaxValue \ 2)
                Case Keys.Enter, Keys.F2
                    If oActiveCell IsNot Nothing AndAlso CanEdit(oActiveCell, False) Then BeginEdit(oActiveCell)
                Case Keys.F4
                    If oActiveCell IsNot Nothing AndAlso oActiveCell.ValueList IsNot Nothing AndAlso
                       oActiveCell.Column.CellActivation = Activation.AllowEdit Then ShowValueList(oActiveCell)
                Case Else : Exit Sub
            End Select
            e.Handled = True
        End Sub
#End Region

#Region "Editing and value lists"
        ''' <summary>The EditingControl of a control-container editor (late bound), or Nothing.</summary>
        Friend Shared Function GetEditingControl(ByVal oEditor As Object) As Control
            If oEditor Is Nothing Then Return Nothing
            Try
                Return TryCast(CallByName(oEditor, "EditingControl", CallType.Get), Control)
            Catch ex As Exception
                Return Nothing
            End Try
        End Function

        ''' <summary>Editable: AllowUpdate not False, cell activation AllowEdit, no value list, and (on click) an edit click action.</summary>
        Private Function CanEdit(ByVal oCell As UltraGridCell, ByVal bClick As Boolean) As Boolean
            If DisplayLayout.Override.AllowUpdate = DefaultableBoolean.False Then Return False
            If oCell.Column.CellActivation <> Activation.AllowEdit OrElse oCell.ValueList IsNot Nothing Then Return False
            If Not bClick Then Return True
            Dim eClick As CellClickAction = oCell.Column.CellClickAction
            If eClick = CellClickAction.Default Then eClick = DisplayLayout.Override.CellClickAction
            Return eClick = CellClickAction.EditAndSelectText
        End Function

        Private Function BeginEdit(ByVal oCell As UltraGridCell) As Boolean
            ExitEdit(True)
            EnsureVisible(oCell.Row)
            Dim r As Rectangle = GetCellRect(oCell)
            If r.IsEmpty Then Return False
            Dim oEditor As Object = oCell.Column.EditorComponent
            Dim oCtl As Control = GetEditingControl(oEditor)
            Dim oValue As Object = oCell.Value
            If oCtl Is Nothing Then
                If oTextEditor Is Nothing Then
                    oTextEditor = New TextBox With {.BorderStyle = BorderStyle.None}
                    AddHandler oTextEditor.KeyDown, AddressOf TextEditor_KeyDown
                End If
                oCtl = oTextEditor
                sEditProp = "Text"
                oCtl.Text = FormatValue(oValue, "")
            Else
                sEditProp = Convert.ToString(CallByName(oEditor, "EditingControlPropertyName", CallType.Get))
                If sEditProp = "" Then sEditProp = "Value"
                CallByName(oCtl, sEditProp, CallType.Let, If(IsDBNull(oValue), Nothing, oValue))
            End If
            If oHooked.Add(oCtl) Then AddHandler oCtl.Leave, AddressOf Editor_Leave
            If oCtl.Parent IsNot Me Then Controls.Add(oCtl)
            oCtl.Bounds = Rectangle.Inflate(r, -1, -1)
            oEditCell = oCell
            oEditCtl = oCtl
            oCtl.Visible = True
            oCtl.BringToFront()
            oCtl.Focus()
            If TypeOf oCtl Is TextBoxBase Then CType(oCtl, TextBoxBase).SelectAll()
            Return True
        End Function

        ''' <summary>Ends editing; bCommit writes the editor's value to the cell (AfterCellUpdate when it changed).</summary>
        Friend Sub ExitEdit(ByVal bCommit As Boolean)
            If oEditCell Is Nothing Then Exit Sub
            Dim oCell As UltraGridCell = oEditCell, oCtl As Control = oEditCtl
            oEditCell = Nothing
            oEditCtl = Nothing
            If bCommit Then CommitValue(oCell, If(sEditProp = "Text", oCtl.Text, CallByName(oCtl, sEditProp, CallType.Get)))
            Dim bFocus As Boolean = oCtl.ContainsFocus
            oCtl.Visible = False
            If bFocus Then Focus()
            Invalidate()
        End Sub

        Private Function CommitValue(ByVal oCell As UltraGridCell, ByVal oValue As Object) As Boolean
            Dim oType As Type = oCell.Row.oDataRow.Table.Columns(oCell.Column.Key).DataType
            Try
                If oValue Is Nothing OrElse IsDBNull(oValue) OrElse (TypeOf oValue Is String AndAlso Trim(CStr(oValue)) = "") Then
                    oValue = DBNull.Value
                ElseIf oValue.GetType IsNot oType Then
                    oValue = Convert.ChangeType(oValue, oType, CultureInfo.CurrentCulture)
                End If
            Catch ex As Exception
                ' A value that can't be converted is dropped with only a beep here, unlike
                ' UltraGrid, which raises CellDataError and by default shows a message.
                Beep()
                Return False
            End Try
            If Equals(oCell.Value, oValue) Then Return False
            ' No BeforeCellUpdate is raised before the write here, so the change can't be
            ' cancelled, unlike UltraGrid.
            oCell.Value = oValue
            RaiseEvent AfterCellUpdate(Me, New CellEventArgs(oCell))
            Return True
        End Function

        Private Sub Editor_Leave(ByVal sender As Object, ByVal e As EventArgs)
            If sender Is oEditCtl Then ExitEdit(True)
        End Sub

        Private Sub TextEditor_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
            Select Case e.KeyCode
                Case Keys.Enter : ExitEdit(True)
                Case Keys.Escape : ExitEdit(False)
                Case Keys.Up : MoveActive(-1)
                Case Keys.Down : MoveActive(1)
                Case Else : Exit Sub
            End Select
            e.Handled = True
        End Sub

        ''' <summary>Opens the cell's value list under the cell; a pick writes DataValue and raises AfterCellUpdate.</summary>
        Private Sub ShowValueList(ByVal oCell As UltraGridCell)
            ExitEdit(True)
            Dim aItems As IList(Of ValueListItem) = oCell.ValueList.GetValueListItems
            Dim r As Rectangle = GetCellRect(oCell)
            If aItems.Count = 0 OrElse r.IsEmpty Then Exit Sub
            If oList Is Nothing Then
                oList = New ListBox With {.IntegralHeight = False, .BorderStyle = BorderStyle.FixedSingle, .Visible = False,
                                         .BackColor = SystemColors.Window, .ForeColor = SystemColors.WindowText}
                AddHandler oList.MouseClick, Sub(s, ev) PickValue()
                AddHandler oList.KeyDown, AddressOf List_KeyDown
                AddHandler oList.LostFocus, Sub(s, ev) CloseValueList()
                Controls.Add(oList)
            End If
            oList.Font = Font
            oList.Items.Clear()
            For Each oItem As ValueListItem In aItems
                oList.Items.Add(oItem)
                If CompareValues(oItem.DataValue, oCell.Value) = 0 Then oList.SelectedIndex = oList.Items.Count - 1
            Next
            oListCell = oCell
            Dim h As Integer = Math.Min(aItems.Count, 8) * oList.ItemHeight + 4
            Dim y As Integer = If(r.Bottom + h <= ClientSize.Height, r.Bottom, Math.Max(0, r.Top - h))
            oList.Bounds = New Rectangle(r.X, y, Math.Max(r.Width, 120), h)
            oList.Visible = True
            oList.BringToFront()
            oList.Focus()
        End Sub

        Private Sub PickValue()
            Dim oCell As UltraGridCell = oListCell
            Dim oItem As ValueListItem = TryCast(oList.SelectedItem, ValueListItem)
            CloseValueList()
            If oCell IsNot Nothing AndAlso oItem IsNot Nothing Then CommitValue(oCell, oItem.DataValue)
        End Sub

        Private Sub CloseValueList()
            If oList Is Nothing OrElse Not oList.Visible Then Exit Sub
            Dim bFocus As Boolean = oList.Focused
            oListCell = Nothing
            oList.Visible = False
            If bFocus Then Focus()
        End Sub

        Private Sub List_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
            If e.KeyCode = Keys.Enter Then PickValue() : e.Handled = True
            If e.KeyCode = Keys.Escape Then CloseValueList() : e.Handled = True
        End Sub
#End Region

    End Class

End Namespace
