<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class FSUCHE1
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
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FSUCHE1))
        Me.bschliessen = New System.Windows.Forms.Button()
        Me.dgvSuche = New System.Windows.Forms.DataGridView()
        Me.tab_diameter = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.tab_geschoss = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.tab_kaliber = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.tab_ladungsbez = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.tab_pulver = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.tab_pulvermenge = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.tab_waffe = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.tab_datei = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.tab_guid = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.bopen = New System.Windows.Forms.Button()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.lsuche = New System.Windows.Forms.Label()
        Me.vsuche = New System.Windows.Forms.TextBox()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.lheader = New System.Windows.Forms.Label()
        CType(Me.dgvSuche, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.SuspendLayout()
        '
        'bschliessen
        '
        Me.bschliessen.BackColor = System.Drawing.Color.WhiteSmoke
        Me.bschliessen.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.bschliessen.Image = Global.Reloada.My.Resources.Resources.close
        Me.bschliessen.Location = New System.Drawing.Point(101, 12)
        Me.bschliessen.Name = "bschliessen"
        Me.bschliessen.Size = New System.Drawing.Size(90, 44)
        Me.bschliessen.TabIndex = 3
        Me.bschliessen.TabStop = False
        Me.bschliessen.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.bschliessen.UseVisualStyleBackColor = False
        '
        'dgvSuche
        '
        Me.dgvSuche.AllowUserToAddRows = False
        Me.dgvSuche.AllowUserToDeleteRows = False
        Me.dgvSuche.AllowUserToResizeColumns = False
        Me.dgvSuche.AllowUserToResizeRows = False
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.dgvSuche.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle1
        Me.dgvSuche.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Arial", 10.0!)
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvSuche.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle2
        Me.dgvSuche.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvSuche.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.tab_diameter, Me.tab_geschoss, Me.tab_kaliber, Me.tab_ladungsbez, Me.tab_pulver, Me.tab_pulvermenge, Me.tab_waffe, Me.tab_datei, Me.tab_guid})
        Me.dgvSuche.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.dgvSuche.Location = New System.Drawing.Point(21, 121)
        Me.dgvSuche.MultiSelect = False
        Me.dgvSuche.Name = "dgvSuche"
        Me.dgvSuche.ReadOnly = True
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Arial", 10.0!)
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvSuche.RowHeadersDefaultCellStyle = DataGridViewCellStyle3
        Me.dgvSuche.RowHeadersVisible = False
        Me.dgvSuche.RowTemplate.DefaultCellStyle.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dgvSuche.RowTemplate.DefaultCellStyle.ForeColor = System.Drawing.Color.Navy
        Me.dgvSuche.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvSuche.Size = New System.Drawing.Size(991, 335)
        Me.dgvSuche.TabIndex = 14
        '
        'tab_diameter
        '
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.tab_diameter.DefaultCellStyle = DataGridViewCellStyle5
        Me.tab_diameter.HeaderText = "Diameter"
        Me.tab_diameter.Name = "tab_diameter"
        Me.tab_diameter.ReadOnly = True
        Me.tab_diameter.Width = 80
        '
        'tab_geschoss
        '
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.tab_geschoss.DefaultCellStyle = DataGridViewCellStyle6
        Me.tab_geschoss.HeaderText = "Geschoss"
        Me.tab_geschoss.Name = "tab_geschoss"
        Me.tab_geschoss.ReadOnly = True
        Me.tab_geschoss.Width = 170
        '
        'tab_kaliber
        '
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.tab_kaliber.DefaultCellStyle = DataGridViewCellStyle7
        Me.tab_kaliber.HeaderText = "Kaliber"
        Me.tab_kaliber.Name = "tab_kaliber"
        Me.tab_kaliber.ReadOnly = True
        Me.tab_kaliber.Width = 130
        '
        'tab_ladungsbez
        '
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.tab_ladungsbez.DefaultCellStyle = DataGridViewCellStyle8
        Me.tab_ladungsbez.HeaderText = "Name"
        Me.tab_ladungsbez.Name = "tab_ladungsbez"
        Me.tab_ladungsbez.ReadOnly = True
        Me.tab_ladungsbez.Width = 200
        '
        'tab_pulver
        '
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.tab_pulver.DefaultCellStyle = DataGridViewCellStyle9
        Me.tab_pulver.HeaderText = "Pulver"
        Me.tab_pulver.Name = "tab_pulver"
        Me.tab_pulver.ReadOnly = True
        Me.tab_pulver.Width = 130
        '
        'tab_pulvermenge
        '
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.tab_pulvermenge.DefaultCellStyle = DataGridViewCellStyle4
        Me.tab_pulvermenge.HeaderText = "Menge"
        Me.tab_pulvermenge.Name = "tab_pulvermenge"
        Me.tab_pulvermenge.ReadOnly = True
        Me.tab_pulvermenge.Width = 90
        '
        'tab_waffe
        '
        Me.tab_waffe.HeaderText = "Waffe"
        Me.tab_waffe.Name = "tab_waffe"
        Me.tab_waffe.ReadOnly = True
        Me.tab_waffe.Width = 170
        '
        'tab_datei
        '
        Me.tab_datei.HeaderText = "Datei"
        Me.tab_datei.Name = "tab_datei"
        Me.tab_datei.ReadOnly = True
        Me.tab_datei.Visible = False
        '
        'tab_guid
        '
        Me.tab_guid.HeaderText = "Guid"
        Me.tab_guid.Name = "tab_guid"
        Me.tab_guid.ReadOnly = True
        Me.tab_guid.Visible = False
        '
        'bopen
        '
        Me.bopen.BackColor = System.Drawing.Color.WhiteSmoke
        Me.bopen.Image = Global.Reloada.My.Resources.Resources.folder_3_24
        Me.bopen.Location = New System.Drawing.Point(1035, 121)
        Me.bopen.Name = "bopen"
        Me.bopen.Size = New System.Drawing.Size(90, 49)
        Me.bopen.TabIndex = 15
        Me.bopen.TabStop = False
        Me.bopen.Text = "Öffnen"
        Me.bopen.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.bopen.UseVisualStyleBackColor = False
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Panel1.Controls.Add(Me.lsuche)
        Me.Panel1.Controls.Add(Me.vsuche)
        Me.Panel1.Controls.Add(Me.Panel4)
        Me.Panel1.Controls.Add(Me.lheader)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1134, 100)
        Me.Panel1.TabIndex = 1223
        '
        'lsuche
        '
        Me.lsuche.AutoSize = True
        Me.lsuche.Location = New System.Drawing.Point(21, 64)
        Me.lsuche.Name = "lsuche"
        Me.lsuche.Size = New System.Drawing.Size(48, 16)
        Me.lsuche.TabIndex = 1227
        Me.lsuche.Text = "Suche"
        '
        'vsuche
        '
        Me.vsuche.Location = New System.Drawing.Point(78, 61)
        Me.vsuche.Name = "vsuche"
        Me.vsuche.Size = New System.Drawing.Size(298, 23)
        Me.vsuche.TabIndex = 0
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.bschliessen)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Right
        Me.Panel4.Location = New System.Drawing.Point(934, 0)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(200, 100)
        Me.Panel4.TabIndex = 1225
        '
        'lheader
        '
        Me.lheader.AutoSize = True
        Me.lheader.BackColor = System.Drawing.Color.Transparent
        Me.lheader.Font = New System.Drawing.Font("Arial", 14.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lheader.Location = New System.Drawing.Point(17, 9)
        Me.lheader.Name = "lheader"
        Me.lheader.Size = New System.Drawing.Size(90, 22)
        Me.lheader.TabIndex = 1156
        Me.lheader.Text = "Übersicht"
        '
        'FSUCHE1
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CancelButton = Me.bschliessen
        Me.ClientSize = New System.Drawing.Size(1134, 498)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.bopen)
        Me.Controls.Add(Me.dgvSuche)
        Me.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "FSUCHE1"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Suche"
        CType(Me.dgvSuche, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel4.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents bschliessen As Button
    Friend WithEvents dgvSuche As DataGridView
    Friend WithEvents bopen As Button
    Friend WithEvents Panel1 As Panel
    Friend WithEvents Panel4 As Panel
    Friend WithEvents lheader As Label
    Friend WithEvents tab_diameter As DataGridViewTextBoxColumn
    Friend WithEvents tab_geschoss As DataGridViewTextBoxColumn
    Friend WithEvents tab_kaliber As DataGridViewTextBoxColumn
    Friend WithEvents tab_ladungsbez As DataGridViewTextBoxColumn
    Friend WithEvents tab_pulver As DataGridViewTextBoxColumn
    Friend WithEvents tab_pulvermenge As DataGridViewTextBoxColumn
    Friend WithEvents tab_waffe As DataGridViewTextBoxColumn
    Friend WithEvents tab_datei As DataGridViewTextBoxColumn
    Friend WithEvents tab_guid As DataGridViewTextBoxColumn
    Friend WithEvents lsuche As Label
    Friend WithEvents vsuche As TextBox
End Class
