<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class FWAFFE1
    Inherits System.Windows.Forms.Form

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
    <System.Diagnostics.DebuggerNonUserCode()>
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
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FWAFFE1))
        Me.bwaffedel = New System.Windows.Forms.Button()
        Me.bwaffeadd = New System.Windows.Forms.Button()
        Me.dgvwaffen = New System.Windows.Forms.DataGridView()
        Me.pddrucken = New System.Drawing.Printing.PrintDocument()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.bschliessen = New System.Windows.Forms.Button()
        Me.lheader = New System.Windows.Forms.Label()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.bwaffemod = New System.Windows.Forms.Button()
        Me.tsneu = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.dgvwaffen_key = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgvwaffen_name = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgvwaffen_kaliber = New System.Windows.Forms.DataGridViewTextBoxColumn()
        CType(Me.dgvwaffen, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.ToolStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'bwaffedel
        '
        Me.bwaffedel.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.bwaffedel.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bwaffedel.Image = My.Resources.Resources.close_16
        Me.bwaffedel.Location = New System.Drawing.Point(763, 368)
        Me.bwaffedel.Name = "bwaffedel"
        Me.bwaffedel.Size = New System.Drawing.Size(139, 33)
        Me.bwaffedel.TabIndex = 1152
        Me.bwaffedel.TabStop = False
        Me.bwaffedel.Text = "  Löschen"
        Me.bwaffedel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.bwaffedel.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.bwaffedel.UseVisualStyleBackColor = True
        '
        'bwaffeadd
        '
        Me.bwaffeadd.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.bwaffeadd.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bwaffeadd.Image = My.Resources.Resources.add_16
        Me.bwaffeadd.Location = New System.Drawing.Point(763, 47)
        Me.bwaffeadd.Name = "bwaffeadd"
        Me.bwaffeadd.Size = New System.Drawing.Size(139, 33)
        Me.bwaffeadd.TabIndex = 1151
        Me.bwaffeadd.TabStop = False
        Me.bwaffeadd.Text = "  neue Waffe"
        Me.bwaffeadd.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.bwaffeadd.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.bwaffeadd.UseVisualStyleBackColor = True
        '
        'dgvwaffen
        '
        Me.dgvwaffen.AllowUserToAddRows = False
        Me.dgvwaffen.AllowUserToDeleteRows = False
        Me.dgvwaffen.AllowUserToOrderColumns = True
        Me.dgvwaffen.AllowUserToResizeColumns = False
        Me.dgvwaffen.AllowUserToResizeRows = False
        Me.dgvwaffen.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.dgvwaffen.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvwaffen.ColumnHeadersVisible = False
        Me.dgvwaffen.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.dgvwaffen_key, Me.dgvwaffen_name, Me.dgvwaffen_kaliber})
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvwaffen.DefaultCellStyle = DataGridViewCellStyle3
        Me.dgvwaffen.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.dgvwaffen.Location = New System.Drawing.Point(44, 47)
        Me.dgvwaffen.MultiSelect = False
        Me.dgvwaffen.Name = "dgvwaffen"
        Me.dgvwaffen.ReadOnly = True
        Me.dgvwaffen.RowHeadersVisible = False
        Me.dgvwaffen.RowTemplate.DefaultCellStyle.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dgvwaffen.RowTemplate.DefaultCellStyle.ForeColor = System.Drawing.Color.Navy
        Me.dgvwaffen.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvwaffen.Size = New System.Drawing.Size(700, 354)
        Me.dgvwaffen.TabIndex = 1153
        '
        'pddrucken
        '
        Me.pddrucken.DocumentName = "RELOADA"
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Panel1.Controls.Add(Me.Panel4)
        Me.Panel1.Controls.Add(Me.lheader)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 25)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(924, 100)
        Me.Panel1.TabIndex = 1221
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.bschliessen)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Right
        Me.Panel4.Location = New System.Drawing.Point(724, 0)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(200, 100)
        Me.Panel4.TabIndex = 1225
        '
        'bschliessen
        '
        Me.bschliessen.BackColor = System.Drawing.Color.WhiteSmoke
        Me.bschliessen.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.bschliessen.Image = My.Resources.Resources.close
        Me.bschliessen.Location = New System.Drawing.Point(88, 9)
        Me.bschliessen.Name = "bschliessen"
        Me.bschliessen.Size = New System.Drawing.Size(90, 44)
        Me.bschliessen.TabIndex = 1321
        Me.bschliessen.TabStop = False
        Me.bschliessen.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.bschliessen.UseVisualStyleBackColor = False
        '
        'lheader
        '
        Me.lheader.AutoSize = True
        Me.lheader.BackColor = System.Drawing.Color.Transparent
        Me.lheader.Font = New System.Drawing.Font("Arial", 14.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lheader.Location = New System.Drawing.Point(17, 9)
        Me.lheader.Name = "lheader"
        Me.lheader.Size = New System.Drawing.Size(160, 22)
        Me.lheader.TabIndex = 1222
        Me.lheader.Text = "Waffenverwaltung"
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.bwaffemod)
        Me.Panel2.Controls.Add(Me.dgvwaffen)
        Me.Panel2.Controls.Add(Me.bwaffeadd)
        Me.Panel2.Controls.Add(Me.bwaffedel)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel2.Location = New System.Drawing.Point(0, 125)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(924, 466)
        Me.Panel2.TabIndex = 1222
        '
        'bwaffemod
        '
        Me.bwaffemod.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.bwaffemod.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bwaffemod.Image = My.Resources.Resources.applications_system_16
        Me.bwaffemod.Location = New System.Drawing.Point(763, 86)
        Me.bwaffemod.Name = "bwaffemod"
        Me.bwaffemod.Size = New System.Drawing.Size(139, 33)
        Me.bwaffemod.TabIndex = 1154
        Me.bwaffemod.TabStop = False
        Me.bwaffemod.Text = "  Bearbeiten"
        Me.bwaffemod.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.bwaffemod.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.bwaffemod.UseVisualStyleBackColor = True
        '
        'tsneu
        '
        Me.tsneu.Image = My.Resources.Resources.add_16
        Me.tsneu.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsneu.Name = "tsneu"
        Me.tsneu.Size = New System.Drawing.Size(49, 22)
        Me.tsneu.Text = "Neu"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStrip1
        '
        Me.ToolStrip1.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsneu, Me.ToolStripSeparator2})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.RenderMode = System.Windows.Forms.ToolStripRenderMode.Professional
        Me.ToolStrip1.Size = New System.Drawing.Size(924, 25)
        Me.ToolStrip1.TabIndex = 1220
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'dgvwaffen_key
        '
        Me.dgvwaffen_key.HeaderText = "key"
        Me.dgvwaffen_key.Name = "dgvwaffen_key"
        Me.dgvwaffen_key.ReadOnly = True
        Me.dgvwaffen_key.Visible = False
        '
        'dgvwaffen_name
        '
        Me.dgvwaffen_name.HeaderText = "Name"
        Me.dgvwaffen_name.Name = "dgvwaffen_name"
        Me.dgvwaffen_name.ReadOnly = True
        Me.dgvwaffen_name.Width = 350
        '
        'dgvwaffen_kaliber
        '
        Me.dgvwaffen_kaliber.HeaderText = "Kaliber"
        Me.dgvwaffen_kaliber.Name = "dgvwaffen_kaliber"
        Me.dgvwaffen_kaliber.ReadOnly = True
        Me.dgvwaffen_kaliber.Width = 330
        '
        'FWAFFE1
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CancelButton = Me.bschliessen
        Me.ClientSize = New System.Drawing.Size(924, 591)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MinimumSize = New System.Drawing.Size(940, 630)
        Me.Name = "FWAFFE1"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Waffenverwaltung"
        CType(Me.dgvwaffen, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel4.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents ToolStrip1 As ToolStrip
    Friend WithEvents bwaffedel As Button
    Friend WithEvents bwaffeadd As Button
    Friend WithEvents dgvwaffen As DataGridView
    Friend WithEvents pddrucken As Printing.PrintDocument
    Friend WithEvents Panel1 As Panel
    Friend WithEvents Panel4 As Panel
    Friend WithEvents lheader As Label
    Friend WithEvents Panel2 As Panel
    Friend WithEvents bschliessen As Button
    Friend WithEvents tsneu As ToolStripButton
    Friend WithEvents ToolStripSeparator2 As ToolStripSeparator
    Friend WithEvents bwaffemod As Button
    Friend WithEvents dgvwaffen_key As DataGridViewTextBoxColumn
    Friend WithEvents dgvwaffen_name As DataGridViewTextBoxColumn
    Friend WithEvents dgvwaffen_kaliber As DataGridViewTextBoxColumn
End Class
