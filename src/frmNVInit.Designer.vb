<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmNVInit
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
        Me.components = New System.ComponentModel.Container
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridBand4 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("Band 0", -1)
        Dim UltraGridColumn19 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Nuklid")
        Dim UltraGridColumn20 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Anteil", -1, Nothing, 0, Infragistics.Win.UltraWinGrid.SortIndicator.Ascending, False)
        Dim Appearance25 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance26 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance27 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance28 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance29 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance30 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance31 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance32 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance33 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance34 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance35 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance36 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridBand5 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("Band 0", -1)
        Dim UltraGridColumn21 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Nuklid", -1, Nothing, 0, Infragistics.Win.UltraWinGrid.SortIndicator.Ascending, False)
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
        Dim Appearance47 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmNVInit))
        Me.cmbVektor = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.grbVektor = New Infragistics.Win.Misc.UltraGroupBox
        Me.btnDelete = New Infragistics.Win.Misc.UltraButton
        Me.btnNew = New Infragistics.Win.Misc.UltraButton
        Me.btnNormalize = New Infragistics.Win.Misc.UltraButton
        Me.btnSave = New Infragistics.Win.Misc.UltraButton
        Me.grpNuklide = New Infragistics.Win.Misc.UltraGroupBox
        Me.txtSearch = New System.Windows.Forms.TextBox
        Me.cmbKey = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.Label4 = New System.Windows.Forms.Label
        Me.txtInfo = New System.Windows.Forms.TextBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.dteBezug = New Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.lblS = New Infragistics.Win.Misc.UltraLabel
        Me.Label3 = New System.Windows.Forms.Label
        Me.lblB = New Infragistics.Win.Misc.UltraLabel
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.lblA = New Infragistics.Win.Misc.UltraLabel
        Me.txtAnteil = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.grdVektor = New Infragistics.Win.UltraWinGrid.UltraGrid
        Me.grdNuklid = New Infragistics.Win.UltraWinGrid.UltraGrid
        Me.UltraControlContainerEditor1 = New Infragistics.Win.UltraWinEditors.UltraControlContainerEditor(Me.components)
        Me.picRemove = New System.Windows.Forms.PictureBox
        Me.picAdd = New System.Windows.Forms.PictureBox
        CType(Me.cmbVektor, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grbVektor, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grbVektor.SuspendLayout()
        CType(Me.grpNuklide, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpNuklide.SuspendLayout()
        CType(Me.cmbKey, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dteBezug, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAnteil, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdVektor, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdNuklid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraControlContainerEditor1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picRemove, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picAdd, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'cmbVektor
        '
        Me.cmbVektor.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.cmbVektor.Location = New System.Drawing.Point(16, 32)
        Me.cmbVektor.Name = "cmbVektor"
        Me.cmbVektor.Size = New System.Drawing.Size(482, 24)
        Me.cmbVektor.TabIndex = 0
        '
        'grbVektor
        '
        Me.grbVektor.Controls.Add(Me.btnDelete)
        Me.grbVektor.Controls.Add(Me.btnNew)
        Me.grbVektor.Controls.Add(Me.cmbVektor)
        Me.grbVektor.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grbVektor.Location = New System.Drawing.Point(12, 12)
        Me.grbVektor.Name = "grbVektor"
        Me.grbVektor.Size = New System.Drawing.Size(515, 113)
        Me.grbVektor.TabIndex = 1
        Me.grbVektor.Text = "Vektor"
        '
        'btnDelete
        '
        Me.btnDelete.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDelete.Location = New System.Drawing.Point(16, 72)
        Me.btnDelete.Name = "btnDelete"
        Me.btnDelete.Size = New System.Drawing.Size(119, 26)
        Me.btnDelete.TabIndex = 1
        Me.btnDelete.TabStop = False
        Me.btnDelete.Text = "Löschen"
        '
        'btnNew
        '
        Me.btnNew.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnNew.Location = New System.Drawing.Point(379, 72)
        Me.btnNew.Name = "btnNew"
        Me.btnNew.Size = New System.Drawing.Size(119, 26)
        Me.btnNew.TabIndex = 2
        Me.btnNew.TabStop = False
        Me.btnNew.Text = "Neu"
        '
        'btnNormalize
        '
        Me.btnNormalize.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnNormalize.Location = New System.Drawing.Point(379, 233)
        Me.btnNormalize.Name = "btnNormalize"
        Me.btnNormalize.Size = New System.Drawing.Size(119, 26)
        Me.btnNormalize.TabIndex = 7
        Me.btnNormalize.Text = "auf 1 normieren"
        '
        'btnSave
        '
        Me.btnSave.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSave.Location = New System.Drawing.Point(379, 386)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(119, 26)
        Me.btnSave.TabIndex = 9
        Me.btnSave.Text = "Speichern"
        '
        'grpNuklide
        '
        Me.grpNuklide.Controls.Add(Me.txtSearch)
        Me.grpNuklide.Controls.Add(Me.cmbKey)
        Me.grpNuklide.Controls.Add(Me.Label4)
        Me.grpNuklide.Controls.Add(Me.txtInfo)
        Me.grpNuklide.Controls.Add(Me.Label6)
        Me.grpNuklide.Controls.Add(Me.dteBezug)
        Me.grpNuklide.Controls.Add(Me.Label7)
        Me.grpNuklide.Controls.Add(Me.Label5)
        Me.grpNuklide.Controls.Add(Me.lblS)
        Me.grpNuklide.Controls.Add(Me.Label3)
        Me.grpNuklide.Controls.Add(Me.lblB)
        Me.grpNuklide.Controls.Add(Me.Label2)
        Me.grpNuklide.Controls.Add(Me.Label1)
        Me.grpNuklide.Controls.Add(Me.lblA)
        Me.grpNuklide.Controls.Add(Me.btnSave)
        Me.grpNuklide.Controls.Add(Me.btnNormalize)
        Me.grpNuklide.Controls.Add(Me.txtAnteil)
        Me.grpNuklide.Controls.Add(Me.picRemove)
        Me.grpNuklide.Controls.Add(Me.picAdd)
        Me.grpNuklide.Controls.Add(Me.grdVektor)
        Me.grpNuklide.Controls.Add(Me.grdNuklid)
        Me.grpNuklide.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpNuklide.Location = New System.Drawing.Point(12, 131)
        Me.grpNuklide.Name = "grpNuklide"
        Me.grpNuklide.Size = New System.Drawing.Size(515, 421)
        Me.grpNuklide.TabIndex = 3
        Me.grpNuklide.Text = "Nuklide"
        '
        'txtSearch
        '
        Me.txtSearch.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSearch.Location = New System.Drawing.Point(16, 29)
        Me.txtSearch.Name = "txtSearch"
        Me.txtSearch.Size = New System.Drawing.Size(100, 23)
        Me.txtSearch.TabIndex = 3
        '
        'cmbKey
        '
        Me.cmbKey.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.cmbKey.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbKey.Location = New System.Drawing.Point(408, 64)
        Me.cmbKey.Name = "cmbKey"
        Me.cmbKey.Size = New System.Drawing.Size(81, 24)
        Me.cmbKey.TabIndex = 6
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Black
        Me.Label4.Location = New System.Drawing.Point(351, 68)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(51, 16)
        Me.Label4.TabIndex = 54
        Me.Label4.Text = "Key"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtInfo
        '
        Me.txtInfo.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtInfo.Location = New System.Drawing.Point(16, 289)
        Me.txtInfo.Multiline = True
        Me.txtInfo.Name = "txtInfo"
        Me.txtInfo.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.txtInfo.Size = New System.Drawing.Size(482, 88)
        Me.txtInfo.TabIndex = 8
        '
        'Label6
        '
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.Black
        Me.Label6.Location = New System.Drawing.Point(13, 270)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(51, 16)
        Me.Label6.TabIndex = 52
        Me.Label6.Text = "Info"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'dteBezug
        '
        Appearance13.TextHAlignAsString = "Center"
        Me.dteBezug.Appearance = Appearance13
        Me.dteBezug.DateTime = New Date(1753, 1, 1, 0, 0, 0, 0)
        Me.dteBezug.DropDownButtonDisplayStyle = Infragistics.Win.ButtonDisplayStyle.Always
        Me.dteBezug.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dteBezug.Location = New System.Drawing.Point(408, 29)
        Me.dteBezug.MaskInput = "{date}"
        Me.dteBezug.Name = "dteBezug"
        Me.dteBezug.NullText = "__.__.____"
        Me.dteBezug.Size = New System.Drawing.Size(81, 24)
        Me.dteBezug.TabIndex = 5
        Me.dteBezug.Value = Nothing
        '
        'Label7
        '
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.Black
        Me.Label7.Location = New System.Drawing.Point(351, 33)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(51, 16)
        Me.Label7.TabIndex = 51
        Me.Label7.Text = "Bezug"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label5
        '
        Me.Label5.Font = New System.Drawing.Font("Symbol", 14.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Black
        Me.Label5.Location = New System.Drawing.Point(370, 190)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(34, 24)
        Me.Label5.TabIndex = 49
        Me.Label5.Text = "S"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblS
        '
        Appearance14.BackColor = System.Drawing.Color.WhiteSmoke
        Appearance14.ForeColor = System.Drawing.Color.Black
        Appearance14.TextHAlignAsString = "Right"
        Appearance14.TextVAlignAsString = "Middle"
        Me.lblS.Appearance = Appearance14
        Me.lblS.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.Solid
        Me.lblS.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblS.Location = New System.Drawing.Point(408, 192)
        Me.lblS.Name = "lblS"
        Me.lblS.Size = New System.Drawing.Size(81, 23)
        Me.lblS.TabIndex = 48
        Me.lblS.Text = "lblS"
        Me.lblS.WrapText = False
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Symbol", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.Location = New System.Drawing.Point(368, 154)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(34, 24)
        Me.Label3.TabIndex = 44
        Me.Label3.Text = "b"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblB
        '
        Appearance15.BackColor = System.Drawing.Color.WhiteSmoke
        Appearance15.ForeColor = System.Drawing.Color.Black
        Appearance15.TextHAlignAsString = "Right"
        Appearance15.TextVAlignAsString = "Middle"
        Me.lblB.Appearance = Appearance15
        Me.lblB.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.Solid
        Me.lblB.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblB.Location = New System.Drawing.Point(408, 155)
        Me.lblB.Name = "lblB"
        Me.lblB.Size = New System.Drawing.Size(81, 23)
        Me.lblB.TabIndex = 45
        Me.lblB.Text = "lblB"
        Me.lblB.WrapText = False
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(408, 97)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(81, 24)
        Me.Label2.TabIndex = 43
        Me.Label2.Text = "Anteile"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Symbol", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(368, 125)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(34, 24)
        Me.Label1.TabIndex = 41
        Me.Label1.Text = "a"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblA
        '
        Appearance16.BackColor = System.Drawing.Color.WhiteSmoke
        Appearance16.ForeColor = System.Drawing.Color.Black
        Appearance16.TextHAlignAsString = "Right"
        Appearance16.TextVAlignAsString = "Middle"
        Me.lblA.Appearance = Appearance16
        Me.lblA.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.Solid
        Me.lblA.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblA.Location = New System.Drawing.Point(408, 126)
        Me.lblA.Name = "lblA"
        Me.lblA.Size = New System.Drawing.Size(81, 23)
        Me.lblA.TabIndex = 42
        Me.lblA.Text = "lblA"
        Me.lblA.WrapText = False
        '
        'txtAnteil
        '
        Me.txtAnteil.AcceptsReturn = True
        Me.txtAnteil.AcceptsTab = True
        Appearance17.BackColor = System.Drawing.Color.White
        Appearance17.ForeColor = System.Drawing.Color.Black
        Appearance17.TextHAlignAsString = "Right"
        Me.txtAnteil.Appearance = Appearance17
        Me.txtAnteil.BackColor = System.Drawing.Color.White
        Me.txtAnteil.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAnteil.Location = New System.Drawing.Point(301, 22)
        Me.txtAnteil.MaxLength = 10
        Me.txtAnteil.Name = "txtAnteil"
        Me.txtAnteil.Size = New System.Drawing.Size(75, 24)
        Me.txtAnteil.TabIndex = 40
        Me.txtAnteil.Text = "1,00E+03"
        Me.txtAnteil.WordWrap = False
        '
        'grdVektor
        '
        Appearance18.BackColor = System.Drawing.SystemColors.Window
        Appearance18.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.grdVektor.DisplayLayout.Appearance = Appearance18
        Me.grdVektor.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ExtendLastColumn
        UltraGridColumn19.Header.VisiblePosition = 0
        UltraGridColumn19.Width = 78
        UltraGridColumn20.Header.VisiblePosition = 1
        UltraGridColumn20.Width = 78
        UltraGridBand4.Columns.AddRange(New Object() {UltraGridColumn19, UltraGridColumn20})
        Me.grdVektor.DisplayLayout.BandsSerializer.Add(UltraGridBand4)
        Me.grdVektor.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.grdVektor.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance25.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance25.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance25.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance25.BorderColor = System.Drawing.SystemColors.Window
        Me.grdVektor.DisplayLayout.GroupByBox.Appearance = Appearance25
        Appearance26.ForeColor = System.Drawing.SystemColors.GrayText
        Me.grdVektor.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance26
        Me.grdVektor.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.grdVektor.DisplayLayout.GroupByBox.Hidden = True
        Appearance27.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance27.BackColor2 = System.Drawing.SystemColors.Control
        Appearance27.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance27.ForeColor = System.Drawing.SystemColors.GrayText
        Me.grdVektor.DisplayLayout.GroupByBox.PromptAppearance = Appearance27
        Me.grdVektor.DisplayLayout.MaxColScrollRegions = 1
        Me.grdVektor.DisplayLayout.MaxRowScrollRegions = 1
        Appearance28.BackColor = System.Drawing.SystemColors.Window
        Appearance28.ForeColor = System.Drawing.SystemColors.ControlText
        Me.grdVektor.DisplayLayout.Override.ActiveCellAppearance = Appearance28
        Appearance29.BackColor = System.Drawing.SystemColors.Highlight
        Appearance29.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.grdVektor.DisplayLayout.Override.ActiveRowAppearance = Appearance29
        Me.grdVektor.DisplayLayout.Override.AllowColSizing = Infragistics.Win.UltraWinGrid.AllowColSizing.Free
        Me.grdVektor.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.grdVektor.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance30.BackColor = System.Drawing.SystemColors.Window
        Me.grdVektor.DisplayLayout.Override.CardAreaAppearance = Appearance30
        Appearance31.BorderColor = System.Drawing.Color.Silver
        Appearance31.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.grdVektor.DisplayLayout.Override.CellAppearance = Appearance31
        Me.grdVektor.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.grdVektor.DisplayLayout.Override.CellPadding = 0
        Appearance32.BackColor = System.Drawing.SystemColors.Control
        Appearance32.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance32.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance32.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance32.BorderColor = System.Drawing.SystemColors.Window
        Me.grdVektor.DisplayLayout.Override.GroupByRowAppearance = Appearance32
        Appearance33.TextHAlignAsString = "Left"
        Me.grdVektor.DisplayLayout.Override.HeaderAppearance = Appearance33
        Me.grdVektor.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.grdVektor.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance34.BackColor = System.Drawing.SystemColors.Window
        Appearance34.BorderColor = System.Drawing.Color.Silver
        Me.grdVektor.DisplayLayout.Override.RowAppearance = Appearance34
        Me.grdVektor.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Me.grdVektor.DisplayLayout.Override.SelectTypeCol = Infragistics.Win.UltraWinGrid.SelectType.None
        Me.grdVektor.DisplayLayout.Override.SelectTypeRow = Infragistics.Win.UltraWinGrid.SelectType.Single
        Appearance35.BackColor = System.Drawing.SystemColors.ControlLight
        Me.grdVektor.DisplayLayout.Override.TemplateAddRowAppearance = Appearance35
        Me.grdVektor.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.grdVektor.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.grdVektor.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grdVektor.Location = New System.Drawing.Point(159, 29)
        Me.grdVektor.Name = "grdVektor"
        Me.grdVektor.Size = New System.Drawing.Size(171, 230)
        Me.grdVektor.TabIndex = 4
        Me.grdVektor.Text = "UltraGrid2"
        '
        'grdNuklid
        '
        Appearance36.BackColor = System.Drawing.SystemColors.Window
        Appearance36.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.grdNuklid.DisplayLayout.Appearance = Appearance36
        Me.grdNuklid.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ExtendLastColumn
        UltraGridColumn21.Header.VisiblePosition = 0
        UltraGridColumn21.Width = 34
        UltraGridBand5.Columns.AddRange(New Object() {UltraGridColumn21})
        Me.grdNuklid.DisplayLayout.BandsSerializer.Add(UltraGridBand5)
        Me.grdNuklid.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.grdNuklid.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance37.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance37.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance37.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance37.BorderColor = System.Drawing.SystemColors.Window
        Me.grdNuklid.DisplayLayout.GroupByBox.Appearance = Appearance37
        Appearance38.ForeColor = System.Drawing.SystemColors.GrayText
        Me.grdNuklid.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance38
        Me.grdNuklid.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.grdNuklid.DisplayLayout.GroupByBox.Hidden = True
        Appearance39.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance39.BackColor2 = System.Drawing.SystemColors.Control
        Appearance39.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance39.ForeColor = System.Drawing.SystemColors.GrayText
        Me.grdNuklid.DisplayLayout.GroupByBox.PromptAppearance = Appearance39
        Me.grdNuklid.DisplayLayout.MaxColScrollRegions = 1
        Me.grdNuklid.DisplayLayout.MaxRowScrollRegions = 1
        Appearance40.BackColor = System.Drawing.SystemColors.Window
        Appearance40.ForeColor = System.Drawing.SystemColors.ControlText
        Me.grdNuklid.DisplayLayout.Override.ActiveCellAppearance = Appearance40
        Appearance41.BackColor = System.Drawing.SystemColors.Highlight
        Appearance41.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.grdNuklid.DisplayLayout.Override.ActiveRowAppearance = Appearance41
        Me.grdNuklid.DisplayLayout.Override.AllowColSizing = Infragistics.Win.UltraWinGrid.AllowColSizing.Free
        Me.grdNuklid.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.grdNuklid.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance42.BackColor = System.Drawing.SystemColors.Window
        Me.grdNuklid.DisplayLayout.Override.CardAreaAppearance = Appearance42
        Appearance43.BorderColor = System.Drawing.Color.Silver
        Appearance43.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.grdNuklid.DisplayLayout.Override.CellAppearance = Appearance43
        Me.grdNuklid.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.grdNuklid.DisplayLayout.Override.CellPadding = 0
        Appearance44.BackColor = System.Drawing.SystemColors.Control
        Appearance44.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance44.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance44.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance44.BorderColor = System.Drawing.SystemColors.Window
        Me.grdNuklid.DisplayLayout.Override.GroupByRowAppearance = Appearance44
        Appearance45.TextHAlignAsString = "Left"
        Me.grdNuklid.DisplayLayout.Override.HeaderAppearance = Appearance45
        Me.grdNuklid.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.grdNuklid.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance46.BackColor = System.Drawing.SystemColors.Window
        Appearance46.BorderColor = System.Drawing.Color.Silver
        Me.grdNuklid.DisplayLayout.Override.RowAppearance = Appearance46
        Me.grdNuklid.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Me.grdNuklid.DisplayLayout.Override.SelectTypeCol = Infragistics.Win.UltraWinGrid.SelectType.None
        Me.grdNuklid.DisplayLayout.Override.SelectTypeRow = Infragistics.Win.UltraWinGrid.SelectType.Single
        Appearance47.BackColor = System.Drawing.SystemColors.ControlLight
        Me.grdNuklid.DisplayLayout.Override.TemplateAddRowAppearance = Appearance47
        Me.grdNuklid.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.grdNuklid.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.grdNuklid.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grdNuklid.Location = New System.Drawing.Point(16, 64)
        Me.grdNuklid.Name = "grdNuklid"
        Me.grdNuklid.Size = New System.Drawing.Size(100, 195)
        Me.grdNuklid.TabIndex = 0
        Me.grdNuklid.Text = "UltraGrid1"
        '
        'UltraControlContainerEditor1
        '
        Me.UltraControlContainerEditor1.ContainingControl = Me
        Me.UltraControlContainerEditor1.Name = "UltraControlContainerEditor1"
        '
        'picRemove
        '
        Me.picRemove.BackColor = System.Drawing.Color.Transparent
        Me.picRemove.Image = CType(resources.GetObject("picRemove.Image"), System.Drawing.Image)
        Me.picRemove.Location = New System.Drawing.Point(129, 78)
        Me.picRemove.Name = "picRemove"
        Me.picRemove.Size = New System.Drawing.Size(19, 19)
        Me.picRemove.TabIndex = 38
        Me.picRemove.TabStop = False
        '
        'picAdd
        '
        Me.picAdd.BackColor = System.Drawing.Color.Transparent
        Me.picAdd.Image = CType(resources.GetObject("picAdd.Image"), System.Drawing.Image)
        Me.picAdd.Location = New System.Drawing.Point(129, 35)
        Me.picAdd.Name = "picAdd"
        Me.picAdd.Size = New System.Drawing.Size(19, 19)
        Me.picAdd.TabIndex = 37
        Me.picAdd.TabStop = False
        '
        'frmNVInit
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(536, 564)
        Me.Controls.Add(Me.grpNuklide)
        Me.Controls.Add(Me.grbVektor)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmNVInit"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = " Nuklidvektor definieren"
        CType(Me.cmbVektor, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grbVektor, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grbVektor.ResumeLayout(False)
        Me.grbVektor.PerformLayout()
        CType(Me.grpNuklide, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpNuklide.ResumeLayout(False)
        Me.grpNuklide.PerformLayout()
        CType(Me.cmbKey, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dteBezug, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAnteil, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdVektor, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdNuklid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraControlContainerEditor1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picRemove, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picAdd, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents cmbVektor As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents grbVektor As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents btnDelete As Infragistics.Win.Misc.UltraButton
    Friend WithEvents btnNew As Infragistics.Win.Misc.UltraButton
    Friend WithEvents btnNormalize As Infragistics.Win.Misc.UltraButton
    Friend WithEvents btnSave As Infragistics.Win.Misc.UltraButton
    Friend WithEvents grpNuklide As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents grdNuklid As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents grdVektor As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents picRemove As System.Windows.Forms.PictureBox
    Friend WithEvents picAdd As System.Windows.Forms.PictureBox
    Friend WithEvents txtAnteil As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents UltraControlContainerEditor1 As Infragistics.Win.UltraWinEditors.UltraControlContainerEditor
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents lblB As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents lblA As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents lblS As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents dteBezug As Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents txtInfo As System.Windows.Forms.TextBox
    Friend WithEvents cmbKey As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txtSearch As System.Windows.Forms.TextBox
End Class
