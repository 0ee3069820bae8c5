<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmNVCalc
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
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ValueListItem1 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem2 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem3 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem4 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem5 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmNVCalc))
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridBand1 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("Band 0", -1)
        Dim UltraGridColumn1 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Nuklid", -1, Nothing, 0, Infragistics.Win.UltraWinGrid.SortIndicator.Ascending, False)
        Dim UltraGridColumn2 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("AnteilStart")
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridColumn3 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("AktStart")
        Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance21 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridColumn4 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("AnteilMessung")
        Dim Appearance22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance23 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridColumn5 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("AktMessung")
        Dim Appearance24 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance25 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridColumn6 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("AnteilEnde")
        Dim Appearance26 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance27 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridColumn7 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("AktEnde")
        Dim Appearance28 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance29 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridColumn8 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Art", 0)
        Dim UltraGridColumn9 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("HWZ", 1)
        Dim SummarySettings1 As Infragistics.Win.UltraWinGrid.SummarySettings = New Infragistics.Win.UltraWinGrid.SummarySettings("", Infragistics.Win.UltraWinGrid.SummaryType.Sum, Nothing, "AktMessung", 4, True, "Band 0", 0, Infragistics.Win.UltraWinGrid.SummaryPosition.UseSummaryPositionColumn, "AktMessung", 4, True)
        Dim Appearance30 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance31 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim SummarySettings2 As Infragistics.Win.UltraWinGrid.SummarySettings = New Infragistics.Win.UltraWinGrid.SummarySettings("", Infragistics.Win.UltraWinGrid.SummaryType.Sum, Nothing, "AktStart", 2, True, "Band 0", 0, Infragistics.Win.UltraWinGrid.SummaryPosition.UseSummaryPositionColumn, "AktStart", 2, True)
        Dim Appearance32 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance33 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim SummarySettings3 As Infragistics.Win.UltraWinGrid.SummarySettings = New Infragistics.Win.UltraWinGrid.SummarySettings("", Infragistics.Win.UltraWinGrid.SummaryType.Sum, Nothing, "AktEnde", 6, True, "Band 0", 0, Infragistics.Win.UltraWinGrid.SummaryPosition.UseSummaryPositionColumn, "AktEnde", 6, True)
        Dim Appearance34 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance35 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance36 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance37 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance38 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance39 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance40 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance41 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance42 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance43 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance44 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance45 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance46 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Me.btnClose = New Infragistics.Win.Misc.UltraButton
        Me.dteBezug = New Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
        Me.Label2 = New System.Windows.Forms.Label
        Me.grbVektor = New Infragistics.Win.Misc.UltraGroupBox
        Me.txtInfo = New System.Windows.Forms.TextBox
        Me.btnEdit = New Infragistics.Win.Misc.UltraButton
        Me.cmbVektor = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.btnCalculate = New Infragistics.Win.Misc.UltraButton
        Me.txtActMass = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.txtActVol = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.Label16 = New System.Windows.Forms.Label
        Me.txtArea = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.Label15 = New System.Windows.Forms.Label
        Me.txtActDL = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.Label14 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.txtMass = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.Label6 = New System.Windows.Forms.Label
        Me.txtVol = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.Label5 = New System.Windows.Forms.Label
        Me.txtCont = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.Label4 = New System.Windows.Forms.Label
        Me.txtDL = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.Label3 = New System.Windows.Forms.Label
        Me.txtAct = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.cmbNucMas = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.cmbNucVol = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.cmbNucAct = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.optMethod = New Infragistics.Win.UltraWinEditors.UltraOptionSet
        Me.grbMethod = New Infragistics.Win.Misc.UltraGroupBox
        Me.dteMessung = New Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
        Me.Label1 = New System.Windows.Forms.Label
        Me.dteZiel = New Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
        Me.UltraGroupBox2 = New Infragistics.Win.Misc.UltraGroupBox
        Me.btnExcel = New System.Windows.Forms.Button
        Me.grdInventar = New Infragistics.Win.UltraWinGrid.UltraGrid
        CType(Me.dteBezug, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grbVektor, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grbVektor.SuspendLayout()
        CType(Me.cmbVektor, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtActMass, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtActVol, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtArea, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtActDL, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtMass, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtVol, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCont, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDL, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAct, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbNucMas, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbNucVol, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbNucAct, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optMethod, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grbMethod, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grbMethod.SuspendLayout()
        CType(Me.dteMessung, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dteZiel, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraGroupBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox2.SuspendLayout()
        CType(Me.grdInventar, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btnClose
        '
        Me.btnClose.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnClose.Location = New System.Drawing.Point(643, 206)
        Me.btnClose.Margin = New System.Windows.Forms.Padding(4)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(95, 26)
        Me.btnClose.TabIndex = 21
        Me.btnClose.Text = "Schliessen"
        '
        'dteBezug
        '
        Appearance1.TextHAlignAsString = "Center"
        Me.dteBezug.Appearance = Appearance1
        Me.dteBezug.DateTime = New Date(1753, 1, 1, 0, 0, 0, 0)
        Me.dteBezug.DropDownButtonDisplayStyle = Infragistics.Win.ButtonDisplayStyle.Always
        Me.dteBezug.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dteBezug.Location = New System.Drawing.Point(643, 62)
        Me.dteBezug.Margin = New System.Windows.Forms.Padding(4)
        Me.dteBezug.MaskInput = "{date}"
        Me.dteBezug.Name = "dteBezug"
        Me.dteBezug.NullText = "__.__.____"
        Me.dteBezug.ReadOnly = True
        Me.dteBezug.Size = New System.Drawing.Size(95, 24)
        Me.dteBezug.TabIndex = 2
        Me.dteBezug.Value = Nothing
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(242, 212)
        Me.Label2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(148, 20)
        Me.Label2.TabIndex = 58
        Me.Label2.Text = "Berechnungsdatum"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'grbVektor
        '
        Me.grbVektor.Controls.Add(Me.txtInfo)
        Me.grbVektor.Controls.Add(Me.btnEdit)
        Me.grbVektor.Controls.Add(Me.cmbVektor)
        Me.grbVektor.Controls.Add(Me.dteBezug)
        Me.grbVektor.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Appearance2.ForeColor = System.Drawing.Color.Blue
        Me.grbVektor.HeaderAppearance = Appearance2
        Me.grbVektor.Location = New System.Drawing.Point(12, 4)
        Me.grbVektor.Name = "grbVektor"
        Me.grbVektor.Size = New System.Drawing.Size(754, 137)
        Me.grbVektor.TabIndex = 81
        Me.grbVektor.Text = "Vektor"
        '
        'txtInfo
        '
        Me.txtInfo.BackColor = System.Drawing.Color.White
        Me.txtInfo.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtInfo.Location = New System.Drawing.Point(16, 63)
        Me.txtInfo.Multiline = True
        Me.txtInfo.Name = "txtInfo"
        Me.txtInfo.ReadOnly = True
        Me.txtInfo.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.txtInfo.Size = New System.Drawing.Size(602, 57)
        Me.txtInfo.TabIndex = 1
        '
        'btnEdit
        '
        Me.btnEdit.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnEdit.Location = New System.Drawing.Point(643, 94)
        Me.btnEdit.Name = "btnEdit"
        Me.btnEdit.Size = New System.Drawing.Size(95, 26)
        Me.btnEdit.TabIndex = 3
        Me.btnEdit.TabStop = False
        Me.btnEdit.Text = "Bearbeiten"
        '
        'cmbVektor
        '
        Me.cmbVektor.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.cmbVektor.Location = New System.Drawing.Point(16, 26)
        Me.cmbVektor.Name = "cmbVektor"
        Me.cmbVektor.Size = New System.Drawing.Size(722, 24)
        Me.cmbVektor.TabIndex = 0
        '
        'btnCalculate
        '
        Me.btnCalculate.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCalculate.Location = New System.Drawing.Point(643, 206)
        Me.btnCalculate.Margin = New System.Windows.Forms.Padding(4)
        Me.btnCalculate.Name = "btnCalculate"
        Me.btnCalculate.Size = New System.Drawing.Size(95, 26)
        Me.btnCalculate.TabIndex = 19
        Me.btnCalculate.Text = "Berechnen"
        '
        'txtActMass
        '
        Me.txtActMass.AcceptsReturn = True
        Me.txtActMass.AcceptsTab = True
        Appearance3.BackColor = System.Drawing.Color.White
        Appearance3.ForeColor = System.Drawing.Color.Black
        Appearance3.TextHAlignAsString = "Right"
        Me.txtActMass.Appearance = Appearance3
        Me.txtActMass.BackColor = System.Drawing.Color.White
        Me.txtActMass.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtActMass.Location = New System.Drawing.Point(484, 173)
        Me.txtActMass.Margin = New System.Windows.Forms.Padding(4)
        Me.txtActMass.MaxLength = 10
        Me.txtActMass.Name = "txtActMass"
        Me.txtActMass.Size = New System.Drawing.Size(80, 24)
        Me.txtActMass.TabIndex = 16
        Me.txtActMass.Text = "0,00E+00"
        Me.txtActMass.WordWrap = False
        '
        'txtActVol
        '
        Me.txtActVol.AcceptsReturn = True
        Me.txtActVol.AcceptsTab = True
        Appearance4.BackColor = System.Drawing.Color.White
        Appearance4.ForeColor = System.Drawing.Color.Black
        Appearance4.TextHAlignAsString = "Right"
        Me.txtActVol.Appearance = Appearance4
        Me.txtActVol.BackColor = System.Drawing.Color.White
        Me.txtActVol.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtActVol.Location = New System.Drawing.Point(484, 137)
        Me.txtActVol.Margin = New System.Windows.Forms.Padding(4)
        Me.txtActVol.MaxLength = 10
        Me.txtActVol.Name = "txtActVol"
        Me.txtActVol.Size = New System.Drawing.Size(80, 24)
        Me.txtActVol.TabIndex = 13
        Me.txtActVol.Text = "0,00E+00"
        Me.txtActVol.WordWrap = False
        '
        'Label16
        '
        Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.ForeColor = System.Drawing.Color.Black
        Me.Label16.Location = New System.Drawing.Point(487, 101)
        Me.Label16.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(50, 20)
        Me.Label16.TabIndex = 107
        Me.Label16.Text = "cm²"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtArea
        '
        Me.txtArea.AcceptsReturn = True
        Me.txtArea.AcceptsTab = True
        Appearance5.BackColor = System.Drawing.Color.White
        Appearance5.ForeColor = System.Drawing.Color.Black
        Appearance5.TextHAlignAsString = "Right"
        Me.txtArea.Appearance = Appearance5
        Me.txtArea.BackColor = System.Drawing.Color.White
        Me.txtArea.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtArea.Location = New System.Drawing.Point(398, 99)
        Me.txtArea.Margin = New System.Windows.Forms.Padding(4)
        Me.txtArea.MaxLength = 10
        Me.txtArea.Name = "txtArea"
        Me.txtArea.Size = New System.Drawing.Size(80, 24)
        Me.txtArea.TabIndex = 10
        Me.txtArea.Text = "0,00E+00"
        Me.txtArea.WordWrap = False
        '
        'Label15
        '
        Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.ForeColor = System.Drawing.Color.Black
        Me.Label15.Location = New System.Drawing.Point(487, 65)
        Me.Label15.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(77, 20)
        Me.Label15.TabIndex = 105
        Me.Label15.Text = "Bq/(Sv/h)"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtActDL
        '
        Me.txtActDL.AcceptsReturn = True
        Me.txtActDL.AcceptsTab = True
        Appearance6.BackColor = System.Drawing.Color.White
        Appearance6.ForeColor = System.Drawing.Color.Black
        Appearance6.TextHAlignAsString = "Right"
        Me.txtActDL.Appearance = Appearance6
        Me.txtActDL.BackColor = System.Drawing.Color.White
        Me.txtActDL.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtActDL.Location = New System.Drawing.Point(398, 63)
        Me.txtActDL.Margin = New System.Windows.Forms.Padding(4)
        Me.txtActDL.MaxLength = 10
        Me.txtActDL.Name = "txtActDL"
        Me.txtActDL.Size = New System.Drawing.Size(80, 24)
        Me.txtActDL.TabIndex = 8
        Me.txtActDL.Text = "0,00E+00"
        Me.txtActDL.WordWrap = False
        '
        'Label14
        '
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.Color.Black
        Me.Label14.Location = New System.Drawing.Point(572, 175)
        Me.Label14.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(46, 20)
        Me.Label14.TabIndex = 103
        Me.Label14.Text = "Bq/kg"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label13
        '
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.Color.Black
        Me.Label13.Location = New System.Drawing.Point(572, 139)
        Me.Label13.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(46, 20)
        Me.Label13.TabIndex = 102
        Me.Label13.Text = "Bq/L"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label12
        '
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.Black
        Me.Label12.Location = New System.Drawing.Point(268, 176)
        Me.Label12.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(124, 20)
        Me.Label12.TabIndex = 101
        Me.Label12.Text = "und Konzentration"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label11
        '
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.Black
        Me.Label11.Location = New System.Drawing.Point(268, 139)
        Me.Label11.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(124, 20)
        Me.Label11.TabIndex = 100
        Me.Label11.Text = "und Konzentration"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label10
        '
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.Black
        Me.Label10.Location = New System.Drawing.Point(300, 102)
        Me.Label10.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(92, 20)
        Me.Label10.TabIndex = 99
        Me.Label10.Text = "und Fläche"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label9
        '
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.Black
        Me.Label9.Location = New System.Drawing.Point(268, 65)
        Me.Label9.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(124, 20)
        Me.Label9.TabIndex = 98
        Me.Label9.Text = "und Gesamtakt./DL"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label8
        '
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.Black
        Me.Label8.Location = New System.Drawing.Point(230, 176)
        Me.Label8.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(69, 20)
        Me.Label8.TabIndex = 97
        Me.Label8.Text = "kg"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtMass
        '
        Me.txtMass.AcceptsReturn = True
        Me.txtMass.AcceptsTab = True
        Appearance7.BackColor = System.Drawing.Color.White
        Appearance7.ForeColor = System.Drawing.Color.Black
        Appearance7.TextHAlignAsString = "Right"
        Me.txtMass.Appearance = Appearance7
        Me.txtMass.BackColor = System.Drawing.Color.White
        Me.txtMass.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMass.Location = New System.Drawing.Point(145, 174)
        Me.txtMass.Margin = New System.Windows.Forms.Padding(4)
        Me.txtMass.MaxLength = 10
        Me.txtMass.Name = "txtMass"
        Me.txtMass.Size = New System.Drawing.Size(80, 24)
        Me.txtMass.TabIndex = 14
        Me.txtMass.Text = "0,00E+00"
        Me.txtMass.WordWrap = False
        '
        'Label6
        '
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.Black
        Me.Label6.Location = New System.Drawing.Point(230, 139)
        Me.Label6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(56, 20)
        Me.Label6.TabIndex = 95
        Me.Label6.Text = "L"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtVol
        '
        Me.txtVol.AcceptsReturn = True
        Me.txtVol.AcceptsTab = True
        Appearance8.BackColor = System.Drawing.Color.White
        Appearance8.ForeColor = System.Drawing.Color.Black
        Appearance8.TextHAlignAsString = "Right"
        Me.txtVol.Appearance = Appearance8
        Me.txtVol.BackColor = System.Drawing.Color.White
        Me.txtVol.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtVol.Location = New System.Drawing.Point(145, 137)
        Me.txtVol.Margin = New System.Windows.Forms.Padding(4)
        Me.txtVol.MaxLength = 10
        Me.txtVol.Name = "txtVol"
        Me.txtVol.Size = New System.Drawing.Size(80, 24)
        Me.txtVol.TabIndex = 11
        Me.txtVol.Text = "0,00E+00"
        Me.txtVol.WordWrap = False
        '
        'Label5
        '
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Black
        Me.Label5.Location = New System.Drawing.Point(230, 102)
        Me.Label5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(69, 20)
        Me.Label5.TabIndex = 93
        Me.Label5.Text = "Bq/cm²"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtCont
        '
        Me.txtCont.AcceptsReturn = True
        Me.txtCont.AcceptsTab = True
        Appearance9.BackColor = System.Drawing.Color.White
        Appearance9.ForeColor = System.Drawing.Color.Black
        Appearance9.TextHAlignAsString = "Right"
        Me.txtCont.Appearance = Appearance9
        Me.txtCont.BackColor = System.Drawing.Color.White
        Me.txtCont.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCont.Location = New System.Drawing.Point(145, 100)
        Me.txtCont.Margin = New System.Windows.Forms.Padding(4)
        Me.txtCont.MaxLength = 10
        Me.txtCont.Name = "txtCont"
        Me.txtCont.Size = New System.Drawing.Size(80, 24)
        Me.txtCont.TabIndex = 9
        Me.txtCont.Text = "0,00E+00"
        Me.txtCont.WordWrap = False
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Black
        Me.Label4.Location = New System.Drawing.Point(230, 65)
        Me.Label4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(37, 20)
        Me.Label4.TabIndex = 91
        Me.Label4.Text = "Sv/h"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtDL
        '
        Me.txtDL.AcceptsReturn = True
        Me.txtDL.AcceptsTab = True
        Appearance10.BackColor = System.Drawing.Color.White
        Appearance10.ForeColor = System.Drawing.Color.Black
        Appearance10.TextHAlignAsString = "Right"
        Me.txtDL.Appearance = Appearance10
        Me.txtDL.BackColor = System.Drawing.Color.White
        Me.txtDL.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDL.Location = New System.Drawing.Point(145, 63)
        Me.txtDL.Margin = New System.Windows.Forms.Padding(4)
        Me.txtDL.MaxLength = 10
        Me.txtDL.Name = "txtDL"
        Me.txtDL.Size = New System.Drawing.Size(80, 24)
        Me.txtDL.TabIndex = 7
        Me.txtDL.Text = "0,00E+00"
        Me.txtDL.WordWrap = False
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.Location = New System.Drawing.Point(487, 28)
        Me.Label3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(68, 20)
        Me.Label3.TabIndex = 89
        Me.Label3.Text = "Bq"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtAct
        '
        Me.txtAct.AcceptsReturn = True
        Me.txtAct.AcceptsTab = True
        Appearance11.BackColor = System.Drawing.Color.White
        Appearance11.ForeColor = System.Drawing.Color.Black
        Appearance11.TextHAlignAsString = "Right"
        Me.txtAct.Appearance = Appearance11
        Me.txtAct.BackColor = System.Drawing.Color.White
        Me.txtAct.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAct.Location = New System.Drawing.Point(398, 26)
        Me.txtAct.Margin = New System.Windows.Forms.Padding(4)
        Me.txtAct.MaxLength = 10
        Me.txtAct.Name = "txtAct"
        Me.txtAct.Size = New System.Drawing.Size(80, 24)
        Me.txtAct.TabIndex = 6
        Me.txtAct.Text = "0,00E+00"
        Me.txtAct.WordWrap = False
        '
        'cmbNucMas
        '
        Me.cmbNucMas.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.cmbNucMas.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbNucMas.Location = New System.Drawing.Point(398, 173)
        Me.cmbNucMas.Margin = New System.Windows.Forms.Padding(4)
        Me.cmbNucMas.Name = "cmbNucMas"
        Me.cmbNucMas.Size = New System.Drawing.Size(80, 24)
        Me.cmbNucMas.TabIndex = 15
        '
        'cmbNucVol
        '
        Me.cmbNucVol.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.cmbNucVol.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbNucVol.Location = New System.Drawing.Point(398, 136)
        Me.cmbNucVol.Margin = New System.Windows.Forms.Padding(4)
        Me.cmbNucVol.Name = "cmbNucVol"
        Me.cmbNucVol.Size = New System.Drawing.Size(80, 24)
        Me.cmbNucVol.TabIndex = 12
        '
        'cmbNucAct
        '
        Me.cmbNucAct.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.cmbNucAct.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbNucAct.Location = New System.Drawing.Point(145, 26)
        Me.cmbNucAct.Margin = New System.Windows.Forms.Padding(4)
        Me.cmbNucAct.Name = "cmbNucAct"
        Me.cmbNucAct.Size = New System.Drawing.Size(80, 24)
        Me.cmbNucAct.TabIndex = 5
        '
        'optMethod
        '
        Appearance12.FontData.SizeInPoints = 10.0!
        Me.optMethod.Appearance = Appearance12
        Me.optMethod.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        ValueListItem1.CheckState = System.Windows.Forms.CheckState.Checked
        ValueListItem1.DataValue = "Default Item"
        ValueListItem1.DisplayText = "Aktivität"
        ValueListItem2.DataValue = "ValueListItem2"
        ValueListItem2.DisplayText = "Dosisleistung"
        ValueListItem3.DataValue = "ValueListItem1"
        ValueListItem3.DisplayText = "Kontamination"
        ValueListItem4.DataValue = "ValueListItem3"
        ValueListItem4.DisplayText = "Volumen"
        ValueListItem5.DataValue = "ValueListItem4"
        ValueListItem5.DisplayText = "Masse"
        Me.optMethod.Items.AddRange(New Infragistics.Win.ValueListItem() {ValueListItem1, ValueListItem2, ValueListItem3, ValueListItem4, ValueListItem5})
        Me.optMethod.ItemSpacingVertical = 20
        Me.optMethod.Location = New System.Drawing.Point(16, 20)
        Me.optMethod.Margin = New System.Windows.Forms.Padding(4)
        Me.optMethod.Name = "optMethod"
        Me.optMethod.Size = New System.Drawing.Size(122, 186)
        Me.optMethod.TabIndex = 4
        '
        'grbMethod
        '
        Me.grbMethod.Controls.Add(Me.dteMessung)
        Me.grbMethod.Controls.Add(Me.Label1)
        Me.grbMethod.Controls.Add(Me.dteZiel)
        Me.grbMethod.Controls.Add(Me.btnCalculate)
        Me.grbMethod.Controls.Add(Me.Label2)
        Me.grbMethod.Controls.Add(Me.cmbNucVol)
        Me.grbMethod.Controls.Add(Me.txtActMass)
        Me.grbMethod.Controls.Add(Me.optMethod)
        Me.grbMethod.Controls.Add(Me.txtActVol)
        Me.grbMethod.Controls.Add(Me.cmbNucAct)
        Me.grbMethod.Controls.Add(Me.Label16)
        Me.grbMethod.Controls.Add(Me.cmbNucMas)
        Me.grbMethod.Controls.Add(Me.txtArea)
        Me.grbMethod.Controls.Add(Me.txtAct)
        Me.grbMethod.Controls.Add(Me.Label15)
        Me.grbMethod.Controls.Add(Me.Label3)
        Me.grbMethod.Controls.Add(Me.txtActDL)
        Me.grbMethod.Controls.Add(Me.txtDL)
        Me.grbMethod.Controls.Add(Me.Label14)
        Me.grbMethod.Controls.Add(Me.Label4)
        Me.grbMethod.Controls.Add(Me.Label13)
        Me.grbMethod.Controls.Add(Me.txtCont)
        Me.grbMethod.Controls.Add(Me.Label12)
        Me.grbMethod.Controls.Add(Me.Label5)
        Me.grbMethod.Controls.Add(Me.Label11)
        Me.grbMethod.Controls.Add(Me.txtVol)
        Me.grbMethod.Controls.Add(Me.Label10)
        Me.grbMethod.Controls.Add(Me.Label6)
        Me.grbMethod.Controls.Add(Me.Label9)
        Me.grbMethod.Controls.Add(Me.txtMass)
        Me.grbMethod.Controls.Add(Me.Label8)
        Me.grbMethod.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Appearance13.ForeColor = System.Drawing.Color.Blue
        Me.grbMethod.HeaderAppearance = Appearance13
        Me.grbMethod.Location = New System.Drawing.Point(12, 141)
        Me.grbMethod.Name = "grbMethod"
        Me.grbMethod.Size = New System.Drawing.Size(754, 247)
        Me.grbMethod.TabIndex = 82
        Me.grbMethod.Text = "Berechnung"
        '
        'dteMessung
        '
        Appearance14.BackColor = System.Drawing.Color.AntiqueWhite
        Appearance14.TextHAlignAsString = "Center"
        Me.dteMessung.Appearance = Appearance14
        Me.dteMessung.BackColor = System.Drawing.Color.AntiqueWhite
        Me.dteMessung.DateTime = New Date(1753, 1, 1, 0, 0, 0, 0)
        Me.dteMessung.DropDownButtonDisplayStyle = Infragistics.Win.ButtonDisplayStyle.Always
        Me.dteMessung.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dteMessung.Location = New System.Drawing.Point(145, 210)
        Me.dteMessung.Margin = New System.Windows.Forms.Padding(4)
        Me.dteMessung.MaskInput = "{date}"
        Me.dteMessung.Name = "dteMessung"
        Me.dteMessung.NullText = "__.__.____"
        Me.dteMessung.Size = New System.Drawing.Size(80, 24)
        Me.dteMessung.TabIndex = 17
        Me.dteMessung.Value = Nothing
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(13, 212)
        Me.Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(95, 20)
        Me.Label1.TabIndex = 112
        Me.Label1.Text = "Messdatum"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'dteZiel
        '
        Appearance15.BackColor = System.Drawing.Color.LightBlue
        Appearance15.TextHAlignAsString = "Center"
        Me.dteZiel.Appearance = Appearance15
        Me.dteZiel.BackColor = System.Drawing.Color.LightBlue
        Me.dteZiel.DateTime = New Date(1753, 1, 1, 0, 0, 0, 0)
        Me.dteZiel.DropDownButtonDisplayStyle = Infragistics.Win.ButtonDisplayStyle.Always
        Me.dteZiel.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dteZiel.Location = New System.Drawing.Point(398, 210)
        Me.dteZiel.Margin = New System.Windows.Forms.Padding(4)
        Me.dteZiel.MaskInput = "{date}"
        Me.dteZiel.Name = "dteZiel"
        Me.dteZiel.NullText = "__.__.____"
        Me.dteZiel.Size = New System.Drawing.Size(80, 24)
        Me.dteZiel.TabIndex = 18
        Me.dteZiel.Value = Nothing
        '
        'UltraGroupBox2
        '
        Me.UltraGroupBox2.Controls.Add(Me.btnExcel)
        Me.UltraGroupBox2.Controls.Add(Me.grdInventar)
        Me.UltraGroupBox2.Controls.Add(Me.btnClose)
        Me.UltraGroupBox2.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Appearance16.ForeColor = System.Drawing.Color.Blue
        Me.UltraGroupBox2.HeaderAppearance = Appearance16
        Me.UltraGroupBox2.Location = New System.Drawing.Point(12, 388)
        Me.UltraGroupBox2.Name = "UltraGroupBox2"
        Me.UltraGroupBox2.Size = New System.Drawing.Size(754, 250)
        Me.UltraGroupBox2.TabIndex = 83
        Me.UltraGroupBox2.Text = "Inventar (HWZ-korrigiert)"
        '
        'btnExcel
        '
        Me.btnExcel.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnExcel.Image = CType(resources.GetObject("btnExcel.Image"), System.Drawing.Image)
        Me.btnExcel.Location = New System.Drawing.Point(708, 31)
        Me.btnExcel.Name = "btnExcel"
        Me.btnExcel.Size = New System.Drawing.Size(30, 30)
        Me.btnExcel.TabIndex = 72
        Me.btnExcel.UseVisualStyleBackColor = True
        '
        'grdInventar
        '
        Appearance17.BackColor = System.Drawing.SystemColors.Window
        Appearance17.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.grdInventar.DisplayLayout.Appearance = Appearance17
        Me.grdInventar.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ExtendLastColumn
        UltraGridBand1.ColHeaderLines = 2
        UltraGridColumn1.Header.VisiblePosition = 0
        UltraGridColumn1.Width = 78
        Appearance18.BackColor = System.Drawing.Color.Gainsboro
        Appearance18.TextHAlignAsString = "Center"
        UltraGridColumn2.CellAppearance = Appearance18
        UltraGridColumn2.Format = "0.000"
        Appearance19.TextHAlignAsString = "Center"
        Appearance19.TextVAlignAsString = "Bottom"
        UltraGridColumn2.Header.Appearance = Appearance19
        UltraGridColumn2.Header.Caption = "01.09.2010 Anteil"
        UltraGridColumn2.Header.TextOrientation = New Infragistics.Win.TextOrientationInfo(0, Infragistics.Win.TextFlowDirection.Horizontal)
        UltraGridColumn2.Header.VisiblePosition = 1
        UltraGridColumn2.Width = 80
        Appearance20.BackColor = System.Drawing.Color.Gainsboro
        Appearance20.TextHAlignAsString = "Center"
        UltraGridColumn3.CellAppearance = Appearance20
        UltraGridColumn3.Format = "0.000E00"
        Appearance21.TextHAlignAsString = "Center"
        Appearance21.TextVAlignAsString = "Bottom"
        UltraGridColumn3.Header.Appearance = Appearance21
        UltraGridColumn3.Header.Caption = "Akt. [Bq]"
        UltraGridColumn3.Header.VisiblePosition = 2
        UltraGridColumn3.Width = 80
        Appearance22.BackColor = System.Drawing.Color.AntiqueWhite
        Appearance22.TextHAlignAsString = "Center"
        UltraGridColumn4.CellAppearance = Appearance22
        UltraGridColumn4.Format = "0.000"
        Appearance23.TextHAlignAsString = "Center"
        Appearance23.TextVAlignAsString = "Bottom"
        UltraGridColumn4.Header.Appearance = Appearance23
        UltraGridColumn4.Header.Caption = "01.09.2015 Anteil"
        UltraGridColumn4.Header.VisiblePosition = 3
        UltraGridColumn4.Width = 80
        Appearance24.BackColor = System.Drawing.Color.AntiqueWhite
        Appearance24.TextHAlignAsString = "Center"
        UltraGridColumn5.CellAppearance = Appearance24
        UltraGridColumn5.Format = "0.000E00"
        Appearance25.TextHAlignAsString = "Center"
        Appearance25.TextVAlignAsString = "Bottom"
        UltraGridColumn5.Header.Appearance = Appearance25
        UltraGridColumn5.Header.Caption = "Akt. [Bq]"
        UltraGridColumn5.Header.VisiblePosition = 4
        UltraGridColumn5.Width = 80
        Appearance26.BackColor = System.Drawing.Color.LightBlue
        Appearance26.TextHAlignAsString = "Center"
        UltraGridColumn6.CellAppearance = Appearance26
        UltraGridColumn6.Format = "0.000"
        Appearance27.TextHAlignAsString = "Center"
        Appearance27.TextVAlignAsString = "Bottom"
        UltraGridColumn6.Header.Appearance = Appearance27
        UltraGridColumn6.Header.Caption = "01.09.2020 Anteil"
        UltraGridColumn6.Header.VisiblePosition = 5
        UltraGridColumn6.Width = 80
        Appearance28.BackColor = System.Drawing.Color.LightBlue
        Appearance28.TextHAlignAsString = "Center"
        UltraGridColumn7.CellAppearance = Appearance28
        UltraGridColumn7.Format = "0.000E00"
        Appearance29.TextHAlignAsString = "Center"
        Appearance29.TextVAlignAsString = "Bottom"
        UltraGridColumn7.Header.Appearance = Appearance29
        UltraGridColumn7.Header.Caption = "Akt. [Bq]"
        UltraGridColumn7.Header.VisiblePosition = 7
        UltraGridColumn7.Width = 80
        UltraGridColumn8.Header.VisiblePosition = 6
        UltraGridColumn8.Hidden = True
        UltraGridColumn9.Header.VisiblePosition = 8
        UltraGridColumn9.Hidden = True
        UltraGridBand1.Columns.AddRange(New Object() {UltraGridColumn1, UltraGridColumn2, UltraGridColumn3, UltraGridColumn4, UltraGridColumn5, UltraGridColumn6, UltraGridColumn7, UltraGridColumn8, UltraGridColumn9})
        Appearance30.BackColor = System.Drawing.Color.AntiqueWhite
        Appearance30.TextHAlignAsString = "Center"
        SummarySettings1.Appearance = Appearance30
        SummarySettings1.DisplayFormat = "{0:0.000E00}"
        SummarySettings1.GroupBySummaryValueAppearance = Appearance31
        Appearance32.BackColor = System.Drawing.Color.Gainsboro
        Appearance32.TextHAlignAsString = "Center"
        SummarySettings2.Appearance = Appearance32
        SummarySettings2.DisplayFormat = "{0:0.000E00}"
        SummarySettings2.GroupBySummaryValueAppearance = Appearance33
        Appearance34.BackColor = System.Drawing.Color.LightBlue
        Appearance34.TextHAlignAsString = "Center"
        SummarySettings3.Appearance = Appearance34
        SummarySettings3.DisplayFormat = "{0:0.000E00}"
        SummarySettings3.GroupBySummaryValueAppearance = Appearance35
        UltraGridBand1.Summaries.AddRange(New Infragistics.Win.UltraWinGrid.SummarySettings() {SummarySettings1, SummarySettings2, SummarySettings3})
        Me.grdInventar.DisplayLayout.BandsSerializer.Add(UltraGridBand1)
        Me.grdInventar.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.grdInventar.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance36.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance36.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance36.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance36.BorderColor = System.Drawing.SystemColors.Window
        Me.grdInventar.DisplayLayout.GroupByBox.Appearance = Appearance36
        Appearance37.ForeColor = System.Drawing.SystemColors.GrayText
        Me.grdInventar.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance37
        Me.grdInventar.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.grdInventar.DisplayLayout.GroupByBox.Hidden = True
        Appearance38.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance38.BackColor2 = System.Drawing.SystemColors.Control
        Appearance38.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance38.ForeColor = System.Drawing.SystemColors.GrayText
        Me.grdInventar.DisplayLayout.GroupByBox.PromptAppearance = Appearance38
        Me.grdInventar.DisplayLayout.MaxColScrollRegions = 1
        Me.grdInventar.DisplayLayout.MaxRowScrollRegions = 1
        Appearance39.BackColor = System.Drawing.SystemColors.Window
        Appearance39.ForeColor = System.Drawing.SystemColors.ControlText
        Me.grdInventar.DisplayLayout.Override.ActiveCellAppearance = Appearance39
        Appearance40.BackColor = System.Drawing.SystemColors.Highlight
        Appearance40.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.grdInventar.DisplayLayout.Override.ActiveRowAppearance = Appearance40
        Me.grdInventar.DisplayLayout.Override.AllowColSizing = Infragistics.Win.UltraWinGrid.AllowColSizing.None
        Me.grdInventar.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.grdInventar.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance41.BackColor = System.Drawing.SystemColors.Window
        Me.grdInventar.DisplayLayout.Override.CardAreaAppearance = Appearance41
        Appearance42.BorderColor = System.Drawing.Color.Silver
        Appearance42.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.grdInventar.DisplayLayout.Override.CellAppearance = Appearance42
        Me.grdInventar.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.grdInventar.DisplayLayout.Override.CellPadding = 0
        Appearance43.BackColor = System.Drawing.SystemColors.Control
        Appearance43.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance43.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance43.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance43.BorderColor = System.Drawing.SystemColors.Window
        Me.grdInventar.DisplayLayout.Override.GroupByRowAppearance = Appearance43
        Appearance44.TextHAlignAsString = "Left"
        Me.grdInventar.DisplayLayout.Override.HeaderAppearance = Appearance44
        Me.grdInventar.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortSingle
        Me.grdInventar.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance45.BackColor = System.Drawing.SystemColors.Window
        Appearance45.BorderColor = System.Drawing.Color.Silver
        Me.grdInventar.DisplayLayout.Override.RowAppearance = Appearance45
        Me.grdInventar.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Me.grdInventar.DisplayLayout.Override.SelectTypeCol = Infragistics.Win.UltraWinGrid.SelectType.None
        Me.grdInventar.DisplayLayout.Override.SelectTypeRow = Infragistics.Win.UltraWinGrid.SelectType.[Single]
        Me.grdInventar.DisplayLayout.Override.SummaryDisplayArea = Infragistics.Win.UltraWinGrid.SummaryDisplayAreas.BottomFixed
        Me.grdInventar.DisplayLayout.Override.SummaryFooterCaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance46.BackColor = System.Drawing.SystemColors.ControlLight
        Me.grdInventar.DisplayLayout.Override.TemplateAddRowAppearance = Appearance46
        Me.grdInventar.DisplayLayout.Override.WrapHeaderText = Infragistics.Win.DefaultableBoolean.[True]
        Me.grdInventar.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.grdInventar.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.grdInventar.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grdInventar.Location = New System.Drawing.Point(16, 31)
        Me.grdInventar.Name = "grdInventar"
        Me.grdInventar.Size = New System.Drawing.Size(590, 201)
        Me.grdInventar.TabIndex = 20
        Me.grdInventar.Text = "UltraGrid2"
        '
        'frmNVCalc
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(778, 649)
        Me.Controls.Add(Me.UltraGroupBox2)
        Me.Controls.Add(Me.grbMethod)
        Me.Controls.Add(Me.grbVektor)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmNVCalc"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = " Nuklidvektor Berechnung"
        CType(Me.dteBezug, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grbVektor, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grbVektor.ResumeLayout(False)
        Me.grbVektor.PerformLayout()
        CType(Me.cmbVektor, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtActMass, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtActVol, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtArea, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtActDL, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtMass, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtVol, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCont, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDL, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAct, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbNucMas, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbNucVol, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbNucAct, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optMethod, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grbMethod, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grbMethod.ResumeLayout(False)
        Me.grbMethod.PerformLayout()
        CType(Me.dteMessung, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dteZiel, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraGroupBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox2.ResumeLayout(False)
        CType(Me.grdInventar, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btnClose As Infragistics.Win.Misc.UltraButton
    Friend WithEvents dteBezug As Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents grbVektor As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents btnEdit As Infragistics.Win.Misc.UltraButton
    Friend WithEvents cmbVektor As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents txtActMass As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents txtActVol As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents txtArea As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents txtActDL As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents txtMass As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents txtVol As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txtCont As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txtDL As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtAct As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents cmbNucMas As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents cmbNucVol As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents cmbNucAct As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents optMethod As Infragistics.Win.UltraWinEditors.UltraOptionSet
    Friend WithEvents txtInfo As System.Windows.Forms.TextBox
    Friend WithEvents btnCalculate As Infragistics.Win.Misc.UltraButton
    Friend WithEvents grbMethod As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents UltraGroupBox2 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents grdInventar As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents dteZiel As Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
    Friend WithEvents dteMessung As Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents btnExcel As System.Windows.Forms.Button
End Class
