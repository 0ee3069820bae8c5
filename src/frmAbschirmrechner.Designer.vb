<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmAbschirmrechner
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

    Private components As System.ComponentModel.IContainer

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
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmAbschirmrechner))
        Me.GrpVorgaben = New System.Windows.Forms.GroupBox()
        Me.scrAbstand = New Infragistics.Win.UltraWinScrollBar.UltraScrollBar()
        Me.txtAbstand = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.scrDicke = New Infragistics.Win.UltraWinScrollBar.UltraScrollBar()
        Me.txtDicke = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.cmbEnergie = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.cmbNuklid = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.cmbStoff = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.optSchmal = New System.Windows.Forms.RadioButton()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.optBreit = New System.Windows.Forms.RadioButton()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.PictureBox5 = New System.Windows.Forms.PictureBox()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.GrpBerechnungsfaktor = New System.Windows.Forms.GroupBox()
        Me.lblE = New System.Windows.Forms.Label()
        Me.lblGKE = New Infragistics.Win.Misc.UltraLabel()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.lblB = New Infragistics.Win.Misc.UltraLabel()
        Me.lblMyD = New Infragistics.Win.Misc.UltraLabel()
        Me.lblGK = New Infragistics.Win.Misc.UltraLabel()
        Me.lblMy = New Infragistics.Win.Misc.UltraLabel()
        Me.lblDichte = New Infragistics.Win.Misc.UltraLabel()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.GrpBerechnung = New System.Windows.Forms.GroupBox()
        Me.lblNuklid = New System.Windows.Forms.Label()
        Me.scrDLMit = New Infragistics.Win.UltraWinScrollBar.UltraScrollBar()
        Me.txtDLMit = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.scrDLOhne = New Infragistics.Win.UltraWinScrollBar.UltraScrollBar()
        Me.txtDLOhne = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.scrAkt = New Infragistics.Win.UltraWinScrollBar.UltraScrollBar()
        Me.txtAkt = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.lblAbstand = New System.Windows.Forms.Label()
        Me.GrpInfo = New System.Windows.Forms.GroupBox()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.lblSFaktor = New Infragistics.Win.Misc.UltraLabel()
        Me.lblZWert = New Infragistics.Win.Misc.UltraLabel()
        Me.lblHWert = New Infragistics.Win.Misc.UltraLabel()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.valNumText = New Infragistics.Win.Misc.UltraValidator(Me.components)
        Me.GrpVorgaben.SuspendLayout()
        CType(Me.scrAbstand, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAbstand, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.scrDicke, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDicke, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbEnergie, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbNuklid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbStoff, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GrpBerechnungsfaktor.SuspendLayout()
        Me.GrpBerechnung.SuspendLayout()
        CType(Me.scrDLMit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDLMit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.scrDLOhne, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDLOhne, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.scrAkt, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAkt, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GrpInfo.SuspendLayout()
        CType(Me.valNumText, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GrpVorgaben
        '
        Me.GrpVorgaben.Controls.Add(Me.scrAbstand)
        Me.GrpVorgaben.Controls.Add(Me.txtAbstand)
        Me.GrpVorgaben.Controls.Add(Me.scrDicke)
        Me.GrpVorgaben.Controls.Add(Me.txtDicke)
        Me.GrpVorgaben.Controls.Add(Me.cmbEnergie)
        Me.GrpVorgaben.Controls.Add(Me.cmbNuklid)
        Me.GrpVorgaben.Controls.Add(Me.cmbStoff)
        Me.GrpVorgaben.Controls.Add(Me.Label38)
        Me.GrpVorgaben.Controls.Add(Me.Label37)
        Me.GrpVorgaben.Controls.Add(Me.Label8)
        Me.GrpVorgaben.Controls.Add(Me.Label36)
        Me.GrpVorgaben.Controls.Add(Me.Label9)
        Me.GrpVorgaben.Controls.Add(Me.Label34)
        Me.GrpVorgaben.Controls.Add(Me.optSchmal)
        Me.GrpVorgaben.Controls.Add(Me.Label35)
        Me.GrpVorgaben.Controls.Add(Me.optBreit)
        Me.GrpVorgaben.Controls.Add(Me.Label33)
        Me.GrpVorgaben.Controls.Add(Me.Label31)
        Me.GrpVorgaben.Controls.Add(Me.PictureBox5)
        Me.GrpVorgaben.Controls.Add(Me.Label25)
        Me.GrpVorgaben.Controls.Add(Me.Label30)
        Me.GrpVorgaben.Controls.Add(Me.Label32)
        Me.GrpVorgaben.Controls.Add(Me.Label7)
        Me.GrpVorgaben.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GrpVorgaben.ForeColor = System.Drawing.Color.RoyalBlue
        Me.GrpVorgaben.Location = New System.Drawing.Point(12, 11)
        Me.GrpVorgaben.Name = "GrpVorgaben"
        Me.GrpVorgaben.Size = New System.Drawing.Size(542, 219)
        Me.GrpVorgaben.TabIndex = 0
        Me.GrpVorgaben.TabStop = False
        Me.GrpVorgaben.Text = "Vorgaben für Punktquelle"
        '
        'scrAbstand
        '
        Me.scrAbstand.Location = New System.Drawing.Point(492, 180)
        Me.scrAbstand.Name = "scrAbstand"
        Me.scrAbstand.NonAutoSize = New System.Drawing.Size(80, 17)
        Me.scrAbstand.ScrollBarInfo.Enabled = True
        Me.scrAbstand.ScrollBarInfo.LargeChange = 6
        Me.scrAbstand.ScrollBarInfo.Maximum = 5
        Me.scrAbstand.ScrollBarInfo.Orientation = System.Windows.Forms.Orientation.Vertical
        Me.scrAbstand.ScrollBarInfo.SetFocusOnClick = True
        Me.scrAbstand.Size = New System.Drawing.Size(15, 22)
        Me.scrAbstand.TabIndex = 32
        '
        'txtAbstand
        '
        Appearance1.BackColor = System.Drawing.Color.RoyalBlue
        Appearance1.ForeColor = System.Drawing.Color.White
        Appearance1.TextHAlignAsString = "Right"
        Me.txtAbstand.Appearance = Appearance1
        Me.txtAbstand.BackColor = System.Drawing.Color.RoyalBlue
        Me.txtAbstand.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAbstand.Location = New System.Drawing.Point(386, 179)
        Me.txtAbstand.MaxLength = 5
        Me.txtAbstand.Name = "txtAbstand"
        Me.txtAbstand.Size = New System.Drawing.Size(102, 24)
        Me.txtAbstand.TabIndex = 31
        Me.txtAbstand.Text = "0,1"
        Me.txtAbstand.WordWrap = False
        '
        'scrDicke
        '
        Me.scrDicke.Location = New System.Drawing.Point(439, 33)
        Me.scrDicke.Name = "scrDicke"
        Me.scrDicke.NonAutoSize = New System.Drawing.Size(80, 17)
        Me.scrDicke.ScrollBarInfo.Enabled = True
        Me.scrDicke.ScrollBarInfo.LargeChange = 6
        Me.scrDicke.ScrollBarInfo.Maximum = 5
        Me.scrDicke.ScrollBarInfo.Orientation = System.Windows.Forms.Orientation.Vertical
        Me.scrDicke.ScrollBarInfo.SetFocusOnClick = True
        Me.scrDicke.Size = New System.Drawing.Size(15, 22)
        Me.scrDicke.TabIndex = 30
        '
        'txtDicke
        '
        Appearance2.BackColor = System.Drawing.Color.Green
        Appearance2.ForeColor = System.Drawing.Color.White
        Appearance2.TextHAlignAsString = "Right"
        Me.txtDicke.Appearance = Appearance2
        Me.txtDicke.BackColor = System.Drawing.Color.Green
        Me.txtDicke.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDicke.Location = New System.Drawing.Point(399, 32)
        Me.txtDicke.MaxLength = 3
        Me.txtDicke.Name = "txtDicke"
        Me.txtDicke.Size = New System.Drawing.Size(36, 24)
        Me.txtDicke.TabIndex = 2
        Me.txtDicke.Text = "1"
        Me.txtDicke.WordWrap = False
        '
        'cmbEnergie
        '
        Appearance3.BackColor = System.Drawing.Color.LightYellow
        Appearance3.ForeColor = System.Drawing.Color.Black
        Me.cmbEnergie.Appearance = Appearance3
        Me.cmbEnergie.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        Me.cmbEnergie.BackColor = System.Drawing.Color.LightYellow
        Me.cmbEnergie.DisplayMember = "Name"
        Me.cmbEnergie.DropDownStyle = Infragistics.Win.DropDownStyle.DropDown
        Me.cmbEnergie.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbEnergie.Location = New System.Drawing.Point(154, 111)
        Me.cmbEnergie.Name = "cmbEnergie"
        Me.cmbEnergie.Size = New System.Drawing.Size(133, 24)
        Me.cmbEnergie.TabIndex = 29
        Me.cmbEnergie.TabStop = False
        Me.cmbEnergie.ValueMember = "Nr"
        '
        'cmbNuklid
        '
        Appearance4.BackColor = System.Drawing.Color.LightYellow
        Appearance4.ForeColor = System.Drawing.Color.Black
        Me.cmbNuklid.Appearance = Appearance4
        Me.cmbNuklid.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        Me.cmbNuklid.BackColor = System.Drawing.Color.LightYellow
        Me.cmbNuklid.DisplayMember = "Name"
        Me.cmbNuklid.DropDownStyle = Infragistics.Win.DropDownStyle.DropDown
        Me.cmbNuklid.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbNuklid.Location = New System.Drawing.Point(154, 79)
        Me.cmbNuklid.Name = "cmbNuklid"
        Me.cmbNuklid.Size = New System.Drawing.Size(133, 24)
        Me.cmbNuklid.TabIndex = 28
        Me.cmbNuklid.TabStop = False
        Me.cmbNuklid.ValueMember = "Nr"
        '
        'cmbStoff
        '
        Appearance5.BackColor = System.Drawing.Color.Green
        Appearance5.ForeColor = System.Drawing.Color.White
        Me.cmbStoff.Appearance = Appearance5
        Me.cmbStoff.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        Me.cmbStoff.BackColor = System.Drawing.Color.Green
        Me.cmbStoff.DisplayMember = "Name"
        Me.cmbStoff.DropDownStyle = Infragistics.Win.DropDownStyle.DropDown
        Me.cmbStoff.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbStoff.Location = New System.Drawing.Point(154, 32)
        Me.cmbStoff.Name = "cmbStoff"
        Me.cmbStoff.Size = New System.Drawing.Size(133, 24)
        Me.cmbStoff.TabIndex = 27
        Me.cmbStoff.TabStop = False
        Me.cmbStoff.ValueMember = "Nr"
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label38.ForeColor = System.Drawing.Color.Black
        Me.Label38.Location = New System.Drawing.Point(465, 80)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(43, 12)
        Me.Label38.TabIndex = 20
        Me.Label38.Text = "Aufpunkt"
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label37.ForeColor = System.Drawing.Color.Black
        Me.Label37.Location = New System.Drawing.Point(361, 80)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(31, 12)
        Me.Label37.TabIndex = 21
        Me.Label37.Text = "Quelle"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.Black
        Me.Label8.Location = New System.Drawing.Point(36, 159)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(112, 16)
        Me.Label8.TabIndex = 0
        Me.Label8.Text = "Strahlenbündel"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label36.ForeColor = System.Drawing.Color.Black
        Me.Label36.Location = New System.Drawing.Point(388, 159)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(58, 15)
        Me.Label36.TabIndex = 24
        Me.Label36.Text = "Abstand"
        '
        'Label9
        '
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.Black
        Me.Label9.Location = New System.Drawing.Point(9, 83)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(139, 16)
        Me.Label9.TabIndex = 9
        Me.Label9.Text = "Nuklid"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label34.ForeColor = System.Drawing.Color.Black
        Me.Label34.Location = New System.Drawing.Point(369, 183)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(13, 16)
        Me.Label34.TabIndex = 23
        Me.Label34.Text = "r"
        '
        'optSchmal
        '
        Me.optSchmal.AutoSize = True
        Me.optSchmal.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optSchmal.ForeColor = System.Drawing.Color.Black
        Me.optSchmal.Location = New System.Drawing.Point(154, 182)
        Me.optSchmal.Name = "optSchmal"
        Me.optSchmal.Size = New System.Drawing.Size(186, 19)
        Me.optSchmal.TabIndex = 3
        Me.optSchmal.Text = "schmal (ohne Aufbaufaktor B)"
        Me.optSchmal.UseVisualStyleBackColor = True
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label35.ForeColor = System.Drawing.Color.Black
        Me.Label35.Location = New System.Drawing.Point(516, 182)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(20, 16)
        Me.Label35.TabIndex = 22
        Me.Label35.Text = "m"
        Me.Label35.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'optBreit
        '
        Me.optBreit.AutoSize = True
        Me.optBreit.Checked = True
        Me.optBreit.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optBreit.ForeColor = System.Drawing.Color.Black
        Me.optBreit.Location = New System.Drawing.Point(154, 157)
        Me.optBreit.Name = "optBreit"
        Me.optBreit.Size = New System.Drawing.Size(159, 19)
        Me.optBreit.TabIndex = 3
        Me.optBreit.TabStop = True
        Me.optBreit.Text = "breit (mit Aufbaufaktor B)"
        Me.optBreit.UseVisualStyleBackColor = True
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label33.ForeColor = System.Drawing.Color.Black
        Me.Label33.Location = New System.Drawing.Point(396, 13)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(43, 15)
        Me.Label33.TabIndex = 18
        Me.Label33.Text = "Dicke"
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label31.ForeColor = System.Drawing.Color.Black
        Me.Label31.Location = New System.Drawing.Point(296, 115)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(39, 16)
        Me.Label31.TabIndex = 6
        Me.Label31.Text = "MeV"
        '
        'PictureBox5
        '
        Me.PictureBox5.Image = My.Resources.Abschirmung
        Me.PictureBox5.Location = New System.Drawing.Point(382, 64)
        Me.PictureBox5.Name = "PictureBox5"
        Me.PictureBox5.Size = New System.Drawing.Size(109, 91)
        Me.PictureBox5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox5.TabIndex = 12
        Me.PictureBox5.TabStop = False
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.ForeColor = System.Drawing.Color.Black
        Me.Label25.Location = New System.Drawing.Point(463, 36)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(28, 16)
        Me.Label25.TabIndex = 14
        Me.Label25.Text = "cm"
        Me.Label25.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label30
        '
        Me.Label30.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label30.ForeColor = System.Drawing.Color.Black
        Me.Label30.Location = New System.Drawing.Point(9, 115)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(139, 16)
        Me.Label30.TabIndex = 4
        Me.Label30.Text = "Gamma-Energie"
        Me.Label30.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label32.ForeColor = System.Drawing.Color.Black
        Me.Label32.Location = New System.Drawing.Point(369, 36)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(17, 16)
        Me.Label32.TabIndex = 15
        Me.Label32.Text = "d"
        Me.Label32.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label7
        '
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.Black
        Me.Label7.Location = New System.Drawing.Point(9, 38)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(139, 16)
        Me.Label7.TabIndex = 3
        Me.Label7.Text = "Abschirmmaterial"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'GrpBerechnungsfaktor
        '
        Me.GrpBerechnungsfaktor.Controls.Add(Me.lblE)
        Me.GrpBerechnungsfaktor.Controls.Add(Me.lblGKE)
        Me.GrpBerechnungsfaktor.Controls.Add(Me.Label26)
        Me.GrpBerechnungsfaktor.Controls.Add(Me.Label13)
        Me.GrpBerechnungsfaktor.Controls.Add(Me.lblB)
        Me.GrpBerechnungsfaktor.Controls.Add(Me.lblMyD)
        Me.GrpBerechnungsfaktor.Controls.Add(Me.lblGK)
        Me.GrpBerechnungsfaktor.Controls.Add(Me.lblMy)
        Me.GrpBerechnungsfaktor.Controls.Add(Me.lblDichte)
        Me.GrpBerechnungsfaktor.Controls.Add(Me.Label12)
        Me.GrpBerechnungsfaktor.Controls.Add(Me.Label11)
        Me.GrpBerechnungsfaktor.Controls.Add(Me.Label10)
        Me.GrpBerechnungsfaktor.Controls.Add(Me.Label5)
        Me.GrpBerechnungsfaktor.Controls.Add(Me.Label3)
        Me.GrpBerechnungsfaktor.Controls.Add(Me.Label6)
        Me.GrpBerechnungsfaktor.Controls.Add(Me.Label4)
        Me.GrpBerechnungsfaktor.Controls.Add(Me.Label2)
        Me.GrpBerechnungsfaktor.Controls.Add(Me.Label1)
        Me.GrpBerechnungsfaktor.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GrpBerechnungsfaktor.ForeColor = System.Drawing.Color.RoyalBlue
        Me.GrpBerechnungsfaktor.Location = New System.Drawing.Point(570, 11)
        Me.GrpBerechnungsfaktor.Name = "GrpBerechnungsfaktor"
        Me.GrpBerechnungsfaktor.Size = New System.Drawing.Size(204, 219)
        Me.GrpBerechnungsfaktor.TabIndex = 1
        Me.GrpBerechnungsfaktor.TabStop = False
        Me.GrpBerechnungsfaktor.Text = "Berechnungsfaktoren"
        '
        'lblE
        '
        Me.lblE.AutoSize = True
        Me.lblE.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblE.ForeColor = System.Drawing.Color.Black
        Me.lblE.Location = New System.Drawing.Point(21, 158)
        Me.lblE.Name = "lblE"
        Me.lblE.Size = New System.Drawing.Size(34, 13)
        Me.lblE.TabIndex = 10
        Me.lblE.Text = "1,234"
        Me.lblE.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblGKE
        '
        Appearance6.BackColor = System.Drawing.Color.WhiteSmoke
        Appearance6.ForeColor = System.Drawing.Color.Black
        Appearance6.TextHAlignAsString = "Right"
        Appearance6.TextVAlignAsString = "Middle"
        Me.lblGKE.Appearance = Appearance6
        Me.lblGKE.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.InsetSoft
        Me.lblGKE.Location = New System.Drawing.Point(55, 149)
        Me.lblGKE.Name = "lblGKE"
        Me.lblGKE.Size = New System.Drawing.Size(88, 23)
        Me.lblGKE.TabIndex = 9
        Me.lblGKE.Text = "GKE"
        Me.lblGKE.WrapText = False
        '
        'Label26
        '
        Me.Label26.Font = New System.Drawing.Font("Symbol", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.ForeColor = System.Drawing.Color.Black
        Me.Label26.Location = New System.Drawing.Point(9, 152)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(18, 16)
        Me.Label26.TabIndex = 8
        Me.Label26.Text = "G"
        Me.Label26.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.Color.Black
        Me.Label13.Location = New System.Drawing.Point(20, 189)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(22, 13)
        Me.Label13.TabIndex = 7
        Me.Label13.Text = "eff."
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblB
        '
        Appearance7.BackColor = System.Drawing.Color.WhiteSmoke
        Appearance7.ForeColor = System.Drawing.Color.Black
        Appearance7.TextHAlignAsString = "Right"
        Appearance7.TextVAlignAsString = "Middle"
        Me.lblB.Appearance = Appearance7
        Me.lblB.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.InsetSoft
        Me.lblB.Location = New System.Drawing.Point(55, 119)
        Me.lblB.Name = "lblB"
        Me.lblB.Size = New System.Drawing.Size(88, 23)
        Me.lblB.TabIndex = 6
        Me.lblB.Text = "B"
        Me.lblB.WrapText = False
        '
        'lblMyD
        '
        Appearance8.BackColor = System.Drawing.Color.WhiteSmoke
        Appearance8.ForeColor = System.Drawing.Color.Black
        Appearance8.TextHAlignAsString = "Right"
        Appearance8.TextVAlignAsString = "Middle"
        Me.lblMyD.Appearance = Appearance8
        Me.lblMyD.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.InsetSoft
        Me.lblMyD.Location = New System.Drawing.Point(55, 89)
        Me.lblMyD.Name = "lblMyD"
        Me.lblMyD.Size = New System.Drawing.Size(88, 23)
        Me.lblMyD.TabIndex = 5
        Me.lblMyD.Text = "MyD"
        Me.lblMyD.WrapText = False
        '
        'lblGK
        '
        Appearance9.BackColor = System.Drawing.Color.WhiteSmoke
        Appearance9.ForeColor = System.Drawing.Color.Black
        Appearance9.TextHAlignAsString = "Right"
        Appearance9.TextVAlignAsString = "Middle"
        Me.lblGK.Appearance = Appearance9
        Me.lblGK.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.InsetSoft
        Me.lblGK.Location = New System.Drawing.Point(54, 180)
        Me.lblGK.Name = "lblGK"
        Me.lblGK.Size = New System.Drawing.Size(88, 23)
        Me.lblGK.TabIndex = 4
        Me.lblGK.Text = "GK"
        Me.lblGK.WrapText = False
        '
        'lblMy
        '
        Appearance10.BackColor = System.Drawing.Color.WhiteSmoke
        Appearance10.ForeColor = System.Drawing.Color.Black
        Appearance10.TextHAlignAsString = "Right"
        Appearance10.TextVAlignAsString = "Middle"
        Me.lblMy.Appearance = Appearance10
        Me.lblMy.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.InsetSoft
        Me.lblMy.Location = New System.Drawing.Point(55, 60)
        Me.lblMy.Name = "lblMy"
        Me.lblMy.Size = New System.Drawing.Size(88, 23)
        Me.lblMy.TabIndex = 3
        Me.lblMy.Text = "My"
        Me.lblMy.WrapText = False
        '
        'lblDichte
        '
        Appearance11.BackColor = System.Drawing.Color.WhiteSmoke
        Appearance11.ForeColor = System.Drawing.Color.Black
        Appearance11.TextHAlignAsString = "Right"
        Appearance11.TextVAlignAsString = "Middle"
        Me.lblDichte.Appearance = Appearance11
        Me.lblDichte.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.InsetSoft
        Me.lblDichte.Location = New System.Drawing.Point(55, 30)
        Me.lblDichte.Name = "lblDichte"
        Me.lblDichte.Size = New System.Drawing.Size(88, 23)
        Me.lblDichte.TabIndex = 2
        Me.lblDichte.Text = "Dichte"
        Me.lblDichte.WrapText = False
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.ForeColor = System.Drawing.Color.Black
        Me.Label12.Location = New System.Drawing.Point(155, 177)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(36, 17)
        Me.Label12.TabIndex = 0
        Me.Label12.Text = "hBq"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.Black
        Me.Label11.Location = New System.Drawing.Point(149, 160)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(49, 17)
        Me.Label11.TabIndex = 0
        Me.Label11.Text = "Sv m²"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.ForeColor = System.Drawing.Color.Black
        Me.Label10.Location = New System.Drawing.Point(149, 62)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(42, 17)
        Me.Label10.TabIndex = 0
        Me.Label10.Text = "1/cm"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.ForeColor = System.Drawing.Color.Black
        Me.Label5.Location = New System.Drawing.Point(149, 32)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(48, 17)
        Me.Label5.TabIndex = 0
        Me.Label5.Text = "g/cm³"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.Location = New System.Drawing.Point(8, 92)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(34, 16)
        Me.Label3.TabIndex = 0
        Me.Label3.Text = "µd"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label6
        '
        Me.Label6.Font = New System.Drawing.Font("Symbol", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.Black
        Me.Label6.Location = New System.Drawing.Point(8, 183)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(18, 16)
        Me.Label6.TabIndex = 0
        Me.Label6.Text = "G"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Black
        Me.Label4.Location = New System.Drawing.Point(8, 122)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(34, 16)
        Me.Label4.TabIndex = 0
        Me.Label4.Text = "B"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(8, 63)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(34, 16)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "µ"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Symbol", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(8, 33)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(34, 16)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "r"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'GrpBerechnung
        '
        Me.GrpBerechnung.Controls.Add(Me.lblNuklid)
        Me.GrpBerechnung.Controls.Add(Me.scrDLMit)
        Me.GrpBerechnung.Controls.Add(Me.txtDLMit)
        Me.GrpBerechnung.Controls.Add(Me.scrDLOhne)
        Me.GrpBerechnung.Controls.Add(Me.txtDLOhne)
        Me.GrpBerechnung.Controls.Add(Me.scrAkt)
        Me.GrpBerechnung.Controls.Add(Me.txtAkt)
        Me.GrpBerechnung.Controls.Add(Me.Label23)
        Me.GrpBerechnung.Controls.Add(Me.Label29)
        Me.GrpBerechnung.Controls.Add(Me.Label22)
        Me.GrpBerechnung.Controls.Add(Me.Label28)
        Me.GrpBerechnung.Controls.Add(Me.Label27)
        Me.GrpBerechnung.Controls.Add(Me.Label21)
        Me.GrpBerechnung.Controls.Add(Me.lblAbstand)
        Me.GrpBerechnung.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GrpBerechnung.ForeColor = System.Drawing.Color.DarkRed
        Me.GrpBerechnung.Location = New System.Drawing.Point(12, 236)
        Me.GrpBerechnung.Name = "GrpBerechnung"
        Me.GrpBerechnung.Size = New System.Drawing.Size(382, 150)
        Me.GrpBerechnung.TabIndex = 2
        Me.GrpBerechnung.TabStop = False
        Me.GrpBerechnung.Text = "Berechnung"
        '
        'lblNuklid
        '
        Me.lblNuklid.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNuklid.ForeColor = System.Drawing.Color.Black
        Me.lblNuklid.Location = New System.Drawing.Point(171, 31)
        Me.lblNuklid.Name = "lblNuklid"
        Me.lblNuklid.Size = New System.Drawing.Size(56, 16)
        Me.lblNuklid.TabIndex = 37
        Me.lblNuklid.Text = "Cs-137"
        Me.lblNuklid.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'scrDLMit
        '
        Me.scrDLMit.Location = New System.Drawing.Point(310, 109)
        Me.scrDLMit.Name = "scrDLMit"
        Me.scrDLMit.NonAutoSize = New System.Drawing.Size(80, 17)
        Me.scrDLMit.ScrollBarInfo.Enabled = True
        Me.scrDLMit.ScrollBarInfo.LargeChange = 6
        Me.scrDLMit.ScrollBarInfo.Maximum = 5
        Me.scrDLMit.ScrollBarInfo.Orientation = System.Windows.Forms.Orientation.Vertical
        Me.scrDLMit.ScrollBarInfo.SetFocusOnClick = True
        Me.scrDLMit.Size = New System.Drawing.Size(15, 22)
        Me.scrDLMit.TabIndex = 36
        '
        'txtDLMit
        '
        Appearance12.BackColor = System.Drawing.Color.LightSalmon
        Appearance12.ForeColor = System.Drawing.Color.Black
        Appearance12.TextHAlignAsString = "Right"
        Me.txtDLMit.Appearance = Appearance12
        Me.txtDLMit.BackColor = System.Drawing.Color.LightSalmon
        Me.txtDLMit.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDLMit.Location = New System.Drawing.Point(233, 108)
        Me.txtDLMit.MaxLength = 8
        Me.txtDLMit.Name = "txtDLMit"
        Me.txtDLMit.Size = New System.Drawing.Size(75, 24)
        Me.txtDLMit.TabIndex = 35
        Me.txtDLMit.Text = "1"
        Me.txtDLMit.WordWrap = False
        '
        'scrDLOhne
        '
        Me.scrDLOhne.Location = New System.Drawing.Point(310, 68)
        Me.scrDLOhne.Name = "scrDLOhne"
        Me.scrDLOhne.NonAutoSize = New System.Drawing.Size(80, 17)
        Me.scrDLOhne.ScrollBarInfo.Enabled = True
        Me.scrDLOhne.ScrollBarInfo.LargeChange = 6
        Me.scrDLOhne.ScrollBarInfo.Maximum = 5
        Me.scrDLOhne.ScrollBarInfo.Orientation = System.Windows.Forms.Orientation.Vertical
        Me.scrDLOhne.ScrollBarInfo.SetFocusOnClick = True
        Me.scrDLOhne.Size = New System.Drawing.Size(15, 22)
        Me.scrDLOhne.TabIndex = 34
        '
        'txtDLOhne
        '
        Appearance13.BackColor = System.Drawing.Color.LightSalmon
        Appearance13.ForeColor = System.Drawing.Color.Black
        Appearance13.TextHAlignAsString = "Right"
        Me.txtDLOhne.Appearance = Appearance13
        Me.txtDLOhne.BackColor = System.Drawing.Color.LightSalmon
        Me.txtDLOhne.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDLOhne.Location = New System.Drawing.Point(233, 67)
        Me.txtDLOhne.MaxLength = 8
        Me.txtDLOhne.Name = "txtDLOhne"
        Me.txtDLOhne.Size = New System.Drawing.Size(75, 24)
        Me.txtDLOhne.TabIndex = 33
        Me.txtDLOhne.Text = "1"
        Me.txtDLOhne.WordWrap = False
        '
        'scrAkt
        '
        Me.scrAkt.Location = New System.Drawing.Point(310, 28)
        Me.scrAkt.Name = "scrAkt"
        Me.scrAkt.NonAutoSize = New System.Drawing.Size(80, 17)
        Me.scrAkt.ScrollBarInfo.Enabled = True
        Me.scrAkt.ScrollBarInfo.LargeChange = 6
        Me.scrAkt.ScrollBarInfo.Maximum = 5
        Me.scrAkt.ScrollBarInfo.Orientation = System.Windows.Forms.Orientation.Vertical
        Me.scrAkt.ScrollBarInfo.SetFocusOnClick = True
        Me.scrAkt.Size = New System.Drawing.Size(15, 22)
        Me.scrAkt.TabIndex = 32
        '
        'txtAkt
        '
        Appearance14.BackColor = System.Drawing.Color.LightYellow
        Appearance14.ForeColor = System.Drawing.Color.Black
        Appearance14.TextHAlignAsString = "Right"
        Me.txtAkt.Appearance = Appearance14
        Me.txtAkt.BackColor = System.Drawing.Color.LightYellow
        Me.txtAkt.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAkt.Location = New System.Drawing.Point(233, 27)
        Me.txtAkt.MaxLength = 8
        Me.txtAkt.Name = "txtAkt"
        Me.txtAkt.Size = New System.Drawing.Size(75, 24)
        Me.txtAkt.TabIndex = 31
        Me.txtAkt.Text = "1"
        Me.txtAkt.WordWrap = False
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.ForeColor = System.Drawing.Color.Black
        Me.Label23.Location = New System.Drawing.Point(334, 112)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(40, 17)
        Me.Label23.TabIndex = 0
        Me.Label23.Text = "Sv/h"
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label29.ForeColor = System.Drawing.Color.Black
        Me.Label29.Location = New System.Drawing.Point(21, 112)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(144, 16)
        Me.Label29.TabIndex = 0
        Me.Label29.Text = "DL mit Abschirmung"
        Me.Label29.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.ForeColor = System.Drawing.Color.Black
        Me.Label22.Location = New System.Drawing.Point(334, 72)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(40, 17)
        Me.Label22.TabIndex = 0
        Me.Label22.Text = "Sv/h"
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label28.ForeColor = System.Drawing.Color.Black
        Me.Label28.Location = New System.Drawing.Point(53, 31)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(112, 16)
        Me.Label28.TabIndex = 0
        Me.Label28.Text = "Nuklid-Aktivität"
        Me.Label28.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label27.ForeColor = System.Drawing.Color.Black
        Me.Label27.Location = New System.Drawing.Point(7, 72)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(158, 16)
        Me.Label27.TabIndex = 0
        Me.Label27.Text = "DL ohne Abschirmung"
        Me.Label27.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.ForeColor = System.Drawing.Color.Black
        Me.Label21.Location = New System.Drawing.Point(334, 31)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(27, 17)
        Me.Label21.TabIndex = 0
        Me.Label21.Text = "Bq"
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblAbstand
        '
        Me.lblAbstand.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAbstand.ForeColor = System.Drawing.Color.Black
        Me.lblAbstand.Location = New System.Drawing.Point(171, 92)
        Me.lblAbstand.Name = "lblAbstand"
        Me.lblAbstand.Size = New System.Drawing.Size(56, 16)
        Me.lblAbstand.TabIndex = 0
        Me.lblAbstand.Text = "0,1m"
        Me.lblAbstand.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'GrpInfo
        '
        Me.GrpInfo.Controls.Add(Me.Label24)
        Me.GrpInfo.Controls.Add(Me.lblSFaktor)
        Me.GrpInfo.Controls.Add(Me.lblZWert)
        Me.GrpInfo.Controls.Add(Me.lblHWert)
        Me.GrpInfo.Controls.Add(Me.Label17)
        Me.GrpInfo.Controls.Add(Me.Label16)
        Me.GrpInfo.Controls.Add(Me.Label20)
        Me.GrpInfo.Controls.Add(Me.Label19)
        Me.GrpInfo.Controls.Add(Me.Label15)
        Me.GrpInfo.Controls.Add(Me.Label18)
        Me.GrpInfo.Controls.Add(Me.Label14)
        Me.GrpInfo.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GrpInfo.ForeColor = System.Drawing.Color.RoyalBlue
        Me.GrpInfo.Location = New System.Drawing.Point(403, 236)
        Me.GrpInfo.Name = "GrpInfo"
        Me.GrpInfo.Size = New System.Drawing.Size(371, 150)
        Me.GrpInfo.TabIndex = 3
        Me.GrpInfo.TabStop = False
        Me.GrpInfo.Text = "Info"
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.ForeColor = System.Drawing.Color.Black
        Me.Label24.Location = New System.Drawing.Point(182, 31)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(44, 16)
        Me.Label24.TabIndex = 8
        Me.Label24.Text = "In(2)/µ"
        Me.Label24.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblSFaktor
        '
        Appearance15.BackColor = System.Drawing.Color.WhiteSmoke
        Appearance15.ForeColor = System.Drawing.Color.Black
        Appearance15.TextHAlignAsString = "Right"
        Appearance15.TextVAlignAsString = "Middle"
        Me.lblSFaktor.Appearance = Appearance15
        Me.lblSFaktor.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.InsetSoft
        Me.lblSFaktor.Location = New System.Drawing.Point(240, 109)
        Me.lblSFaktor.Name = "lblSFaktor"
        Me.lblSFaktor.Size = New System.Drawing.Size(68, 23)
        Me.lblSFaktor.TabIndex = 7
        Me.lblSFaktor.Text = "SFaktor"
        Me.lblSFaktor.WrapText = False
        '
        'lblZWert
        '
        Appearance16.BackColor = System.Drawing.Color.WhiteSmoke
        Appearance16.ForeColor = System.Drawing.Color.Black
        Appearance16.TextHAlignAsString = "Right"
        Appearance16.TextVAlignAsString = "Middle"
        Me.lblZWert.Appearance = Appearance16
        Me.lblZWert.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.InsetSoft
        Me.lblZWert.Location = New System.Drawing.Point(240, 68)
        Me.lblZWert.Name = "lblZWert"
        Me.lblZWert.Size = New System.Drawing.Size(68, 23)
        Me.lblZWert.TabIndex = 6
        Me.lblZWert.Text = "ZWert"
        Me.lblZWert.WrapText = False
        '
        'lblHWert
        '
        Appearance17.BackColor = System.Drawing.Color.WhiteSmoke
        Appearance17.ForeColor = System.Drawing.Color.Black
        Appearance17.TextHAlignAsString = "Right"
        Appearance17.TextVAlignAsString = "Middle"
        Me.lblHWert.Appearance = Appearance17
        Me.lblHWert.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.InsetSoft
        Me.lblHWert.Location = New System.Drawing.Point(241, 28)
        Me.lblHWert.Name = "lblHWert"
        Me.lblHWert.Size = New System.Drawing.Size(68, 23)
        Me.lblHWert.TabIndex = 5
        Me.lblHWert.Text = "HWert"
        Me.lblHWert.WrapText = False
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.ForeColor = System.Drawing.Color.Black
        Me.Label17.Location = New System.Drawing.Point(316, 71)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(28, 16)
        Me.Label17.TabIndex = 0
        Me.Label17.Text = "cm"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.ForeColor = System.Drawing.Color.Black
        Me.Label16.Location = New System.Drawing.Point(316, 31)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(28, 16)
        Me.Label16.TabIndex = 0
        Me.Label16.Text = "cm"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.ForeColor = System.Drawing.Color.Black
        Me.Label20.Location = New System.Drawing.Point(13, 112)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(141, 16)
        Me.Label20.TabIndex = 0
        Me.Label20.Text = "Schwächungsfaktor"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.ForeColor = System.Drawing.Color.Black
        Me.Label19.Location = New System.Drawing.Point(37, 31)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(117, 16)
        Me.Label19.TabIndex = 0
        Me.Label19.Text = "Halbwertschicht"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.ForeColor = System.Drawing.Color.Black
        Me.Label15.Location = New System.Drawing.Point(160, 112)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(66, 16)
        Me.Label15.TabIndex = 0
        Me.Label15.Text = "exp(µd)/B"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.ForeColor = System.Drawing.Color.Black
        Me.Label18.Location = New System.Drawing.Point(19, 72)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(135, 16)
        Me.Label18.TabIndex = 0
        Me.Label18.Text = "Zehntelwertschicht"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.Color.Black
        Me.Label14.Location = New System.Drawing.Point(175, 72)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(51, 16)
        Me.Label14.TabIndex = 0
        Me.Label14.Text = "In(10)/µ"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'frmAbschirmrechner
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(789, 402)
        Me.Controls.Add(Me.GrpVorgaben)
        Me.Controls.Add(Me.GrpBerechnung)
        Me.Controls.Add(Me.GrpInfo)
        Me.Controls.Add(Me.GrpBerechnungsfaktor)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmAbschirmrechner"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = " SISy - Abschirmberechnung"
        Me.GrpVorgaben.ResumeLayout(False)
        Me.GrpVorgaben.PerformLayout()
        CType(Me.scrAbstand, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAbstand, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.scrDicke, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDicke, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbEnergie, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbNuklid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbStoff, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GrpBerechnungsfaktor.ResumeLayout(False)
        Me.GrpBerechnungsfaktor.PerformLayout()
        Me.GrpBerechnung.ResumeLayout(False)
        Me.GrpBerechnung.PerformLayout()
        CType(Me.scrDLMit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDLMit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.scrDLOhne, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDLOhne, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.scrAkt, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAkt, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GrpInfo.ResumeLayout(False)
        Me.GrpInfo.PerformLayout()
        CType(Me.valNumText, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GrpVorgaben As System.Windows.Forms.GroupBox
    Friend WithEvents GrpBerechnungsfaktor As System.Windows.Forms.GroupBox
    Friend WithEvents GrpBerechnung As System.Windows.Forms.GroupBox
    Friend WithEvents GrpInfo As System.Windows.Forms.GroupBox
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents lblAbstand As System.Windows.Forms.Label
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents optBreit As System.Windows.Forms.RadioButton
    Friend WithEvents optSchmal As System.Windows.Forms.RadioButton
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents PictureBox5 As System.Windows.Forms.PictureBox
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents cmbStoff As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents cmbNuklid As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents cmbEnergie As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents scrDicke As Infragistics.Win.UltraWinScrollBar.UltraScrollBar
    Friend WithEvents txtDicke As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents scrAbstand As Infragistics.Win.UltraWinScrollBar.UltraScrollBar
    Friend WithEvents txtAbstand As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents scrAkt As Infragistics.Win.UltraWinScrollBar.UltraScrollBar
    Friend WithEvents txtAkt As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents lblNuklid As System.Windows.Forms.Label
    Friend WithEvents scrDLMit As Infragistics.Win.UltraWinScrollBar.UltraScrollBar
    Friend WithEvents txtDLMit As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents scrDLOhne As Infragistics.Win.UltraWinScrollBar.UltraScrollBar
    Friend WithEvents txtDLOhne As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents valNumText As Infragistics.Win.Misc.UltraValidator
    Friend WithEvents lblDichte As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lblMy As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lblGK As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lblB As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lblMyD As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lblSFaktor As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lblZWert As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lblHWert As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents lblE As System.Windows.Forms.Label
    Friend WithEvents lblGKE As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label

End Class
