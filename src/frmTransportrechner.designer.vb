<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmTransportrechner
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
        Me.components = New System.ComponentModel.Container()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridBand1 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("Band 0", -1)
        Dim UltraGridColumn1 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Nuklid")
        Dim Appearance47 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn2 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Akt.[Bq] Bezug")
        Dim Appearance71 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn3 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Akt.[Bq] Heute")
        Dim Appearance72 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn4 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Freigrenze [Bq]")
        Dim Appearance73 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn5 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Vielfaches Freigrenze")
        Dim Appearance74 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn6 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IAEA A1 [Bq]")
        Dim Appearance75 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn7 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Vielfaches A1")
        Dim Appearance46 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn8 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IAEA A2 [Bq]")
        Dim Appearance49 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn9 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Vielfaches A2")
        Dim Appearance41 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn10 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Befreit")
        Dim UltraGridColumn11 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("BefreitSpez")
        Dim UltraGridColumn12 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("DFG")
        Dim UltraGridColumn13 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("CLA")
        Dim UltraGridColumn14 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("HWZ", 0)
        Dim Appearance76 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance77 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance78 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance79 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance80 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance81 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance82 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance83 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance84 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance85 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance86 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance87 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ValueListItem1 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem2 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmTransportrechner))
        Me.txtMasse = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.cmbNuklid = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.lblBS = New Infragistics.Win.Misc.UltraLabel()
        Me.lblA2 = New Infragistics.Win.Misc.UltraLabel()
        Me.lblA1 = New Infragistics.Win.Misc.UltraLabel()
        Me.lblB = New Infragistics.Win.Misc.UltraLabel()
        Me.lblFG = New Infragistics.Win.Misc.UltraLabel()
        Me.lblAkt = New Infragistics.Win.Misc.UltraLabel()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.scrAkt = New Infragistics.Win.UltraWinScrollBar.UltraScrollBar()
        Me.txtAkt = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.valNumText = New Infragistics.Win.Misc.UltraValidator(Me.components)
        Me.dteAktivitaet = New Infragistics.Win.UltraWinEditors.UltraDateTimeEditor()
        Me.grdTransport = New Infragistics.Win.UltraWinGrid.UltraGrid()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.optLand = New Infragistics.Win.UltraWinEditors.UltraOptionSet()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.dteTransport = New Infragistics.Win.UltraWinEditors.UltraDateTimeEditor()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.cmdCalc = New Infragistics.Win.Misc.UltraButton()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.picRemove = New System.Windows.Forms.PictureBox()
        Me.picAdd = New System.Windows.Forms.PictureBox()
        Me.btnExcel = New System.Windows.Forms.Button()
        CType(Me.txtMasse, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbNuklid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.scrAkt, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAkt, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.valNumText, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dteAktivitaet, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdTransport, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optLand, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dteTransport, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picRemove, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picAdd, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'txtMasse
        '
        Appearance1.BackColor = System.Drawing.Color.White
        Appearance1.ForeColor = System.Drawing.Color.Black
        Appearance1.TextHAlignAsString = "Right"
        Me.txtMasse.Appearance = Appearance1
        Me.txtMasse.BackColor = System.Drawing.Color.White
        Me.txtMasse.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMasse.Location = New System.Drawing.Point(248, 58)
        Me.txtMasse.MaxLength = 8
        Me.txtMasse.Name = "txtMasse"
        Me.txtMasse.Size = New System.Drawing.Size(75, 24)
        Me.txtMasse.TabIndex = 2
        Me.txtMasse.Text = "1,00E+03"
        Me.txtMasse.WordWrap = False
        '
        'cmbNuklid
        '
        Appearance2.BackColor = System.Drawing.Color.LightYellow
        Appearance2.ForeColor = System.Drawing.Color.Black
        Me.cmbNuklid.Appearance = Appearance2
        Me.cmbNuklid.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        Me.cmbNuklid.BackColor = System.Drawing.Color.LightYellow
        Me.cmbNuklid.DisplayMember = "Name"
        Me.cmbNuklid.DropDownStyle = Infragistics.Win.DropDownStyle.DropDown
        Me.cmbNuklid.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbNuklid.Location = New System.Drawing.Point(433, 21)
        Me.cmbNuklid.Name = "cmbNuklid"
        Me.cmbNuklid.Size = New System.Drawing.Size(174, 24)
        Me.cmbNuklid.TabIndex = 3
        Me.ToolTip1.SetToolTip(Me.cmbNuklid, "Name (gemäß Verordnung)")
        Me.cmbNuklid.ValueMember = "Nr"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.Black
        Me.Label8.Location = New System.Drawing.Point(364, 61)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(63, 16)
        Me.Label8.TabIndex = 0
        Me.Label8.Text = "Aktivität"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.Black
        Me.Label9.Location = New System.Drawing.Point(375, 25)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(52, 16)
        Me.Label9.TabIndex = 9
        Me.Label9.Text = "Nuklid"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label34.ForeColor = System.Drawing.Color.Black
        Me.Label34.Location = New System.Drawing.Point(261, 25)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(54, 16)
        Me.Label34.TabIndex = 23
        Me.Label34.Text = "Masse"
        Me.Label34.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label35.ForeColor = System.Drawing.Color.Black
        Me.Label35.Location = New System.Drawing.Point(328, 62)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(17, 16)
        Me.Label35.TabIndex = 22
        Me.Label35.Text = "g"
        Me.Label35.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label7
        '
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.Black
        Me.Label7.Location = New System.Drawing.Point(20, 25)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(92, 16)
        Me.Label7.TabIndex = 3
        Me.Label7.Text = "Aktivität am"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblBS
        '
        Appearance3.BackColor = System.Drawing.Color.WhiteSmoke
        Appearance3.ForeColor = System.Drawing.Color.Black
        Appearance3.TextHAlignAsString = "Right"
        Appearance3.TextVAlignAsString = "Middle"
        Me.lblBS.Appearance = Appearance3
        Me.lblBS.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.InsetSoft
        Me.lblBS.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBS.Location = New System.Drawing.Point(466, 418)
        Me.lblBS.Name = "lblBS"
        Me.lblBS.Size = New System.Drawing.Size(75, 23)
        Me.lblBS.TabIndex = 9
        Me.lblBS.Text = "lblBS"
        Me.lblBS.WrapText = False
        '
        'lblA2
        '
        Appearance4.BackColor = System.Drawing.Color.WhiteSmoke
        Appearance4.ForeColor = System.Drawing.Color.Black
        Appearance4.TextHAlignAsString = "Right"
        Appearance4.TextVAlignAsString = "Middle"
        Me.lblA2.Appearance = Appearance4
        Me.lblA2.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.InsetSoft
        Me.lblA2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblA2.Location = New System.Drawing.Point(615, 381)
        Me.lblA2.Name = "lblA2"
        Me.lblA2.Size = New System.Drawing.Size(75, 23)
        Me.lblA2.TabIndex = 6
        Me.lblA2.Text = "lblA2"
        Me.lblA2.WrapText = False
        '
        'lblA1
        '
        Appearance5.BackColor = System.Drawing.Color.WhiteSmoke
        Appearance5.ForeColor = System.Drawing.Color.Black
        Appearance5.TextHAlignAsString = "Right"
        Appearance5.TextVAlignAsString = "Middle"
        Me.lblA1.Appearance = Appearance5
        Me.lblA1.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.InsetSoft
        Me.lblA1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblA1.Location = New System.Drawing.Point(466, 381)
        Me.lblA1.Name = "lblA1"
        Me.lblA1.Size = New System.Drawing.Size(75, 23)
        Me.lblA1.TabIndex = 5
        Me.lblA1.Text = "lblA1"
        Me.lblA1.WrapText = False
        '
        'lblB
        '
        Appearance6.BackColor = System.Drawing.Color.WhiteSmoke
        Appearance6.ForeColor = System.Drawing.Color.Black
        Appearance6.TextHAlignAsString = "Right"
        Appearance6.TextVAlignAsString = "Middle"
        Me.lblB.Appearance = Appearance6
        Me.lblB.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.InsetSoft
        Me.lblB.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblB.Location = New System.Drawing.Point(615, 418)
        Me.lblB.Name = "lblB"
        Me.lblB.Size = New System.Drawing.Size(75, 23)
        Me.lblB.TabIndex = 4
        Me.lblB.Text = "lblB"
        Me.lblB.WrapText = False
        '
        'lblFG
        '
        Appearance7.BackColor = System.Drawing.Color.WhiteSmoke
        Appearance7.ForeColor = System.Drawing.Color.Black
        Appearance7.TextHAlignAsString = "Right"
        Appearance7.TextVAlignAsString = "Middle"
        Me.lblFG.Appearance = Appearance7
        Me.lblFG.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.InsetSoft
        Me.lblFG.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFG.Location = New System.Drawing.Point(313, 381)
        Me.lblFG.Name = "lblFG"
        Me.lblFG.Size = New System.Drawing.Size(75, 23)
        Me.lblFG.TabIndex = 3
        Me.lblFG.Text = "lblFG"
        Me.lblFG.WrapText = False
        '
        'lblAkt
        '
        Appearance8.BackColor = System.Drawing.Color.WhiteSmoke
        Appearance8.ForeColor = System.Drawing.Color.Black
        Appearance8.TextHAlignAsString = "Right"
        Appearance8.TextVAlignAsString = "Middle"
        Me.lblAkt.Appearance = Appearance8
        Me.lblAkt.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.InsetSoft
        Me.lblAkt.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAkt.Location = New System.Drawing.Point(165, 381)
        Me.lblAkt.Name = "lblAkt"
        Me.lblAkt.Size = New System.Drawing.Size(75, 23)
        Me.lblAkt.TabIndex = 2
        Me.lblAkt.Text = "lblAkt"
        Me.lblAkt.WrapText = False
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.Black
        Me.Label10.Location = New System.Drawing.Point(576, 421)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(37, 16)
        Me.Label10.TabIndex = 0
        Me.Label10.Text = "[Bq]"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Black
        Me.Label5.Location = New System.Drawing.Point(245, 421)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(219, 16)
        Me.Label5.TabIndex = 0
        Me.Label5.Text = "Vielf. Befreiungsgrenze  [Bq/g]"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.Location = New System.Drawing.Point(430, 384)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(34, 16)
        Me.Label3.TabIndex = 0
        Me.Label3.Text = "3)"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Black
        Me.Label4.Location = New System.Drawing.Point(579, 384)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(34, 16)
        Me.Label4.TabIndex = 0
        Me.Label4.Text = "3)"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(277, 384)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(34, 16)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "2)"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Symbol", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(129, 384)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(34, 16)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "1)"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'scrAkt
        '
        Me.scrAkt.Location = New System.Drawing.Point(510, 58)
        Me.scrAkt.Name = "scrAkt"
        Me.scrAkt.NonAutoSize = New System.Drawing.Size(80, 17)
        Me.scrAkt.ScrollBarInfo.Enabled = True
        Me.scrAkt.ScrollBarInfo.LargeChange = 6
        Me.scrAkt.ScrollBarInfo.Maximum = 5
        Me.scrAkt.ScrollBarInfo.Orientation = System.Windows.Forms.Orientation.Vertical
        Me.scrAkt.ScrollBarInfo.ScrollTipsEnabled = False
        Me.scrAkt.ScrollBarInfo.SetFocusOnClick = True
        Me.scrAkt.Size = New System.Drawing.Size(15, 22)
        Me.scrAkt.TabIndex = 4
        '
        'txtAkt
        '
        Appearance9.BackColor = System.Drawing.Color.LightYellow
        Appearance9.ForeColor = System.Drawing.Color.Black
        Appearance9.TextHAlignAsString = "Right"
        Me.txtAkt.Appearance = Appearance9
        Me.txtAkt.BackColor = System.Drawing.Color.LightYellow
        Me.txtAkt.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAkt.Location = New System.Drawing.Point(433, 57)
        Me.txtAkt.MaxLength = 8
        Me.txtAkt.Name = "txtAkt"
        Me.txtAkt.Size = New System.Drawing.Size(75, 24)
        Me.txtAkt.TabIndex = 4
        Me.txtAkt.Text = "1,00E+06"
        Me.txtAkt.WordWrap = False
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.ForeColor = System.Drawing.Color.Black
        Me.Label21.Location = New System.Drawing.Point(529, 61)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(27, 16)
        Me.Label21.TabIndex = 0
        Me.Label21.Text = "Bq"
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'dteAktivitaet
        '
        Appearance10.TextHAlignAsString = "Center"
        Me.dteAktivitaet.Appearance = Appearance10
        Me.dteAktivitaet.DateTime = New Date(1753, 1, 1, 0, 0, 0, 0)
        Me.dteAktivitaet.DropDownButtonDisplayStyle = Infragistics.Win.ButtonDisplayStyle.Always
        Me.dteAktivitaet.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dteAktivitaet.Location = New System.Drawing.Point(20, 58)
        Me.dteAktivitaet.MaskInput = "{date}"
        Me.dteAktivitaet.Name = "dteAktivitaet"
        Me.dteAktivitaet.Size = New System.Drawing.Size(92, 24)
        Me.dteAktivitaet.TabIndex = 0
        Me.dteAktivitaet.Value = Nothing
        '
        'grdTransport
        '
        Me.grdTransport.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Appearance11.BackColor = System.Drawing.SystemColors.Window
        Appearance11.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Appearance11.TextHAlignAsString = "Center"
        Me.grdTransport.DisplayLayout.Appearance = Appearance11
        UltraGridBand1.AutoPreviewMaxLines = 10
        UltraGridBand1.ColHeaderLines = 2
        UltraGridColumn1.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        Appearance47.TextHAlignAsString = "Left"
        UltraGridColumn1.CellAppearance = Appearance47
        UltraGridColumn1.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.CellSelect
        UltraGridColumn1.Header.VisiblePosition = 0
        UltraGridColumn1.LockedWidth = True
        UltraGridColumn1.Width = 75
        UltraGridColumn2.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        Appearance71.TextHAlignAsString = "Center"
        UltraGridColumn2.CellAppearance = Appearance71
        UltraGridColumn2.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.CellSelect
        UltraGridColumn2.Format = "0.0E00"
        UltraGridColumn2.Header.VisiblePosition = 1
        UltraGridColumn2.LockedWidth = True
        UltraGridColumn2.Width = 75
        UltraGridColumn3.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        Appearance72.TextHAlignAsString = "Center"
        UltraGridColumn3.CellAppearance = Appearance72
        UltraGridColumn3.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.CellSelect
        UltraGridColumn3.Format = "0.0E00"
        UltraGridColumn3.Header.VisiblePosition = 2
        UltraGridColumn3.LockedWidth = True
        UltraGridColumn3.Width = 75
        UltraGridColumn4.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        Appearance73.TextHAlignAsString = "Center"
        UltraGridColumn4.CellAppearance = Appearance73
        UltraGridColumn4.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.CellSelect
        UltraGridColumn4.Format = "0.0E00"
        UltraGridColumn4.Header.VisiblePosition = 3
        UltraGridColumn4.LockedWidth = True
        UltraGridColumn4.Width = 75
        UltraGridColumn5.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        Appearance74.TextHAlignAsString = "Center"
        UltraGridColumn5.CellAppearance = Appearance74
        UltraGridColumn5.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.CellSelect
        UltraGridColumn5.Header.VisiblePosition = 4
        UltraGridColumn5.LockedWidth = True
        UltraGridColumn5.Width = 75
        UltraGridColumn6.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        Appearance75.TextHAlignAsString = "Center"
        UltraGridColumn6.CellAppearance = Appearance75
        UltraGridColumn6.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.CellSelect
        UltraGridColumn6.Header.VisiblePosition = 5
        UltraGridColumn6.LockedWidth = True
        UltraGridColumn6.Width = 75
        UltraGridColumn7.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        Appearance46.TextHAlignAsString = "Center"
        UltraGridColumn7.CellAppearance = Appearance46
        UltraGridColumn7.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.CellSelect
        UltraGridColumn7.Header.VisiblePosition = 6
        UltraGridColumn7.LockedWidth = True
        UltraGridColumn7.Width = 75
        UltraGridColumn8.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        Appearance49.TextHAlignAsString = "Center"
        UltraGridColumn8.CellAppearance = Appearance49
        UltraGridColumn8.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.CellSelect
        UltraGridColumn8.Header.VisiblePosition = 7
        UltraGridColumn8.LockedWidth = True
        UltraGridColumn8.Width = 75
        UltraGridColumn9.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        Appearance41.TextHAlignAsString = "Center"
        UltraGridColumn9.CellAppearance = Appearance41
        UltraGridColumn9.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.CellSelect
        UltraGridColumn9.Header.VisiblePosition = 8
        UltraGridColumn9.LockedWidth = True
        UltraGridColumn9.Width = 75
        UltraGridColumn10.Header.VisiblePosition = 9
        UltraGridColumn10.Hidden = True
        UltraGridColumn11.Header.VisiblePosition = 10
        UltraGridColumn11.Hidden = True
        UltraGridColumn12.Header.VisiblePosition = 11
        UltraGridColumn12.Hidden = True
        UltraGridColumn13.Header.VisiblePosition = 12
        UltraGridColumn13.Hidden = True
        UltraGridColumn14.DataType = GetType(Double)
        UltraGridColumn14.Header.VisiblePosition = 13
        UltraGridColumn14.Hidden = True
        UltraGridBand1.Columns.AddRange(New Object() {UltraGridColumn1, UltraGridColumn2, UltraGridColumn3, UltraGridColumn4, UltraGridColumn5, UltraGridColumn6, UltraGridColumn7, UltraGridColumn8, UltraGridColumn9, UltraGridColumn10, UltraGridColumn11, UltraGridColumn12, UltraGridColumn13, UltraGridColumn14})
        Me.grdTransport.DisplayLayout.BandsSerializer.Add(UltraGridBand1)
        Me.grdTransport.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Rounded1Etched
        Appearance76.FontData.BoldAsString = "True"
        Me.grdTransport.DisplayLayout.CaptionAppearance = Appearance76
        Me.grdTransport.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance77.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance77.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance77.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance77.BorderColor = System.Drawing.SystemColors.Window
        Me.grdTransport.DisplayLayout.GroupByBox.Appearance = Appearance77
        Appearance78.ForeColor = System.Drawing.SystemColors.GrayText
        Me.grdTransport.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance78
        Me.grdTransport.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance79.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance79.BackColor2 = System.Drawing.SystemColors.Control
        Appearance79.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance79.ForeColor = System.Drawing.SystemColors.GrayText
        Me.grdTransport.DisplayLayout.GroupByBox.PromptAppearance = Appearance79
        Me.grdTransport.DisplayLayout.MaxColScrollRegions = 1
        Me.grdTransport.DisplayLayout.MaxRowScrollRegions = 1
        Appearance80.BackColor = System.Drawing.SystemColors.Window
        Appearance80.ForeColor = System.Drawing.SystemColors.ControlText
        Me.grdTransport.DisplayLayout.Override.ActiveCellAppearance = Appearance80
        Appearance81.BackColor = System.Drawing.SystemColors.Highlight
        Appearance81.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.grdTransport.DisplayLayout.Override.ActiveRowAppearance = Appearance81
        Me.grdTransport.DisplayLayout.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.No
        Me.grdTransport.DisplayLayout.Override.AllowColMoving = Infragistics.Win.UltraWinGrid.AllowColMoving.NotAllowed
        Me.grdTransport.DisplayLayout.Override.AllowColSizing = Infragistics.Win.UltraWinGrid.AllowColSizing.None
        Me.grdTransport.DisplayLayout.Override.AllowColSwapping = Infragistics.Win.UltraWinGrid.AllowColSwapping.NotAllowed
        Me.grdTransport.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.[False]
        Me.grdTransport.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.[False]
        Me.grdTransport.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.grdTransport.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance82.BackColor = System.Drawing.SystemColors.Window
        Me.grdTransport.DisplayLayout.Override.CardAreaAppearance = Appearance82
        Appearance83.BorderColor = System.Drawing.Color.Silver
        Appearance83.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.grdTransport.DisplayLayout.Override.CellAppearance = Appearance83
        Me.grdTransport.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.grdTransport.DisplayLayout.Override.CellPadding = 0
        Appearance84.BackColor = System.Drawing.SystemColors.Control
        Appearance84.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance84.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance84.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance84.BorderColor = System.Drawing.SystemColors.Window
        Me.grdTransport.DisplayLayout.Override.GroupByRowAppearance = Appearance84
        Me.grdTransport.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.[Select]
        Me.grdTransport.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance85.BackColor = System.Drawing.SystemColors.Window
        Appearance85.BorderColor = System.Drawing.Color.Silver
        Me.grdTransport.DisplayLayout.Override.RowAppearance = Appearance85
        Me.grdTransport.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Me.grdTransport.DisplayLayout.Override.SelectTypeCol = Infragistics.Win.UltraWinGrid.SelectType.None
        Appearance86.BackColor = System.Drawing.SystemColors.ControlLight
        Me.grdTransport.DisplayLayout.Override.TemplateAddRowAppearance = Appearance86
        Me.grdTransport.DisplayLayout.Override.WrapHeaderText = Infragistics.Win.DefaultableBoolean.[True]
        Me.grdTransport.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.grdTransport.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.grdTransport.DisplayLayout.TabNavigation = Infragistics.Win.UltraWinGrid.TabNavigation.NextControl
        Me.grdTransport.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grdTransport.Location = New System.Drawing.Point(12, 100)
        Me.grdTransport.Name = "grdTransport"
        Me.grdTransport.Size = New System.Drawing.Size(702, 268)
        Me.grdTransport.TabIndex = 5
        Me.grdTransport.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.ForeColor = System.Drawing.Color.Black
        Me.Label6.Location = New System.Drawing.Point(17, 459)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(218, 13)
        Me.Label6.TabIndex = 34
        Me.Label6.Text = "Die Berechnung erfolgt zum Transportdatum."
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'optLand
        '
        Me.optLand.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.optLand.CheckedIndex = 0
        Appearance87.FontData.Name = "Microsoft Sans Serif"
        Appearance87.FontData.SizeInPoints = 9.75!
        Me.optLand.ItemAppearance = Appearance87
        ValueListItem1.CheckState = System.Windows.Forms.CheckState.Checked
        ValueListItem1.DataValue = "Default Item"
        ValueListItem1.DisplayText = "Deutschland"
        ValueListItem2.DataValue = "ValueListItem1"
        ValueListItem2.DisplayText = "Schweiz"
        Me.optLand.Items.AddRange(New Infragistics.Win.ValueListItem() {ValueListItem1, ValueListItem2})
        Me.optLand.ItemSpacingHorizontal = 10
        Me.optLand.ItemSpacingVertical = 3
        Me.optLand.Location = New System.Drawing.Point(20, 403)
        Me.optLand.Name = "optLand"
        Me.optLand.Size = New System.Drawing.Size(111, 44)
        Me.optLand.TabIndex = 6
        Me.optLand.TabStop = False
        Me.optLand.Text = "Deutschland"
        Me.optLand.TextIndentation = 5
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.Black
        Me.Label11.Location = New System.Drawing.Point(20, 384)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(82, 16)
        Me.Label11.TabIndex = 38
        Me.Label11.Text = "Freigrenze"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'dteTransport
        '
        Appearance12.TextHAlignAsString = "Center"
        Me.dteTransport.Appearance = Appearance12
        Me.dteTransport.DateTime = New Date(2013, 9, 29, 0, 0, 0, 0)
        Me.dteTransport.DropDownButtonDisplayStyle = Infragistics.Win.ButtonDisplayStyle.Always
        Me.dteTransport.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dteTransport.Location = New System.Drawing.Point(118, 58)
        Me.dteTransport.MaskInput = "{date}"
        Me.dteTransport.Name = "dteTransport"
        Me.dteTransport.Size = New System.Drawing.Size(92, 24)
        Me.dteTransport.TabIndex = 1
        Me.dteTransport.Value = New Date(2013, 9, 29, 0, 0, 0, 0)
        '
        'Label12
        '
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.Black
        Me.Label12.Location = New System.Drawing.Point(115, 25)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(101, 16)
        Me.Label12.TabIndex = 40
        Me.Label12.Text = "Transport am"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'cmdCalc
        '
        Me.cmdCalc.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdCalc.Location = New System.Drawing.Point(634, 56)
        Me.cmdCalc.Name = "cmdCalc"
        Me.cmdCalc.Size = New System.Drawing.Size(80, 25)
        Me.cmdCalc.TabIndex = 41
        Me.cmdCalc.Text = "Berechnen"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.ForeColor = System.Drawing.Color.Black
        Me.Label13.Location = New System.Drawing.Point(289, 459)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(401, 13)
        Me.Label13.TabIndex = 42
        Me.Label13.Text = "1) = heutige Summenaktivität       2) = Summe Vielf. Freigrenze       3) Summenfo" & _
            "rmel"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'picRemove
        '
        Me.picRemove.BackColor = System.Drawing.Color.Transparent
        Me.picRemove.Image = CType(resources.GetObject("picRemove.Image"), System.Drawing.Image)
        Me.picRemove.Location = New System.Drawing.Point(588, 61)
        Me.picRemove.Name = "picRemove"
        Me.picRemove.Size = New System.Drawing.Size(19, 19)
        Me.picRemove.TabIndex = 36
        Me.picRemove.TabStop = False
        '
        'picAdd
        '
        Me.picAdd.BackColor = System.Drawing.Color.Transparent
        Me.picAdd.Image = CType(resources.GetObject("picAdd.Image"), System.Drawing.Image)
        Me.picAdd.Location = New System.Drawing.Point(562, 61)
        Me.picAdd.Name = "picAdd"
        Me.picAdd.Size = New System.Drawing.Size(19, 19)
        Me.picAdd.TabIndex = 35
        Me.picAdd.TabStop = False
        '
        'btnExcel
        '
        Me.btnExcel.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnExcel.Image = CType(resources.GetObject("btnExcel.Image"), System.Drawing.Image)
        Me.btnExcel.Location = New System.Drawing.Point(684, 15)
        Me.btnExcel.Name = "btnExcel"
        Me.btnExcel.Size = New System.Drawing.Size(30, 30)
        Me.btnExcel.TabIndex = 71
        Me.btnExcel.UseVisualStyleBackColor = True
        '
        'frmTransportrechner
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(727, 485)
        Me.Controls.Add(Me.btnExcel)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.cmdCalc)
        Me.Controls.Add(Me.dteTransport)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.optLand)
        Me.Controls.Add(Me.picRemove)
        Me.Controls.Add(Me.picAdd)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.grdTransport)
        Me.Controls.Add(Me.lblBS)
        Me.Controls.Add(Me.dteAktivitaet)
        Me.Controls.Add(Me.lblB)
        Me.Controls.Add(Me.txtMasse)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.cmbNuklid)
        Me.Controls.Add(Me.lblA2)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.scrAkt)
        Me.Controls.Add(Me.lblA1)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.txtAkt)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.lblFG)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.lblAkt)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label35)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Label21)
        Me.Controls.Add(Me.Label34)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmTransportrechner"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = " SISy - Transportberechnung"
        CType(Me.txtMasse, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbNuklid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.scrAkt, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAkt, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.valNumText, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dteAktivitaet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdTransport, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optLand, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dteTransport, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picRemove, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picAdd, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents cmbNuklid As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents txtMasse As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents scrAkt As Infragistics.Win.UltraWinScrollBar.UltraScrollBar
    Friend WithEvents txtAkt As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents valNumText As Infragistics.Win.Misc.UltraValidator
    Friend WithEvents lblAkt As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lblFG As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lblB As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lblA2 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lblA1 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lblBS As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents dteAktivitaet As Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
    Friend WithEvents grdTransport As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents picRemove As System.Windows.Forms.PictureBox
    Friend WithEvents picAdd As System.Windows.Forms.PictureBox
    Friend WithEvents optLand As Infragistics.Win.UltraWinEditors.UltraOptionSet
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents dteTransport As Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents cmdCalc As Infragistics.Win.Misc.UltraButton
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents btnExcel As Button
End Class
