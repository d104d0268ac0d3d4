<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FQL1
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
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FQL1))
        Me.dgvBul = New System.Windows.Forms.DataGridView()
        Me.tab_diameter = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.tab_bezeichnung = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.tab_gewicht = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.tab_laenge = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.tab_bc = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.tab_guid = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.bcancel = New System.Windows.Forms.Button()
        Me.bok = New System.Windows.Forms.Button()
        Me.lheader = New System.Windows.Forms.Label()
        CType(Me.dgvBul, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'dgvBul
        '
        Me.dgvBul.AllowUserToAddRows = False
        Me.dgvBul.AllowUserToDeleteRows = False
        Me.dgvBul.AllowUserToResizeColumns = False
        Me.dgvBul.AllowUserToResizeRows = False
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.dgvBul.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle1
        Me.dgvBul.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvBul.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle2
        Me.dgvBul.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvBul.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.tab_diameter, Me.tab_bezeichnung, Me.tab_gewicht, Me.tab_laenge, Me.tab_bc, Me.tab_guid})
        Me.dgvBul.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.dgvBul.Location = New System.Drawing.Point(21, 140)
        Me.dgvBul.MultiSelect = False
        Me.dgvBul.Name = "dgvBul"
        Me.dgvBul.ReadOnly = True
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvBul.RowHeadersDefaultCellStyle = DataGridViewCellStyle3
        Me.dgvBul.RowHeadersVisible = False
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.dgvBul.RowsDefaultCellStyle = DataGridViewCellStyle4
        Me.dgvBul.RowTemplate.DefaultCellStyle.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.dgvBul.RowTemplate.DefaultCellStyle.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dgvBul.RowTemplate.DefaultCellStyle.ForeColor = System.Drawing.Color.Navy
        Me.dgvBul.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvBul.Size = New System.Drawing.Size(642, 270)
        Me.dgvBul.TabIndex = 14
        '
        'tab_diameter
        '
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.tab_diameter.DefaultCellStyle = DataGridViewCellStyle5
        Me.tab_diameter.HeaderText = "Diameter"
        Me.tab_diameter.Name = "tab_diameter"
        Me.tab_diameter.ReadOnly = True
        Me.tab_diameter.Width = 70
        '
        'tab_bezeichnung
        '
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.tab_bezeichnung.DefaultCellStyle = DataGridViewCellStyle6
        Me.tab_bezeichnung.HeaderText = "Bezeichnung"
        Me.tab_bezeichnung.Name = "tab_bezeichnung"
        Me.tab_bezeichnung.ReadOnly = True
        Me.tab_bezeichnung.Width = 250
        '
        'tab_gewicht
        '
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.tab_gewicht.DefaultCellStyle = DataGridViewCellStyle7
        Me.tab_gewicht.HeaderText = "Gewicht"
        Me.tab_gewicht.Name = "tab_gewicht"
        Me.tab_gewicht.ReadOnly = True
        '
        'tab_laenge
        '
        Me.tab_laenge.HeaderText = "Länge"
        Me.tab_laenge.Name = "tab_laenge"
        Me.tab_laenge.ReadOnly = True
        '
        'tab_bc
        '
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.tab_bc.DefaultCellStyle = DataGridViewCellStyle8
        Me.tab_bc.HeaderText = "BC"
        Me.tab_bc.Name = "tab_bc"
        Me.tab_bc.ReadOnly = True
        '
        'tab_guid
        '
        Me.tab_guid.HeaderText = "guid"
        Me.tab_guid.Name = "tab_guid"
        Me.tab_guid.ReadOnly = True
        Me.tab_guid.Visible = False
        '
        'bcancel
        '
        Me.bcancel.BackColor = System.Drawing.Color.WhiteSmoke
        Me.bcancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.bcancel.Image = My.Resources.Resources.dialog_cancel_3_32
        Me.bcancel.Location = New System.Drawing.Point(573, 72)
        Me.bcancel.Name = "bcancel"
        Me.bcancel.Size = New System.Drawing.Size(90, 44)
        Me.bcancel.TabIndex = 1151
        Me.bcancel.TabStop = False
        Me.bcancel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.bcancel.UseVisualStyleBackColor = False
        '
        'bok
        '
        Me.bok.BackColor = System.Drawing.Color.WhiteSmoke
        Me.bok.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.bok.Image = My.Resources.Resources.dialog_accept_32
        Me.bok.Location = New System.Drawing.Point(573, 28)
        Me.bok.Name = "bok"
        Me.bok.Size = New System.Drawing.Size(90, 44)
        Me.bok.TabIndex = 1150
        Me.bok.TabStop = False
        Me.bok.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.bok.UseVisualStyleBackColor = False
        '
        'lheader
        '
        Me.lheader.AutoSize = True
        Me.lheader.BackColor = System.Drawing.Color.Transparent
        Me.lheader.Font = New System.Drawing.Font("Arial", 14.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lheader.Location = New System.Drawing.Point(17, 34)
        Me.lheader.Name = "lheader"
        Me.lheader.Size = New System.Drawing.Size(65, 22)
        Me.lheader.TabIndex = 1152
        Me.lheader.Text = "Import"
        '
        'FQL1
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(689, 441)
        Me.Controls.Add(Me.lheader)
        Me.Controls.Add(Me.bcancel)
        Me.Controls.Add(Me.bok)
        Me.Controls.Add(Me.dgvBul)
        Me.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "FQL1"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Import"
        CType(Me.dgvBul, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents dgvBul As DataGridView
    Friend WithEvents bcancel As Button
    Friend WithEvents bok As Button
    Friend WithEvents tab_guid As DataGridViewTextBoxColumn
    Friend WithEvents tab_bc As DataGridViewTextBoxColumn
    Friend WithEvents tab_laenge As DataGridViewTextBoxColumn
    Friend WithEvents tab_gewicht As DataGridViewTextBoxColumn
    Friend WithEvents tab_bezeichnung As DataGridViewTextBoxColumn
    Friend WithEvents tab_diameter As DataGridViewTextBoxColumn
    Friend WithEvents lheader As Label
End Class
