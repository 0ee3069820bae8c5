Partial Class frmMain
    Inherits System.Windows.Forms.Form

    'HINWEIS: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMain))
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridBand1 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("Band 0", -1)
        Dim UltraGridColumn1 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Masse")
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridBand2 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("Band 0", -1)
        Dim UltraGridColumn2 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Element", -1, Nothing, 0, Infragistics.Win.UltraWinGrid.SortIndicator.Ascending, False)
        Dim UltraGridColumn3 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("S")
        Dim UltraGridColumn4 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("O")
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance21 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance23 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance24 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance25 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance26 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance27 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance28 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance29 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridBand3 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("Band 0", -1)
        Dim UltraGridColumn5 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Gruppe", -1, Nothing, 0, Infragistics.Win.UltraWinGrid.SortIndicator.Descending, True)
        Dim Appearance30 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance31 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn6 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ID")
        Dim UltraGridColumn7 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Eigenschaft")
        Dim UltraGridColumn8 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Wert", -1, Nothing, 1, Infragistics.Win.UltraWinGrid.SortIndicator.Ascending, False)
        Dim UltraGridColumn9 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Einheit")
        Dim Appearance32 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance33 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance34 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance35 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance36 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance37 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance38 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance39 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance40 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance41 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance42 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance43 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance44 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance45 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance46 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance47 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance48 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance49 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance50 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance51 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance52 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance53 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance54 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance55 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance56 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance57 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance58 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance59 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance60 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance61 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance62 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance63 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance64 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance65 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance66 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance67 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance68 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance69 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance70 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance71 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance72 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance73 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance74 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance75 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance76 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance77 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance78 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance79 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridBand4 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("Band 0", -1)
        Dim UltraGridColumn10 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("E [MeV]", -1, Nothing, 0, Infragistics.Win.UltraWinGrid.SortIndicator.Ascending, False)
        Dim Appearance80 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn11 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Emission (%)")
        Dim Appearance81 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance82 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance83 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance84 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance85 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance86 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance87 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance88 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance89 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance90 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance91 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance92 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance93 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridBand5 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("Band 0", -1)
        Dim UltraGridColumn12 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("E max. [MeV]")
        Dim Appearance94 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn13 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Mittl. E (MeV)")
        Dim Appearance95 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn14 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Emission (%)", -1, Nothing, 0, Infragistics.Win.UltraWinGrid.SortIndicator.Ascending, False)
        Dim Appearance96 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance97 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance98 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance99 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance100 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance101 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance102 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance103 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance104 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance105 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance106 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance107 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridBand6 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("Band 0", -1)
        Dim UltraGridColumn15 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("E [MeV]")
        Dim Appearance108 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn16 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Emission (%)")
        Dim Appearance109 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance110 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance111 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance112 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance113 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance114 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance115 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance116 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance117 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance118 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance119 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance120 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance121 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.tipMain = New System.Windows.Forms.ToolTip(Me.components)
        Me.lblCopyright = New System.Windows.Forms.Label()
        Me.Tmr = New System.Windows.Forms.Timer(Me.components)
        Me.MsMenu = New System.Windows.Forms.MenuStrip()
        Me.TsmiEnd = New System.Windows.Forms.ToolStripMenuItem()
        Me.TsmiSearch = New System.Windows.Forms.ToolStripMenuItem()
        Me.TsmiTabelle = New System.Windows.Forms.ToolStripMenuItem()
        Me.TsmiAWerte = New System.Windows.Forms.ToolStripMenuItem()
        Me.TsmiGWDeutsch = New System.Windows.Forms.ToolStripMenuItem()
        Me.TsmiGWSchweiz = New System.Windows.Forms.ToolStripMenuItem()
        Me.TsmiBerechnen = New System.Windows.Forms.ToolStripMenuItem()
        Me.TsmiAbschirmberechnung = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiDosisLuftHaut = New System.Windows.Forms.ToolStripMenuItem()
        Me.TsmiNuklidvektor = New System.Windows.Forms.ToolStripMenuItem()
        Me.TsmiTransportberechnung = New System.Windows.Forms.ToolStripMenuItem()
        Me.TsmiUranberechnung = New System.Windows.Forms.ToolStripMenuItem()
        Me.TsmiZerfallsberechnung = New System.Windows.Forms.ToolStripMenuItem()
        Me.TsmiHelfen = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiBfSODL = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiHelp = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiDictionary = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsmiRegister = New System.Windows.Forms.ToolStripMenuItem()
        Me.TsmiUpdate = New System.Windows.Forms.ToolStripMenuItem()
        Me.TsmiAutoUpdate = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator8 = New System.Windows.Forms.ToolStripSeparator()
        Me.TsmiInformation = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem7 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem8 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem9 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem10 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem11 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem12 = New System.Windows.Forms.ToolStripMenuItem()
        Me.TsMenu = New System.Windows.Forms.ToolStrip()
        Me.ToolStripLabel1 = New System.Windows.Forms.ToolStripLabel()
        Me.TslblTime = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator()
        Me.TslblDate = New System.Windows.Forms.ToolStripLabel()
        Me.TslblComputer = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripLabel2 = New System.Windows.Forms.ToolStripLabel()
        Me.TslblIp = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripSeparator7 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripLabel3 = New System.Windows.Forms.ToolStripLabel()
        Me.tslblMAC = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.tslblODLTime = New System.Windows.Forms.ToolStripLabel()
        Me.tslblODL = New System.Windows.Forms.ToolStripLabel()
        Me.tscmbODLCity = New System.Windows.Forms.ToolStripComboBox()
        Me.tsprgODL = New System.Windows.Forms.ToolStripProgressBar()
        Me.tsbtnODLDownload = New System.Windows.Forms.ToolStripButton()
        Me.PnlTabelle = New System.Windows.Forms.TableLayoutPanel()
        Me.PnlLayout1 = New System.Windows.Forms.Panel()
        Me.UltraPanel1 = New Infragistics.Win.Misc.UltraPanel()
        Me.grpSearch = New Infragistics.Win.Misc.UltraGroupBox()
        Me.picFavRemove = New System.Windows.Forms.PictureBox()
        Me.picFavAdd = New System.Windows.Forms.PictureBox()
        Me.cmbFavoriten = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.txtSuche = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.PnlLayout2 = New System.Windows.Forms.Panel()
        Me.grdMasse = New Infragistics.Win.UltraWinGrid.UltraGrid()
        Me.grdElemente = New Infragistics.Win.UltraWinGrid.UltraGrid()
        Me.PnlLayout3 = New System.Windows.Forms.Panel()
        Me.grdData = New Infragistics.Win.UltraWinGrid.UltraGrid()
        Me.PnlLayout4 = New System.Windows.Forms.Panel()
        Me.PnlZerfall = New System.Windows.Forms.Panel()
        Me.cmbNucSchweiz = New Infragistics.Win.UltraWinGrid.UltraDropDown()
        Me.cmbNucDeutsch = New Infragistics.Win.UltraWinGrid.UltraDropDown()
        Me.cmbNucTransport = New Infragistics.Win.UltraWinGrid.UltraDropDown()
        Me.picZerfall = New System.Windows.Forms.PictureBox()
        Me.PnlLayout6 = New System.Windows.Forms.Panel()
        Me.grdGamma = New Infragistics.Win.UltraWinGrid.UltraGrid()
        Me.grdBeta = New Infragistics.Win.UltraWinGrid.UltraGrid()
        Me.grdAlpha = New Infragistics.Win.UltraWinGrid.UltraGrid()
        Me.pnlMLUhr = New System.Windows.Forms.Panel()
        Me.lblTest = New System.Windows.Forms.Label()
        Me.tmrFav = New System.Windows.Forms.Timer(Me.components)
        Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem3 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem4 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripMenuItem5 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripMenuItem6 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.UltraPanel2 = New Infragistics.Win.Misc.UltraPanel()
        Me.MsMenu.SuspendLayout()
        Me.TsMenu.SuspendLayout()
        Me.PnlTabelle.SuspendLayout()
        Me.PnlLayout1.SuspendLayout()
        Me.UltraPanel1.ClientArea.SuspendLayout()
        Me.UltraPanel1.SuspendLayout()
        CType(Me.grpSearch, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpSearch.SuspendLayout()
        CType(Me.picFavRemove, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picFavAdd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbFavoriten, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSuche, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PnlLayout2.SuspendLayout()
        CType(Me.grdMasse, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdElemente, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PnlLayout3.SuspendLayout()
        CType(Me.grdData, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PnlLayout4.SuspendLayout()
        Me.PnlZerfall.SuspendLayout()
        CType(Me.cmbNucSchweiz, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbNucDeutsch, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbNucTransport, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picZerfall, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PnlLayout6.SuspendLayout()
        CType(Me.grdGamma, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdBeta, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdAlpha, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraPanel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'tipMain
        '
        Me.tipMain.AutomaticDelay = 1500
        Me.tipMain.AutoPopDelay = 3000
        Me.tipMain.InitialDelay = 1500
        Me.tipMain.ReshowDelay = 300
        '
        'lblCopyright
        '
        Me.lblCopyright.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblCopyright.AutoSize = True
        Me.lblCopyright.BackColor = System.Drawing.Color.Lavender
        Me.lblCopyright.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCopyright.ForeColor = System.Drawing.Color.Black
        Me.lblCopyright.Location = New System.Drawing.Point(1183, 32)
        Me.lblCopyright.Name = "lblCopyright"
        Me.lblCopyright.Size = New System.Drawing.Size(63, 12)
        Me.lblCopyright.TabIndex = 16
        Me.lblCopyright.Text = "(C) 1995-2024"
        Me.tipMain.SetToolTip(Me.lblCopyright, "Copyright by vendor.example")
        '
        'Tmr
        '
        Me.Tmr.Interval = 1000
        '
        'MsMenu
        '
        Me.MsMenu.BackColor = System.Drawing.Color.Lavender
        Me.MsMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TsmiEnd, Me.TsmiSearch, Me.TsmiTabelle, Me.TsmiBerechnen, Me.TsmiHelfen})
        Me.MsMenu.LayoutStyle = System.Windows.Forms.ToolStripLayoutStyle.HorizontalStackWithOverflow
        Me.MsMenu.Location = New System.Drawing.Point(0, 0)
        Me.MsMenu.Name = "MsMenu"
        Me.MsMenu.Size = New System.Drawing.Size(1317, 53)
        Me.MsMenu.TabIndex = 13
        '
        'TsmiEnd
        '
        Me.TsmiEnd.Image = CType(resources.GetObject("TsmiEnd.Image"), System.Drawing.Image)
        Me.TsmiEnd.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.TsmiEnd.Name = "TsmiEnd"
        Me.TsmiEnd.Size = New System.Drawing.Size(103, 49)
        Me.TsmiEnd.Text = "Beenden"
        Me.TsmiEnd.ToolTipText = "Anwendung beenden"
        '
        'TsmiSearch
        '
        Me.TsmiSearch.Image = CType(resources.GetObject("TsmiSearch.Image"), System.Drawing.Image)
        Me.TsmiSearch.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.TsmiSearch.Name = "TsmiSearch"
        Me.TsmiSearch.Size = New System.Drawing.Size(90, 49)
        Me.TsmiSearch.Text = "Suchen"
        '
        'TsmiTabelle
        '
        Me.TsmiTabelle.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TsmiAWerte, Me.TsmiGWDeutsch, Me.TsmiGWSchweiz})
        Me.TsmiTabelle.Image = CType(resources.GetObject("TsmiTabelle.Image"), System.Drawing.Image)
        Me.TsmiTabelle.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.TsmiTabelle.Name = "TsmiTabelle"
        Me.TsmiTabelle.Size = New System.Drawing.Size(93, 49)
        Me.TsmiTabelle.Text = "Tabelle"
        Me.TsmiTabelle.ToolTipText = "Tabelle bestimmen"
        '
        'TsmiAWerte
        '
        Me.TsmiAWerte.Name = "TsmiAWerte"
        Me.TsmiAWerte.Size = New System.Drawing.Size(295, 22)
        Me.TsmiAWerte.Text = "A-Werte IAEA SSR-6"
        '
        'TsmiGWDeutsch
        '
        Me.TsmiGWDeutsch.Name = "TsmiGWDeutsch"
        Me.TsmiGWDeutsch.Size = New System.Drawing.Size(295, 22)
        Me.TsmiGWDeutsch.Text = "Deutsche Strahlenschutzverordnung"
        '
        'TsmiGWSchweiz
        '
        Me.TsmiGWSchweiz.Name = "TsmiGWSchweiz"
        Me.TsmiGWSchweiz.Size = New System.Drawing.Size(295, 22)
        Me.TsmiGWSchweiz.Text = "Schweizerische Strahlenschutzverordnung"
        '
        'TsmiBerechnen
        '
        Me.TsmiBerechnen.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TsmiAbschirmberechnung, Me.tsmiDosisLuftHaut, Me.TsmiNuklidvektor, Me.TsmiTransportberechnung, Me.TsmiUranberechnung, Me.TsmiZerfallsberechnung})
        Me.TsmiBerechnen.Image = CType(resources.GetObject("TsmiBerechnen.Image"), System.Drawing.Image)
        Me.TsmiBerechnen.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.TsmiBerechnen.Name = "TsmiBerechnen"
        Me.TsmiBerechnen.Size = New System.Drawing.Size(111, 49)
        Me.TsmiBerechnen.Text = "Berechnen"
        Me.TsmiBerechnen.ToolTipText = "Berechnung starten"
        '
        'TsmiAbschirmberechnung
        '
        Me.TsmiAbschirmberechnung.Name = "TsmiAbschirmberechnung"
        Me.TsmiAbschirmberechnung.Size = New System.Drawing.Size(189, 22)
        Me.TsmiAbschirmberechnung.Text = "Abschirmberechnung"
        '
        'tsmiDosisLuftHaut
        '
        Me.tsmiDosisLuftHaut.Name = "tsmiDosisLuftHaut"
        Me.tsmiDosisLuftHaut.Size = New System.Drawing.Size(189, 22)
        Me.tsmiDosisLuftHaut.Text = "Dosis frei Luft / Haut"
        '
        'TsmiNuklidvektor
        '
        Me.TsmiNuklidvektor.Name = "TsmiNuklidvektor"
        Me.TsmiNuklidvektor.Size = New System.Drawing.Size(189, 22)
        Me.TsmiNuklidvektor.Text = "Nuklidvektor"
        '
        'TsmiTransportberechnung
        '
        Me.TsmiTransportberechnung.Name = "TsmiTransportberechnung"
        Me.TsmiTransportberechnung.Size = New System.Drawing.Size(189, 22)
        Me.TsmiTransportberechnung.Text = "Transportberechnung"
        '
        'TsmiUranberechnung
        '
        Me.TsmiUranberechnung.Name = "TsmiUranberechnung"
        Me.TsmiUranberechnung.Size = New System.Drawing.Size(189, 22)
        Me.TsmiUranberechnung.Text = "Uran-Isotopenanteile"
        '
        'TsmiZerfallsberechnung
        '
        Me.TsmiZerfallsberechnung.Name = "TsmiZerfallsberechnung"
        Me.TsmiZerfallsberechnung.Size = New System.Drawing.Size(189, 22)
        Me.TsmiZerfallsberechnung.Text = "Zerfallsberechnung"
        '
        'TsmiHelfen
        '
        Me.TsmiHelfen.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiBfSODL, Me.tsmiHelp, Me.tsmiDictionary, Me.ToolStripSeparator2, Me.tsmiRegister, Me.TsmiUpdate, Me.ToolStripSeparator8, Me.TsmiInformation})
        Me.TsmiHelfen.Image = CType(resources.GetObject("TsmiHelfen.Image"), System.Drawing.Image)
        Me.TsmiHelfen.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.TsmiHelfen.Name = "TsmiHelfen"
        Me.TsmiHelfen.Size = New System.Drawing.Size(126, 49)
        Me.TsmiHelfen.Text = "Unterstützung"
        Me.TsmiHelfen.ToolTipText = "Hilfe und Information"
        '
        'tsmiBfSODL
        '
        Me.tsmiBfSODL.Name = "tsmiBfSODL"
        Me.tsmiBfSODL.Size = New System.Drawing.Size(180, 22)
        Me.tsmiBfSODL.Text = "BfS ODL-Daten"
        '
        'tsmiHelp
        '
        Me.tsmiHelp.Name = "tsmiHelp"
        Me.tsmiHelp.Size = New System.Drawing.Size(180, 22)
        Me.tsmiHelp.Text = "Hilfe"
        '
        'tsmiDictionary
        '
        Me.tsmiDictionary.Name = "tsmiDictionary"
        Me.tsmiDictionary.Size = New System.Drawing.Size(180, 22)
        Me.tsmiDictionary.Text = "Übersetzungen"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(177, 6)
        '
        'tsmiRegister
        '
        Me.tsmiRegister.Name = "tsmiRegister"
        Me.tsmiRegister.Size = New System.Drawing.Size(180, 22)
        Me.tsmiRegister.Text = "Registrierung"
        '
        'TsmiUpdate
        '
        Me.TsmiUpdate.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TsmiAutoUpdate})
        Me.TsmiUpdate.Name = "TsmiUpdate"
        Me.TsmiUpdate.Size = New System.Drawing.Size(180, 22)
        Me.TsmiUpdate.Text = "Update-Prüfung"
        '
        'TsmiAutoUpdate
        '
        Me.TsmiAutoUpdate.Checked = True
        Me.TsmiAutoUpdate.CheckOnClick = True
        Me.TsmiAutoUpdate.CheckState = System.Windows.Forms.CheckState.Checked
        Me.TsmiAutoUpdate.Name = "TsmiAutoUpdate"
        Me.TsmiAutoUpdate.Size = New System.Drawing.Size(142, 22)
        Me.TsmiAutoUpdate.Text = "Automatisch"
        '
        'ToolStripSeparator8
        '
        Me.ToolStripSeparator8.Name = "ToolStripSeparator8"
        Me.ToolStripSeparator8.Size = New System.Drawing.Size(177, 6)
        '
        'TsmiInformation
        '
        Me.TsmiInformation.Name = "TsmiInformation"
        Me.TsmiInformation.Size = New System.Drawing.Size(180, 22)
        Me.TsmiInformation.Text = "Info"
        '
        'ToolStripMenuItem7
        '
        Me.ToolStripMenuItem7.Name = "ToolStripMenuItem7"
        Me.ToolStripMenuItem7.Size = New System.Drawing.Size(32, 19)
        '
        'ToolStripMenuItem8
        '
        Me.ToolStripMenuItem8.Name = "ToolStripMenuItem8"
        Me.ToolStripMenuItem8.Size = New System.Drawing.Size(193, 22)
        Me.ToolStripMenuItem8.Text = "Grenzwerte"
        '
        'ToolStripMenuItem9
        '
        Me.ToolStripMenuItem9.Name = "ToolStripMenuItem9"
        Me.ToolStripMenuItem9.Size = New System.Drawing.Size(193, 22)
        Me.ToolStripMenuItem9.Text = "A-Werte der IAEA ST1"
        '
        'ToolStripMenuItem10
        '
        Me.ToolStripMenuItem10.Name = "ToolStripMenuItem10"
        Me.ToolStripMenuItem10.Size = New System.Drawing.Size(32, 19)
        '
        'ToolStripMenuItem11
        '
        Me.ToolStripMenuItem11.Name = "ToolStripMenuItem11"
        Me.ToolStripMenuItem11.Size = New System.Drawing.Size(185, 22)
        Me.ToolStripMenuItem11.Text = "Abschirmberechnung"
        '
        'ToolStripMenuItem12
        '
        Me.ToolStripMenuItem12.Name = "ToolStripMenuItem12"
        Me.ToolStripMenuItem12.Size = New System.Drawing.Size(32, 19)
        '
        'TsMenu
        '
        Me.TsMenu.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.TsMenu.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TsMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripLabel1, Me.TslblTime, Me.ToolStripSeparator5, Me.TslblDate, Me.TslblComputer, Me.ToolStripSeparator1, Me.ToolStripLabel2, Me.TslblIp, Me.ToolStripSeparator7, Me.ToolStripLabel3, Me.tslblMAC, Me.ToolStripSeparator3, Me.tslblODLTime, Me.tslblODL, Me.tscmbODLCity, Me.tsprgODL, Me.tsbtnODLDownload})
        Me.TsMenu.Location = New System.Drawing.Point(0, 776)
        Me.TsMenu.Name = "TsMenu"
        Me.TsMenu.Size = New System.Drawing.Size(1317, 25)
        Me.TsMenu.TabIndex = 14
        Me.TsMenu.Text = "TsMenu"
        '
        'ToolStripLabel1
        '
        Me.ToolStripLabel1.ForeColor = System.Drawing.Color.Black
        Me.ToolStripLabel1.Name = "ToolStripLabel1"
        Me.ToolStripLabel1.Size = New System.Drawing.Size(58, 22)
        Me.ToolStripLabel1.Text = "Computer: "
        '
        'TslblTime
        '
        Me.TslblTime.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.TslblTime.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TslblTime.ForeColor = System.Drawing.Color.Black
        Me.TslblTime.Name = "TslblTime"
        Me.TslblTime.Size = New System.Drawing.Size(59, 22)
        Me.TslblTime.Text = "hh:mm:ss"
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(6, 25)
        '
        'TslblDate
        '
        Me.TslblDate.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.TslblDate.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TslblDate.ForeColor = System.Drawing.Color.Black
        Me.TslblDate.Name = "TslblDate"
        Me.TslblDate.Size = New System.Drawing.Size(71, 22)
        Me.TslblDate.Text = "dd:mm:yyyy"
        '
        'TslblComputer
        '
        Me.TslblComputer.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TslblComputer.ForeColor = System.Drawing.Color.Black
        Me.TslblComputer.Name = "TslblComputer"
        Me.TslblComputer.Size = New System.Drawing.Size(23, 22)
        Me.TslblComputer.Text = "PC"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStripLabel2
        '
        Me.ToolStripLabel2.ForeColor = System.Drawing.Color.Black
        Me.ToolStripLabel2.Name = "ToolStripLabel2"
        Me.ToolStripLabel2.Size = New System.Drawing.Size(64, 22)
        Me.ToolStripLabel2.Text = "IP-Adresse: "
        '
        'TslblIp
        '
        Me.TslblIp.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TslblIp.ForeColor = System.Drawing.Color.Black
        Me.TslblIp.Name = "TslblIp"
        Me.TslblIp.Size = New System.Drawing.Size(103, 22)
        Me.TslblIp.Text = "000.000.000.000"
        '
        'ToolStripSeparator7
        '
        Me.ToolStripSeparator7.Name = "ToolStripSeparator7"
        Me.ToolStripSeparator7.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStripLabel3
        '
        Me.ToolStripLabel3.ForeColor = System.Drawing.Color.Black
        Me.ToolStripLabel3.Name = "ToolStripLabel3"
        Me.ToolStripLabel3.Size = New System.Drawing.Size(77, 22)
        Me.ToolStripLabel3.Text = "MAC-Adresse: "
        '
        'tslblMAC
        '
        Me.tslblMAC.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tslblMAC.ForeColor = System.Drawing.Color.Black
        Me.tslblMAC.Name = "tslblMAC"
        Me.tslblMAC.Size = New System.Drawing.Size(75, 22)
        Me.tslblMAC.Text = "00-00-00-00"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(6, 25)
        '
        'tslblODLTime
        '
        Me.tslblODLTime.Name = "tslblODLTime"
        Me.tslblODLTime.Size = New System.Drawing.Size(49, 22)
        Me.tslblODLTime.Text = "BfS ODL"
        '
        'tslblODL
        '
        Me.tslblODL.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tslblODL.Name = "tslblODL"
        Me.tslblODL.Size = New System.Drawing.Size(42, 22)
        Me.tslblODL.Text = "µSv/h"
        Me.tslblODL.ToolTipText = "Gamma-Ortsdosisleistung IMIS-Messnetz Bundesamt für Strahlenschutz (D)"
        '
        'tscmbODLCity
        '
        Me.tscmbODLCity.AutoSize = False
        Me.tscmbODLCity.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.tscmbODLCity.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.tscmbODLCity.DropDownWidth = 210
        Me.tscmbODLCity.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tscmbODLCity.Name = "tscmbODLCity"
        Me.tscmbODLCity.Size = New System.Drawing.Size(210, 21)
        '
        'tsprgODL
        '
        Me.tsprgODL.Name = "tsprgODL"
        Me.tsprgODL.Size = New System.Drawing.Size(100, 22)
        '
        'tsbtnODLDownload
        '
        Me.tsbtnODLDownload.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbtnODLDownload.Image = CType(resources.GetObject("tsbtnODLDownload.Image"), System.Drawing.Image)
        Me.tsbtnODLDownload.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbtnODLDownload.Name = "tsbtnODLDownload"
        Me.tsbtnODLDownload.Size = New System.Drawing.Size(23, 22)
        Me.tsbtnODLDownload.Text = "ToolStripButton1"
        Me.tsbtnODLDownload.ToolTipText = "Download BfS ODL"
        '
        'PnlTabelle
        '
        Me.PnlTabelle.BackColor = System.Drawing.Color.Lavender
        Me.PnlTabelle.ColumnCount = 4
        Me.PnlTabelle.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 284.0!))
        Me.PnlTabelle.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 6.0!))
        Me.PnlTabelle.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 390.0!))
        Me.PnlTabelle.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.PnlTabelle.Controls.Add(Me.PnlLayout1, 0, 0)
        Me.PnlTabelle.Controls.Add(Me.PnlLayout2, 0, 1)
        Me.PnlTabelle.Controls.Add(Me.PnlLayout3, 2, 0)
        Me.PnlTabelle.Controls.Add(Me.PnlLayout4, 3, 0)
        Me.PnlTabelle.Controls.Add(Me.PnlLayout6, 3, 3)
        Me.PnlTabelle.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PnlTabelle.Location = New System.Drawing.Point(0, 53)
        Me.PnlTabelle.Name = "PnlTabelle"
        Me.PnlTabelle.RowCount = 6
        Me.PnlTabelle.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 110.0!))
        Me.PnlTabelle.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 205.0!))
        Me.PnlTabelle.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.PnlTabelle.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 89.0!))
        Me.PnlTabelle.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 70.0!))
        Me.PnlTabelle.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 8.0!))
        Me.PnlTabelle.Size = New System.Drawing.Size(1317, 723)
        Me.PnlTabelle.TabIndex = 15
        '
        'PnlLayout1
        '
        Me.PnlTabelle.SetColumnSpan(Me.PnlLayout1, 2)
        Me.PnlLayout1.Controls.Add(Me.UltraPanel1)
        Me.PnlLayout1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PnlLayout1.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.PnlLayout1.Location = New System.Drawing.Point(3, 3)
        Me.PnlLayout1.Name = "PnlLayout1"
        Me.PnlLayout1.Size = New System.Drawing.Size(284, 104)
        Me.PnlLayout1.TabIndex = 7
        '
        'UltraPanel1
        '
        '
        'UltraPanel1.ClientArea
        '
        Me.UltraPanel1.ClientArea.Controls.Add(Me.grpSearch)
        Me.UltraPanel1.Location = New System.Drawing.Point(0, 3)
        Me.UltraPanel1.Name = "UltraPanel1"
        Me.UltraPanel1.Size = New System.Drawing.Size(285, 98)
        Me.UltraPanel1.TabIndex = 10
        '
        'grpSearch
        '
        Appearance1.BackColor = System.Drawing.Color.White
        Appearance1.BackColor2 = System.Drawing.SystemColors.ButtonFace
        Appearance1.BackGradientStyle = CType(17, Infragistics.Win.GradientStyle)
        Appearance1.BorderColor = System.Drawing.Color.CornflowerBlue
        Me.grpSearch.Appearance = Appearance1
        Me.grpSearch.BorderStyle = CType(11, Infragistics.Win.Misc.GroupBoxBorderStyle)
        Appearance2.BorderColor = System.Drawing.Color.CornflowerBlue
        Me.grpSearch.ContentAreaAppearance = Appearance2
        Me.grpSearch.Controls.Add(Me.picFavRemove)
        Me.grpSearch.Controls.Add(Me.picFavAdd)
        Me.grpSearch.Controls.Add(Me.cmbFavoriten)
        Me.grpSearch.Controls.Add(Me.Label31)
        Me.grpSearch.Controls.Add(Me.txtSuche)
        Me.grpSearch.Controls.Add(Me.Label30)
        Me.grpSearch.Location = New System.Drawing.Point(4, 10)
        Me.grpSearch.Name = "grpSearch"
        Me.grpSearch.Size = New System.Drawing.Size(278, 88)
        Me.grpSearch.TabIndex = 14
        Me.grpSearch.UseAppStyling = False
        '
        'picFavRemove
        '
        Me.picFavRemove.BackColor = System.Drawing.Color.Transparent
        Me.picFavRemove.Image = CType(resources.GetObject("picFavRemove.Image"), System.Drawing.Image)
        Me.picFavRemove.Location = New System.Drawing.Point(232, 58)
        Me.picFavRemove.Name = "picFavRemove"
        Me.picFavRemove.Size = New System.Drawing.Size(19, 19)
        Me.picFavRemove.TabIndex = 19
        Me.picFavRemove.TabStop = False
        '
        'picFavAdd
        '
        Me.picFavAdd.BackColor = System.Drawing.Color.Transparent
        Me.picFavAdd.Image = CType(resources.GetObject("picFavAdd.Image"), System.Drawing.Image)
        Me.picFavAdd.Location = New System.Drawing.Point(206, 58)
        Me.picFavAdd.Name = "picFavAdd"
        Me.picFavAdd.Size = New System.Drawing.Size(19, 19)
        Me.picFavAdd.TabIndex = 18
        Me.picFavAdd.TabStop = False
        '
        'cmbFavoriten
        '
        Appearance3.BackColor = System.Drawing.Color.Lavender
        Me.cmbFavoriten.Appearance = Appearance3
        Me.cmbFavoriten.BackColor = System.Drawing.Color.Lavender
        Me.cmbFavoriten.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbFavoriten.Location = New System.Drawing.Point(102, 52)
        Me.cmbFavoriten.Name = "cmbFavoriten"
        Me.cmbFavoriten.Size = New System.Drawing.Size(94, 28)
        Me.cmbFavoriten.TabIndex = 1
        Me.cmbFavoriten.TabStop = False
        '
        'Label31
        '
        Me.Label31.BackColor = System.Drawing.Color.Transparent
        Me.Label31.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label31.ForeColor = System.Drawing.Color.Black
        Me.Label31.Location = New System.Drawing.Point(0, 56)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(96, 20)
        Me.Label31.TabIndex = 14
        Me.Label31.Text = "Favoriten"
        Me.Label31.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtSuche
        '
        Appearance4.BackColor = System.Drawing.Color.White
        Me.txtSuche.Appearance = Appearance4
        Me.txtSuche.BackColor = System.Drawing.Color.White
        Me.txtSuche.BorderStyle = Infragistics.Win.UIElementBorderStyle.Raised
        Me.txtSuche.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSuche.Location = New System.Drawing.Point(102, 12)
        Me.txtSuche.MaxLength = 7
        Me.txtSuche.Name = "txtSuche"
        Me.txtSuche.Size = New System.Drawing.Size(94, 28)
        Me.txtSuche.TabIndex = 0
        Me.txtSuche.Text = "XX-nnnm"
        Me.txtSuche.WordWrap = False
        '
        'Label30
        '
        Me.Label30.BackColor = System.Drawing.Color.Transparent
        Me.Label30.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label30.ForeColor = System.Drawing.Color.Black
        Me.Label30.Location = New System.Drawing.Point(12, 17)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(84, 20)
        Me.Label30.TabIndex = 11
        Me.Label30.Text = "Nuklid"
        Me.Label30.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'PnlLayout2
        '
        Me.PnlTabelle.SetColumnSpan(Me.PnlLayout2, 2)
        Me.PnlLayout2.Controls.Add(Me.grdMasse)
        Me.PnlLayout2.Controls.Add(Me.grdElemente)
        Me.PnlLayout2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PnlLayout2.Location = New System.Drawing.Point(3, 113)
        Me.PnlLayout2.Name = "PnlLayout2"
        Me.PnlTabelle.SetRowSpan(Me.PnlLayout2, 4)
        Me.PnlLayout2.Size = New System.Drawing.Size(284, 599)
        Me.PnlLayout2.TabIndex = 10
        '
        'grdMasse
        '
        Me.grdMasse.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Appearance5.BackColor = System.Drawing.SystemColors.Window
        Appearance5.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.grdMasse.DisplayLayout.Appearance = Appearance5
        UltraGridColumn1.Header.VisiblePosition = 0
        UltraGridColumn1.Width = 52
        UltraGridBand1.Columns.AddRange(New Object() {UltraGridColumn1})
        Me.grdMasse.DisplayLayout.BandsSerializer.Add(UltraGridBand1)
        Me.grdMasse.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Rounded4
        Me.grdMasse.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance6.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance6.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance6.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance6.BorderColor = System.Drawing.SystemColors.Window
        Me.grdMasse.DisplayLayout.GroupByBox.Appearance = Appearance6
        Appearance7.ForeColor = System.Drawing.SystemColors.GrayText
        Me.grdMasse.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance7
        Me.grdMasse.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance8.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance8.BackColor2 = System.Drawing.SystemColors.Control
        Appearance8.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance8.ForeColor = System.Drawing.SystemColors.GrayText
        Me.grdMasse.DisplayLayout.GroupByBox.PromptAppearance = Appearance8
        Me.grdMasse.DisplayLayout.MaxColScrollRegions = 1
        Me.grdMasse.DisplayLayout.MaxRowScrollRegions = 1
        Appearance9.BackColor = System.Drawing.SystemColors.Window
        Appearance9.ForeColor = System.Drawing.SystemColors.ControlText
        Me.grdMasse.DisplayLayout.Override.ActiveCellAppearance = Appearance9
        Appearance10.BackColor = System.Drawing.SystemColors.Highlight
        Appearance10.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.grdMasse.DisplayLayout.Override.ActiveRowAppearance = Appearance10
        Me.grdMasse.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.grdMasse.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance11.BackColor = System.Drawing.SystemColors.Window
        Me.grdMasse.DisplayLayout.Override.CardAreaAppearance = Appearance11
        Appearance12.BorderColor = System.Drawing.Color.Silver
        Appearance12.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.grdMasse.DisplayLayout.Override.CellAppearance = Appearance12
        Me.grdMasse.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.grdMasse.DisplayLayout.Override.CellPadding = 0
        Appearance13.BackColor = System.Drawing.SystemColors.Control
        Appearance13.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance13.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance13.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance13.BorderColor = System.Drawing.SystemColors.Window
        Me.grdMasse.DisplayLayout.Override.GroupByRowAppearance = Appearance13
        Appearance14.TextHAlignAsString = "Left"
        Me.grdMasse.DisplayLayout.Override.HeaderAppearance = Appearance14
        Me.grdMasse.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.grdMasse.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance15.BackColor = System.Drawing.SystemColors.Window
        Appearance15.BorderColor = System.Drawing.Color.Silver
        Me.grdMasse.DisplayLayout.Override.RowAppearance = Appearance15
        Me.grdMasse.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance16.BackColor = System.Drawing.SystemColors.ControlLight
        Me.grdMasse.DisplayLayout.Override.TemplateAddRowAppearance = Appearance16
        Me.grdMasse.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.grdMasse.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.grdMasse.DisplayLayout.TabNavigation = Infragistics.Win.UltraWinGrid.TabNavigation.NextControl
        Me.grdMasse.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grdMasse.Location = New System.Drawing.Point(205, 3)
        Me.grdMasse.Name = "grdMasse"
        Me.grdMasse.Size = New System.Drawing.Size(76, 593)
        Me.grdMasse.TabIndex = 3
        Me.grdMasse.Text = "UltraGrid1"
        '
        'grdElemente
        '
        Me.grdElemente.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Appearance17.BackColor = System.Drawing.SystemColors.Window
        Appearance17.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.grdElemente.DisplayLayout.Appearance = Appearance17
        UltraGridColumn2.Header.VisiblePosition = 2
        UltraGridColumn2.Width = 96
        UltraGridColumn3.Header.VisiblePosition = 1
        UltraGridColumn3.VertScrollBar = True
        UltraGridColumn3.Width = 45
        UltraGridColumn4.Header.VisiblePosition = 0
        UltraGridColumn4.Width = 30
        UltraGridBand2.Columns.AddRange(New Object() {UltraGridColumn2, UltraGridColumn3, UltraGridColumn4})
        Me.grdElemente.DisplayLayout.BandsSerializer.Add(UltraGridBand2)
        Me.grdElemente.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Rounded4
        Me.grdElemente.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance18.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance18.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance18.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance18.BorderColor = System.Drawing.SystemColors.Window
        Me.grdElemente.DisplayLayout.GroupByBox.Appearance = Appearance18
        Appearance19.ForeColor = System.Drawing.SystemColors.GrayText
        Me.grdElemente.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance19
        Me.grdElemente.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance20.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance20.BackColor2 = System.Drawing.SystemColors.Control
        Appearance20.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance20.ForeColor = System.Drawing.SystemColors.GrayText
        Me.grdElemente.DisplayLayout.GroupByBox.PromptAppearance = Appearance20
        Me.grdElemente.DisplayLayout.MaxColScrollRegions = 1
        Me.grdElemente.DisplayLayout.MaxRowScrollRegions = 1
        Appearance21.BackColor = System.Drawing.SystemColors.Window
        Appearance21.ForeColor = System.Drawing.SystemColors.ControlText
        Me.grdElemente.DisplayLayout.Override.ActiveCellAppearance = Appearance21
        Appearance22.BackColor = System.Drawing.SystemColors.Highlight
        Appearance22.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.grdElemente.DisplayLayout.Override.ActiveRowAppearance = Appearance22
        Me.grdElemente.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.grdElemente.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance23.BackColor = System.Drawing.SystemColors.Window
        Me.grdElemente.DisplayLayout.Override.CardAreaAppearance = Appearance23
        Appearance24.BorderColor = System.Drawing.Color.Silver
        Appearance24.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.grdElemente.DisplayLayout.Override.CellAppearance = Appearance24
        Me.grdElemente.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.grdElemente.DisplayLayout.Override.CellPadding = 0
        Appearance25.BackColor = System.Drawing.SystemColors.Control
        Appearance25.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance25.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance25.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance25.BorderColor = System.Drawing.SystemColors.Window
        Me.grdElemente.DisplayLayout.Override.GroupByRowAppearance = Appearance25
        Appearance26.TextHAlignAsString = "Left"
        Me.grdElemente.DisplayLayout.Override.HeaderAppearance = Appearance26
        Me.grdElemente.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.grdElemente.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance27.BackColor = System.Drawing.SystemColors.Window
        Appearance27.BorderColor = System.Drawing.Color.Silver
        Me.grdElemente.DisplayLayout.Override.RowAppearance = Appearance27
        Me.grdElemente.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance28.BackColor = System.Drawing.SystemColors.ControlLight
        Me.grdElemente.DisplayLayout.Override.TemplateAddRowAppearance = Appearance28
        Me.grdElemente.DisplayLayout.Scrollbars = CType(2, Infragistics.Win.UltraWinGrid.Scrollbars)
        Me.grdElemente.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.grdElemente.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.grdElemente.DisplayLayout.TabNavigation = Infragistics.Win.UltraWinGrid.TabNavigation.NextControl
        Me.grdElemente.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grdElemente.Location = New System.Drawing.Point(3, 3)
        Me.grdElemente.Name = "grdElemente"
        Me.grdElemente.Size = New System.Drawing.Size(199, 593)
        Me.grdElemente.TabIndex = 2
        Me.grdElemente.Text = "UltraGrid1"
        '
        'PnlLayout3
        '
        Me.PnlLayout3.Controls.Add(Me.grdData)
        Me.PnlLayout3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PnlLayout3.Location = New System.Drawing.Point(293, 3)
        Me.PnlLayout3.Name = "PnlLayout3"
        Me.PnlTabelle.SetRowSpan(Me.PnlLayout3, 5)
        Me.PnlLayout3.Size = New System.Drawing.Size(384, 709)
        Me.PnlLayout3.TabIndex = 6
        '
        'grdData
        '
        Me.grdData.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Appearance29.BackColor = System.Drawing.SystemColors.Window
        Appearance29.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.grdData.DisplayLayout.Appearance = Appearance29
        Appearance30.ImageHAlign = Infragistics.Win.HAlign.Right
        Appearance30.ImageVAlign = Infragistics.Win.VAlign.Middle
        UltraGridColumn5.GroupByRowAppearance = Appearance30
        Appearance31.Image = CType(resources.GetObject("Appearance31.Image"), Object)
        UltraGridColumn5.Header.Appearance = Appearance31
        UltraGridColumn5.Header.VisiblePosition = 0
        UltraGridColumn6.Header.VisiblePosition = 1
        UltraGridColumn7.Header.VisiblePosition = 2
        UltraGridColumn8.Header.VisiblePosition = 3
        UltraGridColumn8.Width = 85
        UltraGridColumn9.Header.VisiblePosition = 4
        UltraGridColumn9.Width = 46
        UltraGridBand3.Columns.AddRange(New Object() {UltraGridColumn5, UltraGridColumn6, UltraGridColumn7, UltraGridColumn8, UltraGridColumn9})
        Me.grdData.DisplayLayout.BandsSerializer.Add(UltraGridBand3)
        Me.grdData.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Rounded4
        Me.grdData.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance32.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance32.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance32.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance32.BorderColor = System.Drawing.SystemColors.Window
        Me.grdData.DisplayLayout.GroupByBox.Appearance = Appearance32
        Appearance33.ForeColor = System.Drawing.SystemColors.GrayText
        Me.grdData.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance33
        Me.grdData.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.grdData.DisplayLayout.GroupByBox.Hidden = True
        Appearance34.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance34.BackColor2 = System.Drawing.SystemColors.Control
        Appearance34.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance34.ForeColor = System.Drawing.SystemColors.GrayText
        Me.grdData.DisplayLayout.GroupByBox.PromptAppearance = Appearance34
        Me.grdData.DisplayLayout.MaxColScrollRegions = 1
        Me.grdData.DisplayLayout.MaxRowScrollRegions = 1
        Appearance35.BackColor = System.Drawing.SystemColors.Window
        Appearance35.ForeColor = System.Drawing.SystemColors.ControlText
        Me.grdData.DisplayLayout.Override.ActiveCellAppearance = Appearance35
        Appearance36.BackColor = System.Drawing.SystemColors.Highlight
        Appearance36.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.grdData.DisplayLayout.Override.ActiveRowAppearance = Appearance36
        Me.grdData.DisplayLayout.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.No
        Me.grdData.DisplayLayout.Override.AllowColMoving = Infragistics.Win.UltraWinGrid.AllowColMoving.NotAllowed
        Me.grdData.DisplayLayout.Override.AllowColSizing = Infragistics.Win.UltraWinGrid.AllowColSizing.None
        Me.grdData.DisplayLayout.Override.AllowColSwapping = Infragistics.Win.UltraWinGrid.AllowColSwapping.NotAllowed
        Me.grdData.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.[False]
        Me.grdData.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.[False]
        Me.grdData.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.grdData.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance37.BackColor = System.Drawing.SystemColors.Window
        Me.grdData.DisplayLayout.Override.CardAreaAppearance = Appearance37
        Appearance38.BorderColor = System.Drawing.Color.Silver
        Appearance38.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.grdData.DisplayLayout.Override.CellAppearance = Appearance38
        Me.grdData.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.grdData.DisplayLayout.Override.CellPadding = 0
        Appearance39.BackColor = System.Drawing.SystemColors.Control
        Appearance39.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance39.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance39.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance39.BorderColor = System.Drawing.SystemColors.Window
        Me.grdData.DisplayLayout.Override.GroupByRowAppearance = Appearance39
        Appearance40.TextHAlignAsString = "Left"
        Me.grdData.DisplayLayout.Override.HeaderAppearance = Appearance40
        Me.grdData.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.grdData.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.Standard
        Appearance41.BackColor = System.Drawing.SystemColors.Window
        Appearance41.BorderColor = System.Drawing.Color.Silver
        Me.grdData.DisplayLayout.Override.RowAppearance = Appearance41
        Me.grdData.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance42.BackColor = System.Drawing.SystemColors.ControlLight
        Me.grdData.DisplayLayout.Override.TemplateAddRowAppearance = Appearance42
        Me.grdData.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.grdData.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.grdData.DisplayLayout.ViewStyle = Infragistics.Win.UltraWinGrid.ViewStyle.SingleBand
        Me.grdData.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.grdData.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grdData.Location = New System.Drawing.Point(0, 14)
        Me.grdData.Name = "grdData"
        Me.grdData.Size = New System.Drawing.Size(384, 692)
        Me.grdData.TabIndex = 4
        Me.grdData.Text = "UltraGrid1"
        Me.grdData.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'PnlLayout4
        '
        Me.PnlLayout4.Controls.Add(Me.PnlZerfall)
        Me.PnlLayout4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PnlLayout4.Location = New System.Drawing.Point(683, 3)
        Me.PnlLayout4.Name = "PnlLayout4"
        Me.PnlTabelle.SetRowSpan(Me.PnlLayout4, 3)
        Me.PnlLayout4.Size = New System.Drawing.Size(631, 550)
        Me.PnlLayout4.TabIndex = 11
        '
        'PnlZerfall
        '
        Me.PnlZerfall.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PnlZerfall.AutoScroll = True
        Me.PnlZerfall.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.PnlZerfall.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PnlZerfall.Controls.Add(Me.cmbNucSchweiz)
        Me.PnlZerfall.Controls.Add(Me.cmbNucDeutsch)
        Me.PnlZerfall.Controls.Add(Me.cmbNucTransport)
        Me.PnlZerfall.Controls.Add(Me.picZerfall)
        Me.PnlZerfall.Location = New System.Drawing.Point(6, 14)
        Me.PnlZerfall.Name = "PnlZerfall"
        Me.PnlZerfall.Size = New System.Drawing.Size(614, 528)
        Me.PnlZerfall.TabIndex = 11
        '
        'cmbNucSchweiz
        '
        Appearance43.BackColor = System.Drawing.SystemColors.Window
        Appearance43.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.cmbNucSchweiz.DisplayLayout.Appearance = Appearance43
        Me.cmbNucSchweiz.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cmbNucSchweiz.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance44.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance44.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance44.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance44.BorderColor = System.Drawing.SystemColors.Window
        Me.cmbNucSchweiz.DisplayLayout.GroupByBox.Appearance = Appearance44
        Appearance45.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cmbNucSchweiz.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance45
        Me.cmbNucSchweiz.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance46.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance46.BackColor2 = System.Drawing.SystemColors.Control
        Appearance46.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance46.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cmbNucSchweiz.DisplayLayout.GroupByBox.PromptAppearance = Appearance46
        Me.cmbNucSchweiz.DisplayLayout.MaxColScrollRegions = 1
        Me.cmbNucSchweiz.DisplayLayout.MaxRowScrollRegions = 1
        Appearance47.BackColor = System.Drawing.SystemColors.Window
        Appearance47.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmbNucSchweiz.DisplayLayout.Override.ActiveCellAppearance = Appearance47
        Appearance48.BackColor = System.Drawing.SystemColors.Highlight
        Appearance48.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.cmbNucSchweiz.DisplayLayout.Override.ActiveRowAppearance = Appearance48
        Me.cmbNucSchweiz.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.cmbNucSchweiz.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance49.BackColor = System.Drawing.SystemColors.Window
        Me.cmbNucSchweiz.DisplayLayout.Override.CardAreaAppearance = Appearance49
        Appearance50.BorderColor = System.Drawing.Color.Silver
        Appearance50.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.cmbNucSchweiz.DisplayLayout.Override.CellAppearance = Appearance50
        Me.cmbNucSchweiz.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.cmbNucSchweiz.DisplayLayout.Override.CellPadding = 0
        Appearance51.BackColor = System.Drawing.SystemColors.Control
        Appearance51.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance51.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance51.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance51.BorderColor = System.Drawing.SystemColors.Window
        Me.cmbNucSchweiz.DisplayLayout.Override.GroupByRowAppearance = Appearance51
        Appearance52.TextHAlignAsString = "Left"
        Me.cmbNucSchweiz.DisplayLayout.Override.HeaderAppearance = Appearance52
        Me.cmbNucSchweiz.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.cmbNucSchweiz.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance53.BackColor = System.Drawing.SystemColors.Window
        Appearance53.BorderColor = System.Drawing.Color.Silver
        Me.cmbNucSchweiz.DisplayLayout.Override.RowAppearance = Appearance53
        Me.cmbNucSchweiz.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance54.BackColor = System.Drawing.SystemColors.ControlLight
        Me.cmbNucSchweiz.DisplayLayout.Override.TemplateAddRowAppearance = Appearance54
        Me.cmbNucSchweiz.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.cmbNucSchweiz.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.cmbNucSchweiz.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.cmbNucSchweiz.Location = New System.Drawing.Point(40, 310)
        Me.cmbNucSchweiz.Name = "cmbNucSchweiz"
        Me.cmbNucSchweiz.Size = New System.Drawing.Size(131, 63)
        Me.cmbNucSchweiz.TabIndex = 12
        Me.cmbNucSchweiz.Text = "UltraDropDown1"
        Me.cmbNucSchweiz.Visible = False
        '
        'cmbNucDeutsch
        '
        Appearance55.BackColor = System.Drawing.SystemColors.Window
        Appearance55.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.cmbNucDeutsch.DisplayLayout.Appearance = Appearance55
        Me.cmbNucDeutsch.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cmbNucDeutsch.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance56.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance56.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance56.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance56.BorderColor = System.Drawing.SystemColors.Window
        Me.cmbNucDeutsch.DisplayLayout.GroupByBox.Appearance = Appearance56
        Appearance57.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cmbNucDeutsch.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance57
        Me.cmbNucDeutsch.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance58.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance58.BackColor2 = System.Drawing.SystemColors.Control
        Appearance58.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance58.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cmbNucDeutsch.DisplayLayout.GroupByBox.PromptAppearance = Appearance58
        Me.cmbNucDeutsch.DisplayLayout.MaxColScrollRegions = 1
        Me.cmbNucDeutsch.DisplayLayout.MaxRowScrollRegions = 1
        Appearance59.BackColor = System.Drawing.SystemColors.Window
        Appearance59.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmbNucDeutsch.DisplayLayout.Override.ActiveCellAppearance = Appearance59
        Appearance60.BackColor = System.Drawing.SystemColors.Highlight
        Appearance60.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.cmbNucDeutsch.DisplayLayout.Override.ActiveRowAppearance = Appearance60
        Me.cmbNucDeutsch.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.cmbNucDeutsch.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance61.BackColor = System.Drawing.SystemColors.Window
        Me.cmbNucDeutsch.DisplayLayout.Override.CardAreaAppearance = Appearance61
        Appearance62.BorderColor = System.Drawing.Color.Silver
        Appearance62.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.cmbNucDeutsch.DisplayLayout.Override.CellAppearance = Appearance62
        Me.cmbNucDeutsch.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.cmbNucDeutsch.DisplayLayout.Override.CellPadding = 0
        Appearance63.BackColor = System.Drawing.SystemColors.Control
        Appearance63.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance63.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance63.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance63.BorderColor = System.Drawing.SystemColors.Window
        Me.cmbNucDeutsch.DisplayLayout.Override.GroupByRowAppearance = Appearance63
        Appearance64.TextHAlignAsString = "Left"
        Me.cmbNucDeutsch.DisplayLayout.Override.HeaderAppearance = Appearance64
        Me.cmbNucDeutsch.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.cmbNucDeutsch.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance65.BackColor = System.Drawing.SystemColors.Window
        Appearance65.BorderColor = System.Drawing.Color.Silver
        Me.cmbNucDeutsch.DisplayLayout.Override.RowAppearance = Appearance65
        Me.cmbNucDeutsch.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance66.BackColor = System.Drawing.SystemColors.ControlLight
        Me.cmbNucDeutsch.DisplayLayout.Override.TemplateAddRowAppearance = Appearance66
        Me.cmbNucDeutsch.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.cmbNucDeutsch.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.cmbNucDeutsch.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.cmbNucDeutsch.Location = New System.Drawing.Point(40, 241)
        Me.cmbNucDeutsch.Name = "cmbNucDeutsch"
        Me.cmbNucDeutsch.Size = New System.Drawing.Size(131, 63)
        Me.cmbNucDeutsch.TabIndex = 11
        Me.cmbNucDeutsch.Text = "UltraDropDown1"
        Me.cmbNucDeutsch.Visible = False
        '
        'cmbNucTransport
        '
        Appearance67.BackColor = System.Drawing.SystemColors.Window
        Appearance67.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.cmbNucTransport.DisplayLayout.Appearance = Appearance67
        Me.cmbNucTransport.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cmbNucTransport.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance68.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance68.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance68.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance68.BorderColor = System.Drawing.SystemColors.Window
        Me.cmbNucTransport.DisplayLayout.GroupByBox.Appearance = Appearance68
        Appearance69.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cmbNucTransport.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance69
        Me.cmbNucTransport.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance70.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance70.BackColor2 = System.Drawing.SystemColors.Control
        Appearance70.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance70.ForeColor = System.Drawing.SystemColors.GrayText
        Me.cmbNucTransport.DisplayLayout.GroupByBox.PromptAppearance = Appearance70
        Me.cmbNucTransport.DisplayLayout.MaxColScrollRegions = 1
        Me.cmbNucTransport.DisplayLayout.MaxRowScrollRegions = 1
        Appearance71.BackColor = System.Drawing.SystemColors.Window
        Appearance71.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmbNucTransport.DisplayLayout.Override.ActiveCellAppearance = Appearance71
        Appearance72.BackColor = System.Drawing.SystemColors.Highlight
        Appearance72.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.cmbNucTransport.DisplayLayout.Override.ActiveRowAppearance = Appearance72
        Me.cmbNucTransport.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.cmbNucTransport.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance73.BackColor = System.Drawing.SystemColors.Window
        Me.cmbNucTransport.DisplayLayout.Override.CardAreaAppearance = Appearance73
        Appearance74.BorderColor = System.Drawing.Color.Silver
        Appearance74.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.cmbNucTransport.DisplayLayout.Override.CellAppearance = Appearance74
        Me.cmbNucTransport.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.cmbNucTransport.DisplayLayout.Override.CellPadding = 0
        Appearance75.BackColor = System.Drawing.SystemColors.Control
        Appearance75.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance75.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance75.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance75.BorderColor = System.Drawing.SystemColors.Window
        Me.cmbNucTransport.DisplayLayout.Override.GroupByRowAppearance = Appearance75
        Appearance76.TextHAlignAsString = "Left"
        Me.cmbNucTransport.DisplayLayout.Override.HeaderAppearance = Appearance76
        Me.cmbNucTransport.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.cmbNucTransport.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance77.BackColor = System.Drawing.SystemColors.Window
        Appearance77.BorderColor = System.Drawing.Color.Silver
        Me.cmbNucTransport.DisplayLayout.Override.RowAppearance = Appearance77
        Me.cmbNucTransport.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance78.BackColor = System.Drawing.SystemColors.ControlLight
        Me.cmbNucTransport.DisplayLayout.Override.TemplateAddRowAppearance = Appearance78
        Me.cmbNucTransport.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.cmbNucTransport.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.cmbNucTransport.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.cmbNucTransport.Location = New System.Drawing.Point(40, 379)
        Me.cmbNucTransport.Name = "cmbNucTransport"
        Me.cmbNucTransport.Size = New System.Drawing.Size(131, 63)
        Me.cmbNucTransport.TabIndex = 5
        Me.cmbNucTransport.Text = "UltraDropDown1"
        Me.cmbNucTransport.Visible = False
        '
        'picZerfall
        '
        Me.picZerfall.BackColor = System.Drawing.Color.White
        Me.picZerfall.Location = New System.Drawing.Point(40, 18)
        Me.picZerfall.Name = "picZerfall"
        Me.picZerfall.Size = New System.Drawing.Size(314, 206)
        Me.picZerfall.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picZerfall.TabIndex = 10
        Me.picZerfall.TabStop = False
        '
        'PnlLayout6
        '
        Me.PnlLayout6.Controls.Add(Me.grdGamma)
        Me.PnlLayout6.Controls.Add(Me.grdBeta)
        Me.PnlLayout6.Controls.Add(Me.grdAlpha)
        Me.PnlLayout6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PnlLayout6.Location = New System.Drawing.Point(683, 559)
        Me.PnlLayout6.Name = "PnlLayout6"
        Me.PnlTabelle.SetRowSpan(Me.PnlLayout6, 2)
        Me.PnlLayout6.Size = New System.Drawing.Size(631, 153)
        Me.PnlLayout6.TabIndex = 8
        '
        'grdGamma
        '
        Me.grdGamma.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Appearance79.BackColor = System.Drawing.SystemColors.Window
        Appearance79.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Appearance79.TextHAlignAsString = "Center"
        Me.grdGamma.DisplayLayout.Appearance = Appearance79
        UltraGridColumn10.Format = ""
        Appearance80.TextHAlignAsString = "Center"
        UltraGridColumn10.Header.Appearance = Appearance80
        UltraGridColumn10.Header.VisiblePosition = 0
        UltraGridColumn10.Width = 90
        Appearance81.TextHAlignAsString = "Center"
        UltraGridColumn11.Header.Appearance = Appearance81
        UltraGridColumn11.Header.TextOrientation = New Infragistics.Win.TextOrientationInfo(0, Infragistics.Win.TextFlowDirection.Horizontal)
        UltraGridColumn11.Header.VisiblePosition = 1
        UltraGridColumn11.Width = 80
        UltraGridBand4.Columns.AddRange(New Object() {UltraGridColumn10, UltraGridColumn11})
        Me.grdGamma.DisplayLayout.BandsSerializer.Add(UltraGridBand4)
        Me.grdGamma.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Rounded4
        Appearance82.FontData.BoldAsString = "True"
        Appearance82.Image = My.Resources.Resources.information
        Appearance82.ImageHAlign = Infragistics.Win.HAlign.Right
        Appearance82.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.grdGamma.DisplayLayout.CaptionAppearance = Appearance82
        Appearance83.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance83.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance83.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance83.BorderColor = System.Drawing.SystemColors.Window
        Me.grdGamma.DisplayLayout.GroupByBox.Appearance = Appearance83
        Appearance84.ForeColor = System.Drawing.SystemColors.GrayText
        Me.grdGamma.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance84
        Me.grdGamma.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance85.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance85.BackColor2 = System.Drawing.SystemColors.Control
        Appearance85.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance85.ForeColor = System.Drawing.SystemColors.GrayText
        Me.grdGamma.DisplayLayout.GroupByBox.PromptAppearance = Appearance85
        Me.grdGamma.DisplayLayout.MaxColScrollRegions = 1
        Me.grdGamma.DisplayLayout.MaxRowScrollRegions = 1
        Appearance86.BackColor = System.Drawing.SystemColors.Window
        Appearance86.ForeColor = System.Drawing.SystemColors.ControlText
        Me.grdGamma.DisplayLayout.Override.ActiveCellAppearance = Appearance86
        Appearance87.BackColor = System.Drawing.SystemColors.Highlight
        Appearance87.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.grdGamma.DisplayLayout.Override.ActiveRowAppearance = Appearance87
        Me.grdGamma.DisplayLayout.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.No
        Me.grdGamma.DisplayLayout.Override.AllowColMoving = Infragistics.Win.UltraWinGrid.AllowColMoving.NotAllowed
        Me.grdGamma.DisplayLayout.Override.AllowColSwapping = Infragistics.Win.UltraWinGrid.AllowColSwapping.NotAllowed
        Me.grdGamma.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.[False]
        Me.grdGamma.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.[False]
        Me.grdGamma.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.grdGamma.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance88.BackColor = System.Drawing.SystemColors.Window
        Me.grdGamma.DisplayLayout.Override.CardAreaAppearance = Appearance88
        Appearance89.BorderColor = System.Drawing.Color.Silver
        Appearance89.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.grdGamma.DisplayLayout.Override.CellAppearance = Appearance89
        Me.grdGamma.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.grdGamma.DisplayLayout.Override.CellPadding = 0
        Appearance90.BackColor = System.Drawing.SystemColors.Control
        Appearance90.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance90.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance90.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance90.BorderColor = System.Drawing.SystemColors.Window
        Me.grdGamma.DisplayLayout.Override.GroupByRowAppearance = Appearance90
        Me.grdGamma.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.grdGamma.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance91.BackColor = System.Drawing.SystemColors.Window
        Appearance91.BorderColor = System.Drawing.Color.Silver
        Me.grdGamma.DisplayLayout.Override.RowAppearance = Appearance91
        Me.grdGamma.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance92.BackColor = System.Drawing.SystemColors.ControlLight
        Me.grdGamma.DisplayLayout.Override.TemplateAddRowAppearance = Appearance92
        Me.grdGamma.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.grdGamma.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.grdGamma.DisplayLayout.TabNavigation = Infragistics.Win.UltraWinGrid.TabNavigation.NextControl
        Me.grdGamma.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grdGamma.Location = New System.Drawing.Point(6, 7)
        Me.grdGamma.Name = "grdGamma"
        Me.grdGamma.Size = New System.Drawing.Size(200, 143)
        Me.grdGamma.TabIndex = 6
        Me.grdGamma.Text = "Gamma  (0 Einträge)"
        Me.grdGamma.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'grdBeta
        '
        Me.grdBeta.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Appearance93.BackColor = System.Drawing.SystemColors.Window
        Appearance93.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Appearance93.TextHAlignAsString = "Center"
        Me.grdBeta.DisplayLayout.Appearance = Appearance93
        UltraGridBand5.AutoPreviewMaxLines = 10
        UltraGridColumn12.Format = ""
        Appearance94.TextHAlignAsString = "Center"
        UltraGridColumn12.Header.Appearance = Appearance94
        UltraGridColumn12.Header.VisiblePosition = 0
        UltraGridColumn12.Width = 91
        Appearance95.TextHAlignAsString = "Center"
        UltraGridColumn13.Header.Appearance = Appearance95
        UltraGridColumn13.Header.TextOrientation = New Infragistics.Win.TextOrientationInfo(0, Infragistics.Win.TextFlowDirection.Horizontal)
        UltraGridColumn13.Header.VisiblePosition = 2
        UltraGridColumn13.Width = 85
        UltraGridColumn14.Header.VisiblePosition = 1
        UltraGridColumn14.Width = 84
        UltraGridBand5.Columns.AddRange(New Object() {UltraGridColumn12, UltraGridColumn13, UltraGridColumn14})
        Me.grdBeta.DisplayLayout.BandsSerializer.Add(UltraGridBand5)
        Me.grdBeta.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Rounded4
        Appearance96.FontData.BoldAsString = "True"
        Appearance96.Image = My.Resources.Resources.information
        Appearance96.ImageHAlign = Infragistics.Win.HAlign.Right
        Appearance96.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.grdBeta.DisplayLayout.CaptionAppearance = Appearance96
        Appearance97.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance97.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance97.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance97.BorderColor = System.Drawing.SystemColors.Window
        Me.grdBeta.DisplayLayout.GroupByBox.Appearance = Appearance97
        Appearance98.ForeColor = System.Drawing.SystemColors.GrayText
        Me.grdBeta.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance98
        Me.grdBeta.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance99.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance99.BackColor2 = System.Drawing.SystemColors.Control
        Appearance99.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance99.ForeColor = System.Drawing.SystemColors.GrayText
        Me.grdBeta.DisplayLayout.GroupByBox.PromptAppearance = Appearance99
        Me.grdBeta.DisplayLayout.MaxColScrollRegions = 1
        Me.grdBeta.DisplayLayout.MaxRowScrollRegions = 1
        Appearance100.BackColor = System.Drawing.SystemColors.Window
        Appearance100.ForeColor = System.Drawing.SystemColors.ControlText
        Me.grdBeta.DisplayLayout.Override.ActiveCellAppearance = Appearance100
        Appearance101.BackColor = System.Drawing.SystemColors.Highlight
        Appearance101.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.grdBeta.DisplayLayout.Override.ActiveRowAppearance = Appearance101
        Me.grdBeta.DisplayLayout.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.No
        Me.grdBeta.DisplayLayout.Override.AllowColMoving = Infragistics.Win.UltraWinGrid.AllowColMoving.NotAllowed
        Me.grdBeta.DisplayLayout.Override.AllowColSwapping = Infragistics.Win.UltraWinGrid.AllowColSwapping.NotAllowed
        Me.grdBeta.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.[False]
        Me.grdBeta.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.[False]
        Me.grdBeta.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.grdBeta.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance102.BackColor = System.Drawing.SystemColors.Window
        Me.grdBeta.DisplayLayout.Override.CardAreaAppearance = Appearance102
        Appearance103.BorderColor = System.Drawing.Color.Silver
        Appearance103.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.grdBeta.DisplayLayout.Override.CellAppearance = Appearance103
        Me.grdBeta.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.grdBeta.DisplayLayout.Override.CellPadding = 0
        Appearance104.BackColor = System.Drawing.SystemColors.Control
        Appearance104.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance104.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance104.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance104.BorderColor = System.Drawing.SystemColors.Window
        Me.grdBeta.DisplayLayout.Override.GroupByRowAppearance = Appearance104
        Me.grdBeta.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.grdBeta.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance105.BackColor = System.Drawing.SystemColors.Window
        Appearance105.BorderColor = System.Drawing.Color.Silver
        Me.grdBeta.DisplayLayout.Override.RowAppearance = Appearance105
        Me.grdBeta.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance106.BackColor = System.Drawing.SystemColors.ControlLight
        Me.grdBeta.DisplayLayout.Override.TemplateAddRowAppearance = Appearance106
        Me.grdBeta.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.grdBeta.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.grdBeta.DisplayLayout.TabNavigation = Infragistics.Win.UltraWinGrid.TabNavigation.NextControl
        Me.grdBeta.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grdBeta.Location = New System.Drawing.Point(213, 7)
        Me.grdBeta.Name = "grdBeta"
        Me.grdBeta.Size = New System.Drawing.Size(200, 143)
        Me.grdBeta.TabIndex = 5
        Me.grdBeta.Text = "Beta  (0 Einträge)"
        Me.grdBeta.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'grdAlpha
        '
        Me.grdAlpha.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Appearance107.BackColor = System.Drawing.SystemColors.Window
        Appearance107.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Appearance107.TextHAlignAsString = "Center"
        Me.grdAlpha.DisplayLayout.Appearance = Appearance107
        UltraGridColumn15.Format = ""
        Appearance108.TextHAlignAsString = "Center"
        UltraGridColumn15.Header.Appearance = Appearance108
        UltraGridColumn15.Header.VisiblePosition = 0
        UltraGridColumn15.Width = 90
        Appearance109.TextHAlignAsString = "Center"
        UltraGridColumn16.Header.Appearance = Appearance109
        UltraGridColumn16.Header.TextOrientation = New Infragistics.Win.TextOrientationInfo(0, Infragistics.Win.TextFlowDirection.Horizontal)
        UltraGridColumn16.Header.VisiblePosition = 1
        UltraGridColumn16.Width = 78
        UltraGridBand6.Columns.AddRange(New Object() {UltraGridColumn15, UltraGridColumn16})
        Me.grdAlpha.DisplayLayout.BandsSerializer.Add(UltraGridBand6)
        Me.grdAlpha.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Rounded4
        Appearance110.FontData.BoldAsString = "True"
        Appearance110.Image = My.Resources.Resources.information
        Appearance110.ImageHAlign = Infragistics.Win.HAlign.Right
        Appearance110.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.grdAlpha.DisplayLayout.CaptionAppearance = Appearance110
        Appearance111.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance111.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance111.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance111.BorderColor = System.Drawing.SystemColors.Window
        Me.grdAlpha.DisplayLayout.GroupByBox.Appearance = Appearance111
        Appearance112.ForeColor = System.Drawing.SystemColors.GrayText
        Me.grdAlpha.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance112
        Me.grdAlpha.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance113.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance113.BackColor2 = System.Drawing.SystemColors.Control
        Appearance113.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance113.ForeColor = System.Drawing.SystemColors.GrayText
        Me.grdAlpha.DisplayLayout.GroupByBox.PromptAppearance = Appearance113
        Me.grdAlpha.DisplayLayout.MaxColScrollRegions = 1
        Me.grdAlpha.DisplayLayout.MaxRowScrollRegions = 1
        Appearance114.BackColor = System.Drawing.SystemColors.Window
        Appearance114.ForeColor = System.Drawing.SystemColors.ControlText
        Me.grdAlpha.DisplayLayout.Override.ActiveCellAppearance = Appearance114
        Appearance115.BackColor = System.Drawing.SystemColors.Highlight
        Appearance115.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.grdAlpha.DisplayLayout.Override.ActiveRowAppearance = Appearance115
        Me.grdAlpha.DisplayLayout.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.No
        Me.grdAlpha.DisplayLayout.Override.AllowColMoving = Infragistics.Win.UltraWinGrid.AllowColMoving.NotAllowed
        Me.grdAlpha.DisplayLayout.Override.AllowColSwapping = Infragistics.Win.UltraWinGrid.AllowColSwapping.NotAllowed
        Me.grdAlpha.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.[False]
        Me.grdAlpha.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.[False]
        Me.grdAlpha.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.grdAlpha.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance116.BackColor = System.Drawing.SystemColors.Window
        Me.grdAlpha.DisplayLayout.Override.CardAreaAppearance = Appearance116
        Appearance117.BorderColor = System.Drawing.Color.Silver
        Appearance117.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.grdAlpha.DisplayLayout.Override.CellAppearance = Appearance117
        Me.grdAlpha.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.grdAlpha.DisplayLayout.Override.CellPadding = 0
        Appearance118.BackColor = System.Drawing.SystemColors.Control
        Appearance118.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance118.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance118.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance118.BorderColor = System.Drawing.SystemColors.Window
        Me.grdAlpha.DisplayLayout.Override.GroupByRowAppearance = Appearance118
        Me.grdAlpha.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.grdAlpha.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance119.BackColor = System.Drawing.SystemColors.Window
        Appearance119.BorderColor = System.Drawing.Color.Silver
        Me.grdAlpha.DisplayLayout.Override.RowAppearance = Appearance119
        Me.grdAlpha.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance120.BackColor = System.Drawing.SystemColors.ControlLight
        Me.grdAlpha.DisplayLayout.Override.TemplateAddRowAppearance = Appearance120
        Me.grdAlpha.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.grdAlpha.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.grdAlpha.DisplayLayout.TabNavigation = Infragistics.Win.UltraWinGrid.TabNavigation.NextControl
        Me.grdAlpha.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grdAlpha.Location = New System.Drawing.Point(420, 7)
        Me.grdAlpha.Name = "grdAlpha"
        Me.grdAlpha.Size = New System.Drawing.Size(200, 143)
        Me.grdAlpha.TabIndex = 4
        Me.grdAlpha.Text = "Alpha  (0 Einträge)"
        Me.grdAlpha.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'pnlMLUhr
        '
        Me.pnlMLUhr.BackColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.pnlMLUhr.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.pnlMLUhr.Location = New System.Drawing.Point(689, 8)
        Me.pnlMLUhr.Name = "pnlMLUhr"
        Me.pnlMLUhr.Size = New System.Drawing.Size(356, 43)
        Me.pnlMLUhr.TabIndex = 13
        '
        'lblTest
        '
        Me.lblTest.AutoSize = True
        Me.lblTest.BackColor = System.Drawing.Color.Lavender
        Me.lblTest.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTest.ForeColor = System.Drawing.Color.Black
        Me.lblTest.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblTest.Location = New System.Drawing.Point(617, 16)
        Me.lblTest.Name = "lblTest"
        Me.lblTest.Size = New System.Drawing.Size(44, 20)
        Me.lblTest.TabIndex = 17
        Me.lblTest.Text = "Test"
        Me.lblTest.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'tmrFav
        '
        Me.tmrFav.Interval = 3000
        '
        'ToolStripMenuItem2
        '
        Me.ToolStripMenuItem2.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem3, Me.ToolStripMenuItem4, Me.ToolStripSeparator4, Me.ToolStripMenuItem5, Me.ToolStripSeparator6, Me.ToolStripMenuItem6})
        Me.ToolStripMenuItem2.Image = My.Resources.Resources.atom1d
        Me.ToolStripMenuItem2.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripMenuItem2.Name = "ToolStripMenuItem2"
        Me.ToolStripMenuItem2.Size = New System.Drawing.Size(93, 49)
        Me.ToolStripMenuItem2.Text = "  Nuklid"
        Me.ToolStripMenuItem2.ToolTipText = "Nuklide Elemente"
        '
        'ToolStripMenuItem3
        '
        Me.ToolStripMenuItem3.Enabled = False
        Me.ToolStripMenuItem3.Name = "ToolStripMenuItem3"
        Me.ToolStripMenuItem3.Size = New System.Drawing.Size(180, 22)
        Me.ToolStripMenuItem3.Text = "F5  Karte"
        '
        'ToolStripMenuItem4
        '
        Me.ToolStripMenuItem4.Enabled = False
        Me.ToolStripMenuItem4.Name = "ToolStripMenuItem4"
        Me.ToolStripMenuItem4.Size = New System.Drawing.Size(180, 22)
        Me.ToolStripMenuItem4.Text = "F6  Kartenausschnitt"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(177, 6)
        '
        'ToolStripMenuItem5
        '
        Me.ToolStripMenuItem5.Name = "ToolStripMenuItem5"
        Me.ToolStripMenuItem5.Size = New System.Drawing.Size(180, 22)
        Me.ToolStripMenuItem5.Text = "F8  Suchen"
        '
        'ToolStripSeparator6
        '
        Me.ToolStripSeparator6.Name = "ToolStripSeparator6"
        Me.ToolStripSeparator6.Size = New System.Drawing.Size(177, 6)
        '
        'ToolStripMenuItem6
        '
        Me.ToolStripMenuItem6.Name = "ToolStripMenuItem6"
        Me.ToolStripMenuItem6.Size = New System.Drawing.Size(180, 22)
        Me.ToolStripMenuItem6.Text = "Periodensystem"
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Image = My.Resources.Resources.ende
        Me.ToolStripMenuItem1.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(99, 49)
        Me.ToolStripMenuItem1.Text = "Beenden"
        Me.ToolStripMenuItem1.ToolTipText = "Anwendung beenden"
        '
        'UltraPanel2
        '
        Me.UltraPanel2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance121.AlphaLevel = CType(250, Short)
        Appearance121.BackColor = System.Drawing.Color.Lavender
        Appearance121.ImageBackground = CType(resources.GetObject("Appearance121.ImageBackground"), System.Drawing.Image)
        Me.UltraPanel2.Appearance = Appearance121
        Me.UltraPanel2.Location = New System.Drawing.Point(1277, 16)
        Me.UltraPanel2.Name = "UltraPanel2"
        Me.UltraPanel2.Size = New System.Drawing.Size(30, 30)
        Me.UltraPanel2.TabIndex = 18
        '
        'frmMain
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.ClientSize = New System.Drawing.Size(1317, 801)
        Me.Controls.Add(Me.UltraPanel2)
        Me.Controls.Add(Me.lblTest)
        Me.Controls.Add(Me.pnlMLUhr)
        Me.Controls.Add(Me.lblCopyright)
        Me.Controls.Add(Me.PnlTabelle)
        Me.Controls.Add(Me.TsMenu)
        Me.Controls.Add(Me.MsMenu)
        Me.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MainMenuStrip = Me.MsMenu
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.Name = "frmMain"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = " SISy²  -  Strahlenschutz-Informationssytem"
        Me.MsMenu.ResumeLayout(False)
        Me.MsMenu.PerformLayout()
        Me.TsMenu.ResumeLayout(False)
        Me.TsMenu.PerformLayout()
        Me.PnlTabelle.ResumeLayout(False)
        Me.PnlLayout1.ResumeLayout(False)
        Me.UltraPanel1.ClientArea.ResumeLayout(False)
        Me.UltraPanel1.ResumeLayout(False)
        CType(Me.grpSearch, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpSearch.ResumeLayout(False)
        Me.grpSearch.PerformLayout()
        CType(Me.picFavRemove, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picFavAdd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbFavoriten, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSuche, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnlLayout2.ResumeLayout(False)
        CType(Me.grdMasse, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdElemente, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnlLayout3.ResumeLayout(False)
        CType(Me.grdData, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnlLayout4.ResumeLayout(False)
        Me.PnlZerfall.ResumeLayout(False)
        Me.PnlZerfall.PerformLayout()
        CType(Me.cmbNucSchweiz, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbNucDeutsch, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbNucTransport, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picZerfall, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnlLayout6.ResumeLayout(False)
        CType(Me.grdGamma, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdBeta, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdAlpha, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraPanel2.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
