Partial Class frmZerfall
    Inherits System.Windows.Forms.Form

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim PaintElement9 As Infragistics.UltraChart.Resources.Appearance.PaintElement = New Infragistics.UltraChart.Resources.Appearance.PaintElement
        Dim GradientEffect9 As Infragistics.UltraChart.Resources.Appearance.GradientEffect = New Infragistics.UltraChart.Resources.Appearance.GradientEffect
        Dim LineChartAppearance9 As Infragistics.UltraChart.Resources.Appearance.LineChartAppearance = New Infragistics.UltraChart.Resources.Appearance.LineChartAppearance
        Dim PaintElement10 As Infragistics.UltraChart.Resources.Appearance.PaintElement = New Infragistics.UltraChart.Resources.Appearance.PaintElement
        Dim GradientEffect10 As Infragistics.UltraChart.Resources.Appearance.GradientEffect = New Infragistics.UltraChart.Resources.Appearance.GradientEffect
        Dim LineChartAppearance10 As Infragistics.UltraChart.Resources.Appearance.LineChartAppearance = New Infragistics.UltraChart.Resources.Appearance.LineChartAppearance
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridBand9 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("Band 0", -1)
        Dim UltraGridColumn235 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ID")
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridColumn9 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Zeit")
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridColumn236 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Datum")
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridColumn1 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Uhrzeit", -1, Nothing, 0, Infragistics.Win.UltraWinGrid.SortIndicator.Ascending, False)
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridColumn5 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Akt")
        Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance21 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridColumn6 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Anzahl")
        Dim Appearance22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance23 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridColumn7 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Prozent")
        Dim Appearance26 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance27 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance11_2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance12_2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance13_2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance28 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance29 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance30 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance31 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance32 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance33 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance34 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance35 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance36 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance37 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance45 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance44 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance43 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance42 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance41 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance40 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance39 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ValueListItem31 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem32 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem33 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem34 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem35 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim Appearance46 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance38 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance24 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance25 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ValueListItem36 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem37 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ValueListItem38 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem39 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim Appearance56 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance58 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance68 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraTab3 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim Appearance55 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance57 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance52 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraTab4 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim Appearance50 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance51 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance49 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraTab5 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim Appearance66 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance63 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance64 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance62 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance47 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance67 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance65 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ListViewItem1 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem(New String() {"XX-888m"}, -1, System.Drawing.Color.Black, System.Drawing.Color.Empty, Nothing)
        Dim ListViewItem2 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem(New String() {"indianred"}, -1, System.Drawing.Color.IndianRed, System.Drawing.Color.Empty, Nothing)
        Dim ListViewItem3 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem(New String() {"darkorange"}, -1, System.Drawing.Color.DarkOrange, System.Drawing.Color.Empty, Nothing)
        Dim ListViewItem4 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem(New String() {"goldenrod"}, -1, System.Drawing.Color.Goldenrod, System.Drawing.Color.Empty, Nothing)
        Dim ListViewItem5 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem(New String() {"seagreen"}, -1, System.Drawing.Color.SeaGreen, System.Drawing.Color.Empty, Nothing)
        Dim ListViewItem6 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem(New String() {"deepskyblue"}, -1, System.Drawing.Color.DeepSkyBlue, System.Drawing.Color.Empty, Nothing)
        Dim ListViewItem7 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem(New String() {"mediumpurple"}, -1, System.Drawing.Color.MediumPurple, System.Drawing.Color.Empty, Nothing)
        Dim ListViewItem8 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem(New String() {"orchid"}, -1, System.Drawing.Color.Orchid, System.Drawing.Color.Empty, Nothing)
        Dim ListViewItem9 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem(New String() {"cornflowerblue"}, -1, System.Drawing.Color.CornflowerBlue, System.Drawing.Color.Empty, Nothing)
        Dim ListViewItem10 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem(New String() {"limegreen"}, -1, System.Drawing.Color.LimeGreen, System.Drawing.Color.Empty, Nothing)
        Dim ListViewItem11 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem(New String() {"grey"}, -1, System.Drawing.Color.Gray, System.Drawing.Color.Empty, Nothing)
        Dim ListViewItem12 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem(New String() {"darkred"}, -1, System.Drawing.Color.DarkRed, System.Drawing.Color.Empty, Nothing)
        Dim ListViewItem13 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem(New String() {"olivdrab"}, -1, System.Drawing.Color.OliveDrab, System.Drawing.Color.Empty, Nothing)
        Dim ListViewItem14 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem(New String() {"deeppink"}, -1, System.Drawing.Color.DeepPink, System.Drawing.Color.Empty, Nothing)
        Dim ListViewItem15 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem(New String() {"blue"}, -1, System.Drawing.Color.Blue, System.Drawing.Color.Empty, Nothing)
        Dim ListViewItem16 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem(New String() {"darkviolet"}, -1, System.Drawing.Color.DarkViolet, System.Drawing.Color.Empty, Nothing)
        Dim ListViewItem17 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem(New String() {"magenta"}, -1, System.Drawing.Color.Magenta, System.Drawing.Color.Empty, Nothing)
        Dim ListViewItem18 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem(New String() {"Summe"}, -1, System.Drawing.Color.Red, System.Drawing.Color.Empty, Nothing)
        Dim Appearance53 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance54 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ValueListItem1 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem2 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem3 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem4 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem5 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem6 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem7 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem8 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem9 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem10 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmZerfall))
        Me.UltraTabPageControl1 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.chtAktivitaet = New Infragistics.Win.UltraWinChart.UltraChart
        Me.UltraTabPageControl3 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.chtAtome = New Infragistics.Win.UltraWinChart.UltraChart
        Me.UltraTabPageControl2 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.lblStabil = New System.Windows.Forms.Label
        Me.lblNuklid = New System.Windows.Forms.Label
        Me.zLabel1 = New System.Windows.Forms.Label
        Me.grdDecay = New Infragistics.Win.UltraWinGrid.UltraGrid
        Me.UltraGroupBox1 = New Infragistics.Win.Misc.UltraGroupBox
        Me.lblTimeAxis = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.txtAktEnde = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.txtAktBeginn = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.lblTime = New Infragistics.Win.Misc.UltraLabel
        Me.lblDay = New Infragistics.Win.Misc.UltraLabel
        Me.lblYear = New Infragistics.Win.Misc.UltraLabel
        Me.lblHWZ = New Infragistics.Win.Misc.UltraLabel
        Me.txtZIDauer = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.btnBerechnen = New System.Windows.Forms.Button
        Me.cmbZIntervall = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.zUltraLabel1 = New Infragistics.Win.Misc.UltraLabel
        Me.zLabel11 = New System.Windows.Forms.Label
        Me.zLabel12 = New System.Windows.Forms.Label
        Me.zLabel13 = New System.Windows.Forms.Label
        Me.zLabel10 = New System.Windows.Forms.Label
        Me.zLabel7 = New System.Windows.Forms.Label
        Me.zLabel5 = New System.Windows.Forms.Label
        Me.zLabel4 = New System.Windows.Forms.Label
        Me.zLabel3 = New System.Windows.Forms.Label
        Me.timEnde = New Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
        Me.timBeginn = New Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
        Me.dteEnde = New Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
        Me.dteBeginn = New Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
        Me.txtNuklid = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.zLabel2 = New System.Windows.Forms.Label
        Me.optCalcMode = New Infragistics.Win.UltraWinEditors.UltraOptionSet
        Me.optDirection = New Infragistics.Win.UltraWinEditors.UltraOptionSet
        Me.zLabel8 = New System.Windows.Forms.Label
        Me.zLabel9 = New System.Windows.Forms.Label
        Me.zLabel21 = New System.Windows.Forms.Label
        Me.zLabel6 = New System.Windows.Forms.Label
        Me.tabZerfall = New Infragistics.Win.UltraWinTabControl.UltraTabControl
        Me.UltraTabSharedControlsPage1 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
        Me.zUltraGroupBox2 = New Infragistics.Win.Misc.UltraGroupBox
        Me.UltraLabel1 = New Infragistics.Win.Misc.UltraLabel
        Me.btnRefresh = New System.Windows.Forms.Button
        Me.chkLog = New Infragistics.Win.UltraWinEditors.UltraCheckEditor
        Me.lsvNuklide = New System.Windows.Forms.ListView
        Me.ColumnHeader1 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader2 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.zUltraLabel4 = New Infragistics.Win.Misc.UltraLabel
        Me.cmbProzent = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.zUltraLabel2 = New Infragistics.Win.Misc.UltraLabel
        Me.lngAnzahl = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.zUltraLabel3 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraTabPageControl1.SuspendLayout()
        CType(Me.chtAktivitaet, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl3.SuspendLayout()
        CType(Me.chtAtome, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl2.SuspendLayout()
        CType(Me.grdDecay, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraGroupBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox1.SuspendLayout()
        CType(Me.txtAktEnde, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAktBeginn, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtZIDauer, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbZIntervall, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.timEnde, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.timBeginn, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dteEnde, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dteBeginn, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNuklid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optCalcMode, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optDirection, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tabZerfall, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabZerfall.SuspendLayout()
        CType(Me.zUltraGroupBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.zUltraGroupBox2.SuspendLayout()
        CType(Me.chkLog, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbProzent, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lngAnzahl, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'UltraTabPageControl1
        '
        Me.UltraTabPageControl1.Controls.Add(Me.chtAktivitaet)
        Me.UltraTabPageControl1.Location = New System.Drawing.Point(1, 29)
        Me.UltraTabPageControl1.Name = "UltraTabPageControl1"
        Me.UltraTabPageControl1.Size = New System.Drawing.Size(728, 421)
        '
        'chtAktivitaet
        '
        Me.chtAktivitaet.ChartType = Infragistics.UltraChart.Shared.Styles.ChartType.LineChart
        Me.chtAktivitaet.Axis.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(220, Byte), Integer))
        PaintElement9.ElementType = Infragistics.UltraChart.Shared.Styles.PaintElementType.None
        PaintElement9.Fill = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.chtAktivitaet.Axis.PE = PaintElement9
        Me.chtAktivitaet.Axis.X.Extent = 50
        Me.chtAktivitaet.Axis.X.Labels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.chtAktivitaet.Axis.X.Labels.FontColor = System.Drawing.Color.DimGray
        Me.chtAktivitaet.Axis.X.Labels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.chtAktivitaet.Axis.X.Labels.ItemFormatString = "<ITEM_LABEL>"
        Me.chtAktivitaet.Axis.X.Labels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.chtAktivitaet.Axis.X.Labels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.chtAktivitaet.Axis.X.Labels.SeriesLabels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.chtAktivitaet.Axis.X.Labels.SeriesLabels.FontColor = System.Drawing.Color.DimGray
        Me.chtAktivitaet.Axis.X.Labels.SeriesLabels.FormatString = ""
        Me.chtAktivitaet.Axis.X.Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.chtAktivitaet.Axis.X.Labels.SeriesLabels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.chtAktivitaet.Axis.X.Labels.SeriesLabels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.Horizontal
        Me.chtAktivitaet.Axis.X.Labels.SeriesLabels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.chtAktivitaet.Axis.X.Labels.SeriesLabels.Visible = True
        Me.chtAktivitaet.Axis.X.Labels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.chtAktivitaet.Axis.X.Labels.Visible = True
        Me.chtAktivitaet.Axis.X.LineThickness = 1
        Me.chtAktivitaet.Axis.X.MajorGridLines.AlphaLevel = CType(255, Byte)
        Me.chtAktivitaet.Axis.X.MajorGridLines.Color = System.Drawing.Color.Gainsboro
        Me.chtAktivitaet.Axis.X.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.chtAktivitaet.Axis.X.MajorGridLines.Visible = True
        Me.chtAktivitaet.Axis.X.MinorGridLines.AlphaLevel = CType(255, Byte)
        Me.chtAktivitaet.Axis.X.MinorGridLines.Color = System.Drawing.Color.LightGray
        Me.chtAktivitaet.Axis.X.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.chtAktivitaet.Axis.X.MinorGridLines.Visible = False
        Me.chtAktivitaet.Axis.X.RangeMax = 5
        Me.chtAktivitaet.Axis.X.RangeType = Infragistics.UltraChart.Shared.Styles.AxisRangeType.Custom
        Me.chtAktivitaet.Axis.X.TickmarkInterval = 2
        Me.chtAktivitaet.Axis.X.TickmarkIntervalType = Infragistics.UltraChart.Shared.Styles.AxisIntervalType.Days
        Me.chtAktivitaet.Axis.X.Visible = True
        Me.chtAktivitaet.Axis.X2.Labels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.chtAktivitaet.Axis.X2.Labels.FontColor = System.Drawing.Color.Gray
        Me.chtAktivitaet.Axis.X2.Labels.HorizontalAlign = System.Drawing.StringAlignment.Far
        Me.chtAktivitaet.Axis.X2.Labels.ItemFormatString = "<ITEM_LABEL>"
        Me.chtAktivitaet.Axis.X2.Labels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.chtAktivitaet.Axis.X2.Labels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.Horizontal
        Me.chtAktivitaet.Axis.X2.Labels.SeriesLabels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.chtAktivitaet.Axis.X2.Labels.SeriesLabels.FontColor = System.Drawing.Color.Gray
        Me.chtAktivitaet.Axis.X2.Labels.SeriesLabels.FormatString = ""
        Me.chtAktivitaet.Axis.X2.Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.Far
        Me.chtAktivitaet.Axis.X2.Labels.SeriesLabels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.chtAktivitaet.Axis.X2.Labels.SeriesLabels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.Horizontal
        Me.chtAktivitaet.Axis.X2.Labels.SeriesLabels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.chtAktivitaet.Axis.X2.Labels.SeriesLabels.Visible = True
        Me.chtAktivitaet.Axis.X2.Labels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.chtAktivitaet.Axis.X2.Labels.Visible = False
        Me.chtAktivitaet.Axis.X2.LineThickness = 1
        Me.chtAktivitaet.Axis.X2.MajorGridLines.AlphaLevel = CType(255, Byte)
        Me.chtAktivitaet.Axis.X2.MajorGridLines.Color = System.Drawing.Color.Gainsboro
        Me.chtAktivitaet.Axis.X2.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.chtAktivitaet.Axis.X2.MajorGridLines.Visible = True
        Me.chtAktivitaet.Axis.X2.MinorGridLines.AlphaLevel = CType(255, Byte)
        Me.chtAktivitaet.Axis.X2.MinorGridLines.Color = System.Drawing.Color.LightGray
        Me.chtAktivitaet.Axis.X2.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.chtAktivitaet.Axis.X2.MinorGridLines.Visible = False
        Me.chtAktivitaet.Axis.X2.TickmarkStyle = Infragistics.UltraChart.Shared.Styles.AxisTickStyle.Smart
        Me.chtAktivitaet.Axis.X2.Visible = False
        Me.chtAktivitaet.Axis.Y.Extent = 35
        Me.chtAktivitaet.Axis.Y.Labels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.chtAktivitaet.Axis.Y.Labels.FontColor = System.Drawing.Color.DimGray
        Me.chtAktivitaet.Axis.Y.Labels.HorizontalAlign = System.Drawing.StringAlignment.Far
        Me.chtAktivitaet.Axis.Y.Labels.ItemFormatString = "<DATA_VALUE:0.##>"
        Me.chtAktivitaet.Axis.Y.Labels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.chtAktivitaet.Axis.Y.Labels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.chtAktivitaet.Axis.Y.Labels.SeriesLabels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.chtAktivitaet.Axis.Y.Labels.SeriesLabels.FontColor = System.Drawing.Color.DimGray
        Me.chtAktivitaet.Axis.Y.Labels.SeriesLabels.FormatString = ""
        Me.chtAktivitaet.Axis.Y.Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.Far
        Me.chtAktivitaet.Axis.Y.Labels.SeriesLabels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.chtAktivitaet.Axis.Y.Labels.SeriesLabels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.chtAktivitaet.Axis.Y.Labels.SeriesLabels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.chtAktivitaet.Axis.Y.Labels.SeriesLabels.Visible = True
        Me.chtAktivitaet.Axis.Y.Labels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.chtAktivitaet.Axis.Y.Labels.Visible = True
        Me.chtAktivitaet.Axis.Y.LineThickness = 1
        Me.chtAktivitaet.Axis.Y.LogZero = 0.01
        Me.chtAktivitaet.Axis.Y.MajorGridLines.AlphaLevel = CType(255, Byte)
        Me.chtAktivitaet.Axis.Y.MajorGridLines.Color = System.Drawing.Color.Gainsboro
        Me.chtAktivitaet.Axis.Y.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.chtAktivitaet.Axis.Y.MajorGridLines.Visible = True
        Me.chtAktivitaet.Axis.Y.MinorGridLines.AlphaLevel = CType(255, Byte)
        Me.chtAktivitaet.Axis.Y.MinorGridLines.Color = System.Drawing.Color.LightGray
        Me.chtAktivitaet.Axis.Y.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.chtAktivitaet.Axis.Y.MinorGridLines.Visible = True
        Me.chtAktivitaet.Axis.Y.NumericAxisType = Infragistics.UltraChart.Shared.Styles.NumericAxisType.Logarithmic
        Me.chtAktivitaet.Axis.Y.RangeMax = 100
        Me.chtAktivitaet.Axis.Y.RangeMin = 0.01
        Me.chtAktivitaet.Axis.Y.RangeType = Infragistics.UltraChart.Shared.Styles.AxisRangeType.Custom
        Me.chtAktivitaet.Axis.Y.TickmarkInterval = 1
        Me.chtAktivitaet.Axis.Y.TickmarkStyle = Infragistics.UltraChart.Shared.Styles.AxisTickStyle.DataInterval
        Me.chtAktivitaet.Axis.Y.Visible = True
        Me.chtAktivitaet.Axis.Y2.Extent = 35
        Me.chtAktivitaet.Axis.Y2.Labels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.chtAktivitaet.Axis.Y2.Labels.FontColor = System.Drawing.Color.Gray
        Me.chtAktivitaet.Axis.Y2.Labels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.chtAktivitaet.Axis.Y2.Labels.ItemFormatString = "<DATA_VALUE:00.##>"
        Me.chtAktivitaet.Axis.Y2.Labels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.chtAktivitaet.Axis.Y2.Labels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.chtAktivitaet.Axis.Y2.Labels.SeriesLabels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.chtAktivitaet.Axis.Y2.Labels.SeriesLabels.FontColor = System.Drawing.Color.Gray
        Me.chtAktivitaet.Axis.Y2.Labels.SeriesLabels.FormatString = ""
        Me.chtAktivitaet.Axis.Y2.Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.chtAktivitaet.Axis.Y2.Labels.SeriesLabels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.chtAktivitaet.Axis.Y2.Labels.SeriesLabels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.chtAktivitaet.Axis.Y2.Labels.SeriesLabels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.chtAktivitaet.Axis.Y2.Labels.SeriesLabels.Visible = True
        Me.chtAktivitaet.Axis.Y2.Labels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.chtAktivitaet.Axis.Y2.Labels.Visible = False
        Me.chtAktivitaet.Axis.Y2.LineThickness = 1
        Me.chtAktivitaet.Axis.Y2.MajorGridLines.AlphaLevel = CType(255, Byte)
        Me.chtAktivitaet.Axis.Y2.MajorGridLines.Color = System.Drawing.Color.Gainsboro
        Me.chtAktivitaet.Axis.Y2.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.chtAktivitaet.Axis.Y2.MajorGridLines.Visible = True
        Me.chtAktivitaet.Axis.Y2.MinorGridLines.AlphaLevel = CType(255, Byte)
        Me.chtAktivitaet.Axis.Y2.MinorGridLines.Color = System.Drawing.Color.LightGray
        Me.chtAktivitaet.Axis.Y2.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.chtAktivitaet.Axis.Y2.MinorGridLines.Visible = False
        Me.chtAktivitaet.Axis.Y2.TickmarkInterval = 40
        Me.chtAktivitaet.Axis.Y2.TickmarkStyle = Infragistics.UltraChart.Shared.Styles.AxisTickStyle.Smart
        Me.chtAktivitaet.Axis.Y2.Visible = False
        Me.chtAktivitaet.Axis.Z.Labels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.chtAktivitaet.Axis.Z.Labels.FontColor = System.Drawing.Color.DimGray
        Me.chtAktivitaet.Axis.Z.Labels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.chtAktivitaet.Axis.Z.Labels.ItemFormatString = "<ITEM_LABEL>"
        Me.chtAktivitaet.Axis.Z.Labels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.chtAktivitaet.Axis.Z.Labels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.chtAktivitaet.Axis.Z.Labels.SeriesLabels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.chtAktivitaet.Axis.Z.Labels.SeriesLabels.FontColor = System.Drawing.Color.DimGray
        Me.chtAktivitaet.Axis.Z.Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.chtAktivitaet.Axis.Z.Labels.SeriesLabels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.chtAktivitaet.Axis.Z.Labels.SeriesLabels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.chtAktivitaet.Axis.Z.Labels.SeriesLabels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.chtAktivitaet.Axis.Z.Labels.SeriesLabels.Visible = True
        Me.chtAktivitaet.Axis.Z.Labels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.chtAktivitaet.Axis.Z.Labels.Visible = False
        Me.chtAktivitaet.Axis.Z.LineThickness = 1
        Me.chtAktivitaet.Axis.Z.MajorGridLines.AlphaLevel = CType(255, Byte)
        Me.chtAktivitaet.Axis.Z.MajorGridLines.Color = System.Drawing.Color.Gainsboro
        Me.chtAktivitaet.Axis.Z.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.chtAktivitaet.Axis.Z.MajorGridLines.Visible = True
        Me.chtAktivitaet.Axis.Z.MinorGridLines.AlphaLevel = CType(255, Byte)
        Me.chtAktivitaet.Axis.Z.MinorGridLines.Color = System.Drawing.Color.LightGray
        Me.chtAktivitaet.Axis.Z.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.chtAktivitaet.Axis.Z.MinorGridLines.Visible = False
        Me.chtAktivitaet.Axis.Z.TickmarkStyle = Infragistics.UltraChart.Shared.Styles.AxisTickStyle.Smart
        Me.chtAktivitaet.Axis.Z.Visible = False
        Me.chtAktivitaet.Axis.Z2.Labels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.chtAktivitaet.Axis.Z2.Labels.FontColor = System.Drawing.Color.Gray
        Me.chtAktivitaet.Axis.Z2.Labels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.chtAktivitaet.Axis.Z2.Labels.ItemFormatString = "<ITEM_LABEL>"
        Me.chtAktivitaet.Axis.Z2.Labels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.chtAktivitaet.Axis.Z2.Labels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.chtAktivitaet.Axis.Z2.Labels.SeriesLabels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.chtAktivitaet.Axis.Z2.Labels.SeriesLabels.FontColor = System.Drawing.Color.Gray
        Me.chtAktivitaet.Axis.Z2.Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.chtAktivitaet.Axis.Z2.Labels.SeriesLabels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.chtAktivitaet.Axis.Z2.Labels.SeriesLabels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.chtAktivitaet.Axis.Z2.Labels.SeriesLabels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.chtAktivitaet.Axis.Z2.Labels.SeriesLabels.Visible = True
        Me.chtAktivitaet.Axis.Z2.Labels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.chtAktivitaet.Axis.Z2.Labels.Visible = False
        Me.chtAktivitaet.Axis.Z2.LineThickness = 1
        Me.chtAktivitaet.Axis.Z2.MajorGridLines.AlphaLevel = CType(255, Byte)
        Me.chtAktivitaet.Axis.Z2.MajorGridLines.Color = System.Drawing.Color.Gainsboro
        Me.chtAktivitaet.Axis.Z2.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.chtAktivitaet.Axis.Z2.MajorGridLines.Visible = True
        Me.chtAktivitaet.Axis.Z2.MinorGridLines.AlphaLevel = CType(255, Byte)
        Me.chtAktivitaet.Axis.Z2.MinorGridLines.Color = System.Drawing.Color.LightGray
        Me.chtAktivitaet.Axis.Z2.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.chtAktivitaet.Axis.Z2.MinorGridLines.Visible = False
        Me.chtAktivitaet.Axis.Z2.TickmarkStyle = Infragistics.UltraChart.Shared.Styles.AxisTickStyle.Smart
        Me.chtAktivitaet.Axis.Z2.Visible = False
        Me.chtAktivitaet.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.chtAktivitaet.Border.Thickness = 0
        Me.chtAktivitaet.ColorModel.AlphaLevel = CType(150, Byte)
        Me.chtAktivitaet.ColorModel.ColorBegin = System.Drawing.Color.Pink
        Me.chtAktivitaet.ColorModel.ColorEnd = System.Drawing.Color.DarkRed
        Me.chtAktivitaet.ColorModel.ModelStyle = Infragistics.UltraChart.Shared.Styles.ColorModels.RangeColors
        Me.chtAktivitaet.Dock = System.Windows.Forms.DockStyle.Fill
        Me.chtAktivitaet.Effects.Effects.Add(GradientEffect9)
        Me.chtAktivitaet.EmptyChartText = ""
        LineChartAppearance9.NullHandling = Infragistics.UltraChart.Shared.Styles.NullHandling.DontPlot
        Me.chtAktivitaet.LineChart = LineChartAppearance9
        Me.chtAktivitaet.Location = New System.Drawing.Point(0, 0)
        Me.chtAktivitaet.Name = "chtAktivitaet"
        Me.chtAktivitaet.Padding = New System.Windows.Forms.Padding(0, 0, 10, 0)
        Me.chtAktivitaet.Size = New System.Drawing.Size(728, 421)
        Me.chtAktivitaet.TabIndex = 42
        Me.chtAktivitaet.TitleBottom.Extent = 30
        Me.chtAktivitaet.TitleBottom.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.chtAktivitaet.TitleBottom.HorizontalAlign = System.Drawing.StringAlignment.Center
        Me.chtAktivitaet.TitleBottom.Text = "Tage"
        Me.chtAktivitaet.TitleBottom.Visible = False
        Me.chtAktivitaet.Tooltips.FormatString = "<DATA_VALUE:0.##E-00 Bq>"
        Me.chtAktivitaet.Tooltips.HighlightFillColor = System.Drawing.Color.DimGray
        Me.chtAktivitaet.Tooltips.HighlightOutlineColor = System.Drawing.Color.DarkGray
        '
        'UltraTabPageControl3
        '
        Me.UltraTabPageControl3.Controls.Add(Me.chtAtome)
        Me.UltraTabPageControl3.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl3.Name = "UltraTabPageControl3"
        Me.UltraTabPageControl3.Size = New System.Drawing.Size(728, 421)
        '
        'chtAtome
        '
        Me.chtAtome.ChartType = Infragistics.UltraChart.Shared.Styles.ChartType.LineChart
        Me.chtAtome.Axis.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(220, Byte), Integer))
        PaintElement10.ElementType = Infragistics.UltraChart.Shared.Styles.PaintElementType.None
        PaintElement10.Fill = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.chtAtome.Axis.PE = PaintElement10
        Me.chtAtome.Axis.X.Extent = 50
        Me.chtAtome.Axis.X.Labels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.chtAtome.Axis.X.Labels.FontColor = System.Drawing.Color.DimGray
        Me.chtAtome.Axis.X.Labels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.chtAtome.Axis.X.Labels.ItemFormatString = "<ITEM_LABEL>"
        Me.chtAtome.Axis.X.Labels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.chtAtome.Axis.X.Labels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.chtAtome.Axis.X.Labels.SeriesLabels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.chtAtome.Axis.X.Labels.SeriesLabels.FontColor = System.Drawing.Color.DimGray
        Me.chtAtome.Axis.X.Labels.SeriesLabels.FormatString = ""
        Me.chtAtome.Axis.X.Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.chtAtome.Axis.X.Labels.SeriesLabels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.chtAtome.Axis.X.Labels.SeriesLabels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.Horizontal
        Me.chtAtome.Axis.X.Labels.SeriesLabels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.chtAtome.Axis.X.Labels.SeriesLabels.Visible = True
        Me.chtAtome.Axis.X.Labels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.chtAtome.Axis.X.Labels.Visible = True
        Me.chtAtome.Axis.X.LineThickness = 1
        Me.chtAtome.Axis.X.MajorGridLines.AlphaLevel = CType(255, Byte)
        Me.chtAtome.Axis.X.MajorGridLines.Color = System.Drawing.Color.Gainsboro
        Me.chtAtome.Axis.X.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.chtAtome.Axis.X.MajorGridLines.Visible = True
        Me.chtAtome.Axis.X.MinorGridLines.AlphaLevel = CType(255, Byte)
        Me.chtAtome.Axis.X.MinorGridLines.Color = System.Drawing.Color.LightGray
        Me.chtAtome.Axis.X.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.chtAtome.Axis.X.MinorGridLines.Visible = False
        Me.chtAtome.Axis.X.RangeMax = 5
        Me.chtAtome.Axis.X.RangeType = Infragistics.UltraChart.Shared.Styles.AxisRangeType.Custom
        Me.chtAtome.Axis.X.TickmarkInterval = 2
        Me.chtAtome.Axis.X.TickmarkIntervalType = Infragistics.UltraChart.Shared.Styles.AxisIntervalType.Days
        Me.chtAtome.Axis.X.Visible = True
        Me.chtAtome.Axis.X2.Labels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.chtAtome.Axis.X2.Labels.FontColor = System.Drawing.Color.Gray
        Me.chtAtome.Axis.X2.Labels.HorizontalAlign = System.Drawing.StringAlignment.Far
        Me.chtAtome.Axis.X2.Labels.ItemFormatString = "<ITEM_LABEL>"
        Me.chtAtome.Axis.X2.Labels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.chtAtome.Axis.X2.Labels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.Horizontal
        Me.chtAtome.Axis.X2.Labels.SeriesLabels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.chtAtome.Axis.X2.Labels.SeriesLabels.FontColor = System.Drawing.Color.Gray
        Me.chtAtome.Axis.X2.Labels.SeriesLabels.FormatString = ""
        Me.chtAtome.Axis.X2.Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.Far
        Me.chtAtome.Axis.X2.Labels.SeriesLabels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.chtAtome.Axis.X2.Labels.SeriesLabels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.Horizontal
        Me.chtAtome.Axis.X2.Labels.SeriesLabels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.chtAtome.Axis.X2.Labels.SeriesLabels.Visible = True
        Me.chtAtome.Axis.X2.Labels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.chtAtome.Axis.X2.Labels.Visible = False
        Me.chtAtome.Axis.X2.LineThickness = 1
        Me.chtAtome.Axis.X2.MajorGridLines.AlphaLevel = CType(255, Byte)
        Me.chtAtome.Axis.X2.MajorGridLines.Color = System.Drawing.Color.Gainsboro
        Me.chtAtome.Axis.X2.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.chtAtome.Axis.X2.MajorGridLines.Visible = True
        Me.chtAtome.Axis.X2.MinorGridLines.AlphaLevel = CType(255, Byte)
        Me.chtAtome.Axis.X2.MinorGridLines.Color = System.Drawing.Color.LightGray
        Me.chtAtome.Axis.X2.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.chtAtome.Axis.X2.MinorGridLines.Visible = False
        Me.chtAtome.Axis.X2.TickmarkStyle = Infragistics.UltraChart.Shared.Styles.AxisTickStyle.Smart
        Me.chtAtome.Axis.X2.Visible = False
        Me.chtAtome.Axis.Y.Extent = 35
        Me.chtAtome.Axis.Y.Labels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.chtAtome.Axis.Y.Labels.FontColor = System.Drawing.Color.DimGray
        Me.chtAtome.Axis.Y.Labels.HorizontalAlign = System.Drawing.StringAlignment.Far
        Me.chtAtome.Axis.Y.Labels.ItemFormatString = "<DATA_VALUE:0.##>"
        Me.chtAtome.Axis.Y.Labels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.chtAtome.Axis.Y.Labels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.chtAtome.Axis.Y.Labels.SeriesLabels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.chtAtome.Axis.Y.Labels.SeriesLabels.FontColor = System.Drawing.Color.DimGray
        Me.chtAtome.Axis.Y.Labels.SeriesLabels.FormatString = ""
        Me.chtAtome.Axis.Y.Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.Far
        Me.chtAtome.Axis.Y.Labels.SeriesLabels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.chtAtome.Axis.Y.Labels.SeriesLabels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.chtAtome.Axis.Y.Labels.SeriesLabels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.chtAtome.Axis.Y.Labels.SeriesLabels.Visible = True
        Me.chtAtome.Axis.Y.Labels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.chtAtome.Axis.Y.Labels.Visible = True
        Me.chtAtome.Axis.Y.LineThickness = 1
        Me.chtAtome.Axis.Y.LogZero = 0.01
        Me.chtAtome.Axis.Y.MajorGridLines.AlphaLevel = CType(255, Byte)
        Me.chtAtome.Axis.Y.MajorGridLines.Color = System.Drawing.Color.Gainsboro
        Me.chtAtome.Axis.Y.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.chtAtome.Axis.Y.MajorGridLines.Visible = True
        Me.chtAtome.Axis.Y.MinorGridLines.AlphaLevel = CType(255, Byte)
        Me.chtAtome.Axis.Y.MinorGridLines.Color = System.Drawing.Color.LightGray
        Me.chtAtome.Axis.Y.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.chtAtome.Axis.Y.MinorGridLines.Visible = True
        Me.chtAtome.Axis.Y.RangeMax = 1
        Me.chtAtome.Axis.Y.RangeType = Infragistics.UltraChart.Shared.Styles.AxisRangeType.Custom
        Me.chtAtome.Axis.Y.TickmarkInterval = 0.2
        Me.chtAtome.Axis.Y.TickmarkStyle = Infragistics.UltraChart.Shared.Styles.AxisTickStyle.DataInterval
        Me.chtAtome.Axis.Y.Visible = True
        Me.chtAtome.Axis.Y2.Labels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.chtAtome.Axis.Y2.Labels.FontColor = System.Drawing.Color.Gray
        Me.chtAtome.Axis.Y2.Labels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.chtAtome.Axis.Y2.Labels.ItemFormatString = "<DATA_VALUE:00.##>"
        Me.chtAtome.Axis.Y2.Labels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.chtAtome.Axis.Y2.Labels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.chtAtome.Axis.Y2.Labels.SeriesLabels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.chtAtome.Axis.Y2.Labels.SeriesLabels.FontColor = System.Drawing.Color.Gray
        Me.chtAtome.Axis.Y2.Labels.SeriesLabels.FormatString = ""
        Me.chtAtome.Axis.Y2.Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.chtAtome.Axis.Y2.Labels.SeriesLabels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.chtAtome.Axis.Y2.Labels.SeriesLabels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.chtAtome.Axis.Y2.Labels.SeriesLabels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.chtAtome.Axis.Y2.Labels.SeriesLabels.Visible = True
        Me.chtAtome.Axis.Y2.Labels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.chtAtome.Axis.Y2.Labels.Visible = False
        Me.chtAtome.Axis.Y2.LineThickness = 1
        Me.chtAtome.Axis.Y2.MajorGridLines.AlphaLevel = CType(255, Byte)
        Me.chtAtome.Axis.Y2.MajorGridLines.Color = System.Drawing.Color.Gainsboro
        Me.chtAtome.Axis.Y2.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.chtAtome.Axis.Y2.MajorGridLines.Visible = True
        Me.chtAtome.Axis.Y2.MinorGridLines.AlphaLevel = CType(255, Byte)
        Me.chtAtome.Axis.Y2.MinorGridLines.Color = System.Drawing.Color.LightGray
        Me.chtAtome.Axis.Y2.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.chtAtome.Axis.Y2.MinorGridLines.Visible = False
        Me.chtAtome.Axis.Y2.TickmarkInterval = 40
        Me.chtAtome.Axis.Y2.TickmarkStyle = Infragistics.UltraChart.Shared.Styles.AxisTickStyle.Smart
        Me.chtAtome.Axis.Y2.Visible = False
        Me.chtAtome.Axis.Z.Labels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.chtAtome.Axis.Z.Labels.FontColor = System.Drawing.Color.DimGray
        Me.chtAtome.Axis.Z.Labels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.chtAtome.Axis.Z.Labels.ItemFormatString = "<ITEM_LABEL>"
        Me.chtAtome.Axis.Z.Labels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.chtAtome.Axis.Z.Labels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.chtAtome.Axis.Z.Labels.SeriesLabels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.chtAtome.Axis.Z.Labels.SeriesLabels.FontColor = System.Drawing.Color.DimGray
        Me.chtAtome.Axis.Z.Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.chtAtome.Axis.Z.Labels.SeriesLabels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.chtAtome.Axis.Z.Labels.SeriesLabels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.chtAtome.Axis.Z.Labels.SeriesLabels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.chtAtome.Axis.Z.Labels.SeriesLabels.Visible = True
        Me.chtAtome.Axis.Z.Labels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.chtAtome.Axis.Z.Labels.Visible = False
        Me.chtAtome.Axis.Z.LineThickness = 1
        Me.chtAtome.Axis.Z.MajorGridLines.AlphaLevel = CType(255, Byte)
        Me.chtAtome.Axis.Z.MajorGridLines.Color = System.Drawing.Color.Gainsboro
        Me.chtAtome.Axis.Z.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.chtAtome.Axis.Z.MajorGridLines.Visible = True
        Me.chtAtome.Axis.Z.MinorGridLines.AlphaLevel = CType(255, Byte)
        Me.chtAtome.Axis.Z.MinorGridLines.Color = System.Drawing.Color.LightGray
        Me.chtAtome.Axis.Z.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.chtAtome.Axis.Z.MinorGridLines.Visible = False
        Me.chtAtome.Axis.Z.TickmarkStyle = Infragistics.UltraChart.Shared.Styles.AxisTickStyle.Smart
        Me.chtAtome.Axis.Z.Visible = False
        Me.chtAtome.Axis.Z2.Labels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.chtAtome.Axis.Z2.Labels.FontColor = System.Drawing.Color.Gray
        Me.chtAtome.Axis.Z2.Labels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.chtAtome.Axis.Z2.Labels.ItemFormatString = "<ITEM_LABEL>"
        Me.chtAtome.Axis.Z2.Labels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.chtAtome.Axis.Z2.Labels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.chtAtome.Axis.Z2.Labels.SeriesLabels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.chtAtome.Axis.Z2.Labels.SeriesLabels.FontColor = System.Drawing.Color.Gray
        Me.chtAtome.Axis.Z2.Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.chtAtome.Axis.Z2.Labels.SeriesLabels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.chtAtome.Axis.Z2.Labels.SeriesLabels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.chtAtome.Axis.Z2.Labels.SeriesLabels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.chtAtome.Axis.Z2.Labels.SeriesLabels.Visible = True
        Me.chtAtome.Axis.Z2.Labels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.chtAtome.Axis.Z2.Labels.Visible = False
        Me.chtAtome.Axis.Z2.LineThickness = 1
        Me.chtAtome.Axis.Z2.MajorGridLines.AlphaLevel = CType(255, Byte)
        Me.chtAtome.Axis.Z2.MajorGridLines.Color = System.Drawing.Color.Gainsboro
        Me.chtAtome.Axis.Z2.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.chtAtome.Axis.Z2.MajorGridLines.Visible = True
        Me.chtAtome.Axis.Z2.MinorGridLines.AlphaLevel = CType(255, Byte)
        Me.chtAtome.Axis.Z2.MinorGridLines.Color = System.Drawing.Color.LightGray
        Me.chtAtome.Axis.Z2.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.chtAtome.Axis.Z2.MinorGridLines.Visible = False
        Me.chtAtome.Axis.Z2.TickmarkStyle = Infragistics.UltraChart.Shared.Styles.AxisTickStyle.Smart
        Me.chtAtome.Axis.Z2.Visible = False
        Me.chtAtome.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.chtAtome.Border.Thickness = 0
        Me.chtAtome.ColorModel.AlphaLevel = CType(150, Byte)
        Me.chtAtome.ColorModel.ColorBegin = System.Drawing.Color.Pink
        Me.chtAtome.ColorModel.ColorEnd = System.Drawing.Color.DarkRed
        Me.chtAtome.ColorModel.ModelStyle = Infragistics.UltraChart.Shared.Styles.ColorModels.RangeColors
        Me.chtAtome.Dock = System.Windows.Forms.DockStyle.Fill
        Me.chtAtome.Effects.Effects.Add(GradientEffect10)
        Me.chtAtome.EmptyChartText = ""
        LineChartAppearance10.NullHandling = Infragistics.UltraChart.Shared.Styles.NullHandling.DontPlot
        Me.chtAtome.LineChart = LineChartAppearance10
        Me.chtAtome.Location = New System.Drawing.Point(0, 0)
        Me.chtAtome.Name = "chtAtome"
        Me.chtAtome.Padding = New System.Windows.Forms.Padding(0, 0, 10, 0)
        Me.chtAtome.Size = New System.Drawing.Size(728, 421)
        Me.chtAtome.TabIndex = 42
        Me.chtAtome.Tooltips.FormatString = "<DATA_VALUE:0.###>"
        Me.chtAtome.Tooltips.HighlightFillColor = System.Drawing.Color.DimGray
        Me.chtAtome.Tooltips.HighlightOutlineColor = System.Drawing.Color.DarkGray
        '
        'UltraTabPageControl2
        '
        Me.UltraTabPageControl2.Controls.Add(Me.lblStabil)
        Me.UltraTabPageControl2.Controls.Add(Me.lblNuklid)
        Me.UltraTabPageControl2.Controls.Add(Me.zLabel1)
        Me.UltraTabPageControl2.Controls.Add(Me.grdDecay)
        Me.UltraTabPageControl2.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl2.Name = "UltraTabPageControl2"
        Me.UltraTabPageControl2.Size = New System.Drawing.Size(728, 421)
        '
        'lblStabil
        '
        Me.lblStabil.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStabil.ForeColor = System.Drawing.Color.Black
        Me.lblStabil.Location = New System.Drawing.Point(476, 12)
        Me.lblStabil.Name = "lblStabil"
        Me.lblStabil.Size = New System.Drawing.Size(222, 21)
        Me.lblStabil.TabIndex = 49
        Me.lblStabil.Text = "Stab. Endnuklid"
        Me.lblStabil.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblNuklid
        '
        Me.lblNuklid.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNuklid.ForeColor = System.Drawing.Color.Black
        Me.lblNuklid.Location = New System.Drawing.Point(166, 12)
        Me.lblNuklid.Name = "lblNuklid"
        Me.lblNuklid.Size = New System.Drawing.Size(299, 21)
        Me.lblNuklid.TabIndex = 48
        Me.lblNuklid.Text = "Nuklid"
        Me.lblNuklid.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'zLabel1
        '
        Me.zLabel1.AutoSize = True
        Me.zLabel1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.zLabel1.ForeColor = System.Drawing.Color.Blue
        Me.zLabel1.Location = New System.Drawing.Point(40, 14)
        Me.zLabel1.Name = "zLabel1"
        Me.zLabel1.Size = New System.Drawing.Size(118, 16)
        Me.zLabel1.TabIndex = 47
        Me.zLabel1.Text = "Aktivitätsverlauf"
        Me.zLabel1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'grdDecay
        '
        Appearance11.BackColor = System.Drawing.SystemColors.Window
        Appearance11.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Appearance11.FontData.SizeInPoints = 10.0!
        Appearance11.TextVAlignAsString = "Middle"
        Me.grdDecay.DisplayLayout.Appearance = Appearance11
        UltraGridColumn235.AutoSizeMode = Infragistics.Win.UltraWinGrid.ColumnAutoSizeMode.AllRowsInBand
        Appearance12.FontData.SizeInPoints = 10.0!
        Appearance12.TextHAlignAsString = "Center"
        UltraGridColumn235.CellAppearance = Appearance12
        Appearance13.TextHAlignAsString = "Center"
        UltraGridColumn235.Header.Appearance = Appearance13
        UltraGridColumn235.Header.Caption = "Int."
        UltraGridColumn235.Header.VisiblePosition = 0
        UltraGridColumn235.Width = 53
        UltraGridColumn9.AutoSizeMode = Infragistics.Win.UltraWinGrid.ColumnAutoSizeMode.AllRowsInBand
        Appearance14.FontData.SizeInPoints = 10.0!
        Appearance14.TextHAlignAsString = "Right"
        UltraGridColumn9.CellAppearance = Appearance14
        UltraGridColumn9.Format = ""
        Appearance15.TextHAlignAsString = "Center"
        UltraGridColumn9.Header.Appearance = Appearance15
        UltraGridColumn9.Header.Caption = "Zerfallszeit"
        UltraGridColumn9.Header.VisiblePosition = 1
        UltraGridColumn9.Width = 97
        UltraGridColumn236.AutoSizeMode = Infragistics.Win.UltraWinGrid.ColumnAutoSizeMode.AllRowsInBand
        Appearance16.FontData.SizeInPoints = 10.0!
        Appearance16.TextHAlignAsString = "Center"
        UltraGridColumn236.CellAppearance = Appearance16
        Appearance17.TextHAlignAsString = "Center"
        UltraGridColumn236.Header.Appearance = Appearance17
        UltraGridColumn236.Header.VisiblePosition = 2
        UltraGridColumn236.Width = 114
        UltraGridColumn1.AutoSizeMode = Infragistics.Win.UltraWinGrid.ColumnAutoSizeMode.AllRowsInBand
        Appearance18.FontData.SizeInPoints = 10.0!
        Appearance18.TextHAlignAsString = "Center"
        UltraGridColumn1.CellAppearance = Appearance18
        Appearance19.TextHAlignAsString = "Center"
        UltraGridColumn1.Header.Appearance = Appearance19
        UltraGridColumn1.Header.VisiblePosition = 3
        UltraGridColumn1.Width = 106
        UltraGridColumn5.AutoSizeMode = Infragistics.Win.UltraWinGrid.ColumnAutoSizeMode.AllRowsInBand
        Appearance20.FontData.SizeInPoints = 10.0!
        Appearance20.TextHAlignAsString = "Right"
        UltraGridColumn5.CellAppearance = Appearance20
        Appearance21.TextHAlignAsString = "Center"
        UltraGridColumn5.Header.Appearance = Appearance21
        UltraGridColumn5.Header.Caption = "Aktivität (Bq)"
        UltraGridColumn5.Header.VisiblePosition = 4
        UltraGridColumn5.Width = 105
        UltraGridColumn6.AutoSizeMode = Infragistics.Win.UltraWinGrid.ColumnAutoSizeMode.AllRowsInBand
        Appearance22.FontData.SizeInPoints = 10.0!
        Appearance22.TextHAlignAsString = "Right"
        UltraGridColumn6.CellAppearance = Appearance22
        Appearance23.TextHAlignAsString = "Center"
        UltraGridColumn6.Header.Appearance = Appearance23
        UltraGridColumn6.Header.Caption = "Atome (rel.)"
        UltraGridColumn6.Header.TextOrientation = New Infragistics.Win.TextOrientationInfo(0, Infragistics.Win.TextFlowDirection.Horizontal)
        UltraGridColumn6.Header.VisiblePosition = 5
        UltraGridColumn6.Width = 99
        Appearance26.FontData.SizeInPoints = 10.0!
        Appearance26.TextHAlignAsString = "Right"
        UltraGridColumn7.CellAppearance = Appearance26
        Appearance27.TextHAlignAsString = "Center"
        UltraGridColumn7.Header.Appearance = Appearance27
        UltraGridColumn7.Header.Caption = "% max."
        UltraGridColumn7.Header.VisiblePosition = 6
        UltraGridColumn7.Width = 64
        UltraGridBand9.Columns.AddRange(New Object() {UltraGridColumn235, UltraGridColumn9, UltraGridColumn236, UltraGridColumn1, UltraGridColumn5, UltraGridColumn6, UltraGridColumn7})
        Appearance11_2.FontData.SizeInPoints = 10.0!
        UltraGridBand9.Header.Appearance = Appearance11_2
        Me.grdDecay.DisplayLayout.BandsSerializer.Add(UltraGridBand9)
        Me.grdDecay.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance12_2.FontData.SizeInPoints = 10.0!
        Me.grdDecay.DisplayLayout.CaptionAppearance = Appearance12_2
        Me.grdDecay.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance13_2.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance13_2.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance13_2.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance13_2.BorderColor = System.Drawing.SystemColors.Window
        Me.grdDecay.DisplayLayout.GroupByBox.Appearance = Appearance13_2
        Appearance28.ForeColor = System.Drawing.SystemColors.GrayText
        Me.grdDecay.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance28
        Me.grdDecay.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.grdDecay.DisplayLayout.GroupByBox.Hidden = True
        Appearance29.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance29.BackColor2 = System.Drawing.SystemColors.Control
        Appearance29.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance29.ForeColor = System.Drawing.SystemColors.GrayText
        Me.grdDecay.DisplayLayout.GroupByBox.PromptAppearance = Appearance29
        Me.grdDecay.DisplayLayout.MaxColScrollRegions = 1
        Me.grdDecay.DisplayLayout.MaxRowScrollRegions = 1
        Appearance30.BackColor = System.Drawing.SystemColors.Window
        Appearance30.ForeColor = System.Drawing.SystemColors.ControlText
        Me.grdDecay.DisplayLayout.Override.ActiveCellAppearance = Appearance30
        Appearance31.BackColor = System.Drawing.SystemColors.Highlight
        Appearance31.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.grdDecay.DisplayLayout.Override.ActiveRowAppearance = Appearance31
        Me.grdDecay.DisplayLayout.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.No
        Me.grdDecay.DisplayLayout.Override.AllowColSwapping = Infragistics.Win.UltraWinGrid.AllowColSwapping.NotAllowed
        Me.grdDecay.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.[False]
        Me.grdDecay.DisplayLayout.Override.AllowGroupBy = Infragistics.Win.DefaultableBoolean.[True]
        Me.grdDecay.DisplayLayout.Override.AllowMultiCellOperations = Infragistics.Win.UltraWinGrid.AllowMultiCellOperation.CopyWithHeaders
        Me.grdDecay.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.[False]
        Me.grdDecay.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.grdDecay.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance32.BackColor = System.Drawing.SystemColors.Window
        Me.grdDecay.DisplayLayout.Override.CardAreaAppearance = Appearance32
        Appearance33.BorderColor = System.Drawing.Color.Silver
        Appearance33.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.grdDecay.DisplayLayout.Override.CellAppearance = Appearance33
        Me.grdDecay.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.grdDecay.DisplayLayout.Override.CellPadding = 0
        Appearance34.BackColor = System.Drawing.SystemColors.Control
        Appearance34.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance34.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance34.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance34.BorderColor = System.Drawing.SystemColors.Window
        Me.grdDecay.DisplayLayout.Override.GroupByRowAppearance = Appearance34
        Appearance35.TextHAlignAsString = "Left"
        Me.grdDecay.DisplayLayout.Override.HeaderAppearance = Appearance35
        Me.grdDecay.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.grdDecay.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance36.BackColor = System.Drawing.SystemColors.Window
        Appearance36.BorderColor = System.Drawing.Color.Silver
        Me.grdDecay.DisplayLayout.Override.RowAppearance = Appearance36
        Me.grdDecay.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Me.grdDecay.DisplayLayout.Override.RowSizing = Infragistics.Win.UltraWinGrid.RowSizing.AutoFixed
        Me.grdDecay.DisplayLayout.Override.SelectTypeCell = Infragistics.Win.UltraWinGrid.SelectType.None
        Me.grdDecay.DisplayLayout.Override.SelectTypeCol = Infragistics.Win.UltraWinGrid.SelectType.None
        Me.grdDecay.DisplayLayout.Override.SelectTypeGroupByRow = Infragistics.Win.UltraWinGrid.SelectType.None
        Me.grdDecay.DisplayLayout.Override.SelectTypeRow = Infragistics.Win.UltraWinGrid.SelectType.Extended
        Appearance37.BackColor = System.Drawing.SystemColors.ControlLight
        Me.grdDecay.DisplayLayout.Override.TemplateAddRowAppearance = Appearance37
        Me.grdDecay.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.grdDecay.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.grdDecay.DisplayLayout.TabNavigation = Infragistics.Win.UltraWinGrid.TabNavigation.NextControlOnLastCell
        Me.grdDecay.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.grdDecay.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grdDecay.Location = New System.Drawing.Point(34, 42)
        Me.grdDecay.Name = "grdDecay"
        Me.grdDecay.Size = New System.Drawing.Size(664, 370)
        Me.grdDecay.TabIndex = 46
        Me.grdDecay.Text = "UltraGrid1"
        '
        'UltraGroupBox1
        '
        Me.UltraGroupBox1.Controls.Add(Me.lblTimeAxis)
        Me.UltraGroupBox1.Controls.Add(Me.Label1)
        Me.UltraGroupBox1.Controls.Add(Me.txtAktEnde)
        Me.UltraGroupBox1.Controls.Add(Me.txtAktBeginn)
        Me.UltraGroupBox1.Controls.Add(Me.lblTime)
        Me.UltraGroupBox1.Controls.Add(Me.lblDay)
        Me.UltraGroupBox1.Controls.Add(Me.lblYear)
        Me.UltraGroupBox1.Controls.Add(Me.lblHWZ)
        Me.UltraGroupBox1.Controls.Add(Me.txtZIDauer)
        Me.UltraGroupBox1.Controls.Add(Me.btnBerechnen)
        Me.UltraGroupBox1.Controls.Add(Me.cmbZIntervall)
        Me.UltraGroupBox1.Controls.Add(Me.zUltraLabel1)
        Me.UltraGroupBox1.Controls.Add(Me.zLabel11)
        Me.UltraGroupBox1.Controls.Add(Me.zLabel12)
        Me.UltraGroupBox1.Controls.Add(Me.zLabel13)
        Me.UltraGroupBox1.Controls.Add(Me.zLabel10)
        Me.UltraGroupBox1.Controls.Add(Me.zLabel7)
        Me.UltraGroupBox1.Controls.Add(Me.zLabel5)
        Me.UltraGroupBox1.Controls.Add(Me.zLabel4)
        Me.UltraGroupBox1.Controls.Add(Me.zLabel3)
        Me.UltraGroupBox1.Controls.Add(Me.timEnde)
        Me.UltraGroupBox1.Controls.Add(Me.timBeginn)
        Me.UltraGroupBox1.Controls.Add(Me.dteEnde)
        Me.UltraGroupBox1.Controls.Add(Me.dteBeginn)
        Me.UltraGroupBox1.Controls.Add(Me.txtNuklid)
        Me.UltraGroupBox1.Controls.Add(Me.zLabel2)
        Me.UltraGroupBox1.Controls.Add(Me.optCalcMode)
        Me.UltraGroupBox1.Controls.Add(Me.optDirection)
        Me.UltraGroupBox1.Controls.Add(Me.zLabel8)
        Me.UltraGroupBox1.Controls.Add(Me.zLabel9)
        Me.UltraGroupBox1.Controls.Add(Me.zLabel21)
        Me.UltraGroupBox1.Location = New System.Drawing.Point(23, 19)
        Me.UltraGroupBox1.Name = "UltraGroupBox1"
        Me.UltraGroupBox1.Size = New System.Drawing.Size(920, 165)
        Me.UltraGroupBox1.TabIndex = 0
        '
        'lblTimeAxis
        '
        Me.lblTimeAxis.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTimeAxis.ForeColor = System.Drawing.Color.Black
        Me.lblTimeAxis.Location = New System.Drawing.Point(803, 44)
        Me.lblTimeAxis.Name = "lblTimeAxis"
        Me.lblTimeAxis.Size = New System.Drawing.Size(91, 16)
        Me.lblTimeAxis.TabIndex = 47
        Me.lblTimeAxis.Text = "Jahre"
        Me.lblTimeAxis.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Blue
        Me.Label1.Location = New System.Drawing.Point(803, 14)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(91, 16)
        Me.Label1.TabIndex = 46
        Me.Label1.Text = "Zeitachse"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtAktEnde
        '
        Appearance45.TextHAlignAsString = "Center"
        Me.txtAktEnde.Appearance = Appearance45
        Me.txtAktEnde.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAktEnde.Location = New System.Drawing.Point(468, 108)
        Me.txtAktEnde.MaxLength = 8
        Me.txtAktEnde.Name = "txtAktEnde"
        Me.txtAktEnde.Nullable = False
        Me.txtAktEnde.Size = New System.Drawing.Size(92, 24)
        Me.txtAktEnde.TabIndex = 8
        Me.txtAktEnde.Text = "1,000E06"
        '
        'txtAktBeginn
        '
        Appearance44.TextHAlignAsString = "Center"
        Me.txtAktBeginn.Appearance = Appearance44
        Me.txtAktBeginn.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAktBeginn.Location = New System.Drawing.Point(346, 108)
        Me.txtAktBeginn.MaxLength = 8
        Me.txtAktBeginn.Name = "txtAktBeginn"
        Me.txtAktBeginn.Nullable = False
        Me.txtAktBeginn.Size = New System.Drawing.Size(92, 24)
        Me.txtAktBeginn.TabIndex = 5
        Me.txtAktBeginn.Text = "1,000E06"
        '
        'lblTime
        '
        Appearance43.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Appearance43.FontData.BoldAsString = "True"
        Appearance43.FontData.SizeInPoints = 10.0!
        Appearance43.TextHAlignAsString = "Center"
        Appearance43.TextVAlignAsString = "Middle"
        Me.lblTime.Appearance = Appearance43
        Me.lblTime.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.Solid
        Me.lblTime.Location = New System.Drawing.Point(676, 108)
        Me.lblTime.Name = "lblTime"
        Me.lblTime.Size = New System.Drawing.Size(94, 24)
        Me.lblTime.TabIndex = 39
        '
        'lblDay
        '
        Appearance42.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Appearance42.FontData.BoldAsString = "True"
        Appearance42.FontData.SizeInPoints = 10.0!
        Appearance42.TextHAlignAsString = "Center"
        Appearance42.TextVAlignAsString = "Middle"
        Me.lblDay.Appearance = Appearance42
        Me.lblDay.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.Solid
        Me.lblDay.Location = New System.Drawing.Point(676, 74)
        Me.lblDay.Name = "lblDay"
        Me.lblDay.Size = New System.Drawing.Size(94, 24)
        Me.lblDay.TabIndex = 38
        '
        'lblYear
        '
        Appearance41.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Appearance41.FontData.BoldAsString = "True"
        Appearance41.FontData.SizeInPoints = 10.0!
        Appearance41.TextHAlignAsString = "Center"
        Appearance41.TextVAlignAsString = "Middle"
        Me.lblYear.Appearance = Appearance41
        Me.lblYear.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.Solid
        Me.lblYear.Location = New System.Drawing.Point(676, 40)
        Me.lblYear.Name = "lblYear"
        Me.lblYear.Size = New System.Drawing.Size(94, 24)
        Me.lblYear.TabIndex = 37
        '
        'lblHWZ
        '
        Appearance40.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Appearance40.FontData.BoldAsString = "True"
        Appearance40.FontData.SizeInPoints = 10.0!
        Appearance40.TextHAlignAsString = "Center"
        Appearance40.TextVAlignAsString = "Middle"
        Me.lblHWZ.Appearance = Appearance40
        Me.lblHWZ.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.Solid
        Me.lblHWZ.Location = New System.Drawing.Point(17, 108)
        Me.lblHWZ.Name = "lblHWZ"
        Me.lblHWZ.Size = New System.Drawing.Size(94, 24)
        Me.lblHWZ.TabIndex = 36
        '
        'txtZIDauer
        '
        Appearance39.TextHAlignAsString = "Center"
        Me.txtZIDauer.Appearance = Appearance39
        Me.txtZIDauer.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtZIDauer.Location = New System.Drawing.Point(77, 141)
        Me.txtZIDauer.MaxLength = 8
        Me.txtZIDauer.Name = "txtZIDauer"
        Me.txtZIDauer.Nullable = False
        Me.txtZIDauer.Size = New System.Drawing.Size(73, 24)
        Me.txtZIDauer.TabIndex = 45
        Me.txtZIDauer.Text = "0,00"
        Me.txtZIDauer.Visible = False
        '
        'btnBerechnen
        '
        Me.btnBerechnen.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBerechnen.Location = New System.Drawing.Point(803, 107)
        Me.btnBerechnen.Name = "btnBerechnen"
        Me.btnBerechnen.Size = New System.Drawing.Size(91, 26)
        Me.btnBerechnen.TabIndex = 9
        Me.btnBerechnen.Text = "Berechnen"
        Me.btnBerechnen.UseVisualStyleBackColor = True
        '
        'cmbZIntervall
        '
        Me.cmbZIntervall.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.cmbZIntervall.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ValueListItem31.DataValue = "ValueListItem0"
        ValueListItem31.DisplayText = "s"
        ValueListItem32.DataValue = "ValueListItem1"
        ValueListItem32.DisplayText = "m"
        ValueListItem33.DataValue = "ValueListItem2"
        ValueListItem33.DisplayText = "h"
        ValueListItem34.DataValue = "ValueListItem3"
        ValueListItem34.DisplayText = "d"
        ValueListItem35.DataValue = "ValueListItem4"
        ValueListItem35.DisplayText = "y"
        Me.cmbZIntervall.Items.AddRange(New Infragistics.Win.ValueListItem() {ValueListItem31, ValueListItem32, ValueListItem33, ValueListItem34, ValueListItem35})
        Me.cmbZIntervall.Location = New System.Drawing.Point(156, 141)
        Me.cmbZIntervall.Name = "cmbZIntervall"
        Me.cmbZIntervall.Size = New System.Drawing.Size(44, 24)
        Me.cmbZIntervall.TabIndex = 44
        Me.cmbZIntervall.Visible = False
        '
        'zUltraLabel1
        '
        Appearance46.TextHAlignAsString = "Right"
        Appearance46.TextVAlignAsString = "Middle"
        Me.zUltraLabel1.Appearance = Appearance46
        Me.zUltraLabel1.Location = New System.Drawing.Point(10, 144)
        Me.zUltraLabel1.Name = "zUltraLabel1"
        Me.zUltraLabel1.Size = New System.Drawing.Size(61, 20)
        Me.zUltraLabel1.TabIndex = 42
        Me.zUltraLabel1.Text = "Zeitachse"
        Me.zUltraLabel1.Visible = False
        '
        'zLabel11
        '
        Me.zLabel11.AutoSize = True
        Me.zLabel11.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.zLabel11.ForeColor = System.Drawing.Color.Black
        Me.zLabel11.Location = New System.Drawing.Point(624, 44)
        Me.zLabel11.Name = "zLabel11"
        Me.zLabel11.Size = New System.Drawing.Size(47, 16)
        Me.zLabel11.TabIndex = 31
        Me.zLabel11.Text = "Jahre"
        Me.zLabel11.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'zLabel12
        '
        Me.zLabel12.AutoSize = True
        Me.zLabel12.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.zLabel12.ForeColor = System.Drawing.Color.Black
        Me.zLabel12.Location = New System.Drawing.Point(624, 78)
        Me.zLabel12.Name = "zLabel12"
        Me.zLabel12.Size = New System.Drawing.Size(45, 16)
        Me.zLabel12.TabIndex = 30
        Me.zLabel12.Text = "Tage"
        Me.zLabel12.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'zLabel13
        '
        Me.zLabel13.AutoSize = True
        Me.zLabel13.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.zLabel13.ForeColor = System.Drawing.Color.Black
        Me.zLabel13.Location = New System.Drawing.Point(605, 111)
        Me.zLabel13.Name = "zLabel13"
        Me.zLabel13.Size = New System.Drawing.Size(64, 16)
        Me.zLabel13.TabIndex = 29
        Me.zLabel13.Text = "Stunden"
        Me.zLabel13.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'zLabel10
        '
        Me.zLabel10.AutoSize = True
        Me.zLabel10.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.zLabel10.ForeColor = System.Drawing.Color.Blue
        Me.zLabel10.Location = New System.Drawing.Point(677, 14)
        Me.zLabel10.Name = "zLabel10"
        Me.zLabel10.Size = New System.Drawing.Size(93, 16)
        Me.zLabel10.TabIndex = 28
        Me.zLabel10.Text = "Zeitdifferenz"
        Me.zLabel10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'zLabel7
        '
        Me.zLabel7.AutoSize = True
        Me.zLabel7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.zLabel7.ForeColor = System.Drawing.Color.Blue
        Me.zLabel7.Location = New System.Drawing.Point(491, 14)
        Me.zLabel7.Name = "zLabel7"
        Me.zLabel7.Size = New System.Drawing.Size(44, 16)
        Me.zLabel7.TabIndex = 27
        Me.zLabel7.Text = "Ende"
        Me.zLabel7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'zLabel5
        '
        Me.zLabel5.AutoSize = True
        Me.zLabel5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.zLabel5.ForeColor = System.Drawing.Color.Blue
        Me.zLabel5.Location = New System.Drawing.Point(365, 14)
        Me.zLabel5.Name = "zLabel5"
        Me.zLabel5.Size = New System.Drawing.Size(56, 16)
        Me.zLabel5.TabIndex = 26
        Me.zLabel5.Text = "Beginn"
        Me.zLabel5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'zLabel4
        '
        Me.zLabel4.AutoSize = True
        Me.zLabel4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.zLabel4.ForeColor = System.Drawing.Color.Black
        Me.zLabel4.Location = New System.Drawing.Point(288, 44)
        Me.zLabel4.Name = "zLabel4"
        Me.zLabel4.Size = New System.Drawing.Size(52, 16)
        Me.zLabel4.TabIndex = 25
        Me.zLabel4.Text = "Datum"
        Me.zLabel4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'zLabel3
        '
        Me.zLabel3.AutoSize = True
        Me.zLabel3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.zLabel3.ForeColor = System.Drawing.Color.Black
        Me.zLabel3.Location = New System.Drawing.Point(284, 78)
        Me.zLabel3.Name = "zLabel3"
        Me.zLabel3.Size = New System.Drawing.Size(56, 16)
        Me.zLabel3.TabIndex = 24
        Me.zLabel3.Text = "Uhrzeit"
        Me.zLabel3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'timEnde
        '
        Appearance38.TextHAlignAsString = "Center"
        Me.timEnde.Appearance = Appearance38
        Me.timEnde.AutoSize = False
        Me.timEnde.DateTime = New Date(2013, 9, 29, 0, 0, 0, 0)
        Me.timEnde.DropDownButtonDisplayStyle = Infragistics.Win.ButtonDisplayStyle.Never
        Me.timEnde.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.timEnde.Location = New System.Drawing.Point(468, 74)
        Me.timEnde.MaskInput = "{longtime}"
        Me.timEnde.Name = "timEnde"
        Me.timEnde.Size = New System.Drawing.Size(92, 24)
        Me.timEnde.TabIndex = 7
        Me.timEnde.Value = New Date(2013, 9, 29, 0, 0, 0, 0)
        '
        'timBeginn
        '
        Appearance3.TextHAlignAsString = "Center"
        Me.timBeginn.Appearance = Appearance3
        Me.timBeginn.AutoSize = False
        Me.timBeginn.DateTime = New Date(2013, 9, 29, 0, 0, 0, 0)
        Me.timBeginn.DropDownButtonDisplayStyle = Infragistics.Win.ButtonDisplayStyle.Never
        Me.timBeginn.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.timBeginn.Location = New System.Drawing.Point(346, 74)
        Me.timBeginn.MaskInput = "{longtime}"
        Me.timBeginn.Name = "timBeginn"
        Me.timBeginn.Size = New System.Drawing.Size(92, 24)
        Me.timBeginn.TabIndex = 4
        Me.timBeginn.Value = New Date(2013, 9, 29, 0, 0, 0, 0)
        '
        'dteEnde
        '
        Appearance8.TextHAlignAsString = "Center"
        Me.dteEnde.Appearance = Appearance8
        Me.dteEnde.AutoSize = False
        Me.dteEnde.DateTime = New Date(2013, 9, 29, 0, 0, 0, 0)
        Me.dteEnde.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dteEnde.Location = New System.Drawing.Point(468, 40)
        Me.dteEnde.MaskInput = "{date}"
        Me.dteEnde.Name = "dteEnde"
        Me.dteEnde.Size = New System.Drawing.Size(110, 24)
        Me.dteEnde.TabIndex = 6
        Me.dteEnde.Value = New Date(2013, 9, 29, 0, 0, 0, 0)
        '
        'dteBeginn
        '
        Appearance24.TextHAlignAsString = "Center"
        Me.dteBeginn.Appearance = Appearance24
        Me.dteBeginn.AutoSize = False
        Me.dteBeginn.DateTime = New Date(1753, 1, 1, 0, 0, 0, 0)
        Me.dteBeginn.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dteBeginn.Location = New System.Drawing.Point(346, 40)
        Me.dteBeginn.MaskInput = "{date}"
        Me.dteBeginn.Name = "dteBeginn"
        Me.dteBeginn.Size = New System.Drawing.Size(110, 24)
        Me.dteBeginn.TabIndex = 3
        Me.dteBeginn.Value = Nothing
        '
        'txtNuklid
        '
        Appearance25.BackColor = System.Drawing.Color.White
        Me.txtNuklid.Appearance = Appearance25
        Me.txtNuklid.BackColor = System.Drawing.Color.White
        Me.txtNuklid.BorderStyle = Infragistics.Win.UIElementBorderStyle.Raised
        Me.txtNuklid.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNuklid.Location = New System.Drawing.Point(17, 37)
        Me.txtNuklid.MaxLength = 7
        Me.txtNuklid.Name = "txtNuklid"
        Me.txtNuklid.Size = New System.Drawing.Size(94, 28)
        Me.txtNuklid.TabIndex = 0
        Me.txtNuklid.Text = "XX-nnnm"
        Me.txtNuklid.WordWrap = False
        '
        'zLabel2
        '
        Me.zLabel2.AutoSize = True
        Me.zLabel2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.zLabel2.ForeColor = System.Drawing.Color.Blue
        Me.zLabel2.Location = New System.Drawing.Point(21, 85)
        Me.zLabel2.Name = "zLabel2"
        Me.zLabel2.Size = New System.Drawing.Size(42, 16)
        Me.zLabel2.TabIndex = 17
        Me.zLabel2.Text = "HWZ"
        Me.zLabel2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'optCalcMode
        '
        Me.optCalcMode.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.optCalcMode.CheckedIndex = 0
        Appearance5.FontData.SizeInPoints = 10.0!
        Me.optCalcMode.ItemAppearance = Appearance5
        ValueListItem36.CheckState = System.Windows.Forms.CheckState.Checked
        ValueListItem36.DataValue = "Default Item"
        ValueListItem36.DisplayText = "Aktivität"
        ValueListItem37.DataValue = "ValueListItem1"
        ValueListItem37.DisplayText = "Zeitpunkt"
        Me.optCalcMode.Items.AddRange(New Infragistics.Win.ValueListItem() {ValueListItem36, ValueListItem37})
        Me.optCalcMode.Location = New System.Drawing.Point(157, 95)
        Me.optCalcMode.Name = "optCalcMode"
        Me.optCalcMode.Size = New System.Drawing.Size(96, 41)
        Me.optCalcMode.TabIndex = 2
        Me.optCalcMode.Text = "Aktivität"
        Me.optCalcMode.TextIndentation = 3
        '
        'optDirection
        '
        Me.optDirection.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.optDirection.CheckedIndex = 0
        Appearance4.FontData.SizeInPoints = 10.0!
        Me.optDirection.ItemAppearance = Appearance4
        ValueListItem38.CheckState = System.Windows.Forms.CheckState.Checked
        ValueListItem38.DataValue = "Default Item"
        ValueListItem38.DisplayText = "vorwärts"
        ValueListItem39.DataValue = "ValueListItem1"
        ValueListItem39.DisplayText = "rückwärts"
        Me.optDirection.Items.AddRange(New Infragistics.Win.ValueListItem() {ValueListItem38, ValueListItem39})
        Me.optDirection.Location = New System.Drawing.Point(157, 44)
        Me.optDirection.Name = "optDirection"
        Me.optDirection.Size = New System.Drawing.Size(96, 41)
        Me.optDirection.TabIndex = 1
        Me.optDirection.Text = "vorwärts"
        Me.optDirection.TextIndentation = 3
        '
        'zLabel8
        '
        Me.zLabel8.AutoSize = True
        Me.zLabel8.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.zLabel8.ForeColor = System.Drawing.Color.Blue
        Me.zLabel8.Location = New System.Drawing.Point(154, 14)
        Me.zLabel8.Name = "zLabel8"
        Me.zLabel8.Size = New System.Drawing.Size(90, 16)
        Me.zLabel8.TabIndex = 11
        Me.zLabel8.Text = "Berechnung"
        Me.zLabel8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'zLabel9
        '
        Me.zLabel9.AutoSize = True
        Me.zLabel9.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.zLabel9.ForeColor = System.Drawing.Color.Blue
        Me.zLabel9.Location = New System.Drawing.Point(21, 14)
        Me.zLabel9.Name = "zLabel9"
        Me.zLabel9.Size = New System.Drawing.Size(52, 16)
        Me.zLabel9.TabIndex = 14
        Me.zLabel9.Text = "Nuklid"
        Me.zLabel9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'zLabel21
        '
        Me.zLabel21.AutoSize = True
        Me.zLabel21.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.zLabel21.ForeColor = System.Drawing.Color.Black
        Me.zLabel21.Location = New System.Drawing.Point(313, 112)
        Me.zLabel21.Name = "zLabel21"
        Me.zLabel21.Size = New System.Drawing.Size(27, 16)
        Me.zLabel21.TabIndex = 10
        Me.zLabel21.Text = "Bq"
        Me.zLabel21.TextAlign = System.Drawing.ContentAlignment.MiddleRight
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
        'tabZerfall
        '
        Me.tabZerfall.AllowTabClosing = False
        Appearance56.BackColor = System.Drawing.Color.White
        Me.tabZerfall.Appearance = Appearance56
        Appearance58.BackColor = System.Drawing.Color.WhiteSmoke
        Me.tabZerfall.ClientAreaAppearance = Appearance58
        Me.tabZerfall.Controls.Add(Me.UltraTabSharedControlsPage1)
        Me.tabZerfall.Controls.Add(Me.UltraTabPageControl1)
        Me.tabZerfall.Controls.Add(Me.UltraTabPageControl2)
        Me.tabZerfall.Controls.Add(Me.UltraTabPageControl3)
        Me.tabZerfall.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tabZerfall.Location = New System.Drawing.Point(209, 199)
        Me.tabZerfall.MinTabWidth = 30
        Me.tabZerfall.Name = "tabZerfall"
        Appearance68.FontData.BoldAsString = "False"
        Appearance68.FontData.Name = "Microsoft Sans Serif"
        Appearance68.FontData.SizeInPoints = 10.0!
        Me.tabZerfall.SelectedTabAppearance = Appearance68
        Me.tabZerfall.SharedControlsPage = Me.UltraTabSharedControlsPage1
        Me.tabZerfall.Size = New System.Drawing.Size(730, 451)
        Me.tabZerfall.Style = Infragistics.Win.UltraWinTabControl.UltraTabControlStyle.WindowsVista
        Me.tabZerfall.TabIndex = 68
        Me.tabZerfall.TabLayoutStyle = Infragistics.Win.UltraWinTabs.TabLayoutStyle.SingleRowFixed
        Me.tabZerfall.TabOrientation = Infragistics.Win.UltraWinTabs.TabOrientation.TopLeft
        Me.tabZerfall.TabPadding = New System.Drawing.Size(1, 5)
        UltraTab3.AllowClosing = Infragistics.Win.DefaultableBoolean.[False]
        UltraTab3.AllowMoving = Infragistics.Win.DefaultableBoolean.[False]
        Appearance55.FontData.BoldAsString = "False"
        Appearance55.FontData.SizeInPoints = 10.0!
        UltraTab3.Appearance = Appearance55
        Appearance57.BackColor = System.Drawing.Color.White
        Appearance57.BackColor2 = System.Drawing.Color.White
        UltraTab3.ClientAreaAppearance = Appearance57
        UltraTab3.CloseButtonVisibility = Infragistics.Win.UltraWinTabs.TabCloseButtonVisibility.Never
        UltraTab3.FixedWidth = 150
        Appearance52.FontData.BoldAsString = "True"
        UltraTab3.SelectedAppearance = Appearance52
        UltraTab3.TabPage = Me.UltraTabPageControl1
        UltraTab3.Text = "Aktivitäten"
        UltraTab4.AllowClosing = Infragistics.Win.DefaultableBoolean.[False]
        UltraTab4.AllowMoving = Infragistics.Win.DefaultableBoolean.[False]
        Appearance50.FontData.BoldAsString = "False"
        Appearance50.FontData.ItalicAsString = "False"
        Appearance50.FontData.SizeInPoints = 10.0!
        UltraTab4.Appearance = Appearance50
        Appearance51.BackColor = System.Drawing.Color.White
        Appearance51.BackColor2 = System.Drawing.Color.White
        UltraTab4.ClientAreaAppearance = Appearance51
        UltraTab4.FixedWidth = 150
        Appearance49.FontData.BoldAsString = "True"
        UltraTab4.SelectedAppearance = Appearance49
        UltraTab4.TabPage = Me.UltraTabPageControl3
        UltraTab4.Text = "Atome"
        Appearance66.BackColor = System.Drawing.Color.White
        Appearance66.BackColor2 = System.Drawing.Color.White
        UltraTab5.ActiveAppearance = Appearance66
        UltraTab5.AllowClosing = Infragistics.Win.DefaultableBoolean.[False]
        UltraTab5.AllowMoving = Infragistics.Win.DefaultableBoolean.[False]
        Appearance63.FontData.SizeInPoints = 10.0!
        UltraTab5.Appearance = Appearance63
        Appearance64.BackColor = System.Drawing.Color.White
        Appearance64.BackColor2 = System.Drawing.Color.White
        UltraTab5.ClientAreaAppearance = Appearance64
        UltraTab5.CloseButtonVisibility = Infragistics.Win.UltraWinTabs.TabCloseButtonVisibility.Never
        UltraTab5.FixedWidth = 150
        Appearance62.FontData.BoldAsString = "True"
        UltraTab5.SelectedAppearance = Appearance62
        UltraTab5.TabPage = Me.UltraTabPageControl2
        UltraTab5.Text = "Tabelle"
        Me.tabZerfall.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab3, UltraTab4, UltraTab5})
        Me.tabZerfall.UseAppStyling = False
        Me.tabZerfall.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        Me.tabZerfall.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.tabZerfall.ViewStyle = Infragistics.Win.UltraWinTabControl.ViewStyle.Office2007
        '
        'UltraTabSharedControlsPage1
        '
        Me.UltraTabSharedControlsPage1.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage1.Name = "UltraTabSharedControlsPage1"
        Me.UltraTabSharedControlsPage1.Size = New System.Drawing.Size(728, 421)
        '
        'zUltraGroupBox2
        '
        Me.zUltraGroupBox2.Controls.Add(Me.UltraLabel1)
        Me.zUltraGroupBox2.Controls.Add(Me.btnRefresh)
        Me.zUltraGroupBox2.Controls.Add(Me.chkLog)
        Me.zUltraGroupBox2.Controls.Add(Me.lsvNuklide)
        Me.zUltraGroupBox2.Controls.Add(Me.zUltraLabel4)
        Me.zUltraGroupBox2.Controls.Add(Me.cmbProzent)
        Me.zUltraGroupBox2.Controls.Add(Me.zUltraLabel2)
        Me.zUltraGroupBox2.Controls.Add(Me.lngAnzahl)
        Me.zUltraGroupBox2.Controls.Add(Me.zUltraLabel3)
        Appearance47.FontData.BoldAsString = "True"
        Appearance47.FontData.SizeInPoints = 10.0!
        Me.zUltraGroupBox2.HeaderAppearance = Appearance47
        Me.zUltraGroupBox2.Location = New System.Drawing.Point(23, 190)
        Me.zUltraGroupBox2.Name = "zUltraGroupBox2"
        Me.zUltraGroupBox2.Size = New System.Drawing.Size(172, 462)
        Me.zUltraGroupBox2.TabIndex = 43
        Me.zUltraGroupBox2.Text = "Zeichenoptionen"
        '
        'UltraLabel1
        '
        Appearance67.TextHAlignAsString = "Center"
        Appearance67.TextVAlignAsString = "Middle"
        Me.UltraLabel1.Appearance = Appearance67
        Me.UltraLabel1.Location = New System.Drawing.Point(35, 155)
        Me.UltraLabel1.Name = "UltraLabel1"
        Me.UltraLabel1.Size = New System.Drawing.Size(99, 20)
        Me.UltraLabel1.TabIndex = 53
        Me.UltraLabel1.Text = "Hauptzerfallsreihe"
        '
        'btnRefresh
        '
        Me.btnRefresh.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnRefresh.Location = New System.Drawing.Point(37, 118)
        Me.btnRefresh.Name = "btnRefresh"
        Me.btnRefresh.Size = New System.Drawing.Size(97, 24)
        Me.btnRefresh.TabIndex = 52
        Me.btnRefresh.Text = "Aktualisieren"
        Me.btnRefresh.UseVisualStyleBackColor = True
        '
        'chkLog
        '
        Appearance65.BackColor = System.Drawing.Color.Transparent
        Appearance65.FontData.BoldAsString = "False"
        Appearance65.FontData.SizeInPoints = 8.25!
        Me.chkLog.Appearance = Appearance65
        Me.chkLog.AutoSize = True
        Me.chkLog.BackColor = System.Drawing.Color.Transparent
        Me.chkLog.BackColorInternal = System.Drawing.Color.Transparent
        Me.chkLog.Location = New System.Drawing.Point(77, 84)
        Me.chkLog.Name = "chkLog"
        Me.chkLog.Size = New System.Drawing.Size(88, 17)
        Me.chkLog.TabIndex = 50
        Me.chkLog.Text = "logarithmisch"
        '
        'lsvNuklide
        '
        Me.lsvNuklide.Activation = System.Windows.Forms.ItemActivation.OneClick
        Me.lsvNuklide.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader2})
        Me.lsvNuklide.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lsvNuklide.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.None
        Me.lsvNuklide.HideSelection = False
        Me.lsvNuklide.Items.AddRange(New System.Windows.Forms.ListViewItem() {ListViewItem1, ListViewItem2, ListViewItem3, ListViewItem4, ListViewItem5, ListViewItem6, ListViewItem7, ListViewItem8, ListViewItem9, ListViewItem10, ListViewItem11, ListViewItem12, ListViewItem13, ListViewItem14, ListViewItem15, ListViewItem16, ListViewItem17, ListViewItem18})
        Me.lsvNuklide.Location = New System.Drawing.Point(37, 181)
        Me.lsvNuklide.MultiSelect = False
        Me.lsvNuklide.Name = "lsvNuklide"
        Me.lsvNuklide.ShowGroups = False
        Me.lsvNuklide.Size = New System.Drawing.Size(97, 261)
        Me.lsvNuklide.TabIndex = 49
        Me.lsvNuklide.UseCompatibleStateImageBehavior = False
        Me.lsvNuklide.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "Nuklid"
        Me.ColumnHeader1.Width = 74
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Width = 0
        '
        'zUltraLabel4
        '
        Appearance53.TextHAlignAsString = "Left"
        Appearance53.TextVAlignAsString = "Middle"
        Me.zUltraLabel4.Appearance = Appearance53
        Me.zUltraLabel4.Location = New System.Drawing.Point(140, 58)
        Me.zUltraLabel4.Name = "zUltraLabel4"
        Me.zUltraLabel4.Size = New System.Drawing.Size(25, 20)
        Me.zUltraLabel4.TabIndex = 48
        Me.zUltraLabel4.Text = "%"
        '
        'cmbProzent
        '
        Appearance54.TextHAlignAsString = "Center"
        Appearance54.TextVAlignAsString = "Middle"
        Me.cmbProzent.Appearance = Appearance54
        Me.cmbProzent.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.cmbProzent.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ValueListItem1.DataValue = "0"
        ValueListItem1.DisplayText = "100"
        ValueListItem2.DataValue = "0"
        ValueListItem2.DisplayText = "90"
        ValueListItem3.DataValue = "0"
        ValueListItem3.DisplayText = "80"
        ValueListItem4.DataValue = "0"
        ValueListItem4.DisplayText = "70"
        ValueListItem5.DataValue = "0"
        ValueListItem5.DisplayText = "60"
        ValueListItem6.DataValue = 0
        ValueListItem6.DisplayText = "50"
        ValueListItem7.DataValue = "0"
        ValueListItem7.DisplayText = "40"
        ValueListItem8.DataValue = "0"
        ValueListItem8.DisplayText = "30"
        ValueListItem9.DataValue = "0"
        ValueListItem9.DisplayText = "20"
        ValueListItem10.DataValue = "0"
        ValueListItem10.DisplayText = "10"
        Me.cmbProzent.Items.AddRange(New Infragistics.Win.ValueListItem() {ValueListItem1, ValueListItem2, ValueListItem3, ValueListItem4, ValueListItem5, ValueListItem6, ValueListItem7, ValueListItem8, ValueListItem9, ValueListItem10})
        Me.cmbProzent.Location = New System.Drawing.Point(77, 55)
        Me.cmbProzent.Name = "cmbProzent"
        Me.cmbProzent.Size = New System.Drawing.Size(57, 24)
        Me.cmbProzent.TabIndex = 47
        '
        'zUltraLabel2
        '
        Appearance2.TextHAlignAsString = "Right"
        Appearance2.TextVAlignAsString = "Middle"
        Me.zUltraLabel2.Appearance = Appearance2
        Me.zUltraLabel2.Location = New System.Drawing.Point(10, 58)
        Me.zUltraLabel2.Name = "zUltraLabel2"
        Me.zUltraLabel2.Size = New System.Drawing.Size(61, 20)
        Me.zUltraLabel2.TabIndex = 46
        Me.zUltraLabel2.Text = "Akt.achse"
        '
        'lngAnzahl
        '
        Appearance6.FontData.SizeInPoints = 10.0!
        Appearance6.TextHAlignAsString = "Center"
        Me.lngAnzahl.Appearance = Appearance6
        Me.lngAnzahl.AutoSize = False
        Me.lngAnzahl.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lngAnzahl.Location = New System.Drawing.Point(96, 25)
        Me.lngAnzahl.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.Raw
        Me.lngAnzahl.MaskInput = "nnnnnnnnn"
        Me.lngAnzahl.MaxValue = 100
        Me.lngAnzahl.MinValue = 5
        Me.lngAnzahl.Name = "lngAnzahl"
        Me.lngAnzahl.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.lngAnzahl.Size = New System.Drawing.Size(38, 24)
        Me.lngAnzahl.TabIndex = 41
        Me.lngAnzahl.Value = 10
        '
        'zUltraLabel3
        '
        Appearance7.TextHAlignAsString = "Right"
        Appearance7.TextVAlignAsString = "Middle"
        Me.zUltraLabel3.Appearance = Appearance7
        Me.zUltraLabel3.Location = New System.Drawing.Point(16, 28)
        Me.zUltraLabel3.Name = "zUltraLabel3"
        Me.zUltraLabel3.Size = New System.Drawing.Size(69, 20)
        Me.zUltraLabel3.TabIndex = 40
        Me.zUltraLabel3.Text = "Zeitintervalle"
        '
        'frmZerfall
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(967, 669)
        Me.Controls.Add(Me.zUltraGroupBox2)
        Me.Controls.Add(Me.tabZerfall)
        Me.Controls.Add(Me.zLabel6)
        Me.Controls.Add(Me.UltraGroupBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmZerfall"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = " Zerfall von Radionukliden"
        Me.UltraTabPageControl1.ResumeLayout(False)
        CType(Me.chtAktivitaet, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl3.ResumeLayout(False)
        CType(Me.chtAtome, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl2.ResumeLayout(False)
        Me.UltraTabPageControl2.PerformLayout()
        CType(Me.grdDecay, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraGroupBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox1.ResumeLayout(False)
        Me.UltraGroupBox1.PerformLayout()
        CType(Me.txtAktEnde, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAktBeginn, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtZIDauer, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbZIntervall, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.timEnde, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.timBeginn, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dteEnde, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dteBeginn, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNuklid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optCalcMode, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optDirection, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tabZerfall, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabZerfall.ResumeLayout(False)
        CType(Me.zUltraGroupBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.zUltraGroupBox2.ResumeLayout(False)
        Me.zUltraGroupBox2.PerformLayout()
        CType(Me.chkLog, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbProzent, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lngAnzahl, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
