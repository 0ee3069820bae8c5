<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmAbschirmrechner2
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
        Dim Appearance62 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance63 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance57 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance58 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance56 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance60 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance59 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance73 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance71 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance70 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance64 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance72 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance74 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance75 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance79 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance80 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmAbschirmrechner2))
        Me.GrpVorgaben = New System.Windows.Forms.GroupBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.scrDLMit = New Infragistics.Win.UltraWinScrollBar.UltraScrollBar()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.UltraLabel3 = New Infragistics.Win.Misc.UltraLabel()
        Me.lblDosis = New Infragistics.Win.Misc.UltraLabel()
        Me.txtDLMit = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.scrDauer = New Infragistics.Win.UltraWinScrollBar.UltraScrollBar()
        Me.UltraLabel2 = New Infragistics.Win.Misc.UltraLabel()
        Me.txtDauer = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.scrDLOhne = New Infragistics.Win.UltraWinScrollBar.UltraScrollBar()
        Me.cmbNuklid = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.txtDLOhne = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.cmbStoff = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.scrAbstand = New Infragistics.Win.UltraWinScrollBar.UltraScrollBar()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.txtAbstand = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.txtAkt = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.scrAkt = New Infragistics.Win.UltraWinScrollBar.UltraScrollBar()
        Me.scrDicke = New Infragistics.Win.UltraWinScrollBar.UltraScrollBar()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.txtDicke = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.lblSFaktor = New Infragistics.Win.Misc.UltraLabel()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.lblDR = New Infragistics.Win.Misc.UltraLabel()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.lblGK = New Infragistics.Win.Misc.UltraLabel()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.lblDichte = New Infragistics.Win.Misc.UltraLabel()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.valNumText = New Infragistics.Win.Misc.UltraValidator(Me.components)
        Me.UltraLabel1 = New Infragistics.Win.Misc.UltraLabel()
        Me.GrpBerechnungsfaktor = New System.Windows.Forms.GroupBox()
        Me.dgvVergleich = New System.Windows.Forms.DataGridView()
        Me.grpVergleich = New System.Windows.Forms.GroupBox()
        Me.GrpVorgaben.SuspendLayout()
        CType(Me.scrDLMit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDLMit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.scrDauer, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDauer, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.scrDLOhne, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbNuklid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDLOhne, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbStoff, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.scrAbstand, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAbstand, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAkt, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.scrAkt, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.scrDicke, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDicke, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.valNumText, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GrpBerechnungsfaktor.SuspendLayout()
        CType(Me.dgvVergleich, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpVergleich.SuspendLayout()
        Me.SuspendLayout()
        '
        'GrpVorgaben
        '
        Me.GrpVorgaben.Controls.Add(Me.Label13)
        Me.GrpVorgaben.Controls.Add(Me.scrDLMit)
        Me.GrpVorgaben.Controls.Add(Me.Label14)
        Me.GrpVorgaben.Controls.Add(Me.UltraLabel3)
        Me.GrpVorgaben.Controls.Add(Me.lblDosis)
        Me.GrpVorgaben.Controls.Add(Me.txtDLMit)
        Me.GrpVorgaben.Controls.Add(Me.scrDauer)
        Me.GrpVorgaben.Controls.Add(Me.UltraLabel2)
        Me.GrpVorgaben.Controls.Add(Me.txtDauer)
        Me.GrpVorgaben.Controls.Add(Me.Label8)
        Me.GrpVorgaben.Controls.Add(Me.Label23)
        Me.GrpVorgaben.Controls.Add(Me.Label10)
        Me.GrpVorgaben.Controls.Add(Me.Label29)
        Me.GrpVorgaben.Controls.Add(Me.scrDLOhne)
        Me.GrpVorgaben.Controls.Add(Me.cmbNuklid)
        Me.GrpVorgaben.Controls.Add(Me.txtDLOhne)
        Me.GrpVorgaben.Controls.Add(Me.cmbStoff)
        Me.GrpVorgaben.Controls.Add(Me.scrAbstand)
        Me.GrpVorgaben.Controls.Add(Me.Label9)
        Me.GrpVorgaben.Controls.Add(Me.Label22)
        Me.GrpVorgaben.Controls.Add(Me.Label27)
        Me.GrpVorgaben.Controls.Add(Me.Label7)
        Me.GrpVorgaben.Controls.Add(Me.txtAbstand)
        Me.GrpVorgaben.Controls.Add(Me.txtAkt)
        Me.GrpVorgaben.Controls.Add(Me.Label36)
        Me.GrpVorgaben.Controls.Add(Me.Label21)
        Me.GrpVorgaben.Controls.Add(Me.Label35)
        Me.GrpVorgaben.Controls.Add(Me.Label28)
        Me.GrpVorgaben.Controls.Add(Me.scrAkt)
        Me.GrpVorgaben.Controls.Add(Me.scrDicke)
        Me.GrpVorgaben.Controls.Add(Me.Label25)
        Me.GrpVorgaben.Controls.Add(Me.Label32)
        Me.GrpVorgaben.Controls.Add(Me.txtDicke)
        Me.GrpVorgaben.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GrpVorgaben.ForeColor = System.Drawing.Color.RoyalBlue
        Me.GrpVorgaben.Location = New System.Drawing.Point(12, 7)
        Me.GrpVorgaben.Name = "GrpVorgaben"
        Me.GrpVorgaben.Size = New System.Drawing.Size(324, 386)
        Me.GrpVorgaben.TabIndex = 1
        Me.GrpVorgaben.TabStop = False
        Me.GrpVorgaben.Text = "Punktquelle (Breitstrahlgeometrie)"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.Color.Black
        Me.Label13.Location = New System.Drawing.Point(79, 351)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(48, 16)
        Me.Label13.TabIndex = 44
        Me.Label13.Text = "Dosis"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'scrDLMit
        '
        Me.scrDLMit.Location = New System.Drawing.Point(247, 274)
        Me.scrDLMit.Name = "scrDLMit"
        Me.scrDLMit.NonAutoSize = New System.Drawing.Size(80, 17)
        Me.scrDLMit.ScrollBarInfo.Enabled = True
        Me.scrDLMit.ScrollBarInfo.LargeChange = 6
        Me.scrDLMit.ScrollBarInfo.Maximum = 5
        Me.scrDLMit.ScrollBarInfo.Orientation = System.Windows.Forms.Orientation.Vertical
        Me.scrDLMit.ScrollBarInfo.ScrollTipsEnabled = False
        Me.scrDLMit.ScrollBarInfo.SetFocusOnClick = True
        Me.scrDLMit.Size = New System.Drawing.Size(14, 27)
        Me.scrDLMit.TabIndex = 11
        Me.scrDLMit.TabStop = True
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.Color.Black
        Me.Label14.Location = New System.Drawing.Point(270, 350)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(26, 17)
        Me.Label14.TabIndex = 42
        Me.Label14.Text = "Sv"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'UltraLabel3
        '
        Appearance62.ForeColor = System.Drawing.Color.Black
        Me.UltraLabel3.Appearance = Appearance62
        Me.UltraLabel3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel3.Location = New System.Drawing.Point(82, 107)
        Me.UltraLabel3.Name = "UltraLabel3"
        Me.UltraLabel3.Size = New System.Drawing.Size(85, 30)
        Me.UltraLabel3.TabIndex = 49
        Me.UltraLabel3.Text = "zw. Quelle und Abschirmung"
        '
        'lblDosis
        '
        Appearance63.BackColor = System.Drawing.Color.LightSalmon
        Appearance63.ForeColor = System.Drawing.Color.Black
        Appearance63.TextHAlignAsString = "Right"
        Appearance63.TextVAlignAsString = "Middle"
        Me.lblDosis.Appearance = Appearance63
        Me.lblDosis.BorderStyleOuter = CType(7, Infragistics.Win.UIElementBorderStyle)
        Me.lblDosis.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDosis.Location = New System.Drawing.Point(172, 348)
        Me.lblDosis.Name = "lblDosis"
        Me.lblDosis.Size = New System.Drawing.Size(72, 24)
        Me.lblDosis.TabIndex = 43
        Me.lblDosis.Text = "Dosis"
        Me.lblDosis.WrapText = False
        '
        'txtDLMit
        '
        Appearance57.BackColor = System.Drawing.Color.LightSalmon
        Appearance57.ForeColor = System.Drawing.Color.Black
        Appearance57.TextHAlignAsString = "Right"
        Me.txtDLMit.Appearance = Appearance57
        Me.txtDLMit.BackColor = System.Drawing.Color.LightSalmon
        Me.txtDLMit.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDLMit.Location = New System.Drawing.Point(172, 275)
        Me.txtDLMit.MaxLength = 8
        Me.txtDLMit.Name = "txtDLMit"
        Me.txtDLMit.Size = New System.Drawing.Size(72, 24)
        Me.txtDLMit.TabIndex = 10
        Me.txtDLMit.Text = "1"
        Me.txtDLMit.WordWrap = False
        '
        'scrDauer
        '
        Me.scrDauer.Location = New System.Drawing.Point(247, 313)
        Me.scrDauer.Name = "scrDauer"
        Me.scrDauer.NonAutoSize = New System.Drawing.Size(80, 17)
        Me.scrDauer.ScrollBarInfo.Enabled = True
        Me.scrDauer.ScrollBarInfo.LargeChange = 6
        Me.scrDauer.ScrollBarInfo.Maximum = 5
        Me.scrDauer.ScrollBarInfo.Orientation = System.Windows.Forms.Orientation.Vertical
        Me.scrDauer.ScrollBarInfo.ScrollTipsEnabled = False
        Me.scrDauer.ScrollBarInfo.SetFocusOnClick = True
        Me.scrDauer.Size = New System.Drawing.Size(14, 27)
        Me.scrDauer.TabIndex = 15
        Me.scrDauer.TabStop = True
        '
        'UltraLabel2
        '
        Appearance58.ForeColor = System.Drawing.Color.Black
        Me.UltraLabel2.Appearance = Appearance58
        Me.UltraLabel2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel2.Location = New System.Drawing.Point(198, 30)
        Me.UltraLabel2.Name = "UltraLabel2"
        Me.UltraLabel2.Size = New System.Drawing.Size(92, 30)
        Me.UltraLabel2.TabIndex = 48
        Me.UltraLabel2.Text = "+   Folgeprodukte im Gleichgewicht"
        '
        'txtDauer
        '
        Appearance56.BackColor = System.Drawing.Color.LightSalmon
        Appearance56.ForeColor = System.Drawing.Color.Black
        Appearance56.TextHAlignAsString = "Right"
        Me.txtDauer.Appearance = Appearance56
        Me.txtDauer.BackColor = System.Drawing.Color.LightSalmon
        Me.txtDauer.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDauer.Location = New System.Drawing.Point(172, 314)
        Me.txtDauer.MaxLength = 8
        Me.txtDauer.Name = "txtDauer"
        Me.txtDauer.Size = New System.Drawing.Size(72, 24)
        Me.txtDauer.TabIndex = 14
        Me.txtDauer.Text = "1"
        Me.txtDauer.WordWrap = False
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.Black
        Me.Label8.Location = New System.Drawing.Point(270, 318)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(17, 17)
        Me.Label8.TabIndex = 12
        Me.Label8.Text = "h"
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.ForeColor = System.Drawing.Color.Black
        Me.Label23.Location = New System.Drawing.Point(270, 279)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(40, 17)
        Me.Label23.TabIndex = 0
        Me.Label23.Text = "Sv/h"
        '
        'Label10
        '
        Me.Label10.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.Black
        Me.Label10.Location = New System.Drawing.Point(79, 318)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(76, 16)
        Me.Label10.TabIndex = 13
        Me.Label10.Text = "Aufenthalt"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label29
        '
        Me.Label29.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label29.AutoSize = True
        Me.Label29.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label29.ForeColor = System.Drawing.Color.Black
        Me.Label29.Location = New System.Drawing.Point(11, 279)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(116, 16)
        Me.Label29.TabIndex = 0
        Me.Label29.Text = "DL abgeschirmt"
        Me.Label29.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'scrDLOhne
        '
        Me.scrDLOhne.Location = New System.Drawing.Point(247, 151)
        Me.scrDLOhne.Name = "scrDLOhne"
        Me.scrDLOhne.NonAutoSize = New System.Drawing.Size(80, 17)
        Me.scrDLOhne.ScrollBarInfo.Enabled = True
        Me.scrDLOhne.ScrollBarInfo.LargeChange = 6
        Me.scrDLOhne.ScrollBarInfo.Maximum = 5
        Me.scrDLOhne.ScrollBarInfo.Orientation = System.Windows.Forms.Orientation.Vertical
        Me.scrDLOhne.ScrollBarInfo.ScrollTipsEnabled = False
        Me.scrDLOhne.ScrollBarInfo.SetFocusOnClick = True
        Me.scrDLOhne.Size = New System.Drawing.Size(14, 27)
        Me.scrDLOhne.TabIndex = 6
        Me.scrDLOhne.TabStop = True
        '
        'cmbNuklid
        '
        Appearance73.BackColor = System.Drawing.Color.LightYellow
        Appearance73.ForeColor = System.Drawing.Color.Black
        Me.cmbNuklid.Appearance = Appearance73
        Me.cmbNuklid.AutoCompleteMode = CType(2, Infragistics.Win.AutoCompleteMode)
        Me.cmbNuklid.BackColor = System.Drawing.Color.LightYellow
        Me.cmbNuklid.DisplayMember = "Nuklid"
        Me.cmbNuklid.DropDownStyle = CType(1, Infragistics.Win.DropDownStyle)
        Me.cmbNuklid.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbNuklid.Location = New System.Drawing.Point(82, 30)
        Me.cmbNuklid.Name = "cmbNuklid"
        Me.cmbNuklid.Size = New System.Drawing.Size(110, 24)
        Me.cmbNuklid.TabIndex = 0
        Me.cmbNuklid.ValueMember = "ID"
        '
        'txtDLOhne
        '
        Appearance71.BackColor = System.Drawing.Color.Salmon
        Appearance71.ForeColor = System.Drawing.Color.Black
        Appearance71.TextHAlignAsString = "Right"
        Me.txtDLOhne.Appearance = Appearance71
        Me.txtDLOhne.BackColor = System.Drawing.Color.Salmon
        Me.txtDLOhne.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDLOhne.Location = New System.Drawing.Point(172, 152)
        Me.txtDLOhne.MaxLength = 8
        Me.txtDLOhne.Name = "txtDLOhne"
        Me.txtDLOhne.Size = New System.Drawing.Size(72, 24)
        Me.txtDLOhne.TabIndex = 5
        Me.txtDLOhne.Text = "1"
        Me.txtDLOhne.WordWrap = False
        '
        'cmbStoff
        '
        Appearance70.BackColor = System.Drawing.Color.Green
        Appearance70.ForeColor = System.Drawing.Color.White
        Me.cmbStoff.Appearance = Appearance70
        Me.cmbStoff.AutoCompleteMode = CType(2, Infragistics.Win.AutoCompleteMode)
        Me.cmbStoff.BackColor = System.Drawing.Color.Green
        Me.cmbStoff.DisplayMember = "Stoff"
        Me.cmbStoff.DropDownStyle = CType(1, Infragistics.Win.DropDownStyle)
        Me.cmbStoff.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbStoff.Location = New System.Drawing.Point(82, 195)
        Me.cmbStoff.Name = "cmbStoff"
        Me.cmbStoff.Size = New System.Drawing.Size(182, 24)
        Me.cmbStoff.TabIndex = 7
        Me.cmbStoff.ValueMember = "ID"
        '
        'scrAbstand
        '
        Me.scrAbstand.Location = New System.Drawing.Point(246, 105)
        Me.scrAbstand.Name = "scrAbstand"
        Me.scrAbstand.NonAutoSize = New System.Drawing.Size(80, 17)
        Me.scrAbstand.ScrollBarInfo.Enabled = True
        Me.scrAbstand.ScrollBarInfo.LargeChange = 6
        Me.scrAbstand.ScrollBarInfo.Maximum = 5
        Me.scrAbstand.ScrollBarInfo.Orientation = System.Windows.Forms.Orientation.Vertical
        Me.scrAbstand.ScrollBarInfo.ScrollTipsEnabled = False
        Me.scrAbstand.ScrollBarInfo.SetFocusOnClick = True
        Me.scrAbstand.Size = New System.Drawing.Size(15, 26)
        Me.scrAbstand.TabIndex = 4
        Me.scrAbstand.TabStop = True
        '
        'Label9
        '
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.Black
        Me.Label9.Location = New System.Drawing.Point(9, 33)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(67, 19)
        Me.Label9.TabIndex = 9
        Me.Label9.Text = "Nuklid"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.ForeColor = System.Drawing.Color.Black
        Me.Label22.Location = New System.Drawing.Point(270, 156)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(40, 17)
        Me.Label22.TabIndex = 0
        Me.Label22.Text = "Sv/h"
        '
        'Label27
        '
        Me.Label27.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label27.AutoSize = True
        Me.Label27.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label27.ForeColor = System.Drawing.Color.Black
        Me.Label27.Location = New System.Drawing.Point(11, 156)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(146, 16)
        Me.Label27.TabIndex = 0
        Me.Label27.Text = "DL vor Abschirmung"
        Me.Label27.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label7
        '
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.Black
        Me.Label7.Location = New System.Drawing.Point(6, 199)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(70, 17)
        Me.Label7.TabIndex = 3
        Me.Label7.Text = "Material"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtAbstand
        '
        Appearance64.BackColor = System.Drawing.Color.RoyalBlue
        Appearance64.ForeColor = System.Drawing.Color.White
        Appearance64.TextHAlignAsString = "Right"
        Me.txtAbstand.Appearance = Appearance64
        Me.txtAbstand.BackColor = System.Drawing.Color.RoyalBlue
        Me.txtAbstand.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAbstand.Location = New System.Drawing.Point(172, 107)
        Me.txtAbstand.MaxLength = 5
        Me.txtAbstand.Name = "txtAbstand"
        Me.txtAbstand.Size = New System.Drawing.Size(72, 24)
        Me.txtAbstand.TabIndex = 3
        Me.txtAbstand.Text = "0,1"
        Me.txtAbstand.WordWrap = False
        '
        'txtAkt
        '
        Appearance72.BackColor = System.Drawing.Color.LightYellow
        Appearance72.ForeColor = System.Drawing.Color.Black
        Appearance72.TextHAlignAsString = "Right"
        Me.txtAkt.Appearance = Appearance72
        Me.txtAkt.BackColor = System.Drawing.Color.LightYellow
        Me.txtAkt.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAkt.Location = New System.Drawing.Point(172, 63)
        Me.txtAkt.MaxLength = 8
        Me.txtAkt.Name = "txtAkt"
        Me.txtAkt.Size = New System.Drawing.Size(72, 24)
        Me.txtAkt.TabIndex = 1
        Me.txtAkt.Text = "1"
        Me.txtAkt.WordWrap = False
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label36.ForeColor = System.Drawing.Color.Black
        Me.Label36.Location = New System.Drawing.Point(11, 111)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(65, 16)
        Me.Label36.TabIndex = 44
        Me.Label36.Text = "Abstand"
        Me.Label36.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.ForeColor = System.Drawing.Color.Black
        Me.Label21.Location = New System.Drawing.Point(270, 66)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(27, 17)
        Me.Label21.TabIndex = 0
        Me.Label21.Text = "Bq"
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label35.ForeColor = System.Drawing.Color.Black
        Me.Label35.Location = New System.Drawing.Point(270, 111)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(20, 16)
        Me.Label35.TabIndex = 43
        Me.Label35.Text = "m"
        Me.Label35.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label28
        '
        Me.Label28.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label28.AutoSize = True
        Me.Label28.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label28.ForeColor = System.Drawing.Color.Black
        Me.Label28.Location = New System.Drawing.Point(79, 67)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(63, 16)
        Me.Label28.TabIndex = 0
        Me.Label28.Text = "Aktivität"
        Me.Label28.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'scrAkt
        '
        Me.scrAkt.Location = New System.Drawing.Point(247, 62)
        Me.scrAkt.Name = "scrAkt"
        Me.scrAkt.NonAutoSize = New System.Drawing.Size(80, 17)
        Me.scrAkt.ScrollBarInfo.Enabled = True
        Me.scrAkt.ScrollBarInfo.LargeChange = 6
        Me.scrAkt.ScrollBarInfo.Maximum = 5
        Me.scrAkt.ScrollBarInfo.Orientation = System.Windows.Forms.Orientation.Vertical
        Me.scrAkt.ScrollBarInfo.ScrollTipsEnabled = False
        Me.scrAkt.ScrollBarInfo.SetFocusOnClick = True
        Me.scrAkt.Size = New System.Drawing.Size(14, 26)
        Me.scrAkt.TabIndex = 2
        Me.scrAkt.TabStop = True
        '
        'scrDicke
        '
        Me.scrDicke.Location = New System.Drawing.Point(246, 229)
        Me.scrDicke.Name = "scrDicke"
        Me.scrDicke.NonAutoSize = New System.Drawing.Size(80, 17)
        Me.scrDicke.ScrollBarInfo.Enabled = True
        Me.scrDicke.ScrollBarInfo.LargeChange = 6
        Me.scrDicke.ScrollBarInfo.Maximum = 5
        Me.scrDicke.ScrollBarInfo.Orientation = System.Windows.Forms.Orientation.Vertical
        Me.scrDicke.ScrollBarInfo.ScrollTipsEnabled = False
        Me.scrDicke.ScrollBarInfo.SetFocusOnClick = True
        Me.scrDicke.Size = New System.Drawing.Size(15, 26)
        Me.scrDicke.TabIndex = 9
        Me.scrDicke.TabStop = True
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.ForeColor = System.Drawing.Color.Black
        Me.Label25.Location = New System.Drawing.Point(270, 234)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(28, 16)
        Me.Label25.TabIndex = 14
        Me.Label25.Text = "cm"
        Me.Label25.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label32.ForeColor = System.Drawing.Color.Black
        Me.Label32.Location = New System.Drawing.Point(79, 234)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(61, 16)
        Me.Label32.TabIndex = 15
        Me.Label32.Text = "Dicke d"
        Me.Label32.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtDicke
        '
        Appearance74.BackColor = System.Drawing.Color.Green
        Appearance74.ForeColor = System.Drawing.Color.White
        Appearance74.TextHAlignAsString = "Right"
        Me.txtDicke.Appearance = Appearance74
        Me.txtDicke.BackColor = System.Drawing.Color.Green
        Me.txtDicke.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDicke.Location = New System.Drawing.Point(172, 230)
        Me.txtDicke.MaxLength = 4
        Me.txtDicke.Name = "txtDicke"
        Me.txtDicke.Size = New System.Drawing.Size(72, 24)
        Me.txtDicke.TabIndex = 8
        Me.txtDicke.Text = "1"
        Me.txtDicke.WordWrap = False
        '
        'lblSFaktor
        '
        Appearance75.BackColor = System.Drawing.Color.WhiteSmoke
        Appearance75.ForeColor = System.Drawing.Color.Black
        Appearance75.TextHAlignAsString = "Right"
        Appearance75.TextVAlignAsString = "Middle"
        Me.lblSFaktor.Appearance = Appearance75
        Me.lblSFaktor.BorderStyleOuter = CType(7, Infragistics.Win.UIElementBorderStyle)
        Me.lblSFaktor.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSFaktor.Location = New System.Drawing.Point(59, 129)
        Me.lblSFaktor.Name = "lblSFaktor"
        Me.lblSFaktor.Size = New System.Drawing.Size(84, 23)
        Me.lblSFaktor.TabIndex = 9
        Me.lblSFaktor.Text = "SFaktor"
        Me.lblSFaktor.WrapText = False
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.ForeColor = System.Drawing.Color.Black
        Me.Label20.Location = New System.Drawing.Point(35, 132)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(17, 16)
        Me.Label20.TabIndex = 8
        Me.Label20.Text = "F"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Black
        Me.Label4.Location = New System.Drawing.Point(12, 100)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(27, 16)
        Me.Label4.TabIndex = 41
        Me.Label4.Text = "d *"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblDR
        '
        Appearance79.BackColor = System.Drawing.Color.WhiteSmoke
        Appearance79.ForeColor = System.Drawing.Color.Black
        Appearance79.TextHAlignAsString = "Right"
        Appearance79.TextVAlignAsString = "Middle"
        Me.lblDR.Appearance = Appearance79
        Me.lblDR.BorderStyleOuter = CType(7, Infragistics.Win.UIElementBorderStyle)
        Me.lblDR.Location = New System.Drawing.Point(59, 96)
        Me.lblDR.Name = "lblDR"
        Me.lblDR.Size = New System.Drawing.Size(84, 23)
        Me.lblDR.TabIndex = 40
        Me.lblDR.Text = "FM"
        Me.lblDR.WrapText = False
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(149, 98)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(48, 17)
        Me.Label2.TabIndex = 39
        Me.Label2.Text = "g/cm²"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Symbol", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.Location = New System.Drawing.Point(35, 99)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(18, 16)
        Me.Label3.TabIndex = 38
        Me.Label3.Text = "r"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblGK
        '
        Appearance80.BackColor = System.Drawing.Color.WhiteSmoke
        Appearance80.ForeColor = System.Drawing.Color.Black
        Appearance80.TextHAlignAsString = "Right"
        Appearance80.TextVAlignAsString = "Middle"
        Me.lblGK.Appearance = Appearance80
        Me.lblGK.BorderStyleOuter = CType(7, Infragistics.Win.UIElementBorderStyle)
        Me.lblGK.Location = New System.Drawing.Point(59, 30)
        Me.lblGK.Name = "lblGK"
        Me.lblGK.Size = New System.Drawing.Size(84, 23)
        Me.lblGK.TabIndex = 37
        Me.lblGK.Text = "GK"
        Me.lblGK.WrapText = False
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.ForeColor = System.Drawing.Color.Black
        Me.Label12.Location = New System.Drawing.Point(151, 42)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(53, 17)
        Me.Label12.TabIndex = 36
        Me.Label12.Text = "h GBq"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.Black
        Me.Label11.Location = New System.Drawing.Point(149, 25)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(61, 17)
        Me.Label11.TabIndex = 35
        Me.Label11.Text = "mSv m²"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label6
        '
        Me.Label6.Font = New System.Drawing.Font("Symbol", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.Black
        Me.Label6.Location = New System.Drawing.Point(35, 33)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(18, 16)
        Me.Label6.TabIndex = 34
        Me.Label6.Text = "G"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblDichte
        '
        Appearance59.BackColor = System.Drawing.Color.WhiteSmoke
        Appearance59.ForeColor = System.Drawing.Color.Black
        Appearance59.TextHAlignAsString = "Right"
        Appearance59.TextVAlignAsString = "Middle"
        Me.lblDichte.Appearance = Appearance59
        Me.lblDichte.BorderStyleOuter = CType(7, Infragistics.Win.UIElementBorderStyle)
        Me.lblDichte.Location = New System.Drawing.Point(59, 63)
        Me.lblDichte.Name = "lblDichte"
        Me.lblDichte.Size = New System.Drawing.Size(84, 23)
        Me.lblDichte.TabIndex = 33
        Me.lblDichte.Text = "Dichte"
        Me.lblDichte.WrapText = False
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.ForeColor = System.Drawing.Color.Black
        Me.Label5.Location = New System.Drawing.Point(149, 65)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(48, 17)
        Me.Label5.TabIndex = 32
        Me.Label5.Text = "g/cm³"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Symbol", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(19, 65)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(34, 16)
        Me.Label1.TabIndex = 31
        Me.Label1.Text = "r"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'valNumText
        '
        '
        'UltraLabel1
        '
        Appearance60.ForeColor = System.Drawing.Color.Black
        Me.UltraLabel1.Appearance = Appearance60
        Me.UltraLabel1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel1.Location = New System.Drawing.Point(151, 128)
        Me.UltraLabel1.Name = "UltraLabel1"
        Me.UltraLabel1.Size = New System.Drawing.Size(85, 30)
        Me.UltraLabel1.TabIndex = 11
        Me.UltraLabel1.Text = "Schwächungs-faktor"
        '
        'GrpBerechnungsfaktor
        '
        Me.GrpBerechnungsfaktor.Controls.Add(Me.UltraLabel1)
        Me.GrpBerechnungsfaktor.Controls.Add(Me.lblSFaktor)
        Me.GrpBerechnungsfaktor.Controls.Add(Me.Label1)
        Me.GrpBerechnungsfaktor.Controls.Add(Me.Label5)
        Me.GrpBerechnungsfaktor.Controls.Add(Me.lblDichte)
        Me.GrpBerechnungsfaktor.Controls.Add(Me.Label6)
        Me.GrpBerechnungsfaktor.Controls.Add(Me.Label11)
        Me.GrpBerechnungsfaktor.Controls.Add(Me.Label12)
        Me.GrpBerechnungsfaktor.Controls.Add(Me.lblGK)
        Me.GrpBerechnungsfaktor.Controls.Add(Me.Label20)
        Me.GrpBerechnungsfaktor.Controls.Add(Me.Label3)
        Me.GrpBerechnungsfaktor.Controls.Add(Me.Label4)
        Me.GrpBerechnungsfaktor.Controls.Add(Me.Label2)
        Me.GrpBerechnungsfaktor.Controls.Add(Me.lblDR)
        Me.GrpBerechnungsfaktor.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GrpBerechnungsfaktor.ForeColor = System.Drawing.Color.Black
        Me.GrpBerechnungsfaktor.Location = New System.Drawing.Point(344, 7)
        Me.GrpBerechnungsfaktor.Name = "GrpBerechnungsfaktor"
        Me.GrpBerechnungsfaktor.Size = New System.Drawing.Size(245, 163)
        Me.GrpBerechnungsfaktor.TabIndex = 4
        Me.GrpBerechnungsfaktor.TabStop = False
        Me.GrpBerechnungsfaktor.Text = "Berechnungsfaktoren"
        '
        'dgvVergleich
        '
        Me.dgvVergleich.AllowUserToAddRows = False
        Me.dgvVergleich.AllowUserToDeleteRows = False
        Me.dgvVergleich.AllowUserToResizeRows = False
        Me.dgvVergleich.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.dgvVergleich.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvVergleich.Location = New System.Drawing.Point(11, 25)
        Me.dgvVergleich.MultiSelect = False
        Me.dgvVergleich.Name = "dgvVergleich"
        Me.dgvVergleich.ReadOnly = True
        Me.dgvVergleich.Size = New System.Drawing.Size(223, 177)
        Me.dgvVergleich.TabIndex = 12
        Me.dgvVergleich.TabStop = False
        '
        'grpVergleich
        '
        Me.grpVergleich.Controls.Add(Me.dgvVergleich)
        Me.grpVergleich.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpVergleich.ForeColor = System.Drawing.Color.Black
        Me.grpVergleich.Location = New System.Drawing.Point(344, 177)
        Me.grpVergleich.Name = "grpVergleich"
        Me.grpVergleich.Size = New System.Drawing.Size(245, 216)
        Me.grpVergleich.TabIndex = 6
        Me.grpVergleich.TabStop = False
        Me.grpVergleich.Text = "Materialvergleich (Basis F)"
        '
        'frmAbschirmrechner2
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(600, 408)
        Me.Controls.Add(Me.grpVergleich)
        Me.Controls.Add(Me.GrpBerechnungsfaktor)
        Me.Controls.Add(Me.GrpVorgaben)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmAbschirmrechner2"
        Me.Text = " SISy - Abschirmberechnung"
        Me.GrpVorgaben.ResumeLayout(False)
        Me.GrpVorgaben.PerformLayout()
        CType(Me.scrDLMit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDLMit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.scrDauer, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDauer, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.scrDLOhne, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbNuklid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDLOhne, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbStoff, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.scrAbstand, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAbstand, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAkt, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.scrAkt, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.scrDicke, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDicke, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.valNumText, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GrpBerechnungsfaktor.ResumeLayout(False)
        Me.GrpBerechnungsfaktor.PerformLayout()
        CType(Me.dgvVergleich, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpVergleich.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GrpVorgaben As System.Windows.Forms.GroupBox
    Friend WithEvents scrDicke As Infragistics.Win.UltraWinScrollBar.UltraScrollBar
    Friend WithEvents txtDicke As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents cmbNuklid As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents cmbStoff As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents scrDLMit As Infragistics.Win.UltraWinScrollBar.UltraScrollBar
    Friend WithEvents txtDLMit As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents scrDLOhne As Infragistics.Win.UltraWinScrollBar.UltraScrollBar
    Friend WithEvents txtDLOhne As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents scrAkt As Infragistics.Win.UltraWinScrollBar.UltraScrollBar
    Friend WithEvents txtAkt As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents valNumText As Infragistics.Win.Misc.UltraValidator
    Friend WithEvents lblSFaktor As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents lblDichte As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents lblGK As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents lblDR As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents scrAbstand As Infragistics.Win.UltraWinScrollBar.UltraScrollBar
    Friend WithEvents txtAbstand As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents UltraLabel1 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel2 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents GrpBerechnungsfaktor As System.Windows.Forms.GroupBox
    Friend WithEvents UltraLabel3 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents dgvVergleich As System.Windows.Forms.DataGridView
    Friend WithEvents grpVergleich As System.Windows.Forms.GroupBox
    Friend WithEvents scrDauer As Infragistics.Win.UltraWinScrollBar.UltraScrollBar
    Friend WithEvents txtDauer As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents lblDosis As Infragistics.Win.Misc.UltraLabel

End Class
