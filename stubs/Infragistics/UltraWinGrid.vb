' Stand-in for Infragistics.Win.UltraWinGrid (Infragistics WinForms grid): layout, bands, columns,
' sorting, summaries, enums and event arguments. Written from how the program's files use them.
Imports System.Collections
Imports System.Collections.Generic
Imports System.Linq
Imports System.Windows.Forms
Imports Infragistics.Win

Namespace Infragistics.Win.UltraWinGrid

#Region "Enums"
    Public Enum Activation
        AllowEdit = 0
        NoEdit = 2
        Disabled = 3
    End Enum
    Public Enum AllowAddNew
        No = 1
    End Enum
    Public Enum AllowColMoving
        NotAllowed = 1
    End Enum
    Public Enum AllowColSizing
        None = 1
        Free = 2
    End Enum
    Public Enum AllowColSwapping
        NotAllowed = 1
    End Enum
    <Flags()> Public Enum AllowMultiCellOperation
        Copy = 2
        CopyWithHeaders = 4
    End Enum
    Public Enum AutoFitStyle
        ResizeAllColumns = 1
        ExtendLastColumn = 2
    End Enum
    Public Enum CellClickAction
        [Default] = 0
        RowSelect = 2
        CellSelect = 3
        EditAndSelectText = 4
    End Enum
    Public Enum ColumnAutoSizeMode
        None = 1
        AllRowsInBand = 3
    End Enum
    Public Enum HeaderClickAction
        [Select] = 1
        SortSingle = 2
        SortMulti = 3
    End Enum
    Public Enum RefreshRow
        RefreshDisplay = 1
    End Enum
    Public Enum RowSizing
        AutoFixed = 3
    End Enum
    Public Enum ScrollBounds
        ScrollToFill = 1
    End Enum
    Public Enum ScrollStyle
        Immediate = 1
    End Enum
    Public Enum Scrollbars
        Vertical = 2
        Horizontal = 3
    End Enum
    Public Enum SelectType
        None = 1
        [Single] = 2
        Extended = 3
    End Enum
    Public Enum SortIndicator
        None = 0
        Ascending = 1
        Descending = 2
        Disabled = 3
    End Enum
    <Flags()> Public Enum SummaryDisplayAreas
        BottomFixed = 16
    End Enum
    Public Enum SummaryPosition
        UseSummaryPositionColumn = 3
    End Enum
    Public Enum SummaryType
        Sum = 4
    End Enum
    Public Enum TabNavigation
        NextControl = 1
        NextControlOnLastCell = 2
    End Enum
    Public Enum TipStyle
        Hide = 2
    End Enum
    Public Enum UltraGridAction
        AboveCell = 0
        BelowCell = 1
        EnterEditMode = 6
        ExitEditMode = 7
    End Enum
    Public Enum ViewStyle
        SingleBand = 0
    End Enum
    Public Enum ViewStyleBand
        Vertical = 0
        OutlookGroupBy = 2
    End Enum
#End Region

#Region "Layout"
    ''' <summary>DisplayLayout of a grid: bands and the settings shared by all of them.</summary>
    Public Class UltraGridLayout
        Private ReadOnly oGrid As UltraGridBase
        Private ReadOnly oBands As BandsCollection
        Private eViewStyleBand As ViewStyleBand
        Private eAutoFit As AutoFitStyle

        Friend Sub New(ByVal oOwner As UltraGridBase)
            oGrid = oOwner
            oBands = New BandsCollection(Me)
        End Sub

        Public ReadOnly Property Bands As BandsCollection
            Get
                Return oBands
            End Get
        End Property
        Public ReadOnly Property BandsSerializer As BandsCollection
            Get
                Return oBands
            End Get
        End Property
        ''' <summary>Top-level rows of the grid (Nothing for a drop-down).</summary>
        Public ReadOnly Property Rows As RowsCollection
            Get
                If TypeOf oGrid Is UltraGrid Then Return CType(oGrid, UltraGrid).Rows
                Return Nothing
            End Get
        End Property
        Public ReadOnly Property Override As New UltraGridOverride
        Public ReadOnly Property GroupByBox As New GroupByBox
        Public Property Appearance As New Appearance
        Public Property CaptionAppearance As New Appearance
        Public Property CaptionVisible As DefaultableBoolean
        Public Property BorderStyle As UIElementBorderStyle
        Public Property ScrollBounds As ScrollBounds
        Public Property ScrollStyle As ScrollStyle
        Public Property Scrollbars As Scrollbars
        Public Property TabNavigation As TabNavigation
        Public Property ViewStyle As ViewStyle
        Public Property MaxColScrollRegions As Integer
        Public Property MaxRowScrollRegions As Integer
        Public Property AutoFitStyle As AutoFitStyle
            Get
                Return eAutoFit
            End Get
            Set(ByVal value As AutoFitStyle)
                eAutoFit = value : Changed(False)
            End Set
        End Property
        Public Property ViewStyleBand As ViewStyleBand
            Get
                Return eViewStyleBand
            End Get
            Set(ByVal value As ViewStyleBand)
                eViewStyleBand = value : Changed(True)
            End Set
        End Property

        ''' <summary>Tells the grid to repaint (and to sort/group its rows again when bRows).</summary>
        Friend Sub Changed(ByVal bRows As Boolean)
            oGrid.OnLayoutChanged(bRows)
        End Sub
    End Class

    Public Class UltraGridOverride
        Public Property ActiveCellAppearance As New Appearance
        Public Property ActiveRowAppearance As New Appearance
        Public Property CardAreaAppearance As New Appearance
        Public Property CellAppearance As New Appearance
        Public Property GroupByRowAppearance As New Appearance
        Public Property HeaderAppearance As New Appearance
        Public Property RowAppearance As New Appearance
        Public Property TemplateAddRowAppearance As New Appearance
        Public Property AllowAddNew As AllowAddNew
        Public Property AllowColMoving As AllowColMoving
        Public Property AllowColSizing As AllowColSizing
        Public Property AllowColSwapping As AllowColSwapping
        Public Property AllowDelete As DefaultableBoolean
        Public Property AllowGroupBy As DefaultableBoolean
        Public Property AllowMultiCellOperations As AllowMultiCellOperation
        Public Property AllowUpdate As DefaultableBoolean
        Public Property BorderStyleCell As UIElementBorderStyle
        Public Property BorderStyleRow As UIElementBorderStyle
        Public Property CellClickAction As CellClickAction
        Public Property CellPadding As Integer
        Public Property HeaderClickAction As HeaderClickAction
        Public Property HeaderStyle As HeaderStyle
        Public Property RowSelectors As DefaultableBoolean
        Public Property RowSizing As RowSizing
        Public Property SelectTypeCell As SelectType
        Public Property SelectTypeCol As SelectType
        Public Property SelectTypeGroupByRow As SelectType
        Public Property SelectTypeRow As SelectType
        Public Property SummaryDisplayArea As SummaryDisplayAreas
        Public Property SummaryFooterCaptionVisible As DefaultableBoolean
        Public Property TipStyleCell As TipStyle
        Public Property WrapHeaderText As DefaultableBoolean
    End Class

    ''' <summary>The "drag a column here to group" box (designer settings only; never shown).</summary>
    Public Class GroupByBox
        Public Property Appearance As New Appearance
        Public Property BandLabelAppearance As New Appearance
        Public Property PromptAppearance As New Appearance
        Public Property BorderStyle As UIElementBorderStyle
        Public Property Hidden As Boolean
    End Class
#End Region

#Region "Bands and columns"
    Public Class BandsCollection
        Private ReadOnly oLayout As UltraGridLayout
        Private ReadOnly lBands As New List(Of UltraGridBand)

        Friend Sub New(ByVal oOwner As UltraGridLayout)
            oLayout = oOwner
        End Sub
        ''' <summary>Band 0 always exists (made empty when the designer gave none).</summary>
        Default Public ReadOnly Property Item(ByVal lIndex As Integer) As UltraGridBand
            Get
                If lIndex = 0 AndAlso lBands.Count = 0 Then Add(New UltraGridBand("Band 0", -1))
                Return lBands(lIndex)
            End Get
        End Property
        Public Sub Add(ByVal oBand As UltraGridBand)
            oBand.Layout = oLayout
            lBands.Add(oBand)
        End Sub
    End Class

    Public Class BandHeader
        Public Property Appearance As New Appearance
    End Class

    Public Class UltraGridBand
        Private bColHeadersVisible As Boolean = True

        ''' <summary>
        ''' Both arguments are dropped, so the band keeps no key and no parent band, unlike the
        ''' Infragistics band, which stores its key and links to the parent band given by the index.
        ''' </summary>
        Public Sub New(ByVal sKey As String, ByVal lParentIndex As Integer)
            Columns = New ColumnsCollection(Me)
            SortedColumns = New SortedColumnsCollection(Me)
        End Sub
        Friend Property Layout As UltraGridLayout
        Public ReadOnly Property Columns As ColumnsCollection
        Public ReadOnly Property SortedColumns As SortedColumnsCollection
        Public ReadOnly Property Summaries As New SummarySettingsCollection
        Public ReadOnly Property Header As New BandHeader
        Public Property ColHeaderLines As Integer = 1
        Public Property AutoPreviewMaxLines As Integer
        Public Property ColHeadersVisible As Boolean
            Get
                Return bColHeadersVisible
            End Get
            Set(ByVal value As Boolean)
                bColHeadersVisible = value : Changed(False)
            End Set
        End Property

        Friend Sub Changed(ByVal bRows As Boolean)
            If Layout IsNot Nothing Then Layout.Changed(bRows)
        End Sub
    End Class

    ''' <summary>What the grid's collections share: items by index, Count and For Each.</summary>
    Public MustInherit Class GridCollection(Of T)
        Implements IEnumerable(Of T)
        Friend ReadOnly lItems As New List(Of T)

        Default Public ReadOnly Property Item(ByVal lIndex As Integer) As T
            Get
                Return lItems(lIndex)
            End Get
        End Property
        Public ReadOnly Property Count As Integer
            Get
                Return lItems.Count
            End Get
        End Property
        Public Function GetEnumerator() As IEnumerator(Of T) Implements IEnumerable(Of T).GetEnumerator
            Return lItems.GetEnumerator
        End Function
        Private Function GetEnumerator1() As IEnumerator Implements IEnumerable.GetEnumerator
            Return lItems.GetEnumerator
        End Function
    End Class

    Public Class ColumnsCollection
        Inherits GridCollection(Of UltraGridColumn)
        Private ReadOnly oBand As UltraGridBand

        Friend Sub New(ByVal oOwner As UltraGridBand)
            oBand = oOwner
        End Sub
        Default Public Overloads ReadOnly Property Item(ByVal sKey As String) As UltraGridColumn
            Get
                Dim oCol As UltraGridColumn = Find(sKey)
                If oCol Is Nothing Then Throw New ArgumentException("Spalte '" & sKey & "' nicht gefunden.")
                Return oCol
            End Get
        End Property
        Friend Function Find(ByVal sKey As String) As UltraGridColumn
            Return lItems.Find(Function(c) String.Equals(c.Key, sKey, StringComparison.OrdinalIgnoreCase))
        End Function
        ''' <summary>Designer columns; their constructor sort settings become the band's sort.</summary>
        Public Sub AddRange(ByVal aColumns() As Object)
            Dim lSorted As New List(Of UltraGridColumn)
            For Each oCol As UltraGridColumn In aColumns
                oCol.Band = oBand
                lItems.Add(oCol)
                If oCol.lDesignSortIndex >= 0 AndAlso (oCol.eSort = SortIndicator.Ascending OrElse oCol.eSort = SortIndicator.Descending) Then lSorted.Add(oCol)
            Next
            For Each oCol As UltraGridColumn In lSorted.OrderBy(Function(c) c.lDesignSortIndex)
                oBand.SortedColumns.Add(oCol, oCol.eSort = SortIndicator.Descending, oCol.bGroupBy)
            Next
        End Sub
        ''' <summary>Makes the columns follow the bound data: same order, settings kept per key.</summary>
        Friend Sub SyncTo(ByVal aKeys As IList(Of String))
            Dim lNew As New List(Of UltraGridColumn)
            For Each sKey As String In aKeys
                Dim oCol As UltraGridColumn = Find(sKey)
                If oCol Is Nothing Then oCol = New UltraGridColumn(sKey) With {.Band = oBand}
                lNew.Add(oCol)
            Next
            For Each oCol As UltraGridColumn In lItems.ToArray
                If Not lNew.Contains(oCol) Then oBand.SortedColumns.Remove(oCol)
            Next
            lItems.Clear()
            lItems.AddRange(lNew)
        End Sub
    End Class

    Public Class ColumnHeader
        Private ReadOnly oColumn As UltraGridColumn
        Private sCaption As String
        Private lVisiblePosition As Integer = -1

        Friend Sub New(ByVal oOwner As UltraGridColumn)
            oColumn = oOwner
        End Sub
        ''' <summary>Header text; the column key when not set.</summary>
        Public Property Caption As String
            Get
                Return If(sCaption, oColumn.Key)
            End Get
            Set(ByVal value As String)
                sCaption = value : oColumn.Changed(False)
            End Set
        End Property
        Public Property VisiblePosition As Integer
            Get
                Return lVisiblePosition
            End Get
            Set(ByVal value As Integer)
                lVisiblePosition = value : oColumn.Changed(False)
            End Set
        End Property
        Public Property Appearance As New Appearance
        Public Property TextOrientation As TextOrientationInfo
    End Class

    Public Class UltraGridColumn
        Friend eSort As SortIndicator
        Friend bGroupBy As Boolean
        Friend lDesignSortIndex As Integer = -1
        Private lWidth As Integer, bHidden As Boolean, sFormat As String = ""
        Private oEditor As Object

        Public Sub New(ByVal sKey As String)
            Key = sKey
            Header = New ColumnHeader(Me)
        End Sub
        Public Sub New(ByVal sKey As String, ByVal lIndex As Integer)
            Me.New(sKey)
        End Sub
        ''' <summary>Designer form: sort position and direction, and whether the rows are grouped by it.</summary>
        Public Sub New(ByVal sKey As String, ByVal lIndex As Integer, ByVal oValueList As Object, ByVal lSortIndex As Integer,
                       ByVal eSortIndicator As SortIndicator, ByVal bIsGroupBy As Boolean)
            Me.New(sKey)
            lDesignSortIndex = lSortIndex
            eSort = eSortIndicator
            bGroupBy = bIsGroupBy
        End Sub

        Friend Property Key As String
        Public Property Band As UltraGridBand
        Public ReadOnly Property Header As ColumnHeader
        Public Property CellAppearance As New Appearance
        Public Property GroupByRowAppearance As New Appearance
        Public Property SortComparer As IComparer
        Public Property CellActivation As Activation
        Public Property CellClickAction As CellClickAction
        Public Property LockedWidth As Boolean
        Public Property AutoSizeMode As ColumnAutoSizeMode
        Public Property VertScrollBar As Boolean
        Public Property DataType As Type

        ''' <summary>Width in pixels (100 when not set).</summary>
        Public Property Width As Integer
            Get
                Return If(lWidth > 0, lWidth, 100)
            End Get
            Set(ByVal value As Integer)
                lWidth = value : Changed(False)
            End Set
        End Property
        Public Property Hidden As Boolean
            Get
                Return bHidden
            End Get
            Set(ByVal value As Boolean)
                bHidden = value : Changed(False)
            End Set
        End Property
        ''' <summary>.NET format string for the cell text (e.g. "0.00E+00").</summary>
        Public Property Format As String
            Get
                Return sFormat
            End Get
            Set(ByVal value As String)
                sFormat = If(value, "") : Changed(False)
            End Set
        End Property
        ''' <summary>Ascending/Descending sort the band by this column; None/Disabled take it out of the sort.</summary>
        Public Property SortIndicator As SortIndicator
            Get
                Return eSort
            End Get
            Set(ByVal value As SortIndicator)
                If Band Is Nothing Then eSort = value : Exit Property
                If value = SortIndicator.Ascending OrElse value = SortIndicator.Descending Then
                    Band.SortedColumns.Add(Me, value = SortIndicator.Descending, bGroupBy)
                Else
                    If Not bGroupBy Then Band.SortedColumns.Remove(Me)
                    eSort = value
                End If
            End Set
        End Property
        ''' <summary>A control-container editor whose EditingControl edits the cells of this column.</summary>
        Public Property EditorComponent As Object
            Get
                Return oEditor
            End Get
            Set(ByVal value As Object)
                oEditor = value
                Dim oCtl As Control = UltraGrid.GetEditingControl(value)
                If oCtl IsNot Nothing Then oCtl.Visible = False
            End Set
        End Property

        Friend Sub Changed(ByVal bRows As Boolean)
            If Band IsNot Nothing Then Band.Changed(bRows)
        End Sub
        Friend Function CanSort() As Boolean
            Return eSort <> SortIndicator.Disabled
        End Function
    End Class

    ''' <summary>The band's sort order; group-by columns come first.</summary>
    Public Class SortedColumnsCollection
        Inherits GridCollection(Of UltraGridColumn)
        Private ReadOnly oBand As UltraGridBand

        Friend Sub New(ByVal oOwner As UltraGridBand)
            oBand = oOwner
        End Sub
        ''' <summary>Sorts by the column (key or UltraGridColumn); bGroupBy also groups the rows by it.</summary>
        Public Function Add(ByVal oColumn As Object, ByVal bDescending As Boolean, Optional ByVal bGroupBy As Boolean = False) As UltraGridColumn
            Dim oCol As UltraGridColumn = TryCast(oColumn, UltraGridColumn)
            If oCol Is Nothing Then oCol = oBand.Columns(CStr(oColumn))
            lItems.Remove(oCol)
            oCol.eSort = If(bDescending, SortIndicator.Descending, SortIndicator.Ascending)
            oCol.bGroupBy = bGroupBy
            If bGroupBy Then
                lItems.Insert(lItems.FindAll(Function(c) c.bGroupBy).Count, oCol)
            Else
                lItems.Add(oCol)
            End If
            oBand.Changed(True)
            Return oCol
        End Function
        Friend Sub Remove(ByVal oCol As UltraGridColumn)
            If Not lItems.Remove(oCol) Then Exit Sub
            If oCol.CanSort Then oCol.eSort = SortIndicator.None
            oCol.bGroupBy = False
            oBand.Changed(True)
        End Sub
        Public Sub Clear()
            For Each oCol As UltraGridColumn In lItems
                If oCol.CanSort Then oCol.eSort = SortIndicator.None
                oCol.bGroupBy = False
            Next
            lItems.Clear()
            oBand.Changed(True)
        End Sub
        ''' <summary>Sorts (and groups) the rows again, e.g. after rows were added.</summary>
        Public Sub RefreshSort(ByVal bRegroup As Boolean)
            oBand.Changed(True)
        End Sub
    End Class
#End Region

#Region "Summaries"
    ''' <summary>The sum of a column (the one summary the program makes), shown in the footer under its position column.</summary>
    Public Class SummarySettings
        ''' <summary>
        ''' Only the source and position column keys are kept. The summary type, custom calculator
        ''' and band arguments are ignored, so every summary in this stub is a sum, unlike
        ''' Infragistics, which computes the kind that eType names, such as average, count, minimum
        ''' or maximum.
        ''' </summary>
        Public Sub New(ByVal sKey As String, ByVal eType As SummaryType, ByVal oCustomCalculator As Object,
                       ByVal sSourceColumn As String, ByVal lSourceIndex As Integer, ByVal bSourceInBand As Boolean,
                       ByVal sBandKey As String, ByVal lBandIndex As Integer, ByVal ePosition As SummaryPosition,
                       ByVal sPositionColumn As String, ByVal lPositionIndex As Integer, ByVal bPositionInBand As Boolean)
            SourceColumnKey = sSourceColumn
            SummaryPositionColumnKey = sPositionColumn
        End Sub
        Friend Property SourceColumnKey As String
        Friend Property SummaryPositionColumnKey As String
        Public Property DisplayFormat As String = "{0}"
        Public Property Appearance As New Appearance
        Public Property GroupBySummaryValueAppearance As New Appearance

        ''' <summary>The sum of the given values (DBNull and non-numbers are skipped).</summary>
        Friend Function Calculate(ByVal aValues As IEnumerable(Of Object)) As Double
            Dim rSum As Double = 0
            For Each oValue As Object In aValues
                If oValue IsNot Nothing AndAlso Not IsDBNull(oValue) AndAlso IsNumeric(oValue) Then rSum += CDbl(oValue)
            Next
            Return rSum
        End Function
    End Class

    Public Class SummarySettingsCollection
        Inherits GridCollection(Of SummarySettings)

        Public Sub AddRange(ByVal aItems() As SummarySettings)
            lItems.AddRange(aItems)
        End Sub
    End Class
#End Region

#Region "Event arguments"
    Public Class InitializeLayoutEventArgs
        Inherits EventArgs
        Public Sub New(ByVal oLayout As UltraGridLayout)
            Layout = oLayout
        End Sub
        Public ReadOnly Property Layout As UltraGridLayout
    End Class

    Public Class RowEventArgs
        Inherits EventArgs
        Public Sub New(ByVal oRow As UltraGridRow)
            Row = oRow
        End Sub
        Public ReadOnly Property Row As UltraGridRow
    End Class

    Public Class InitializeRowEventArgs
        Inherits RowEventArgs
        Public Sub New(ByVal oRow As UltraGridRow)
            MyBase.New(oRow)
        End Sub
    End Class

    Public Class DoubleClickRowEventArgs
        Inherits RowEventArgs
        Public Sub New(ByVal oRow As UltraGridRow)
            MyBase.New(oRow)
        End Sub
    End Class

    Public Class CellEventArgs
        Inherits EventArgs
        Public Sub New(ByVal oCell As UltraGridCell)
            Cell = oCell
        End Sub
        Public ReadOnly Property Cell As UltraGridCell
    End Class

    ''' <summary>Raised when the selected rows changed.</summary>
    Public Class AfterSelectChangeEventArgs
        Inherits EventArgs
    End Class
#End Region

End Namespace
