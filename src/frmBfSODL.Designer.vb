<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmBfSODL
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmBfSODL))
        Me.btnDownload = New System.Windows.Forms.Button()
        Me.dgvData = New System.Windows.Forms.DataGridView()
        Me.lblStand = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.lnkBfSODL = New System.Windows.Forms.LinkLabel()
        Me.lnkBfSLizenz = New System.Windows.Forms.LinkLabel()
        Me.lblFile = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.btnOrtSave = New System.Windows.Forms.Button()
        Me.btnOrtSelect = New System.Windows.Forms.Button()
        Me.lblOrt = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        CType(Me.dgvData, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btnDownload
        '
        Me.btnDownload.Location = New System.Drawing.Point(224, 25)
        Me.btnDownload.Margin = New System.Windows.Forms.Padding(4)
        Me.btnDownload.Name = "btnDownload"
        Me.btnDownload.Size = New System.Drawing.Size(100, 28)
        Me.btnDownload.TabIndex = 1
        Me.btnDownload.Text = "Download"
        Me.btnDownload.UseVisualStyleBackColor = True
        '
        'dgvData
        '
        Me.dgvData.AllowUserToAddRows = False
        Me.dgvData.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.dgvData.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvData.Location = New System.Drawing.Point(16, 72)
        Me.dgvData.MultiSelect = False
        Me.dgvData.Name = "dgvData"
        Me.dgvData.ReadOnly = True
        Me.dgvData.RowHeadersVisible = False
        Me.dgvData.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvData.Size = New System.Drawing.Size(1011, 462)
        Me.dgvData.TabIndex = 5
        '
        'lblStand
        '
        Me.lblStand.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStand.ForeColor = System.Drawing.Color.Black
        Me.lblStand.Location = New System.Drawing.Point(25, 31)
        Me.lblStand.Name = "lblStand"
        Me.lblStand.Size = New System.Drawing.Size(183, 22)
        Me.lblStand.TabIndex = 3
        Me.lblStand.Text = "Stand: 00.00.00 00:00"
        '
        'Label1
        '
        Me.Label1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(645, 550)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(237, 22)
        Me.Label1.TabIndex = 6
        Me.Label1.Text = "Bundesamt für Strahlenschutz (BfS)"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lnkBfSODL
        '
        Me.lnkBfSODL.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lnkBfSODL.AutoSize = True
        Me.lnkBfSODL.Location = New System.Drawing.Point(888, 550)
        Me.lnkBfSODL.Name = "lnkBfSODL"
        Me.lnkBfSODL.Size = New System.Drawing.Size(136, 17)
        Me.lnkBfSODL.TabIndex = 7
        Me.lnkBfSODL.TabStop = True
        Me.lnkBfSODL.Text = "https://odlinfo.bfs.de"
        '
        'lnkBfSLizenz
        '
        Me.lnkBfSLizenz.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lnkBfSLizenz.Location = New System.Drawing.Point(648, 582)
        Me.lnkBfSLizenz.Name = "lnkBfSLizenz"
        Me.lnkBfSLizenz.Size = New System.Drawing.Size(376, 23)
        Me.lnkBfSLizenz.TabIndex = 8
        Me.lnkBfSLizenz.TabStop = True
        Me.lnkBfSLizenz.Text = "Datenlizenz Deutschland – Namensnennung – Version 2.0"
        '
        'lblFile
        '
        Me.lblFile.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblFile.AutoEllipsis = True
        Me.lblFile.ForeColor = System.Drawing.Color.Black
        Me.lblFile.Location = New System.Drawing.Point(348, 31)
        Me.lblFile.Name = "lblFile"
        Me.lblFile.Size = New System.Drawing.Size(676, 17)
        Me.lblFile.TabIndex = 9
        Me.lblFile.Text = "FileName"
        '
        'Label2
        '
        Me.Label2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(16, 550)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(71, 22)
        Me.Label2.TabIndex = 10
        Me.Label2.Text = "Mein Ort:"
        '
        'btnOrtSave
        '
        Me.btnOrtSave.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnOrtSave.Location = New System.Drawing.Point(16, 576)
        Me.btnOrtSave.Margin = New System.Windows.Forms.Padding(4)
        Me.btnOrtSave.Name = "btnOrtSave"
        Me.btnOrtSave.Size = New System.Drawing.Size(100, 28)
        Me.btnOrtSave.TabIndex = 12
        Me.btnOrtSave.Text = "Festlegen"
        Me.btnOrtSave.UseVisualStyleBackColor = True
        '
        'btnOrtSelect
        '
        Me.btnOrtSelect.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnOrtSelect.Location = New System.Drawing.Point(137, 577)
        Me.btnOrtSelect.Margin = New System.Windows.Forms.Padding(4)
        Me.btnOrtSelect.Name = "btnOrtSelect"
        Me.btnOrtSelect.Size = New System.Drawing.Size(100, 28)
        Me.btnOrtSelect.TabIndex = 13
        Me.btnOrtSelect.Text = "Markieren"
        Me.btnOrtSelect.UseVisualStyleBackColor = True
        '
        'lblOrt
        '
        Me.lblOrt.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lblOrt.ForeColor = System.Drawing.Color.Black
        Me.lblOrt.Location = New System.Drawing.Point(84, 550)
        Me.lblOrt.Name = "lblOrt"
        Me.lblOrt.Size = New System.Drawing.Size(253, 22)
        Me.lblOrt.TabIndex = 14
        Me.lblOrt.Text = "nicht festgelegt"
        '
        'Label3
        '
        Me.Label3.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.Location = New System.Drawing.Point(497, 568)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(136, 22)
        Me.Label3.TabIndex = 15
        Me.Label3.Text = "Datenbereitsteller:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'frmBfSODL
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(1044, 618)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.lblOrt)
        Me.Controls.Add(Me.btnOrtSelect)
        Me.Controls.Add(Me.btnOrtSave)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.lblFile)
        Me.Controls.Add(Me.lnkBfSLizenz)
        Me.Controls.Add(Me.lnkBfSODL)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.dgvData)
        Me.Controls.Add(Me.lblStand)
        Me.Controls.Add(Me.btnDownload)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.MinimizeBox = False
        Me.Name = "frmBfSODL"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = " BfS ODL-Daten"
        CType(Me.dgvData, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents btnDownload As System.Windows.Forms.Button
    Friend WithEvents dgvData As System.Windows.Forms.DataGridView
    Friend WithEvents lblStand As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents lnkBfSODL As System.Windows.Forms.LinkLabel
    Friend WithEvents lnkBfSLizenz As System.Windows.Forms.LinkLabel
    Friend WithEvents lblFile As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents btnOrtSave As System.Windows.Forms.Button
    Friend WithEvents btnOrtSelect As System.Windows.Forms.Button
    Friend WithEvents lblOrt As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
End Class
