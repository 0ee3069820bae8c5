<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSearch
    Inherits System.Windows.Forms.Form

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridBand2 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("Band 0", -1)
        Dim UltraGridColumn1 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Nuklid", -1, Nothing, 0, Infragistics.Win.UltraWinGrid.SortIndicator.Ascending, False)
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridColumn6 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Energie")
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridColumn7 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Prozent")
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridColumn3 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("HWZ")
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance24 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance21 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance162 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ValueListItem9 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem10 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim Appearance23 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance104 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ValueListItem13 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem14 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem15 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem16 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem17 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim Appearance163 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ValueListItem18 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem19 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem26 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim Appearance26 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance165 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance166 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance164 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ValueListItem22 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem23 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim Appearance2112 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ValueListItem3 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem4 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem5 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem6 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem7 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim Appearance2311 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance2312 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance2313 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ValueListItem1 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem2 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmSearch))
        Me.grdResults = New Infragistics.Win.UltraWinGrid.UltraGrid
        Me.UltraGroupBox1 = New Infragistics.Win.Misc.UltraGroupBox
        Me.txtEVon = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.optE = New Infragistics.Win.UltraWinEditors.UltraOptionSet
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.zLabel21 = New System.Windows.Forms.Label
        Me.txtEBis = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.lblFound = New System.Windows.Forms.Label
        Me.cmbHVon = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.optArt = New Infragistics.Win.UltraWinEditors.UltraOptionSet
        Me.zLabel6 = New System.Windows.Forms.Label
        Me.zUltraGroupBox2 = New Infragistics.Win.Misc.UltraGroupBox
        Me.btnRefresh = New System.Windows.Forms.Button
        Me.UltraGroupBox2 = New Infragistics.Win.Misc.UltraGroupBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.txtWVon = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.Label1 = New System.Windows.Forms.Label
        Me.txtWBis = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.optW = New Infragistics.Win.UltraWinEditors.UltraOptionSet
        Me.UltraGroupBox3 = New Infragistics.Win.Misc.UltraGroupBox
        Me.cmbHBis = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.txtHVon = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.Label6 = New System.Windows.Forms.Label
        Me.txtHBis = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.optH = New Infragistics.Win.UltraWinEditors.UltraOptionSet
        Me.btnExcel = New System.Windows.Forms.Button
        CType(Me.grdResults, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraGroupBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox1.SuspendLayout()
        CType(Me.txtEVon, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optE, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtEBis, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbHVon, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optArt, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.zUltraGroupBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.zUltraGroupBox2.SuspendLayout()
        CType(Me.UltraGroupBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox2.SuspendLayout()
        CType(Me.txtWVon, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtWBis, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optW, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraGroupBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox3.SuspendLayout()
        CType(Me.cmbHBis, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtHVon, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtHBis, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optH, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'grdResults
        '
        Appearance6.BackColor = System.Drawing.SystemColors.Window
        Appearance6.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Appearance6.FontData.SizeInPoints = 10.0!
        Appearance6.TextVAlignAsString = "Middle"
        Me.grdResults.DisplayLayout.Appearance = Appearance6
        UltraGridColumn1.AutoSizeMode = Infragistics.Win.UltraWinGrid.ColumnAutoSizeMode.None
        Appearance7.FontData.SizeInPoints = 10.0!
        UltraGridColumn1.CellAppearance = Appearance7
        Appearance14.TextHAlignAsString = "Center"
        UltraGridColumn1.Header.Appearance = Appearance14
        UltraGridColumn1.Header.VisiblePosition = 0
        UltraGridColumn1.Width = 70
        Appearance15.TextHAlignAsString = "Right"
        UltraGridColumn6.CellAppearance = Appearance15
        Appearance16.TextHAlignAsString = "Center"
        UltraGridColumn6.Header.Appearance = Appearance16
        UltraGridColumn6.Header.Caption = "E (MeV)"
        UltraGridColumn6.Header.VisiblePosition = 1
        UltraGridColumn6.Width = 110
        Appearance17.FontData.SizeInPoints = 10.0!
        Appearance17.TextHAlignAsString = "Right"
        UltraGridColumn7.CellAppearance = Appearance17
        Appearance18.TextHAlignAsString = "Center"
        UltraGridColumn7.Header.Appearance = Appearance18
        UltraGridColumn7.Header.Caption = "Emission (%)"
        UltraGridColumn7.Header.VisiblePosition = 2
        UltraGridColumn7.Width = 110
        Appearance12.TextHAlignAsString = "Right"
        UltraGridColumn3.CellAppearance = Appearance12
        Appearance13.TextHAlignAsString = "Center"
        UltraGridColumn3.Header.Appearance = Appearance13
        UltraGridColumn3.Header.Caption = "Halbwertszeit"
        UltraGridColumn3.Header.VisiblePosition = 3
        UltraGridColumn3.Width = 110
        UltraGridBand2.Columns.AddRange(New Object() {UltraGridColumn1, UltraGridColumn6, UltraGridColumn7, UltraGridColumn3})
        Appearance8.FontData.SizeInPoints = 10.0!
        UltraGridBand2.Header.Appearance = Appearance8
        Me.grdResults.DisplayLayout.BandsSerializer.Add(UltraGridBand2)
        Me.grdResults.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Rounded1Etched
        Appearance2.FontData.SizeInPoints = 10.0!
        Me.grdResults.DisplayLayout.CaptionAppearance = Appearance2
        Me.grdResults.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance1.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance1.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance1.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance1.BorderColor = System.Drawing.SystemColors.Window
        Me.grdResults.DisplayLayout.GroupByBox.Appearance = Appearance1
        Appearance3.ForeColor = System.Drawing.SystemColors.GrayText
        Me.grdResults.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance3
        Me.grdResults.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.grdResults.DisplayLayout.GroupByBox.Hidden = True
        Appearance4.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance4.BackColor2 = System.Drawing.SystemColors.Control
        Appearance4.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance4.ForeColor = System.Drawing.SystemColors.GrayText
        Me.grdResults.DisplayLayout.GroupByBox.PromptAppearance = Appearance4
        Me.grdResults.DisplayLayout.MaxColScrollRegions = 1
        Me.grdResults.DisplayLayout.MaxRowScrollRegions = 1
        Appearance5.BackColor = System.Drawing.SystemColors.Window
        Appearance5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.grdResults.DisplayLayout.Override.ActiveCellAppearance = Appearance5
        Appearance9.BackColor = System.Drawing.SystemColors.Highlight
        Appearance9.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.grdResults.DisplayLayout.Override.ActiveRowAppearance = Appearance9
        Me.grdResults.DisplayLayout.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.No
        Me.grdResults.DisplayLayout.Override.AllowColSwapping = Infragistics.Win.UltraWinGrid.AllowColSwapping.NotAllowed
        Me.grdResults.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.[False]
        Me.grdResults.DisplayLayout.Override.AllowGroupBy = Infragistics.Win.DefaultableBoolean.[True]
        Me.grdResults.DisplayLayout.Override.AllowMultiCellOperations = Infragistics.Win.UltraWinGrid.AllowMultiCellOperation.Copy
        Me.grdResults.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.[False]
        Me.grdResults.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.grdResults.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance11.BackColor = System.Drawing.SystemColors.Window
        Me.grdResults.DisplayLayout.Override.CardAreaAppearance = Appearance11
        Appearance19.BorderColor = System.Drawing.Color.Silver
        Appearance19.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.grdResults.DisplayLayout.Override.CellAppearance = Appearance19
        Me.grdResults.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        Me.grdResults.DisplayLayout.Override.CellPadding = 0
        Appearance10.BackColor = System.Drawing.SystemColors.Control
        Appearance10.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance10.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance10.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance10.BorderColor = System.Drawing.SystemColors.Window
        Me.grdResults.DisplayLayout.Override.GroupByRowAppearance = Appearance10
        Appearance20.TextHAlignAsString = "Left"
        Me.grdResults.DisplayLayout.Override.HeaderAppearance = Appearance20
        Me.grdResults.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.grdResults.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance22.BackColor = System.Drawing.SystemColors.Window
        Appearance22.BorderColor = System.Drawing.Color.Silver
        Me.grdResults.DisplayLayout.Override.RowAppearance = Appearance22
        Me.grdResults.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Me.grdResults.DisplayLayout.Override.RowSizing = Infragistics.Win.UltraWinGrid.RowSizing.AutoFixed
        Me.grdResults.DisplayLayout.Override.SelectTypeCell = Infragistics.Win.UltraWinGrid.SelectType.None
        Me.grdResults.DisplayLayout.Override.SelectTypeCol = Infragistics.Win.UltraWinGrid.SelectType.None
        Me.grdResults.DisplayLayout.Override.SelectTypeGroupByRow = Infragistics.Win.UltraWinGrid.SelectType.None
        Me.grdResults.DisplayLayout.Override.SelectTypeRow = Infragistics.Win.UltraWinGrid.SelectType.Extended
        Appearance24.BackColor = System.Drawing.SystemColors.ControlLight
        Me.grdResults.DisplayLayout.Override.TemplateAddRowAppearance = Appearance24
        Me.grdResults.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.grdResults.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.grdResults.DisplayLayout.TabNavigation = Infragistics.Win.UltraWinGrid.TabNavigation.NextControlOnLastCell
        Me.grdResults.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.grdResults.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grdResults.Location = New System.Drawing.Point(412, 22)
        Me.grdResults.Name = "grdResults"
        Me.grdResults.Size = New System.Drawing.Size(423, 354)
        Me.grdResults.TabIndex = 46
        Me.grdResults.Text = "UltraGrid1"
        '
        'UltraGroupBox1
        '
        Me.UltraGroupBox1.Controls.Add(Me.txtEVon)
        Me.UltraGroupBox1.Controls.Add(Me.optE)
        Me.UltraGroupBox1.Controls.Add(Me.Label3)
        Me.UltraGroupBox1.Controls.Add(Me.Label2)
        Me.UltraGroupBox1.Controls.Add(Me.zLabel21)
        Me.UltraGroupBox1.Controls.Add(Me.txtEBis)
        Me.UltraGroupBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraGroupBox1.Location = New System.Drawing.Point(14, 67)
        Me.UltraGroupBox1.Name = "UltraGroupBox1"
        Me.UltraGroupBox1.Size = New System.Drawing.Size(383, 82)
        Me.UltraGroupBox1.TabIndex = 0
        Me.UltraGroupBox1.Text = "Energie"
        '
        'txtEVon
        '
        Appearance21.TextHAlignAsString = "Center"
        Me.txtEVon.Appearance = Appearance21
        Me.txtEVon.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtEVon.Location = New System.Drawing.Point(65, 49)
        Me.txtEVon.MaxLength = 8
        Me.txtEVon.Name = "txtEVon"
        Me.txtEVon.Nullable = False
        Me.txtEVon.Size = New System.Drawing.Size(92, 24)
        Me.txtEVon.TabIndex = 5
        Me.txtEVon.Text = "0,000"
        Me.txtEVon.WordWrap = False
        '
        'optE
        '
        Me.optE.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.optE.CheckedIndex = 0
        Appearance162.FontData.SizeInPoints = 10.0!
        Appearance162.TextHAlignAsString = "Left"
        Me.optE.ItemAppearance = Appearance162
        ValueListItem9.CheckState = System.Windows.Forms.CheckState.Checked
        ValueListItem9.DataValue = "Default Item"
        ValueListItem9.DisplayText = "unbegrenzt"
        ValueListItem10.DataValue = "ValueListItem1"
        ValueListItem10.DisplayText = "von"
        Me.optE.Items.AddRange(New Infragistics.Win.ValueListItem() {ValueListItem9, ValueListItem10})
        Me.optE.ItemSpacingVertical = 10
        Me.optE.Location = New System.Drawing.Point(14, 22)
        Me.optE.Name = "optE"
        Me.optE.Size = New System.Drawing.Size(104, 54)
        Me.optE.TabIndex = 54
        Me.optE.Text = "unbegrenzt"
        Me.optE.TextIndentation = 3
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.Location = New System.Drawing.Point(338, 53)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(39, 16)
        Me.Label3.TabIndex = 53
        Me.Label3.Text = "MeV"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(163, 53)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(39, 16)
        Me.Label2.TabIndex = 52
        Me.Label2.Text = "MeV"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'zLabel21
        '
        Me.zLabel21.AutoSize = True
        Me.zLabel21.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.zLabel21.ForeColor = System.Drawing.Color.Black
        Me.zLabel21.Location = New System.Drawing.Point(206, 53)
        Me.zLabel21.Name = "zLabel21"
        Me.zLabel21.Size = New System.Drawing.Size(29, 16)
        Me.zLabel21.TabIndex = 10
        Me.zLabel21.Text = "bis"
        Me.zLabel21.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtEBis
        '
        Appearance23.TextHAlignAsString = "Center"
        Me.txtEBis.Appearance = Appearance23
        Me.txtEBis.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtEBis.Location = New System.Drawing.Point(240, 49)
        Me.txtEBis.MaxLength = 8
        Me.txtEBis.Name = "txtEBis"
        Me.txtEBis.Nullable = False
        Me.txtEBis.Size = New System.Drawing.Size(92, 24)
        Me.txtEBis.TabIndex = 8
        Me.txtEBis.Text = "0,000"
        Me.txtEBis.WordWrap = False
        '
        'lblFound
        '
        Me.lblFound.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFound.ForeColor = System.Drawing.Color.Black
        Me.lblFound.Location = New System.Drawing.Point(129, 351)
        Me.lblFound.Name = "lblFound"
        Me.lblFound.Size = New System.Drawing.Size(144, 16)
        Me.lblFound.TabIndex = 47
        Me.lblFound.Text = "gefunden: "
        Me.lblFound.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmbHVon
        '
        Me.cmbHVon.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.cmbHVon.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Appearance104.TextHAlignAsString = "Center"
        Appearance104.TextVAlignAsString = "Middle"
        Me.cmbHVon.ItemAppearance = Appearance104
        ValueListItem13.DataValue = "ValueListItem0"
        ValueListItem13.DisplayText = "s"
        ValueListItem14.DataValue = "ValueListItem1"
        ValueListItem14.DisplayText = "m"
        ValueListItem15.DataValue = "ValueListItem2"
        ValueListItem15.DisplayText = "h"
        ValueListItem16.DataValue = "ValueListItem3"
        ValueListItem16.DisplayText = "d"
        ValueListItem17.DataValue = "ValueListItem4"
        ValueListItem17.DisplayText = "y"
        Me.cmbHVon.Items.AddRange(New Infragistics.Win.ValueListItem() {ValueListItem13, ValueListItem14, ValueListItem15, ValueListItem16, ValueListItem17})
        Me.cmbHVon.Location = New System.Drawing.Point(163, 50)
        Me.cmbHVon.Name = "cmbHVon"
        Me.cmbHVon.Size = New System.Drawing.Size(36, 24)
        Me.cmbHVon.TabIndex = 44
        '
        'optArt
        '
        Me.optArt.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.optArt.CheckedIndex = 2
        Appearance163.FontData.SizeInPoints = 10.0!
        Appearance163.TextHAlignAsString = "Left"
        Me.optArt.ItemAppearance = Appearance163
        ValueListItem18.DataValue = "Default Item"
        ValueListItem18.DisplayText = "Alpha "
        ValueListItem19.DataValue = "ValueListItem1"
        ValueListItem19.DisplayText = "Beta "
        ValueListItem26.CheckState = System.Windows.Forms.CheckState.Checked
        ValueListItem26.DataValue = "ValueListItem2"
        ValueListItem26.DisplayText = "Gamma "
        Me.optArt.Items.AddRange(New Infragistics.Win.ValueListItem() {ValueListItem18, ValueListItem19, ValueListItem26})
        Me.optArt.ItemSpacingHorizontal = 30
        Me.optArt.Location = New System.Drawing.Point(14, 22)
        Me.optArt.Name = "optArt"
        Me.optArt.Size = New System.Drawing.Size(318, 21)
        Me.optArt.TabIndex = 1
        Me.optArt.Text = "Gamma "
        Me.optArt.TextIndentation = 3
        '
        'zLabel6
        '
        Me.zLabel6.AutoSize = True
        Me.zLabel6.BackColor = System.Drawing.Color.Transparent
        Me.zLabel6.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.zLabel6.Location = New System.Drawing.Point(-53, 218)
        Me.zLabel6.Name = "zLabel6"
        Me.zLabel6.Size = New System.Drawing.Size(40, 17)
        Me.zLabel6.TabIndex = 67
        Me.zLabel6.Text = "Jahr"
        Me.zLabel6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'zUltraGroupBox2
        '
        Me.zUltraGroupBox2.Controls.Add(Me.optArt)
        Appearance26.FontData.BoldAsString = "True"
        Appearance26.FontData.SizeInPoints = 10.0!
        Me.zUltraGroupBox2.HeaderAppearance = Appearance26
        Me.zUltraGroupBox2.Location = New System.Drawing.Point(14, 12)
        Me.zUltraGroupBox2.Name = "zUltraGroupBox2"
        Me.zUltraGroupBox2.Size = New System.Drawing.Size(383, 49)
        Me.zUltraGroupBox2.TabIndex = 43
        Me.zUltraGroupBox2.Text = "Zerfallsart"
        '
        'btnRefresh
        '
        Me.btnRefresh.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnRefresh.Location = New System.Drawing.Point(14, 344)
        Me.btnRefresh.Name = "btnRefresh"
        Me.btnRefresh.Size = New System.Drawing.Size(100, 30)
        Me.btnRefresh.TabIndex = 52
        Me.btnRefresh.Text = "S&uchen"
        Me.btnRefresh.UseVisualStyleBackColor = True
        '
        'UltraGroupBox2
        '
        Me.UltraGroupBox2.Controls.Add(Me.Label4)
        Me.UltraGroupBox2.Controls.Add(Me.Label5)
        Me.UltraGroupBox2.Controls.Add(Me.txtWVon)
        Me.UltraGroupBox2.Controls.Add(Me.Label1)
        Me.UltraGroupBox2.Controls.Add(Me.txtWBis)
        Me.UltraGroupBox2.Controls.Add(Me.optW)
        Me.UltraGroupBox2.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraGroupBox2.Location = New System.Drawing.Point(14, 155)
        Me.UltraGroupBox2.Name = "UltraGroupBox2"
        Me.UltraGroupBox2.Size = New System.Drawing.Size(383, 82)
        Me.UltraGroupBox2.TabIndex = 68
        Me.UltraGroupBox2.Text = "Emission"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Black
        Me.Label4.Location = New System.Drawing.Point(338, 53)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(21, 16)
        Me.Label4.TabIndex = 55
        Me.Label4.Text = "%"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Black
        Me.Label5.Location = New System.Drawing.Point(163, 53)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(21, 16)
        Me.Label5.TabIndex = 54
        Me.Label5.Text = "%"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtWVon
        '
        Appearance165.TextHAlignAsString = "Center"
        Me.txtWVon.Appearance = Appearance165
        Me.txtWVon.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtWVon.Location = New System.Drawing.Point(65, 49)
        Me.txtWVon.MaxLength = 8
        Me.txtWVon.Name = "txtWVon"
        Me.txtWVon.Nullable = False
        Me.txtWVon.Size = New System.Drawing.Size(92, 24)
        Me.txtWVon.TabIndex = 11
        Me.txtWVon.Text = "0,000"
        Me.txtWVon.WordWrap = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(206, 53)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(29, 16)
        Me.Label1.TabIndex = 13
        Me.Label1.Text = "bis"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtWBis
        '
        Appearance166.TextHAlignAsString = "Center"
        Me.txtWBis.Appearance = Appearance166
        Me.txtWBis.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtWBis.Location = New System.Drawing.Point(240, 49)
        Me.txtWBis.MaxLength = 8
        Me.txtWBis.Name = "txtWBis"
        Me.txtWBis.Nullable = False
        Me.txtWBis.Size = New System.Drawing.Size(92, 24)
        Me.txtWBis.TabIndex = 12
        Me.txtWBis.Text = "0,000"
        Me.txtWBis.WordWrap = False
        '
        'optW
        '
        Me.optW.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.optW.CheckedIndex = 0
        Appearance164.FontData.SizeInPoints = 10.0!
        Appearance164.TextHAlignAsString = "Left"
        Me.optW.ItemAppearance = Appearance164
        ValueListItem22.CheckState = System.Windows.Forms.CheckState.Checked
        ValueListItem22.DataValue = "Default Item"
        ValueListItem22.DisplayText = "unbegrenzt"
        ValueListItem23.DataValue = "ValueListItem1"
        ValueListItem23.DisplayText = "von"
        Me.optW.Items.AddRange(New Infragistics.Win.ValueListItem() {ValueListItem22, ValueListItem23})
        Me.optW.ItemSpacingVertical = 10
        Me.optW.Location = New System.Drawing.Point(14, 22)
        Me.optW.Name = "optW"
        Me.optW.Size = New System.Drawing.Size(104, 54)
        Me.optW.TabIndex = 2
        Me.optW.Text = "unbegrenzt"
        Me.optW.TextIndentation = 3
        '
        'UltraGroupBox3
        '
        Me.UltraGroupBox3.Controls.Add(Me.cmbHBis)
        Me.UltraGroupBox3.Controls.Add(Me.txtHVon)
        Me.UltraGroupBox3.Controls.Add(Me.Label6)
        Me.UltraGroupBox3.Controls.Add(Me.txtHBis)
        Me.UltraGroupBox3.Controls.Add(Me.optH)
        Me.UltraGroupBox3.Controls.Add(Me.cmbHVon)
        Me.UltraGroupBox3.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraGroupBox3.Location = New System.Drawing.Point(14, 243)
        Me.UltraGroupBox3.Name = "UltraGroupBox3"
        Me.UltraGroupBox3.Size = New System.Drawing.Size(383, 82)
        Me.UltraGroupBox3.TabIndex = 69
        Me.UltraGroupBox3.Text = "Halbwertszeit"
        '
        'cmbHBis
        '
        Me.cmbHBis.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.cmbHBis.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Appearance2112.TextHAlignAsString = "Center"
        Appearance2112.TextVAlignAsString = "Middle"
        Me.cmbHBis.ItemAppearance = Appearance2112
        ValueListItem3.DataValue = "ValueListItem0"
        ValueListItem3.DisplayText = "s"
        ValueListItem4.DataValue = "ValueListItem1"
        ValueListItem4.DisplayText = "m"
        ValueListItem5.DataValue = "ValueListItem2"
        ValueListItem5.DisplayText = "h"
        ValueListItem6.DataValue = "ValueListItem3"
        ValueListItem6.DisplayText = "d"
        ValueListItem7.DataValue = "ValueListItem4"
        ValueListItem7.DisplayText = "y"
        Me.cmbHBis.Items.AddRange(New Infragistics.Win.ValueListItem() {ValueListItem3, ValueListItem4, ValueListItem5, ValueListItem6, ValueListItem7})
        Me.cmbHBis.Location = New System.Drawing.Point(338, 50)
        Me.cmbHBis.Name = "cmbHBis"
        Me.cmbHBis.Size = New System.Drawing.Size(36, 24)
        Me.cmbHBis.TabIndex = 49
        '
        'txtHVon
        '
        Appearance2311.TextHAlignAsString = "Center"
        Me.txtHVon.Appearance = Appearance2311
        Me.txtHVon.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtHVon.Location = New System.Drawing.Point(65, 50)
        Me.txtHVon.MaxLength = 8
        Me.txtHVon.Name = "txtHVon"
        Me.txtHVon.Nullable = False
        Me.txtHVon.Size = New System.Drawing.Size(92, 24)
        Me.txtHVon.TabIndex = 46
        Me.txtHVon.Text = "0,000"
        Me.txtHVon.WordWrap = False
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.Black
        Me.Label6.Location = New System.Drawing.Point(206, 54)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(29, 16)
        Me.Label6.TabIndex = 48
        Me.Label6.Text = "bis"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtHBis
        '
        Appearance2312.TextHAlignAsString = "Center"
        Me.txtHBis.Appearance = Appearance2312
        Me.txtHBis.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtHBis.Location = New System.Drawing.Point(240, 50)
        Me.txtHBis.MaxLength = 8
        Me.txtHBis.Name = "txtHBis"
        Me.txtHBis.Nullable = False
        Me.txtHBis.Size = New System.Drawing.Size(92, 24)
        Me.txtHBis.TabIndex = 47
        Me.txtHBis.Text = "0,000"
        Me.txtHBis.WordWrap = False
        '
        'optH
        '
        Me.optH.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.optH.CheckedIndex = 0
        Appearance2313.FontData.SizeInPoints = 10.0!
        Appearance2313.TextHAlignAsString = "Left"
        Me.optH.ItemAppearance = Appearance2313
        ValueListItem1.CheckState = System.Windows.Forms.CheckState.Checked
        ValueListItem1.DataValue = "Default Item"
        ValueListItem1.DisplayText = "unbegrenzt"
        ValueListItem2.DataValue = "ValueListItem1"
        ValueListItem2.DisplayText = "von"
        Me.optH.Items.AddRange(New Infragistics.Win.ValueListItem() {ValueListItem1, ValueListItem2})
        Me.optH.ItemSpacingVertical = 10
        Me.optH.Location = New System.Drawing.Point(14, 22)
        Me.optH.Name = "optH"
        Me.optH.Size = New System.Drawing.Size(104, 54)
        Me.optH.TabIndex = 45
        Me.optH.Text = "unbegrenzt"
        Me.optH.TextIndentation = 3
        '
        'btnExcel
        '
        Me.btnExcel.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnExcel.Image = CType(resources.GetObject("btnExcel.Image"), System.Drawing.Image)
        Me.btnExcel.Location = New System.Drawing.Point(367, 345)
        Me.btnExcel.Name = "btnExcel"
        Me.btnExcel.Size = New System.Drawing.Size(30, 30)
        Me.btnExcel.TabIndex = 70
        Me.btnExcel.UseVisualStyleBackColor = True
        '
        'frmSearch
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(848, 391)
        Me.Controls.Add(Me.btnExcel)
        Me.Controls.Add(Me.UltraGroupBox3)
        Me.Controls.Add(Me.UltraGroupBox2)
        Me.Controls.Add(Me.btnRefresh)
        Me.Controls.Add(Me.lblFound)
        Me.Controls.Add(Me.zUltraGroupBox2)
        Me.Controls.Add(Me.zLabel6)
        Me.Controls.Add(Me.grdResults)
        Me.Controls.Add(Me.UltraGroupBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmSearch"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = " Suche nach Nukliden"
        CType(Me.grdResults, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraGroupBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox1.ResumeLayout(False)
        Me.UltraGroupBox1.PerformLayout()
        CType(Me.txtEVon, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optE, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtEBis, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbHVon, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optArt, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.zUltraGroupBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.zUltraGroupBox2.ResumeLayout(False)
        CType(Me.UltraGroupBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox2.ResumeLayout(False)
        Me.UltraGroupBox2.PerformLayout()
        CType(Me.txtWVon, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtWBis, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optW, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraGroupBox3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox3.ResumeLayout(False)
        Me.UltraGroupBox3.PerformLayout()
        CType(Me.cmbHBis, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtHVon, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtHBis, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optH, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents UltraGroupBox1 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents zLabel21 As System.Windows.Forms.Label
    Friend WithEvents zLabel6 As System.Windows.Forms.Label
    Friend WithEvents grdResults As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents optArt As Infragistics.Win.UltraWinEditors.UltraOptionSet
    Friend WithEvents zUltraGroupBox2 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents cmbHVon As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents txtEVon As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents txtEBis As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents btnRefresh As System.Windows.Forms.Button
    Friend WithEvents lblFound As System.Windows.Forms.Label
    Friend WithEvents UltraGroupBox2 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents UltraGroupBox3 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txtWVon As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtWBis As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents optW As Infragistics.Win.UltraWinEditors.UltraOptionSet
    Friend WithEvents optE As Infragistics.Win.UltraWinEditors.UltraOptionSet
    Friend WithEvents cmbHBis As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents txtHVon As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents txtHBis As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents optH As Infragistics.Win.UltraWinEditors.UltraOptionSet
    Friend WithEvents btnExcel As System.Windows.Forms.Button
End Class
