''' <summary>
''' Displays dtDictionary in grdDictionary with single-row selection and keeps the grid's first
''' three columns proportioned to its width. Load styles the grid, binds the data and then sizes the
''' columns; ResizeEnd repeats the sizing after each user resize.
''' </summary>
Public Class frmDictionary
#Region "Konstruktor"
    Public Sub New()
        InitializeComponent()
    End Sub
#End Region


#Region "Private Routinen"
    ''' <summary>
    ''' Gives band 0's first three columns 33%, 33% and 30% of the grid width, rounded by
    ''' Convert.ToInt32; a width of 600 gives 198, 198 and 180. Band 0 must have at least three
    ''' columns.
    ''' </summary>
    Private Sub ResizeColumns()
        Dim w As Integer
        Dim intWidth As Integer

        With grdDictionary.DisplayLayout.Bands(0)
            w = grdDictionary.Width
            intWidth = 0
            intWidth = Convert.ToInt32(w * 0.33)
            .Columns(0).Width = intWidth
            intWidth = Convert.ToInt32(w * 0.33)
            .Columns(1).Width = intWidth
            intWidth = Convert.ToInt32(w * 0.30)
            .Columns(2).Width = intWidth
        End With
    End Sub
#End Region


#Region "Ereignisse"
    '*******************************************************************************
    'Events
    '*******************************************************************************
    Private Sub frmDictionary_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Me.StartPosition = FormStartPosition.CenterParent

        With grdDictionary.DisplayLayout
            .BorderStyle = Infragistics.Win.UIElementBorderStyle.Rounded4
            .Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
            .Override.SelectTypeCell = Infragistics.Win.UltraWinGrid.SelectType.Single
            .Override.SelectTypeRow = Infragistics.Win.UltraWinGrid.SelectType.Single

            ' The last column takes up any width the percentages leave over.
            .AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ExtendLastColumn

            .GroupByBox.Hidden = True
        End With

        ' Binding comes before ResizeColumns so that band 0's columns exist when their widths are
        ' set.
        grdDictionary.DataSource = dtDictionary
        Call ResizeColumns()
    End Sub


    Private Sub frmDictionary_ResizeEnd(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.ResizeEnd
        Call ResizeColumns()
    End Sub
#End Region
End Class
