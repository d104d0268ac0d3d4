<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FSCHUSS1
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
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle15 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle16 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle17 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle18 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle12 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle13 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle14 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle19 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FSCHUSS1))
        Me.fschussbild = New System.Windows.Forms.Panel()
        Me.pbschussbild = New System.Windows.Forms.PictureBox()
        Me.fmessung = New System.Windows.Forms.Panel()
        Me.bmessungok = New System.Windows.Forms.Button()
        Me.bmessungcancel = New System.Windows.Forms.Button()
        Me.lmessung2 = New System.Windows.Forms.Label()
        Me.lmessung = New System.Windows.Forms.Label()
        Me.txtmessung = New System.Windows.Forms.TextBox()
        Me.cmessmethode = New System.Windows.Forms.ComboBox()
        Me.lmessmethode = New System.Windows.Forms.Label()
        Me.linfo = New System.Windows.Forms.Label()
        Me.fcontrols = New System.Windows.Forms.Panel()
        Me.dgvSchusspunkte = New System.Windows.Forms.DataGridView()
        Me.dgvSchusspunkte_nr = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgvSchusspunkte_x = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgvSchusspunkte_y = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgvSchusspunkte_r = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgvSchusspunkte_del = New System.Windows.Forms.DataGridViewImageColumn()
        Me.tcschussgruppe = New System.Windows.Forms.TabControl()
        Me.tpadd = New System.Windows.Forms.TabPage()
        Me.dgvReferenz = New System.Windows.Forms.DataGridView()
        Me.dgvReferenz_key = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgvReferenz_value = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgvReferenz_valueMOA = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cklickeinheit = New System.Windows.Forms.ComboBox()
        Me.cschusspunkteeinheit = New System.Windows.Forms.ComboBox()
        Me.lschusspunkteeinheit = New System.Windows.Forms.Label()
        Me.dgvWerte = New System.Windows.Forms.DataGridView()
        Me.dgvWerte_key = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgvWerte_value = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgvWerte_valueMOA = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.lheader = New System.Windows.Forms.Label()
        Me.lheader2 = New System.Windows.Forms.Label()
        Me.tsmenue = New System.Windows.Forms.ToolStrip()
        Me.tsladen = New System.Windows.Forms.ToolStripButton()
        Me.tssep1 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsreferenzStrecke = New System.Windows.Forms.ToolStripButton()
        Me.tsReferenzMitte = New System.Windows.Forms.ToolStripButton()
        Me.tsreset = New System.Windows.Forms.ToolStripButton()
        Me.tssep2 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsexport = New System.Windows.Forms.ToolStripButton()
        Me.tsdrucken = New System.Windows.Forms.ToolStripButton()
        Me.czoom = New System.Windows.Forms.ToolStripComboBox()
        Me.tsNotiz = New System.Windows.Forms.ToolStripButton()
        Me.tsOptionen = New System.Windows.Forms.ToolStripButton()
        Me.bcancel = New System.Windows.Forms.Button()
        Me.DataGridViewImageColumn1 = New System.Windows.Forms.DataGridViewImageColumn()
        Me.bok = New System.Windows.Forms.Button()
        Me.pddrucken = New System.Drawing.Printing.PrintDocument()
        Me.cdiameter = New System.Windows.Forms.ComboBox()
        Me.lgeschossdiameter = New System.Windows.Forms.Label()
        Me.lentfernung = New System.Windows.Forms.Label()
        Me.centfernung = New System.Windows.Forms.ComboBox()
        Me.fschussbild.SuspendLayout()
        CType(Me.pbschussbild, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.fmessung.SuspendLayout()
        Me.fcontrols.SuspendLayout()
        CType(Me.dgvSchusspunkte, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tcschussgruppe.SuspendLayout()
        CType(Me.dgvReferenz, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgvWerte, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tsmenue.SuspendLayout()
        Me.SuspendLayout()
        '
        'fschussbild
        '
        Me.fschussbild.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.fschussbild.AutoScroll = True
        Me.fschussbild.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.fschussbild.Controls.Add(Me.pbschussbild)
        Me.fschussbild.Location = New System.Drawing.Point(30, 94)
        Me.fschussbild.Name = "fschussbild"
        Me.fschussbild.Size = New System.Drawing.Size(610, 569)
        Me.fschussbild.TabIndex = 1149
        '
        'pbschussbild
        '
        Me.pbschussbild.Cursor = System.Windows.Forms.Cursors.Default
        Me.pbschussbild.Location = New System.Drawing.Point(0, 0)
        Me.pbschussbild.Name = "pbschussbild"
        Me.pbschussbild.Size = New System.Drawing.Size(600, 560)
        Me.pbschussbild.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.pbschussbild.TabIndex = 0
        Me.pbschussbild.TabStop = False
        '
        'fmessung
        '
        Me.fmessung.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.fmessung.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.fmessung.Controls.Add(Me.bmessungok)
        Me.fmessung.Controls.Add(Me.bmessungcancel)
        Me.fmessung.Controls.Add(Me.lmessung2)
        Me.fmessung.Controls.Add(Me.lmessung)
        Me.fmessung.Controls.Add(Me.txtmessung)
        Me.fmessung.Location = New System.Drawing.Point(143, 71)
        Me.fmessung.Name = "fmessung"
        Me.fmessung.Size = New System.Drawing.Size(283, 86)
        Me.fmessung.TabIndex = 1164
        Me.fmessung.Visible = False
        '
        'bmessungok
        '
        Me.bmessungok.BackColor = System.Drawing.Color.WhiteSmoke
        Me.bmessungok.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.bmessungok.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bmessungok.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bmessungok.Image = My.Resources.Resources.dialog_accept_16
        Me.bmessungok.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.bmessungok.Location = New System.Drawing.Point(247, 17)
        Me.bmessungok.Name = "bmessungok"
        Me.bmessungok.Size = New System.Drawing.Size(25, 27)
        Me.bmessungok.TabIndex = 1135
        Me.bmessungok.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.bmessungok.UseVisualStyleBackColor = False
        '
        'bmessungcancel
        '
        Me.bmessungcancel.BackColor = System.Drawing.Color.WhiteSmoke
        Me.bmessungcancel.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.bmessungcancel.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bmessungcancel.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bmessungcancel.Image = My.Resources.Resources.close_16
        Me.bmessungcancel.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.bmessungcancel.Location = New System.Drawing.Point(247, 47)
        Me.bmessungcancel.Name = "bmessungcancel"
        Me.bmessungcancel.Size = New System.Drawing.Size(25, 27)
        Me.bmessungcancel.TabIndex = 1134
        Me.bmessungcancel.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.bmessungcancel.UseVisualStyleBackColor = False
        '
        'lmessung2
        '
        Me.lmessung2.AutoSize = True
        Me.lmessung2.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lmessung2.Location = New System.Drawing.Point(211, 22)
        Me.lmessung2.Name = "lmessung2"
        Me.lmessung2.Size = New System.Drawing.Size(30, 16)
        Me.lmessung2.TabIndex = 1133
        Me.lmessung2.Text = "mm"
        '
        'lmessung
        '
        Me.lmessung.AutoSize = True
        Me.lmessung.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lmessung.Location = New System.Drawing.Point(13, 22)
        Me.lmessung.Name = "lmessung"
        Me.lmessung.Size = New System.Drawing.Size(136, 16)
        Me.lmessung.TabIndex = 1132
        Me.lmessung.Text = "Gemessene Strecke"
        '
        'txtmessung
        '
        Me.txtmessung.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtmessung.ForeColor = System.Drawing.Color.Navy
        Me.txtmessung.Location = New System.Drawing.Point(155, 19)
        Me.txtmessung.Name = "txtmessung"
        Me.txtmessung.Size = New System.Drawing.Size(50, 22)
        Me.txtmessung.TabIndex = 1131
        Me.txtmessung.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'cmessmethode
        '
        Me.cmessmethode.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmessmethode.Enabled = False
        Me.cmessmethode.ForeColor = System.Drawing.Color.Navy
        Me.cmessmethode.FormattingEnabled = True
        Me.cmessmethode.Location = New System.Drawing.Point(465, 41)
        Me.cmessmethode.Name = "cmessmethode"
        Me.cmessmethode.Size = New System.Drawing.Size(158, 24)
        Me.cmessmethode.TabIndex = 1150
        Me.cmessmethode.TabStop = False
        Me.cmessmethode.Visible = False
        '
        'lmessmethode
        '
        Me.lmessmethode.AutoSize = True
        Me.lmessmethode.Location = New System.Drawing.Point(363, 44)
        Me.lmessmethode.Name = "lmessmethode"
        Me.lmessmethode.Size = New System.Drawing.Size(96, 16)
        Me.lmessmethode.TabIndex = 1151
        Me.lmessmethode.Text = "Messmethode"
        Me.lmessmethode.Visible = False
        '
        'linfo
        '
        Me.linfo.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.linfo.BackColor = System.Drawing.Color.Transparent
        Me.linfo.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.linfo.ForeColor = System.Drawing.Color.Red
        Me.linfo.Location = New System.Drawing.Point(5, 5)
        Me.linfo.Name = "linfo"
        Me.linfo.Size = New System.Drawing.Size(295, 15)
        Me.linfo.TabIndex = 1152
        Me.linfo.Text = "Info"
        '
        'fcontrols
        '
        Me.fcontrols.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.fcontrols.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.fcontrols.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.fcontrols.Controls.Add(Me.dgvSchusspunkte)
        Me.fcontrols.Controls.Add(Me.tcschussgruppe)
        Me.fcontrols.Controls.Add(Me.dgvReferenz)
        Me.fcontrols.Controls.Add(Me.cklickeinheit)
        Me.fcontrols.Controls.Add(Me.cschusspunkteeinheit)
        Me.fcontrols.Controls.Add(Me.lschusspunkteeinheit)
        Me.fcontrols.Controls.Add(Me.dgvWerte)
        Me.fcontrols.Controls.Add(Me.linfo)
        Me.fcontrols.Location = New System.Drawing.Point(653, 162)
        Me.fcontrols.Name = "fcontrols"
        Me.fcontrols.Size = New System.Drawing.Size(317, 501)
        Me.fcontrols.TabIndex = 1156
        '
        'dgvSchusspunkte
        '
        Me.dgvSchusspunkte.AllowUserToAddRows = False
        Me.dgvSchusspunkte.AllowUserToDeleteRows = False
        Me.dgvSchusspunkte.AllowUserToOrderColumns = True
        Me.dgvSchusspunkte.AllowUserToResizeColumns = False
        Me.dgvSchusspunkte.AllowUserToResizeRows = False
        Me.dgvSchusspunkte.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.dgvSchusspunkte.BorderStyle = System.Windows.Forms.BorderStyle.None
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvSchusspunkte.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.dgvSchusspunkte.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvSchusspunkte.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.dgvSchusspunkte_nr, Me.dgvSchusspunkte_x, Me.dgvSchusspunkte_y, Me.dgvSchusspunkte_r, Me.dgvSchusspunkte_del})
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.Color.WhiteSmoke
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.Color.WhiteSmoke
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvSchusspunkte.DefaultCellStyle = DataGridViewCellStyle2
        Me.dgvSchusspunkte.Location = New System.Drawing.Point(8, 262)
        Me.dgvSchusspunkte.MultiSelect = False
        Me.dgvSchusspunkte.Name = "dgvSchusspunkte"
        Me.dgvSchusspunkte.ReadOnly = True
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvSchusspunkte.RowHeadersDefaultCellStyle = DataGridViewCellStyle3
        Me.dgvSchusspunkte.RowHeadersVisible = False
        Me.dgvSchusspunkte.RowTemplate.DefaultCellStyle.BackColor = System.Drawing.Color.WhiteSmoke
        Me.dgvSchusspunkte.RowTemplate.DefaultCellStyle.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dgvSchusspunkte.ShowCellErrors = False
        Me.dgvSchusspunkte.ShowCellToolTips = False
        Me.dgvSchusspunkte.ShowEditingIcon = False
        Me.dgvSchusspunkte.ShowRowErrors = False
        Me.dgvSchusspunkte.Size = New System.Drawing.Size(300, 200)
        Me.dgvSchusspunkte.TabIndex = 1155
        Me.dgvSchusspunkte.TabStop = False
        '
        'dgvSchusspunkte_nr
        '
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.dgvSchusspunkte_nr.DefaultCellStyle = DataGridViewCellStyle4
        Me.dgvSchusspunkte_nr.HeaderText = "Nr."
        Me.dgvSchusspunkte_nr.Name = "dgvSchusspunkte_nr"
        Me.dgvSchusspunkte_nr.ReadOnly = True
        Me.dgvSchusspunkte_nr.Width = 40
        '
        'dgvSchusspunkte_x
        '
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.dgvSchusspunkte_x.DefaultCellStyle = DataGridViewCellStyle5
        Me.dgvSchusspunkte_x.HeaderText = "x"
        Me.dgvSchusspunkte_x.Name = "dgvSchusspunkte_x"
        Me.dgvSchusspunkte_x.ReadOnly = True
        Me.dgvSchusspunkte_x.Width = 70
        '
        'dgvSchusspunkte_y
        '
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.dgvSchusspunkte_y.DefaultCellStyle = DataGridViewCellStyle6
        Me.dgvSchusspunkte_y.HeaderText = "y"
        Me.dgvSchusspunkte_y.Name = "dgvSchusspunkte_y"
        Me.dgvSchusspunkte_y.ReadOnly = True
        Me.dgvSchusspunkte_y.Width = 70
        '
        'dgvSchusspunkte_r
        '
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.dgvSchusspunkte_r.DefaultCellStyle = DataGridViewCellStyle7
        Me.dgvSchusspunkte_r.HeaderText = "r"
        Me.dgvSchusspunkte_r.Name = "dgvSchusspunkte_r"
        Me.dgvSchusspunkte_r.ReadOnly = True
        Me.dgvSchusspunkte_r.Width = 70
        '
        'dgvSchusspunkte_del
        '
        Me.dgvSchusspunkte_del.HeaderText = ""
        Me.dgvSchusspunkte_del.Image = My.Resources.Resources.close_16
        Me.dgvSchusspunkte_del.Name = "dgvSchusspunkte_del"
        Me.dgvSchusspunkte_del.ReadOnly = True
        Me.dgvSchusspunkte_del.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvSchusspunkte_del.Width = 25
        '
        'tcschussgruppe
        '
        Me.tcschussgruppe.Appearance = System.Windows.Forms.TabAppearance.Buttons
        Me.tcschussgruppe.Controls.Add(Me.tpadd)
        Me.tcschussgruppe.Location = New System.Drawing.Point(0, 80)
        Me.tcschussgruppe.Name = "tcschussgruppe"
        Me.tcschussgruppe.SelectedIndex = 0
        Me.tcschussgruppe.Size = New System.Drawing.Size(317, 28)
        Me.tcschussgruppe.TabIndex = 1168
        Me.tcschussgruppe.Tag = "0"
        '
        'tpadd
        '
        Me.tpadd.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.tpadd.Location = New System.Drawing.Point(4, 28)
        Me.tpadd.Name = "tpadd"
        Me.tpadd.Padding = New System.Windows.Forms.Padding(3)
        Me.tpadd.Size = New System.Drawing.Size(309, 0)
        Me.tpadd.TabIndex = 1
        Me.tpadd.Tag = "ADD"
        Me.tpadd.Text = "+"
        '
        'dgvReferenz
        '
        Me.dgvReferenz.AllowUserToAddRows = False
        Me.dgvReferenz.AllowUserToDeleteRows = False
        Me.dgvReferenz.AllowUserToOrderColumns = True
        Me.dgvReferenz.AllowUserToResizeColumns = False
        Me.dgvReferenz.AllowUserToResizeRows = False
        Me.dgvReferenz.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.dgvReferenz.BorderStyle = System.Windows.Forms.BorderStyle.None
        DataGridViewCellStyle15.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle15.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle15.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle15.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle15.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle15.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle15.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvReferenz.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle15
        Me.dgvReferenz.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvReferenz.ColumnHeadersVisible = False
        Me.dgvReferenz.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.dgvReferenz_key, Me.dgvReferenz_value, Me.dgvReferenz_valueMOA})
        DataGridViewCellStyle16.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle16.BackColor = System.Drawing.Color.WhiteSmoke
        DataGridViewCellStyle16.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle16.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle16.SelectionBackColor = System.Drawing.Color.WhiteSmoke
        DataGridViewCellStyle16.SelectionForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle16.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvReferenz.DefaultCellStyle = DataGridViewCellStyle16
        Me.dgvReferenz.Location = New System.Drawing.Point(8, 25)
        Me.dgvReferenz.MultiSelect = False
        Me.dgvReferenz.Name = "dgvReferenz"
        Me.dgvReferenz.ReadOnly = True
        DataGridViewCellStyle17.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle17.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle17.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle17.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle17.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle17.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle17.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvReferenz.RowHeadersDefaultCellStyle = DataGridViewCellStyle17
        Me.dgvReferenz.RowHeadersVisible = False
        Me.dgvReferenz.RowTemplate.DefaultCellStyle.BackColor = System.Drawing.Color.WhiteSmoke
        Me.dgvReferenz.RowTemplate.DefaultCellStyle.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dgvReferenz.ShowCellErrors = False
        Me.dgvReferenz.ShowCellToolTips = False
        Me.dgvReferenz.ShowEditingIcon = False
        Me.dgvReferenz.ShowRowErrors = False
        Me.dgvReferenz.Size = New System.Drawing.Size(300, 25)
        Me.dgvReferenz.TabIndex = 1167
        Me.dgvReferenz.TabStop = False
        '
        'dgvReferenz_key
        '
        DataGridViewCellStyle18.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.dgvReferenz_key.DefaultCellStyle = DataGridViewCellStyle18
        Me.dgvReferenz_key.HeaderText = "key"
        Me.dgvReferenz_key.Name = "dgvReferenz_key"
        Me.dgvReferenz_key.ReadOnly = True
        Me.dgvReferenz_key.Width = 125
        '
        'dgvReferenz_value
        '
        DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.dgvReferenz_value.DefaultCellStyle = DataGridViewCellStyle10
        Me.dgvReferenz_value.HeaderText = "value"
        Me.dgvReferenz_value.Name = "dgvReferenz_value"
        Me.dgvReferenz_value.ReadOnly = True
        Me.dgvReferenz_value.Width = 75
        '
        'dgvReferenz_valueMOA
        '
        DataGridViewCellStyle11.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.dgvReferenz_valueMOA.DefaultCellStyle = DataGridViewCellStyle11
        Me.dgvReferenz_valueMOA.HeaderText = "valueMOA"
        Me.dgvReferenz_valueMOA.Name = "dgvReferenz_valueMOA"
        Me.dgvReferenz_valueMOA.ReadOnly = True
        Me.dgvReferenz_valueMOA.Width = 75
        '
        'cklickeinheit
        '
        Me.cklickeinheit.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cklickeinheit.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cklickeinheit.DropDownWidth = 100
        Me.cklickeinheit.ForeColor = System.Drawing.Color.Navy
        Me.cklickeinheit.FormattingEnabled = True
        Me.cklickeinheit.Location = New System.Drawing.Point(172, 232)
        Me.cklickeinheit.Margin = New System.Windows.Forms.Padding(3, 3, 11, 3)
        Me.cklickeinheit.MaxDropDownItems = 20
        Me.cklickeinheit.Name = "cklickeinheit"
        Me.cklickeinheit.Size = New System.Drawing.Size(111, 24)
        Me.cklickeinheit.TabIndex = 1166
        Me.cklickeinheit.TabStop = False
        '
        'cschusspunkteeinheit
        '
        Me.cschusspunkteeinheit.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cschusspunkteeinheit.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cschusspunkteeinheit.DropDownWidth = 100
        Me.cschusspunkteeinheit.ForeColor = System.Drawing.Color.Navy
        Me.cschusspunkteeinheit.FormattingEnabled = True
        Me.cschusspunkteeinheit.Location = New System.Drawing.Point(88, 232)
        Me.cschusspunkteeinheit.Margin = New System.Windows.Forms.Padding(3, 3, 11, 3)
        Me.cschusspunkteeinheit.MaxDropDownItems = 20
        Me.cschusspunkteeinheit.Name = "cschusspunkteeinheit"
        Me.cschusspunkteeinheit.Size = New System.Drawing.Size(70, 24)
        Me.cschusspunkteeinheit.TabIndex = 1164
        Me.cschusspunkteeinheit.TabStop = False
        '
        'lschusspunkteeinheit
        '
        Me.lschusspunkteeinheit.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lschusspunkteeinheit.AutoSize = True
        Me.lschusspunkteeinheit.Location = New System.Drawing.Point(9, 235)
        Me.lschusspunkteeinheit.Name = "lschusspunkteeinheit"
        Me.lschusspunkteeinheit.Size = New System.Drawing.Size(73, 16)
        Me.lschusspunkteeinheit.TabIndex = 1165
        Me.lschusspunkteeinheit.Text = "Anzeige in"
        '
        'dgvWerte
        '
        Me.dgvWerte.AllowUserToAddRows = False
        Me.dgvWerte.AllowUserToDeleteRows = False
        Me.dgvWerte.AllowUserToOrderColumns = True
        Me.dgvWerte.AllowUserToResizeColumns = False
        Me.dgvWerte.AllowUserToResizeRows = False
        Me.dgvWerte.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.dgvWerte.BorderStyle = System.Windows.Forms.BorderStyle.None
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle8.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle8.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle8.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle8.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle8.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle8.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvWerte.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle8
        Me.dgvWerte.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvWerte.ColumnHeadersVisible = False
        Me.dgvWerte.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.dgvWerte_key, Me.dgvWerte_value, Me.dgvWerte_valueMOA})
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle9.BackColor = System.Drawing.Color.WhiteSmoke
        DataGridViewCellStyle9.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle9.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle9.SelectionBackColor = System.Drawing.Color.WhiteSmoke
        DataGridViewCellStyle9.SelectionForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle9.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvWerte.DefaultCellStyle = DataGridViewCellStyle9
        Me.dgvWerte.Location = New System.Drawing.Point(8, 114)
        Me.dgvWerte.MultiSelect = False
        Me.dgvWerte.Name = "dgvWerte"
        Me.dgvWerte.ReadOnly = True
        DataGridViewCellStyle12.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle12.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle12.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle12.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle12.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle12.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle12.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvWerte.RowHeadersDefaultCellStyle = DataGridViewCellStyle12
        Me.dgvWerte.RowHeadersVisible = False
        Me.dgvWerte.RowTemplate.DefaultCellStyle.BackColor = System.Drawing.Color.WhiteSmoke
        Me.dgvWerte.RowTemplate.DefaultCellStyle.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dgvWerte.ShowCellErrors = False
        Me.dgvWerte.ShowCellToolTips = False
        Me.dgvWerte.ShowEditingIcon = False
        Me.dgvWerte.ShowRowErrors = False
        Me.dgvWerte.Size = New System.Drawing.Size(300, 112)
        Me.dgvWerte.TabIndex = 1156
        Me.dgvWerte.TabStop = False
        '
        'dgvWerte_key
        '
        DataGridViewCellStyle13.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.dgvWerte_key.DefaultCellStyle = DataGridViewCellStyle13
        Me.dgvWerte_key.HeaderText = "key"
        Me.dgvWerte_key.Name = "dgvWerte_key"
        Me.dgvWerte_key.ReadOnly = True
        Me.dgvWerte_key.Width = 125
        '
        'dgvWerte_value
        '
        DataGridViewCellStyle14.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.dgvWerte_value.DefaultCellStyle = DataGridViewCellStyle14
        Me.dgvWerte_value.HeaderText = "value"
        Me.dgvWerte_value.Name = "dgvWerte_value"
        Me.dgvWerte_value.ReadOnly = True
        Me.dgvWerte_value.Width = 75
        '
        'dgvWerte_valueMOA
        '
        DataGridViewCellStyle19.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.dgvWerte_valueMOA.DefaultCellStyle = DataGridViewCellStyle19
        Me.dgvWerte_valueMOA.HeaderText = "valueMOA"
        Me.dgvWerte_valueMOA.Name = "dgvWerte_valueMOA"
        Me.dgvWerte_valueMOA.ReadOnly = True
        Me.dgvWerte_valueMOA.Width = 75
        '
        'lheader
        '
        Me.lheader.AutoSize = True
        Me.lheader.BackColor = System.Drawing.Color.Transparent
        Me.lheader.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lheader.Location = New System.Drawing.Point(26, 42)
        Me.lheader.Name = "lheader"
        Me.lheader.Size = New System.Drawing.Size(68, 19)
        Me.lheader.TabIndex = 1157
        Me.lheader.Text = "Ladung"
        '
        'lheader2
        '
        Me.lheader2.AutoSize = True
        Me.lheader2.BackColor = System.Drawing.Color.Transparent
        Me.lheader2.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lheader2.ForeColor = System.Drawing.Color.Gray
        Me.lheader2.Location = New System.Drawing.Point(28, 64)
        Me.lheader2.Name = "lheader2"
        Me.lheader2.Size = New System.Drawing.Size(43, 14)
        Me.lheader2.TabIndex = 1158
        Me.lheader2.Text = "Ladung"
        '
        'tsmenue
        '
        Me.tsmenue.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.tsmenue.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsladen, Me.tssep1, Me.tsreferenzStrecke, Me.tsReferenzMitte, Me.tsreset, Me.tssep2, Me.tsexport, Me.tsdrucken, Me.czoom, Me.tsNotiz, Me.tsOptionen})
        Me.tsmenue.Location = New System.Drawing.Point(0, 0)
        Me.tsmenue.Name = "tsmenue"
        Me.tsmenue.RenderMode = System.Windows.Forms.ToolStripRenderMode.Professional
        Me.tsmenue.ShowItemToolTips = False
        Me.tsmenue.Size = New System.Drawing.Size(991, 25)
        Me.tsmenue.TabIndex = 1159
        Me.tsmenue.Text = "Menü"
        '
        'tsladen
        '
        Me.tsladen.Image = My.Resources.Resources.oeffnen_16
        Me.tsladen.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsladen.Name = "tsladen"
        Me.tsladen.Size = New System.Drawing.Size(59, 22)
        Me.tsladen.Text = "Laden"
        '
        'tssep1
        '
        Me.tssep1.Name = "tssep1"
        Me.tssep1.Size = New System.Drawing.Size(6, 25)
        '
        'tsreferenzStrecke
        '
        Me.tsreferenzStrecke.Image = My.Resources.Resources.measure_22
        Me.tsreferenzStrecke.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsreferenzStrecke.Name = "tsreferenzStrecke"
        Me.tsreferenzStrecke.Size = New System.Drawing.Size(145, 22)
        Me.tsreferenzStrecke.Text = "Referenzstrecke setzen"
        '
        'tsReferenzMitte
        '
        Me.tsReferenzMitte.Image = My.Resources.Resources.media_record_6_22
        Me.tsReferenzMitte.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsReferenzMitte.Name = "tsReferenzMitte"
        Me.tsReferenzMitte.Size = New System.Drawing.Size(118, 22)
        Me.tsReferenzMitte.Text = "Mitte bestimmen"
        '
        'tsreset
        '
        Me.tsreset.Image = My.Resources.Resources.edit_destroy_22
        Me.tsreset.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsreset.Name = "tsreset"
        Me.tsreset.Size = New System.Drawing.Size(171, 22)
        Me.tsreset.Text = "Schusspunkte zurücksetzen"
        '
        'tssep2
        '
        Me.tssep2.Name = "tssep2"
        Me.tssep2.Size = New System.Drawing.Size(6, 25)
        '
        'tsexport
        '
        Me.tsexport.Image = My.Resources.Resources.speichern_16
        Me.tsexport.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsexport.Name = "tsexport"
        Me.tsexport.Size = New System.Drawing.Size(86, 22)
        Me.tsexport.Text = "Exportieren"
        '
        'tsdrucken
        '
        Me.tsdrucken.Image = My.Resources.Resources.drucken_22
        Me.tsdrucken.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsdrucken.Name = "tsdrucken"
        Me.tsdrucken.Size = New System.Drawing.Size(71, 22)
        Me.tsdrucken.Text = "Drucken"
        '
        'czoom
        '
        Me.czoom.Name = "czoom"
        Me.czoom.Size = New System.Drawing.Size(75, 25)
        '
        'tsNotiz
        '
        Me.tsNotiz.Image = CType(resources.GetObject("tsNotiz.Image"), System.Drawing.Image)
        Me.tsNotiz.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsNotiz.Name = "tsNotiz"
        Me.tsNotiz.Size = New System.Drawing.Size(55, 22)
        Me.tsNotiz.Text = "Notiz"
        '
        'tsOptionen
        '
        Me.tsOptionen.Image = My.Resources.Resources.applications_system_16
        Me.tsOptionen.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsOptionen.Name = "tsOptionen"
        Me.tsOptionen.Size = New System.Drawing.Size(47, 22)
        Me.tsOptionen.Text = "Opt"
        '
        'bcancel
        '
        Me.bcancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.bcancel.BackColor = System.Drawing.Color.WhiteSmoke
        Me.bcancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.bcancel.Image = My.Resources.Resources.dialog_cancel_3_32
        Me.bcancel.Location = New System.Drawing.Point(880, 94)
        Me.bcancel.Name = "bcancel"
        Me.bcancel.Size = New System.Drawing.Size(90, 46)
        Me.bcancel.TabIndex = 1155
        Me.bcancel.TabStop = False
        Me.bcancel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.bcancel.UseVisualStyleBackColor = False
        '
        'DataGridViewImageColumn1
        '
        Me.DataGridViewImageColumn1.HeaderText = ""
        Me.DataGridViewImageColumn1.Image = My.Resources.Resources.close_16
        Me.DataGridViewImageColumn1.Name = "DataGridViewImageColumn1"
        Me.DataGridViewImageColumn1.ReadOnly = True
        Me.DataGridViewImageColumn1.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewImageColumn1.Width = 25
        '
        'bok
        '
        Me.bok.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.bok.BackColor = System.Drawing.Color.WhiteSmoke
        Me.bok.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.bok.Image = My.Resources.Resources.dialog_accept_32
        Me.bok.Location = New System.Drawing.Point(880, 43)
        Me.bok.Name = "bok"
        Me.bok.Size = New System.Drawing.Size(90, 46)
        Me.bok.TabIndex = 1154
        Me.bok.TabStop = False
        Me.bok.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.bok.UseVisualStyleBackColor = False
        '
        'pddrucken
        '
        Me.pddrucken.DocumentName = "RELOADA"
        '
        'cdiameter
        '
        Me.cdiameter.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cdiameter.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cdiameter.DropDownWidth = 100
        Me.cdiameter.ForeColor = System.Drawing.Color.Navy
        Me.cdiameter.FormattingEnabled = True
        Me.cdiameter.Location = New System.Drawing.Point(742, 125)
        Me.cdiameter.Margin = New System.Windows.Forms.Padding(3, 3, 11, 3)
        Me.cdiameter.MaxDropDownItems = 20
        Me.cdiameter.Name = "cdiameter"
        Me.cdiameter.Size = New System.Drawing.Size(70, 24)
        Me.cdiameter.TabIndex = 1160
        Me.cdiameter.TabStop = False
        '
        'lgeschossdiameter
        '
        Me.lgeschossdiameter.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lgeschossdiameter.AutoSize = True
        Me.lgeschossdiameter.Location = New System.Drawing.Point(650, 128)
        Me.lgeschossdiameter.Name = "lgeschossdiameter"
        Me.lgeschossdiameter.Size = New System.Drawing.Size(65, 16)
        Me.lgeschossdiameter.TabIndex = 1161
        Me.lgeschossdiameter.Text = "Diameter"
        '
        'lentfernung
        '
        Me.lentfernung.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lentfernung.AutoSize = True
        Me.lentfernung.Location = New System.Drawing.Point(650, 94)
        Me.lentfernung.Name = "lentfernung"
        Me.lentfernung.Size = New System.Drawing.Size(78, 16)
        Me.lentfernung.TabIndex = 1162
        Me.lentfernung.Text = "Entfernung"
        '
        'centfernung
        '
        Me.centfernung.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.centfernung.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.centfernung.DropDownWidth = 100
        Me.centfernung.ForeColor = System.Drawing.Color.Navy
        Me.centfernung.FormattingEnabled = True
        Me.centfernung.Location = New System.Drawing.Point(742, 91)
        Me.centfernung.Margin = New System.Windows.Forms.Padding(3, 3, 11, 3)
        Me.centfernung.MaxDropDownItems = 20
        Me.centfernung.Name = "centfernung"
        Me.centfernung.Size = New System.Drawing.Size(70, 24)
        Me.centfernung.TabIndex = 1163
        Me.centfernung.TabStop = False
        '
        'FSCHUSS1
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CancelButton = Me.bcancel
        Me.ClientSize = New System.Drawing.Size(991, 675)
        Me.Controls.Add(Me.fmessung)
        Me.Controls.Add(Me.centfernung)
        Me.Controls.Add(Me.lentfernung)
        Me.Controls.Add(Me.cdiameter)
        Me.Controls.Add(Me.lgeschossdiameter)
        Me.Controls.Add(Me.tsmenue)
        Me.Controls.Add(Me.lheader2)
        Me.Controls.Add(Me.cmessmethode)
        Me.Controls.Add(Me.lmessmethode)
        Me.Controls.Add(Me.lheader)
        Me.Controls.Add(Me.fcontrols)
        Me.Controls.Add(Me.bcancel)
        Me.Controls.Add(Me.bok)
        Me.Controls.Add(Me.fschussbild)
        Me.DoubleBuffered = True
        Me.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(1007, 714)
        Me.Name = "FSCHUSS1"
        Me.ShowInTaskbar = False
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Show
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Streukreis Ermittlung"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.fschussbild.ResumeLayout(False)
        Me.fschussbild.PerformLayout()
        CType(Me.pbschussbild, System.ComponentModel.ISupportInitialize).EndInit()
        Me.fmessung.ResumeLayout(False)
        Me.fmessung.PerformLayout()
        Me.fcontrols.ResumeLayout(False)
        Me.fcontrols.PerformLayout()
        CType(Me.dgvSchusspunkte, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tcschussgruppe.ResumeLayout(False)
        CType(Me.dgvReferenz, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgvWerte, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tsmenue.ResumeLayout(False)
        Me.tsmenue.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents pbschussbild As System.Windows.Forms.PictureBox
    Friend WithEvents fschussbild As System.Windows.Forms.Panel
    Friend WithEvents cmessmethode As System.Windows.Forms.ComboBox
    Friend WithEvents lmessmethode As System.Windows.Forms.Label
    Friend WithEvents linfo As System.Windows.Forms.Label
    Friend WithEvents bcancel As System.Windows.Forms.Button
    Friend WithEvents bok As System.Windows.Forms.Button
    Friend WithEvents fcontrols As System.Windows.Forms.Panel
    Friend WithEvents lheader As System.Windows.Forms.Label
    Friend WithEvents lheader2 As System.Windows.Forms.Label
    Friend WithEvents tsmenue As System.Windows.Forms.ToolStrip
    Friend WithEvents tsreferenzStrecke As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsReferenzMitte As System.Windows.Forms.ToolStripButton
    Friend WithEvents dgvSchusspunkte As System.Windows.Forms.DataGridView
    Friend WithEvents DataGridViewImageColumn1 As System.Windows.Forms.DataGridViewImageColumn
    Friend WithEvents dgvWerte As System.Windows.Forms.DataGridView
    Friend WithEvents tsreset As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsladen As System.Windows.Forms.ToolStripButton
    Friend WithEvents tssep1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents pddrucken As System.Drawing.Printing.PrintDocument
    Friend WithEvents tsdrucken As System.Windows.Forms.ToolStripButton
    Friend WithEvents cdiameter As System.Windows.Forms.ComboBox
    Friend WithEvents lgeschossdiameter As System.Windows.Forms.Label
    Friend WithEvents lentfernung As System.Windows.Forms.Label
    Friend WithEvents centfernung As System.Windows.Forms.ComboBox
    Friend WithEvents cschusspunkteeinheit As System.Windows.Forms.ComboBox
    Friend WithEvents lschusspunkteeinheit As System.Windows.Forms.Label
    Friend WithEvents dgvWerte_key As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgvWerte_value As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgvWerte_valueMOA As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgvSchusspunkte_nr As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgvSchusspunkte_x As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgvSchusspunkte_y As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgvSchusspunkte_r As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgvSchusspunkte_del As System.Windows.Forms.DataGridViewImageColumn
    Friend WithEvents cklickeinheit As System.Windows.Forms.ComboBox
    Friend WithEvents fmessung As System.Windows.Forms.Panel
    Friend WithEvents lmessung2 As System.Windows.Forms.Label
    Friend WithEvents lmessung As System.Windows.Forms.Label
    Friend WithEvents txtmessung As System.Windows.Forms.TextBox
    Friend WithEvents bmessungok As System.Windows.Forms.Button
    Friend WithEvents bmessungcancel As System.Windows.Forms.Button
    Friend WithEvents dgvReferenz As System.Windows.Forms.DataGridView
    Friend WithEvents dgvReferenz_key As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgvReferenz_value As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgvReferenz_valueMOA As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents tssep2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsexport As System.Windows.Forms.ToolStripButton
    Friend WithEvents czoom As System.Windows.Forms.ToolStripComboBox
    Friend WithEvents tsNotiz As System.Windows.Forms.ToolStripButton
    Friend WithEvents tcschussgruppe As System.Windows.Forms.TabControl
    Friend WithEvents tpadd As System.Windows.Forms.TabPage
    Friend WithEvents tsOptionen As System.Windows.Forms.ToolStripButton
End Class
