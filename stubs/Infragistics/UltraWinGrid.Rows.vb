' Stand-in for Infragistics.Win.UltraWinGrid rows and cells (Infragistics WinForms grid): row
' collections, data rows, group-by rows, cells and the selection. Written from how the program uses them.
Imports System.Collections
Imports System.Collections.Generic
Imports System.Data
Imports Infragistics.Win

Namespace Infragistics.Win.UltraWinGrid

    ''' <summary>Rows of one level: the grid's top rows (group rows when grouped) or a group's children.</summary>
    Public Class RowsCollection
        Implements IEnumerable
        Private ReadOnly oGrid As UltraGrid
        Friend lRows As New List(Of UltraGridRow)

        Friend Sub New(ByVal oOwner As UltraGrid)
            oGrid = oOwner
        End Sub
        Default Public ReadOnly Property Item(ByVal lIndex As Integer) As UltraGridRow
            Get
                oGrid.EnsureRows()
                Return lRows(lIndex)
            End Get
        End Property
        Public ReadOnly Property Count As Integer
            Get
                oGrid.EnsureRows()
                Return lRows.Count
            End Get
        End Property
        Public Function GetEnumerator() As RowEnumerator
            oGrid.EnsureRows()
            Return New RowEnumerator(lRows.ToArray)
        End Function
        Private Function GetEnumerator1() As IEnumerator Implements IEnumerable.GetEnumerator
            Return GetEnumerator()
        End Function
        ''' <summary>RefreshDisplay (the one action the program asks for) repaints.</summary>
        Public Sub Refresh(ByVal eAction As RefreshRow)
            ' The action argument is ignored in this stub, so every call only repaints. In
            ' Infragistics, RefreshRow.FireInitializeRow raises InitializeRow for the rows and
            ' RefreshRow.ReloadData reloads them from the data source.
            oGrid.Invalidate()
        End Sub
    End Class

    ''' <summary>Walks a snapshot of a RowsCollection.</summary>
    Public Class RowEnumerator
        Implements IEnumerator
        Private ReadOnly aRows() As UltraGridRow
        Private lPos As Integer = -1

        Friend Sub New(ByVal aItems() As UltraGridRow)
            aRows = aItems
        End Sub
        Public ReadOnly Property Current As UltraGridRow
            Get
                Return aRows(lPos)
            End Get
        End Property
        Private ReadOnly Property Current1 As Object Implements IEnumerator.Current
            Get
                Return aRows(lPos)
            End Get
        End Property
        Public Function MoveNext() As Boolean Implements IEnumerator.MoveNext
            lPos += 1
            Return lPos < aRows.Length
        End Function
        Public Sub Reset() Implements IEnumerator.Reset
            lPos = -1
        End Sub
    End Class

    ''' <summary>A data row (one DataRow of the bound table), or a group-by row (UltraGridGroupByRow).</summary>
    Public Class UltraGridRow
        Friend ReadOnly oGrid As UltraGrid
        Friend ReadOnly oDataRow As DataRow
        Friend oView As DataRowView
        Friend oParent As UltraGridGroupByRow
        Friend bInitialized As Boolean
        Friend oAppearance As Appearance
        Private oCells As CellsCollection
        Protected sDescription As String = ""

        Friend Sub New(ByVal oOwner As UltraGrid, ByVal oRow As DataRow)
            oGrid = oOwner
            oDataRow = oRow
        End Sub

        Friend ReadOnly Property Band As UltraGridBand
            Get
                Return oGrid.DisplayLayout.Bands(0)
            End Get
        End Property
        ''' <summary>The bound DataRowView.</summary>
        Public ReadOnly Property ListObject As Object
            Get
                Return oView
            End Get
        End Property
        Public Overridable ReadOnly Property IsGroupByRow As Boolean
            Get
                Return False
            End Get
        End Property
        ''' <summary>Group rows: the shown group text (the group value until set).</summary>
        Public Overridable Property Description As String
            Get
                Return sDescription
            End Get
            Set(ByVal value As String)
                sDescription = value
                oGrid.Invalidate()
            End Set
        End Property
        ''' <summary>
        ''' For a data row this stub always reports True and drops any value set. In Infragistics
        ''' the property keeps the row's own expanded state, and setting it shows or hides the row's
        ''' child rows.
        ''' </summary>
        Public Overridable Property Expanded As Boolean
            Get
                Return True
            End Get
            Set(ByVal value As Boolean)
            End Set
        End Property
        Public ReadOnly Property Cells As CellsCollection
            Get
                If oCells Is Nothing AndAlso Not IsGroupByRow Then oCells = New CellsCollection(Me)
                Return oCells
            End Get
        End Property
        Public ReadOnly Property Appearance As Appearance
            Get
                Return oGrid.OwnAppearance(oAppearance)
            End Get
        End Property
        Public Property Selected As Boolean
            Get
                Return oGrid.Selected.Rows.lItems.Contains(Me)
            End Get
            Set(ByVal value As Boolean)
                oGrid.SetRowSelected(Me, value, True)
            End Set
        End Property

        Public Function GetCellValue(ByVal oColumn As UltraGridColumn) As Object
            If oDataRow Is Nothing OrElse oDataRow.RowState = DataRowState.Deleted OrElse oDataRow.RowState = DataRowState.Detached Then Return DBNull.Value
            If Not oDataRow.Table.Columns.Contains(oColumn.Key) Then Return DBNull.Value
            Return oDataRow(oColumn.Key)
        End Function
        ''' <summary>Makes this the active row (raises AfterRowActivate).</summary>
        Public Function Activate() As Boolean
            oGrid.ActiveRow = Me
            Return oGrid.ActiveRow Is Me
        End Function
    End Class

    ''' <summary>A row standing for all rows with one value of a group-by column; Rows are its children.</summary>
    Public Class UltraGridGroupByRow
        Inherits UltraGridRow
        Private bExpanded As Boolean

        Friend Sub New(ByVal oOwner As UltraGrid, ByVal oColumn As UltraGridColumn, ByVal oGroupValue As Object)
            MyBase.New(oOwner, Nothing)
            Column = oColumn
            Value = oGroupValue
            sDescription = If(IsDBNull(oGroupValue) OrElse oGroupValue Is Nothing, "", oGroupValue.ToString)
            Rows = New RowsCollection(oOwner)
        End Sub
        Friend ReadOnly Property Column As UltraGridColumn
        ''' <summary>The raw group value (e.g. "aPhysik").</summary>
        Public ReadOnly Property Value As Object
        Public ReadOnly Property Rows As RowsCollection
        Public Overrides ReadOnly Property IsGroupByRow As Boolean
            Get
                Return True
            End Get
        End Property
        ''' <summary>Shows or hides the children; a change raises AfterRowExpanded / AfterRowCollapsed.</summary>
        Public Overrides Property Expanded As Boolean
            Get
                Return bExpanded
            End Get
            Set(ByVal value As Boolean)
                If value = bExpanded Then Exit Property
                bExpanded = value
                oGrid.OnRowExpandedChanged(Me)
            End Set
        End Property
    End Class

    Public Class UltraGridCell
        Friend oAppearance As Appearance

        Friend Sub New(ByVal oOwner As UltraGridRow, ByVal oCol As UltraGridColumn)
            Row = oOwner
            Column = oCol
        End Sub
        Public ReadOnly Property Row As UltraGridRow
        Friend ReadOnly Property Column As UltraGridColumn
        ''' <summary>The values offered for this cell (a drop-down list).</summary>
        Public Property ValueList As IValueList

        ''' <summary>The cell's data; setting it writes the bound DataRow.</summary>
        Public Property Value As Object
            Get
                Return Row.GetCellValue(Column)
            End Get
            Set(ByVal value As Object)
                Row.oDataRow(Column.Key) = If(value, DBNull.Value)
            End Set
        End Property
        Public ReadOnly Property Appearance As Appearance
            Get
                Return Row.oGrid.OwnAppearance(oAppearance)
            End Get
        End Property
    End Class

    Public Class CellsCollection
        Private ReadOnly oRow As UltraGridRow
        Private ReadOnly dicCells As New Dictionary(Of UltraGridColumn, UltraGridCell)

        Friend Sub New(ByVal oOwner As UltraGridRow)
            oRow = oOwner
        End Sub
        Default Public ReadOnly Property Item(ByVal lIndex As Integer) As UltraGridCell
            Get
                Return Item(oRow.Band.Columns(lIndex))
            End Get
        End Property
        Default Public ReadOnly Property Item(ByVal sKey As String) As UltraGridCell
            Get
                Return Item(oRow.Band.Columns(sKey))
            End Get
        End Property
        Default Public ReadOnly Property Item(ByVal oColumn As UltraGridColumn) As UltraGridCell
            Get
                Dim oCell As UltraGridCell = Nothing
                If Not dicCells.TryGetValue(oColumn, oCell) Then
                    oCell = New UltraGridCell(oRow, oColumn)
                    dicCells(oColumn) = oCell
                End If
                Return oCell
            End Get
        End Property
        Friend Function GetIfSet(ByVal oColumn As UltraGridColumn) As UltraGridCell
            Dim oCell As UltraGridCell = Nothing
            dicCells.TryGetValue(oColumn, oCell)
            Return oCell
        End Function
    End Class

    ''' <summary>Grid.Selected: the selected rows.</summary>
    Public Class GridSelected
        Friend Sub New(ByVal oGrid As UltraGrid)
            Rows = New SelectedRowsCollection(oGrid)
        End Sub
        Public ReadOnly Property Rows As SelectedRowsCollection
    End Class

    Public Class SelectedRowsCollection
        Inherits GridCollection(Of UltraGridRow)
        Private ReadOnly oGrid As UltraGrid

        Friend Sub New(ByVal oOwner As UltraGrid)
            oGrid = oOwner
        End Sub
        ''' <summary>Adds a row to the selection (keeps the others); raises AfterSelectChange.</summary>
        Public Sub Add(ByVal oRow As UltraGridRow)
            oGrid.SetRowSelected(oRow, True, False)
        End Sub
        ''' <summary>Unselects all rows; raises AfterSelectChange when something was selected.</summary>
        Public Sub Clear()
            If lItems.Count = 0 Then Exit Sub
            lItems.Clear()
            oGrid.OnSelectionChanged()
        End Sub
    End Class

End Namespace
