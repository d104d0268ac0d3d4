<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FWAFFE2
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FWAFFE2))
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.bcancel = New System.Windows.Forms.Button()
        Me.bok = New System.Windows.Forms.Button()
        Me.lheader = New System.Windows.Forms.Label()
        Me.lwaffeguid = New System.Windows.Forms.Label()
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.tsdrucken = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.txtwaffenotiz = New System.Windows.Forms.TextBox()
        Me.lwaffenotiz = New System.Windows.Forms.Label()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.lwaffeoptikhoehe2 = New System.Windows.Forms.Label()
        Me.Label50 = New System.Windows.Forms.Label()
        Me.txtwaffeoptikhoehe2 = New System.Windows.Forms.TextBox()
        Me.txtwaffeoptikherstellernummer2 = New System.Windows.Forms.TextBox()
        Me.lwaffeoptikherstellernummer2 = New System.Windows.Forms.Label()
        Me.txtwaffeoptik2 = New System.Windows.Forms.TextBox()
        Me.lwaffeoptik2 = New System.Windows.Forms.Label()
        Me.cwaffeaktiv = New System.Windows.Forms.CheckBox()
        Me.dtwaffeerworben = New System.Windows.Forms.DateTimePicker()
        Me.lwaffeerworben = New System.Windows.Forms.Label()
        Me.lwaffeoptikhoehe = New System.Windows.Forms.Label()
        Me.Label48 = New System.Windows.Forms.Label()
        Me.txtwaffeoptikhoehe = New System.Windows.Forms.TextBox()
        Me.txtwaffeoptikherstellernummer = New System.Windows.Forms.TextBox()
        Me.lwaffeoptikherstellernummer = New System.Windows.Forms.Label()
        Me.lwaffekaliber3 = New System.Windows.Forms.Label()
        Me.lwaffekaliber2 = New System.Windows.Forms.Label()
        Me.cwaffekaliber3 = New System.Windows.Forms.ComboBox()
        Me.lwaffeart = New System.Windows.Forms.Label()
        Me.cwaffeart = New System.Windows.Forms.ComboBox()
        Me.cwaffekaliber2 = New System.Windows.Forms.ComboBox()
        Me.cwaffekaliber1 = New System.Windows.Forms.ComboBox()
        Me.lwaffehersteller = New System.Windows.Forms.Label()
        Me.cwaffekategorie = New System.Windows.Forms.ComboBox()
        Me.lwaffedralllaenge = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.txtwaffedralllaenge = New System.Windows.Forms.TextBox()
        Me.lwaffelauflaenge = New System.Windows.Forms.Label()
        Me.txtwaffeherstellernummer2 = New System.Windows.Forms.TextBox()
        Me.lwaffeherstellernummer2 = New System.Windows.Forms.Label()
        Me.txtwaffeherstellernummer1 = New System.Windows.Forms.TextBox()
        Me.lwaffeherstellernummer1 = New System.Windows.Forms.Label()
        Me.txtwaffeoptik = New System.Windows.Forms.TextBox()
        Me.lwaffeoptik = New System.Windows.Forms.Label()
        Me.lwaffekaliber1 = New System.Windows.Forms.Label()
        Me.lwaffemodell = New System.Windows.Forms.Label()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.txtwaffehersteller = New System.Windows.Forms.TextBox()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.txtwaffegewicht = New System.Windows.Forms.TextBox()
        Me.lwaffegewicht = New System.Windows.Forms.Label()
        Me.txtwaffelauflaenge = New System.Windows.Forms.TextBox()
        Me.txtwaffemodell = New System.Windows.Forms.TextBox()
        Me.lwaffekategorie = New System.Windows.Forms.Label()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.pnlWaffeBilder = New System.Windows.Forms.Panel()
        Me.pddrucken = New System.Drawing.Printing.PrintDocument()
        Me.Panel1.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.ToolStrip1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Panel1.Controls.Add(Me.Panel4)
        Me.Panel1.Controls.Add(Me.lheader)
        Me.Panel1.Controls.Add(Me.lwaffeguid)
        Me.Panel1.Controls.Add(Me.ToolStrip1)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1064, 125)
        Me.Panel1.TabIndex = 0
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.bcancel)
        Me.Panel4.Controls.Add(Me.bok)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Right
        Me.Panel4.Location = New System.Drawing.Point(864, 25)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(200, 100)
        Me.Panel4.TabIndex = 1225
        '
        'bcancel
        '
        Me.bcancel.BackColor = System.Drawing.Color.WhiteSmoke
        Me.bcancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.bcancel.Image = My.Resources.Resources.dialog_cancel_3_32
        Me.bcancel.Location = New System.Drawing.Point(79, 50)
        Me.bcancel.Name = "bcancel"
        Me.bcancel.Size = New System.Drawing.Size(90, 44)
        Me.bcancel.TabIndex = 1224
        Me.bcancel.TabStop = False
        Me.bcancel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.bcancel.UseVisualStyleBackColor = False
        '
        'bok
        '
        Me.bok.BackColor = System.Drawing.Color.WhiteSmoke
        Me.bok.Image = My.Resources.Resources.dialog_accept_32
        Me.bok.Location = New System.Drawing.Point(79, 6)
        Me.bok.Name = "bok"
        Me.bok.Size = New System.Drawing.Size(90, 44)
        Me.bok.TabIndex = 1223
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
        Me.lheader.Size = New System.Drawing.Size(160, 22)
        Me.lheader.TabIndex = 1222
        Me.lheader.Text = "Waffenverwaltung"
        '
        'lwaffeguid
        '
        Me.lwaffeguid.AutoSize = True
        Me.lwaffeguid.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lwaffeguid.ForeColor = System.Drawing.Color.DarkGray
        Me.lwaffeguid.Location = New System.Drawing.Point(18, 62)
        Me.lwaffeguid.Name = "lwaffeguid"
        Me.lwaffeguid.Size = New System.Drawing.Size(32, 13)
        Me.lwaffeguid.TabIndex = 1320
        Me.lwaffeguid.Text = "GUID"
        '
        'ToolStrip1
        '
        Me.ToolStrip1.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsdrucken, Me.ToolStripSeparator2})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.RenderMode = System.Windows.Forms.ToolStripRenderMode.Professional
        Me.ToolStrip1.Size = New System.Drawing.Size(1064, 25)
        Me.ToolStrip1.TabIndex = 1221
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'tsdrucken
        '
        Me.tsdrucken.Image = My.Resources.Resources.drucken_16
        Me.tsdrucken.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsdrucken.Name = "tsdrucken"
        Me.tsdrucken.Size = New System.Drawing.Size(71, 22)
        Me.tsdrucken.Text = "Drucken"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 25)
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.txtwaffenotiz)
        Me.Panel2.Controls.Add(Me.lwaffenotiz)
        Me.Panel2.Controls.Add(Me.Panel5)
        Me.Panel2.Controls.Add(Me.Panel6)
        Me.Panel2.Controls.Add(Me.lwaffeoptikhoehe2)
        Me.Panel2.Controls.Add(Me.Label50)
        Me.Panel2.Controls.Add(Me.txtwaffeoptikhoehe2)
        Me.Panel2.Controls.Add(Me.txtwaffeoptikherstellernummer2)
        Me.Panel2.Controls.Add(Me.lwaffeoptikherstellernummer2)
        Me.Panel2.Controls.Add(Me.txtwaffeoptik2)
        Me.Panel2.Controls.Add(Me.lwaffeoptik2)
        Me.Panel2.Controls.Add(Me.cwaffeaktiv)
        Me.Panel2.Controls.Add(Me.dtwaffeerworben)
        Me.Panel2.Controls.Add(Me.lwaffeerworben)
        Me.Panel2.Controls.Add(Me.lwaffeoptikhoehe)
        Me.Panel2.Controls.Add(Me.Label48)
        Me.Panel2.Controls.Add(Me.txtwaffeoptikhoehe)
        Me.Panel2.Controls.Add(Me.txtwaffeoptikherstellernummer)
        Me.Panel2.Controls.Add(Me.lwaffeoptikherstellernummer)
        Me.Panel2.Controls.Add(Me.lwaffekaliber3)
        Me.Panel2.Controls.Add(Me.lwaffekaliber2)
        Me.Panel2.Controls.Add(Me.cwaffekaliber3)
        Me.Panel2.Controls.Add(Me.lwaffeart)
        Me.Panel2.Controls.Add(Me.cwaffeart)
        Me.Panel2.Controls.Add(Me.cwaffekaliber2)
        Me.Panel2.Controls.Add(Me.cwaffekaliber1)
        Me.Panel2.Controls.Add(Me.lwaffehersteller)
        Me.Panel2.Controls.Add(Me.cwaffekategorie)
        Me.Panel2.Controls.Add(Me.lwaffedralllaenge)
        Me.Panel2.Controls.Add(Me.Label11)
        Me.Panel2.Controls.Add(Me.txtwaffedralllaenge)
        Me.Panel2.Controls.Add(Me.lwaffelauflaenge)
        Me.Panel2.Controls.Add(Me.txtwaffeherstellernummer2)
        Me.Panel2.Controls.Add(Me.lwaffeherstellernummer2)
        Me.Panel2.Controls.Add(Me.txtwaffeherstellernummer1)
        Me.Panel2.Controls.Add(Me.lwaffeherstellernummer1)
        Me.Panel2.Controls.Add(Me.txtwaffeoptik)
        Me.Panel2.Controls.Add(Me.lwaffeoptik)
        Me.Panel2.Controls.Add(Me.lwaffekaliber1)
        Me.Panel2.Controls.Add(Me.lwaffemodell)
        Me.Panel2.Controls.Add(Me.Label40)
        Me.Panel2.Controls.Add(Me.txtwaffehersteller)
        Me.Panel2.Controls.Add(Me.Label42)
        Me.Panel2.Controls.Add(Me.txtwaffegewicht)
        Me.Panel2.Controls.Add(Me.lwaffegewicht)
        Me.Panel2.Controls.Add(Me.txtwaffelauflaenge)
        Me.Panel2.Controls.Add(Me.txtwaffemodell)
        Me.Panel2.Controls.Add(Me.lwaffekategorie)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel2.Location = New System.Drawing.Point(0, 125)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(700, 466)
        Me.Panel2.TabIndex = 1
        '
        'txtwaffenotiz
        '
        Me.txtwaffenotiz.BackColor = System.Drawing.Color.LightYellow
        Me.txtwaffenotiz.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtwaffenotiz.ForeColor = System.Drawing.Color.Navy
        Me.txtwaffenotiz.Location = New System.Drawing.Point(299, 344)
        Me.txtwaffenotiz.Multiline = True
        Me.txtwaffenotiz.Name = "txtwaffenotiz"
        Me.txtwaffenotiz.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtwaffenotiz.Size = New System.Drawing.Size(381, 78)
        Me.txtwaffenotiz.TabIndex = 1344
        '
        'lwaffenotiz
        '
        Me.lwaffenotiz.AutoSize = True
        Me.lwaffenotiz.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lwaffenotiz.Location = New System.Drawing.Point(296, 325)
        Me.lwaffenotiz.Name = "lwaffenotiz"
        Me.lwaffenotiz.Size = New System.Drawing.Size(38, 16)
        Me.lwaffenotiz.TabIndex = 1343
        Me.lwaffenotiz.Text = "Notiz"
        '
        'Panel5
        '
        Me.Panel5.BackColor = System.Drawing.Color.White
        Me.Panel5.Location = New System.Drawing.Point(20, 305)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(660, 3)
        Me.Panel5.TabIndex = 1342
        '
        'Panel6
        '
        Me.Panel6.BackColor = System.Drawing.Color.White
        Me.Panel6.Location = New System.Drawing.Point(20, 185)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(660, 3)
        Me.Panel6.TabIndex = 1341
        '
        'lwaffeoptikhoehe2
        '
        Me.lwaffeoptikhoehe2.AutoSize = True
        Me.lwaffeoptikhoehe2.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lwaffeoptikhoehe2.Location = New System.Drawing.Point(427, 247)
        Me.lwaffeoptikhoehe2.Name = "lwaffeoptikhoehe2"
        Me.lwaffeoptikhoehe2.Size = New System.Drawing.Size(138, 16)
        Me.lwaffeoptikhoehe2.TabIndex = 1340
        Me.lwaffeoptikhoehe2.Text = "Höhe über Visierlinie"
        '
        'Label50
        '
        Me.Label50.AutoSize = True
        Me.Label50.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label50.Location = New System.Drawing.Point(486, 269)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(30, 16)
        Me.Label50.TabIndex = 1339
        Me.Label50.Text = "mm"
        '
        'txtwaffeoptikhoehe2
        '
        Me.txtwaffeoptikhoehe2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtwaffeoptikhoehe2.ForeColor = System.Drawing.Color.Navy
        Me.txtwaffeoptikhoehe2.Location = New System.Drawing.Point(430, 266)
        Me.txtwaffeoptikhoehe2.Name = "txtwaffeoptikhoehe2"
        Me.txtwaffeoptikhoehe2.Size = New System.Drawing.Size(50, 22)
        Me.txtwaffeoptikhoehe2.TabIndex = 1336
        Me.txtwaffeoptikhoehe2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtwaffeoptikherstellernummer2
        '
        Me.txtwaffeoptikherstellernummer2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtwaffeoptikherstellernummer2.ForeColor = System.Drawing.Color.Navy
        Me.txtwaffeoptikherstellernummer2.Location = New System.Drawing.Point(299, 266)
        Me.txtwaffeoptikherstellernummer2.Name = "txtwaffeoptikherstellernummer2"
        Me.txtwaffeoptikherstellernummer2.Size = New System.Drawing.Size(125, 22)
        Me.txtwaffeoptikherstellernummer2.TabIndex = 1335
        Me.txtwaffeoptikherstellernummer2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lwaffeoptikherstellernummer2
        '
        Me.lwaffeoptikherstellernummer2.AutoSize = True
        Me.lwaffeoptikherstellernummer2.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lwaffeoptikherstellernummer2.Location = New System.Drawing.Point(296, 247)
        Me.lwaffeoptikherstellernummer2.Name = "lwaffeoptikherstellernummer2"
        Me.lwaffeoptikherstellernummer2.Size = New System.Drawing.Size(84, 16)
        Me.lwaffeoptikherstellernummer2.TabIndex = 1338
        Me.lwaffeoptikherstellernummer2.Text = "Herstellernr."
        '
        'txtwaffeoptik2
        '
        Me.txtwaffeoptik2.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtwaffeoptik2.ForeColor = System.Drawing.Color.Navy
        Me.txtwaffeoptik2.Location = New System.Drawing.Point(299, 221)
        Me.txtwaffeoptik2.Name = "txtwaffeoptik2"
        Me.txtwaffeoptik2.Size = New System.Drawing.Size(256, 23)
        Me.txtwaffeoptik2.TabIndex = 1334
        '
        'lwaffeoptik2
        '
        Me.lwaffeoptik2.AutoSize = True
        Me.lwaffeoptik2.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lwaffeoptik2.Location = New System.Drawing.Point(296, 202)
        Me.lwaffeoptik2.Name = "lwaffeoptik2"
        Me.lwaffeoptik2.Size = New System.Drawing.Size(138, 16)
        Me.lwaffeoptik2.TabIndex = 1337
        Me.lwaffeoptik2.Text = "Zielfernrohr / Optik 2"
        '
        'cwaffeaktiv
        '
        Me.cwaffeaktiv.Checked = True
        Me.cwaffeaktiv.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cwaffeaktiv.Location = New System.Drawing.Point(20, 372)
        Me.cwaffeaktiv.Name = "cwaffeaktiv"
        Me.cwaffeaktiv.Size = New System.Drawing.Size(197, 25)
        Me.cwaffeaktiv.TabIndex = 1311
        Me.cwaffeaktiv.Text = "Waffe noch im Besitz"
        Me.cwaffeaktiv.UseVisualStyleBackColor = True
        '
        'dtwaffeerworben
        '
        Me.dtwaffeerworben.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtwaffeerworben.Location = New System.Drawing.Point(20, 344)
        Me.dtwaffeerworben.Name = "dtwaffeerworben"
        Me.dtwaffeerworben.Size = New System.Drawing.Size(90, 23)
        Me.dtwaffeerworben.TabIndex = 1310
        '
        'lwaffeerworben
        '
        Me.lwaffeerworben.AutoSize = True
        Me.lwaffeerworben.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lwaffeerworben.Location = New System.Drawing.Point(17, 325)
        Me.lwaffeerworben.Name = "lwaffeerworben"
        Me.lwaffeerworben.Size = New System.Drawing.Size(68, 16)
        Me.lwaffeerworben.TabIndex = 1333
        Me.lwaffeerworben.Text = "Erworben"
        '
        'lwaffeoptikhoehe
        '
        Me.lwaffeoptikhoehe.AutoSize = True
        Me.lwaffeoptikhoehe.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lwaffeoptikhoehe.Location = New System.Drawing.Point(148, 247)
        Me.lwaffeoptikhoehe.Name = "lwaffeoptikhoehe"
        Me.lwaffeoptikhoehe.Size = New System.Drawing.Size(138, 16)
        Me.lwaffeoptikhoehe.TabIndex = 1332
        Me.lwaffeoptikhoehe.Text = "Höhe über Visierlinie"
        '
        'Label48
        '
        Me.Label48.AutoSize = True
        Me.Label48.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label48.Location = New System.Drawing.Point(207, 269)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(30, 16)
        Me.Label48.TabIndex = 1331
        Me.Label48.Text = "mm"
        '
        'txtwaffeoptikhoehe
        '
        Me.txtwaffeoptikhoehe.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtwaffeoptikhoehe.ForeColor = System.Drawing.Color.Navy
        Me.txtwaffeoptikhoehe.Location = New System.Drawing.Point(151, 266)
        Me.txtwaffeoptikhoehe.Name = "txtwaffeoptikhoehe"
        Me.txtwaffeoptikhoehe.Size = New System.Drawing.Size(50, 22)
        Me.txtwaffeoptikhoehe.TabIndex = 1309
        Me.txtwaffeoptikhoehe.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtwaffeoptikherstellernummer
        '
        Me.txtwaffeoptikherstellernummer.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtwaffeoptikherstellernummer.ForeColor = System.Drawing.Color.Navy
        Me.txtwaffeoptikherstellernummer.Location = New System.Drawing.Point(20, 266)
        Me.txtwaffeoptikherstellernummer.Name = "txtwaffeoptikherstellernummer"
        Me.txtwaffeoptikherstellernummer.Size = New System.Drawing.Size(125, 22)
        Me.txtwaffeoptikherstellernummer.TabIndex = 1308
        Me.txtwaffeoptikherstellernummer.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lwaffeoptikherstellernummer
        '
        Me.lwaffeoptikherstellernummer.AutoSize = True
        Me.lwaffeoptikherstellernummer.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lwaffeoptikherstellernummer.Location = New System.Drawing.Point(17, 247)
        Me.lwaffeoptikherstellernummer.Name = "lwaffeoptikherstellernummer"
        Me.lwaffeoptikherstellernummer.Size = New System.Drawing.Size(84, 16)
        Me.lwaffeoptikherstellernummer.TabIndex = 1330
        Me.lwaffeoptikherstellernummer.Text = "Herstellernr."
        '
        'lwaffekaliber3
        '
        Me.lwaffekaliber3.AutoSize = True
        Me.lwaffekaliber3.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lwaffekaliber3.Location = New System.Drawing.Point(557, 73)
        Me.lwaffekaliber3.Name = "lwaffekaliber3"
        Me.lwaffekaliber3.Size = New System.Drawing.Size(64, 16)
        Me.lwaffekaliber3.TabIndex = 1329
        Me.lwaffekaliber3.Text = "Kaliber 3"
        '
        'lwaffekaliber2
        '
        Me.lwaffekaliber2.AutoSize = True
        Me.lwaffekaliber2.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lwaffekaliber2.Location = New System.Drawing.Point(427, 73)
        Me.lwaffekaliber2.Name = "lwaffekaliber2"
        Me.lwaffekaliber2.Size = New System.Drawing.Size(64, 16)
        Me.lwaffekaliber2.TabIndex = 1328
        Me.lwaffekaliber2.Text = "Kaliber 2"
        '
        'cwaffekaliber3
        '
        Me.cwaffekaliber3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cwaffekaliber3.DropDownWidth = 190
        Me.cwaffekaliber3.ForeColor = System.Drawing.Color.Navy
        Me.cwaffekaliber3.FormattingEnabled = True
        Me.cwaffekaliber3.Location = New System.Drawing.Point(560, 92)
        Me.cwaffekaliber3.Margin = New System.Windows.Forms.Padding(3, 3, 11, 3)
        Me.cwaffekaliber3.MaxDropDownItems = 20
        Me.cwaffekaliber3.Name = "cwaffekaliber3"
        Me.cwaffekaliber3.Size = New System.Drawing.Size(120, 24)
        Me.cwaffekaliber3.TabIndex = 1303
        '
        'lwaffeart
        '
        Me.lwaffeart.AutoSize = True
        Me.lwaffeart.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lwaffeart.Location = New System.Drawing.Point(92, 13)
        Me.lwaffeart.Name = "lwaffeart"
        Me.lwaffeart.Size = New System.Drawing.Size(26, 16)
        Me.lwaffeart.TabIndex = 1327
        Me.lwaffeart.Text = "Art"
        '
        'cwaffeart
        '
        Me.cwaffeart.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cwaffeart.ForeColor = System.Drawing.Color.Navy
        Me.cwaffeart.FormattingEnabled = True
        Me.cwaffeart.Location = New System.Drawing.Point(91, 32)
        Me.cwaffeart.Name = "cwaffeart"
        Me.cwaffeart.Size = New System.Drawing.Size(185, 24)
        Me.cwaffeart.TabIndex = 1296
        '
        'cwaffekaliber2
        '
        Me.cwaffekaliber2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cwaffekaliber2.DropDownWidth = 190
        Me.cwaffekaliber2.ForeColor = System.Drawing.Color.Navy
        Me.cwaffekaliber2.FormattingEnabled = True
        Me.cwaffekaliber2.Location = New System.Drawing.Point(430, 92)
        Me.cwaffekaliber2.Margin = New System.Windows.Forms.Padding(3, 3, 11, 3)
        Me.cwaffekaliber2.MaxDropDownItems = 20
        Me.cwaffekaliber2.Name = "cwaffekaliber2"
        Me.cwaffekaliber2.Size = New System.Drawing.Size(120, 24)
        Me.cwaffekaliber2.TabIndex = 1302
        '
        'cwaffekaliber1
        '
        Me.cwaffekaliber1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cwaffekaliber1.DropDownWidth = 190
        Me.cwaffekaliber1.ForeColor = System.Drawing.Color.Navy
        Me.cwaffekaliber1.FormattingEnabled = True
        Me.cwaffekaliber1.Location = New System.Drawing.Point(299, 92)
        Me.cwaffekaliber1.Margin = New System.Windows.Forms.Padding(3, 3, 11, 3)
        Me.cwaffekaliber1.MaxDropDownItems = 20
        Me.cwaffekaliber1.Name = "cwaffekaliber1"
        Me.cwaffekaliber1.Size = New System.Drawing.Size(120, 24)
        Me.cwaffekaliber1.TabIndex = 1301
        '
        'lwaffehersteller
        '
        Me.lwaffehersteller.AutoSize = True
        Me.lwaffehersteller.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lwaffehersteller.Location = New System.Drawing.Point(296, 13)
        Me.lwaffehersteller.Name = "lwaffehersteller"
        Me.lwaffehersteller.Size = New System.Drawing.Size(68, 16)
        Me.lwaffehersteller.TabIndex = 1326
        Me.lwaffehersteller.Text = "Hersteller"
        '
        'cwaffekategorie
        '
        Me.cwaffekategorie.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cwaffekategorie.ForeColor = System.Drawing.Color.Navy
        Me.cwaffekategorie.FormattingEnabled = True
        Me.cwaffekategorie.Location = New System.Drawing.Point(20, 32)
        Me.cwaffekategorie.Name = "cwaffekategorie"
        Me.cwaffekategorie.Size = New System.Drawing.Size(65, 24)
        Me.cwaffekategorie.TabIndex = 1295
        '
        'lwaffedralllaenge
        '
        Me.lwaffedralllaenge.AutoSize = True
        Me.lwaffedralllaenge.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lwaffedralllaenge.Location = New System.Drawing.Point(207, 127)
        Me.lwaffedralllaenge.Name = "lwaffedralllaenge"
        Me.lwaffedralllaenge.Size = New System.Drawing.Size(72, 16)
        Me.lwaffedralllaenge.TabIndex = 1325
        Me.lwaffedralllaenge.Text = "Dralllänge"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(266, 149)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(13, 16)
        Me.Label11.TabIndex = 1324
        Me.Label11.Text = """"
        '
        'txtwaffedralllaenge
        '
        Me.txtwaffedralllaenge.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtwaffedralllaenge.ForeColor = System.Drawing.Color.Navy
        Me.txtwaffedralllaenge.Location = New System.Drawing.Point(210, 146)
        Me.txtwaffedralllaenge.Name = "txtwaffedralllaenge"
        Me.txtwaffedralllaenge.Size = New System.Drawing.Size(50, 22)
        Me.txtwaffedralllaenge.TabIndex = 1306
        Me.txtwaffedralllaenge.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lwaffelauflaenge
        '
        Me.lwaffelauflaenge.AutoSize = True
        Me.lwaffelauflaenge.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lwaffelauflaenge.Location = New System.Drawing.Point(114, 127)
        Me.lwaffelauflaenge.Name = "lwaffelauflaenge"
        Me.lwaffelauflaenge.Size = New System.Drawing.Size(71, 16)
        Me.lwaffelauflaenge.TabIndex = 1323
        Me.lwaffelauflaenge.Text = "Lauflänge"
        '
        'txtwaffeherstellernummer2
        '
        Me.txtwaffeherstellernummer2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtwaffeherstellernummer2.ForeColor = System.Drawing.Color.Navy
        Me.txtwaffeherstellernummer2.Location = New System.Drawing.Point(151, 92)
        Me.txtwaffeherstellernummer2.Name = "txtwaffeherstellernummer2"
        Me.txtwaffeherstellernummer2.Size = New System.Drawing.Size(125, 22)
        Me.txtwaffeherstellernummer2.TabIndex = 1300
        Me.txtwaffeherstellernummer2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lwaffeherstellernummer2
        '
        Me.lwaffeherstellernummer2.AutoSize = True
        Me.lwaffeherstellernummer2.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lwaffeherstellernummer2.Location = New System.Drawing.Point(148, 73)
        Me.lwaffeherstellernummer2.Name = "lwaffeherstellernummer2"
        Me.lwaffeherstellernummer2.Size = New System.Drawing.Size(96, 16)
        Me.lwaffeherstellernummer2.TabIndex = 1322
        Me.lwaffeherstellernummer2.Text = "Herstellernr. 2"
        '
        'txtwaffeherstellernummer1
        '
        Me.txtwaffeherstellernummer1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtwaffeherstellernummer1.ForeColor = System.Drawing.Color.Navy
        Me.txtwaffeherstellernummer1.Location = New System.Drawing.Point(20, 92)
        Me.txtwaffeherstellernummer1.Name = "txtwaffeherstellernummer1"
        Me.txtwaffeherstellernummer1.Size = New System.Drawing.Size(125, 22)
        Me.txtwaffeherstellernummer1.TabIndex = 1299
        Me.txtwaffeherstellernummer1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lwaffeherstellernummer1
        '
        Me.lwaffeherstellernummer1.AutoSize = True
        Me.lwaffeherstellernummer1.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lwaffeherstellernummer1.Location = New System.Drawing.Point(17, 73)
        Me.lwaffeherstellernummer1.Name = "lwaffeherstellernummer1"
        Me.lwaffeherstellernummer1.Size = New System.Drawing.Size(96, 16)
        Me.lwaffeherstellernummer1.TabIndex = 1321
        Me.lwaffeherstellernummer1.Text = "Herstellernr. 1"
        '
        'txtwaffeoptik
        '
        Me.txtwaffeoptik.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtwaffeoptik.ForeColor = System.Drawing.Color.Navy
        Me.txtwaffeoptik.Location = New System.Drawing.Point(20, 221)
        Me.txtwaffeoptik.Name = "txtwaffeoptik"
        Me.txtwaffeoptik.Size = New System.Drawing.Size(256, 23)
        Me.txtwaffeoptik.TabIndex = 1307
        '
        'lwaffeoptik
        '
        Me.lwaffeoptik.AutoSize = True
        Me.lwaffeoptik.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lwaffeoptik.Location = New System.Drawing.Point(17, 202)
        Me.lwaffeoptik.Name = "lwaffeoptik"
        Me.lwaffeoptik.Size = New System.Drawing.Size(138, 16)
        Me.lwaffeoptik.TabIndex = 1319
        Me.lwaffeoptik.Text = "Zielfernrohr / Optik 1"
        '
        'lwaffekaliber1
        '
        Me.lwaffekaliber1.AutoSize = True
        Me.lwaffekaliber1.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lwaffekaliber1.Location = New System.Drawing.Point(296, 73)
        Me.lwaffekaliber1.Name = "lwaffekaliber1"
        Me.lwaffekaliber1.Size = New System.Drawing.Size(64, 16)
        Me.lwaffekaliber1.TabIndex = 1318
        Me.lwaffekaliber1.Text = "Kaliber 1"
        '
        'lwaffemodell
        '
        Me.lwaffemodell.AutoSize = True
        Me.lwaffemodell.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lwaffemodell.Location = New System.Drawing.Point(500, 13)
        Me.lwaffemodell.Name = "lwaffemodell"
        Me.lwaffemodell.Size = New System.Drawing.Size(49, 16)
        Me.lwaffemodell.TabIndex = 1317
        Me.lwaffemodell.Text = "Modell"
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label40.Location = New System.Drawing.Point(171, 149)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(30, 16)
        Me.Label40.TabIndex = 1315
        Me.Label40.Text = "mm"
        '
        'txtwaffehersteller
        '
        Me.txtwaffehersteller.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtwaffehersteller.ForeColor = System.Drawing.Color.Navy
        Me.txtwaffehersteller.Location = New System.Drawing.Point(299, 32)
        Me.txtwaffehersteller.Name = "txtwaffehersteller"
        Me.txtwaffehersteller.Size = New System.Drawing.Size(198, 22)
        Me.txtwaffehersteller.TabIndex = 1297
        '
        'Label42
        '
        Me.Label42.AutoSize = True
        Me.Label42.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label42.Location = New System.Drawing.Point(76, 149)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(23, 16)
        Me.Label42.TabIndex = 1316
        Me.Label42.Text = "kg"
        '
        'txtwaffegewicht
        '
        Me.txtwaffegewicht.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtwaffegewicht.ForeColor = System.Drawing.Color.Navy
        Me.txtwaffegewicht.Location = New System.Drawing.Point(20, 146)
        Me.txtwaffegewicht.Name = "txtwaffegewicht"
        Me.txtwaffegewicht.Size = New System.Drawing.Size(50, 22)
        Me.txtwaffegewicht.TabIndex = 1304
        Me.txtwaffegewicht.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lwaffegewicht
        '
        Me.lwaffegewicht.AutoSize = True
        Me.lwaffegewicht.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lwaffegewicht.Location = New System.Drawing.Point(17, 127)
        Me.lwaffegewicht.Name = "lwaffegewicht"
        Me.lwaffegewicht.Size = New System.Drawing.Size(58, 16)
        Me.lwaffegewicht.TabIndex = 1314
        Me.lwaffegewicht.Text = "Gewicht"
        '
        'txtwaffelauflaenge
        '
        Me.txtwaffelauflaenge.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtwaffelauflaenge.ForeColor = System.Drawing.Color.Navy
        Me.txtwaffelauflaenge.Location = New System.Drawing.Point(117, 146)
        Me.txtwaffelauflaenge.Name = "txtwaffelauflaenge"
        Me.txtwaffelauflaenge.Size = New System.Drawing.Size(50, 22)
        Me.txtwaffelauflaenge.TabIndex = 1305
        Me.txtwaffelauflaenge.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtwaffemodell
        '
        Me.txtwaffemodell.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtwaffemodell.ForeColor = System.Drawing.Color.Navy
        Me.txtwaffemodell.Location = New System.Drawing.Point(503, 32)
        Me.txtwaffemodell.Name = "txtwaffemodell"
        Me.txtwaffemodell.Size = New System.Drawing.Size(177, 22)
        Me.txtwaffemodell.TabIndex = 1298
        '
        'lwaffekategorie
        '
        Me.lwaffekategorie.AutoSize = True
        Me.lwaffekategorie.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lwaffekategorie.Location = New System.Drawing.Point(17, 13)
        Me.lwaffekategorie.Name = "lwaffekategorie"
        Me.lwaffekategorie.Size = New System.Drawing.Size(69, 16)
        Me.lwaffekategorie.TabIndex = 1294
        Me.lwaffekategorie.Text = "Kategorie"
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.pnlWaffeBilder)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel3.Location = New System.Drawing.Point(700, 125)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(364, 466)
        Me.Panel3.TabIndex = 2
        '
        'pnlWaffeBilder
        '
        Me.pnlWaffeBilder.AutoScroll = True
        Me.pnlWaffeBilder.BackColor = System.Drawing.Color.WhiteSmoke
        Me.pnlWaffeBilder.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlWaffeBilder.Location = New System.Drawing.Point(0, 0)
        Me.pnlWaffeBilder.Name = "pnlWaffeBilder"
        Me.pnlWaffeBilder.Size = New System.Drawing.Size(364, 466)
        Me.pnlWaffeBilder.TabIndex = 1313
        '
        'pddrucken
        '
        Me.pddrucken.DocumentName = "RELOADA"
        '
        'FWAFFE2
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CancelButton = Me.bcancel
        Me.ClientSize = New System.Drawing.Size(1064, 591)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel1)
        Me.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MinimumSize = New System.Drawing.Size(1080, 630)
        Me.Name = "FWAFFE2"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Waffenverwaltung"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel4.ResumeLayout(False)
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents Panel1 As Panel
    Friend WithEvents lheader As Label
    Friend WithEvents Panel2 As Panel
    Friend WithEvents Panel5 As Panel
    Friend WithEvents Panel6 As Panel
    Friend WithEvents lwaffeoptikhoehe2 As Label
    Friend WithEvents Label50 As Label
    Friend WithEvents txtwaffeoptikhoehe2 As TextBox
    Friend WithEvents txtwaffeoptikherstellernummer2 As TextBox
    Friend WithEvents lwaffeoptikherstellernummer2 As Label
    Friend WithEvents txtwaffeoptik2 As TextBox
    Friend WithEvents lwaffeoptik2 As Label
    Friend WithEvents cwaffeaktiv As CheckBox
    Friend WithEvents dtwaffeerworben As DateTimePicker
    Friend WithEvents lwaffeerworben As Label
    Friend WithEvents lwaffeoptikhoehe As Label
    Friend WithEvents Label48 As Label
    Friend WithEvents txtwaffeoptikhoehe As TextBox
    Friend WithEvents txtwaffeoptikherstellernummer As TextBox
    Friend WithEvents lwaffeoptikherstellernummer As Label
    Friend WithEvents lwaffekaliber3 As Label
    Friend WithEvents lwaffekaliber2 As Label
    Friend WithEvents cwaffekaliber3 As ComboBox
    Friend WithEvents lwaffeart As Label
    Friend WithEvents cwaffeart As ComboBox
    Friend WithEvents cwaffekaliber2 As ComboBox
    Friend WithEvents cwaffekaliber1 As ComboBox
    Friend WithEvents lwaffehersteller As Label
    Friend WithEvents cwaffekategorie As ComboBox
    Friend WithEvents lwaffedralllaenge As Label
    Friend WithEvents Label11 As Label
    Friend WithEvents txtwaffedralllaenge As TextBox
    Friend WithEvents lwaffelauflaenge As Label
    Friend WithEvents lwaffeguid As Label
    Friend WithEvents txtwaffeherstellernummer2 As TextBox
    Friend WithEvents lwaffeherstellernummer2 As Label
    Friend WithEvents txtwaffeherstellernummer1 As TextBox
    Friend WithEvents lwaffeherstellernummer1 As Label
    Friend WithEvents txtwaffeoptik As TextBox
    Friend WithEvents lwaffeoptik As Label
    Friend WithEvents lwaffekaliber1 As Label
    Friend WithEvents lwaffemodell As Label
    Friend WithEvents Label40 As Label
    Friend WithEvents txtwaffehersteller As TextBox
    Friend WithEvents Label42 As Label
    Friend WithEvents txtwaffegewicht As TextBox
    Friend WithEvents lwaffegewicht As Label
    Friend WithEvents txtwaffelauflaenge As TextBox
    Friend WithEvents txtwaffemodell As TextBox
    Friend WithEvents lwaffekategorie As Label
    Friend WithEvents Panel3 As Panel
    Friend WithEvents pnlWaffeBilder As Panel
    Friend WithEvents Panel4 As Panel
    Friend WithEvents bcancel As Button
    Friend WithEvents bok As Button
    Friend WithEvents txtwaffenotiz As TextBox
    Friend WithEvents lwaffenotiz As Label
    Friend WithEvents pddrucken As Printing.PrintDocument
    Friend WithEvents ToolStrip1 As ToolStrip
    Friend WithEvents tsdrucken As ToolStripButton
    Friend WithEvents ToolStripSeparator2 As ToolStripSeparator
End Class
