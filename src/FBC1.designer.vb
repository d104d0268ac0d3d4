<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FBC1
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FBC1))
        Me.pnlbc = New System.Windows.Forms.Panel()
        Me.lbcg7 = New System.Windows.Forms.Label()
        Me.gbatmobc = New System.Windows.Forms.GroupBox()
        Me.rbatmoKeinebc = New System.Windows.Forms.RadioButton()
        Me.rbatmoFreibc = New System.Windows.Forms.RadioButton()
        Me.rbatmoMetrobc = New System.Windows.Forms.RadioButton()
        Me.pnlmetrobc = New System.Windows.Forms.Panel()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.txtseehoehebc = New System.Windows.Forms.TextBox()
        Me.lseehoehebc = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.txtluftdruckbc = New System.Windows.Forms.TextBox()
        Me.txttempbc = New System.Windows.Forms.TextBox()
        Me.lluftdruckbc = New System.Windows.Forms.Label()
        Me.ltempbc = New System.Windows.Forms.Label()
        Me.rbatmoICAObc = New System.Windows.Forms.RadioButton()
        Me.lenergie_bc_x = New System.Windows.Forms.Label()
        Me.lenergie_bc_0 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.lbc = New System.Windows.Forms.Label()
        Me.lentfernung = New System.Windows.Forms.Label()
        Me.txtdist = New System.Windows.Forms.TextBox()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.txtvx = New System.Windows.Forms.TextBox()
        Me.lvx = New System.Windows.Forms.Label()
        Me.txtv10 = New System.Windows.Forms.TextBox()
        Me.lv10 = New System.Windows.Forms.Label()
        Me.txtv5 = New System.Windows.Forms.TextBox()
        Me.lv5 = New System.Windows.Forms.Label()
        Me.txtv0 = New System.Windows.Forms.TextBox()
        Me.lv0 = New System.Windows.Forms.Label()
        Me.Panel8 = New System.Windows.Forms.Panel()
        Me.pnlv10 = New System.Windows.Forms.Panel()
        Me.pnlv5 = New System.Windows.Forms.Panel()
        Me.pnlv0 = New System.Windows.Forms.Panel()
        Me.pbbckurve = New System.Windows.Forms.PictureBox()
        Me.pblauf = New System.Windows.Forms.PictureBox()
        Me.lheader = New System.Windows.Forms.Label()
        Me.bcancel = New System.Windows.Forms.Button()
        Me.bok = New System.Windows.Forms.Button()
        Me.cv10_vorhanden = New System.Windows.Forms.CheckBox()
        Me.lv10_vorhanden = New System.Windows.Forms.Label()
        Me.cv0_vorhanden = New System.Windows.Forms.CheckBox()
        Me.pnlbc.SuspendLayout()
        Me.gbatmobc.SuspendLayout()
        Me.pnlmetrobc.SuspendLayout()
        CType(Me.pbbckurve, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pblauf, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'pnlbc
        '
        Me.pnlbc.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.pnlbc.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlbc.Controls.Add(Me.lbcg7)
        Me.pnlbc.Controls.Add(Me.gbatmobc)
        Me.pnlbc.Controls.Add(Me.lenergie_bc_x)
        Me.pnlbc.Controls.Add(Me.lenergie_bc_0)
        Me.pnlbc.Controls.Add(Me.Label6)
        Me.pnlbc.Controls.Add(Me.lbc)
        Me.pnlbc.Controls.Add(Me.lentfernung)
        Me.pnlbc.Controls.Add(Me.txtdist)
        Me.pnlbc.Controls.Add(Me.Panel5)
        Me.pnlbc.Controls.Add(Me.txtvx)
        Me.pnlbc.Controls.Add(Me.lvx)
        Me.pnlbc.Controls.Add(Me.txtv10)
        Me.pnlbc.Controls.Add(Me.lv10)
        Me.pnlbc.Controls.Add(Me.txtv5)
        Me.pnlbc.Controls.Add(Me.lv5)
        Me.pnlbc.Controls.Add(Me.txtv0)
        Me.pnlbc.Controls.Add(Me.lv0)
        Me.pnlbc.Controls.Add(Me.Panel8)
        Me.pnlbc.Controls.Add(Me.pnlv10)
        Me.pnlbc.Controls.Add(Me.pnlv5)
        Me.pnlbc.Controls.Add(Me.pnlv0)
        Me.pnlbc.Controls.Add(Me.pbbckurve)
        Me.pnlbc.Controls.Add(Me.pblauf)
        Me.pnlbc.Location = New System.Drawing.Point(25, 154)
        Me.pnlbc.Name = "pnlbc"
        Me.pnlbc.Size = New System.Drawing.Size(778, 295)
        Me.pnlbc.TabIndex = 1
        '
        'lbcg7
        '
        Me.lbcg7.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbcg7.ForeColor = System.Drawing.Color.DimGray
        Me.lbcg7.Location = New System.Drawing.Point(124, 162)
        Me.lbcg7.Name = "lbcg7"
        Me.lbcg7.Size = New System.Drawing.Size(309, 22)
        Me.lbcg7.TabIndex = 28
        Me.lbcg7.Text = "lbcg7"
        Me.lbcg7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lbcg7.Visible = False
        '
        'gbatmobc
        '
        Me.gbatmobc.Controls.Add(Me.rbatmoKeinebc)
        Me.gbatmobc.Controls.Add(Me.rbatmoFreibc)
        Me.gbatmobc.Controls.Add(Me.rbatmoMetrobc)
        Me.gbatmobc.Controls.Add(Me.pnlmetrobc)
        Me.gbatmobc.Controls.Add(Me.rbatmoICAObc)
        Me.gbatmobc.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gbatmobc.Location = New System.Drawing.Point(520, 21)
        Me.gbatmobc.Name = "gbatmobc"
        Me.gbatmobc.Size = New System.Drawing.Size(241, 254)
        Me.gbatmobc.TabIndex = 7
        Me.gbatmobc.TabStop = False
        Me.gbatmobc.Text = "Atmosphäre"
        '
        'rbatmoKeinebc
        '
        Me.rbatmoKeinebc.AutoSize = True
        Me.rbatmoKeinebc.Checked = True
        Me.rbatmoKeinebc.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbatmoKeinebc.ForeColor = System.Drawing.SystemColors.ControlText
        Me.rbatmoKeinebc.Location = New System.Drawing.Point(13, 115)
        Me.rbatmoKeinebc.Name = "rbatmoKeinebc"
        Me.rbatmoKeinebc.Size = New System.Drawing.Size(176, 20)
        Me.rbatmoKeinebc.TabIndex = 11
        Me.rbatmoKeinebc.TabStop = True
        Me.rbatmoKeinebc.Text = "Keine Daten vorhanden"
        Me.rbatmoKeinebc.UseVisualStyleBackColor = True
        '
        'rbatmoFreibc
        '
        Me.rbatmoFreibc.AutoSize = True
        Me.rbatmoFreibc.Checked = True
        Me.rbatmoFreibc.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbatmoFreibc.Location = New System.Drawing.Point(13, 85)
        Me.rbatmoFreibc.Name = "rbatmoFreibc"
        Me.rbatmoFreibc.Size = New System.Drawing.Size(115, 20)
        Me.rbatmoFreibc.TabIndex = 10
        Me.rbatmoFreibc.TabStop = True
        Me.rbatmoFreibc.Text = "Freie Eingabe"
        Me.rbatmoFreibc.UseVisualStyleBackColor = True
        '
        'rbatmoMetrobc
        '
        Me.rbatmoMetrobc.AutoSize = True
        Me.rbatmoMetrobc.Checked = True
        Me.rbatmoMetrobc.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbatmoMetrobc.Location = New System.Drawing.Point(12, 55)
        Me.rbatmoMetrobc.Name = "rbatmoMetrobc"
        Me.rbatmoMetrobc.Size = New System.Drawing.Size(124, 20)
        Me.rbatmoMetrobc.TabIndex = 9
        Me.rbatmoMetrobc.TabStop = True
        Me.rbatmoMetrobc.Text = "Standard Metro"
        Me.rbatmoMetrobc.UseVisualStyleBackColor = True
        '
        'pnlmetrobc
        '
        Me.pnlmetrobc.Controls.Add(Me.Label7)
        Me.pnlmetrobc.Controls.Add(Me.txtseehoehebc)
        Me.pnlmetrobc.Controls.Add(Me.lseehoehebc)
        Me.pnlmetrobc.Controls.Add(Me.Label13)
        Me.pnlmetrobc.Controls.Add(Me.Label10)
        Me.pnlmetrobc.Controls.Add(Me.txtluftdruckbc)
        Me.pnlmetrobc.Controls.Add(Me.txttempbc)
        Me.pnlmetrobc.Controls.Add(Me.lluftdruckbc)
        Me.pnlmetrobc.Controls.Add(Me.ltempbc)
        Me.pnlmetrobc.Location = New System.Drawing.Point(3, 150)
        Me.pnlmetrobc.Name = "pnlmetrobc"
        Me.pnlmetrobc.Size = New System.Drawing.Size(221, 96)
        Me.pnlmetrobc.TabIndex = 12
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(170, 69)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(19, 16)
        Me.Label7.TabIndex = 11
        Me.Label7.Text = "m"
        '
        'txtseehoehebc
        '
        Me.txtseehoehebc.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtseehoehebc.ForeColor = System.Drawing.Color.Navy
        Me.txtseehoehebc.Location = New System.Drawing.Point(94, 66)
        Me.txtseehoehebc.Name = "txtseehoehebc"
        Me.txtseehoehebc.Size = New System.Drawing.Size(70, 23)
        Me.txtseehoehebc.TabIndex = 15
        Me.txtseehoehebc.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lseehoehebc
        '
        Me.lseehoehebc.AutoSize = True
        Me.lseehoehebc.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lseehoehebc.Location = New System.Drawing.Point(6, 69)
        Me.lseehoehebc.Name = "lseehoehebc"
        Me.lseehoehebc.Size = New System.Drawing.Size(65, 16)
        Me.lseehoehebc.TabIndex = 9
        Me.lseehoehebc.Text = "Seehöhe"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(170, 40)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(33, 16)
        Me.Label13.TabIndex = 8
        Me.Label13.Text = "hPa"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(170, 10)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(24, 16)
        Me.Label10.TabIndex = 8
        Me.Label10.Text = "°C"
        '
        'txtluftdruckbc
        '
        Me.txtluftdruckbc.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtluftdruckbc.ForeColor = System.Drawing.Color.Navy
        Me.txtluftdruckbc.Location = New System.Drawing.Point(94, 37)
        Me.txtluftdruckbc.Name = "txtluftdruckbc"
        Me.txtluftdruckbc.Size = New System.Drawing.Size(70, 23)
        Me.txtluftdruckbc.TabIndex = 14
        Me.txtluftdruckbc.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txttempbc
        '
        Me.txttempbc.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txttempbc.ForeColor = System.Drawing.Color.Navy
        Me.txttempbc.Location = New System.Drawing.Point(94, 7)
        Me.txttempbc.Name = "txttempbc"
        Me.txttempbc.Size = New System.Drawing.Size(70, 23)
        Me.txttempbc.TabIndex = 13
        Me.txttempbc.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lluftdruckbc
        '
        Me.lluftdruckbc.AutoSize = True
        Me.lluftdruckbc.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lluftdruckbc.Location = New System.Drawing.Point(6, 40)
        Me.lluftdruckbc.Name = "lluftdruckbc"
        Me.lluftdruckbc.Size = New System.Drawing.Size(67, 16)
        Me.lluftdruckbc.TabIndex = 6
        Me.lluftdruckbc.Text = "Luftdruck"
        '
        'ltempbc
        '
        Me.ltempbc.AutoSize = True
        Me.ltempbc.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ltempbc.Location = New System.Drawing.Point(6, 10)
        Me.ltempbc.Name = "ltempbc"
        Me.ltempbc.Size = New System.Drawing.Size(80, 16)
        Me.ltempbc.TabIndex = 6
        Me.ltempbc.Text = "Temperatur"
        '
        'rbatmoICAObc
        '
        Me.rbatmoICAObc.AutoSize = True
        Me.rbatmoICAObc.Checked = True
        Me.rbatmoICAObc.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbatmoICAObc.Location = New System.Drawing.Point(12, 25)
        Me.rbatmoICAObc.Name = "rbatmoICAObc"
        Me.rbatmoICAObc.Size = New System.Drawing.Size(127, 20)
        Me.rbatmoICAObc.TabIndex = 8
        Me.rbatmoICAObc.TabStop = True
        Me.rbatmoICAObc.Text = "Standard ICAO"
        Me.rbatmoICAObc.UseVisualStyleBackColor = True
        '
        'lenergie_bc_x
        '
        Me.lenergie_bc_x.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lenergie_bc_x.Location = New System.Drawing.Point(398, 229)
        Me.lenergie_bc_x.Name = "lenergie_bc_x"
        Me.lenergie_bc_x.Size = New System.Drawing.Size(80, 46)
        Me.lenergie_bc_x.TabIndex = 25
        Me.lenergie_bc_x.Text = "E100" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "9999 J"
        Me.lenergie_bc_x.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lenergie_bc_0
        '
        Me.lenergie_bc_0.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lenergie_bc_0.Location = New System.Drawing.Point(76, 229)
        Me.lenergie_bc_0.Name = "lenergie_bc_0"
        Me.lenergie_bc_0.Size = New System.Drawing.Size(84, 46)
        Me.lenergie_bc_0.TabIndex = 24
        Me.lenergie_bc_0.Text = "E0" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "9999 J"
        Me.lenergie_bc_0.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(472, 41)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(30, 16)
        Me.Label6.TabIndex = 23
        Me.Label6.Text = "m/s"
        '
        'lbc
        '
        Me.lbc.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbc.ForeColor = System.Drawing.Color.ForestGreen
        Me.lbc.Location = New System.Drawing.Point(124, 138)
        Me.lbc.Name = "lbc"
        Me.lbc.Size = New System.Drawing.Size(309, 26)
        Me.lbc.TabIndex = 18
        Me.lbc.Text = "lbc"
        Me.lbc.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lentfernung
        '
        Me.lentfernung.AutoSize = True
        Me.lentfernung.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lentfernung.Location = New System.Drawing.Point(242, 232)
        Me.lentfernung.Name = "lentfernung"
        Me.lentfernung.Size = New System.Drawing.Size(108, 16)
        Me.lentfernung.TabIndex = 17
        Me.lentfernung.Text = "Entfernung in m"
        '
        'txtdist
        '
        Me.txtdist.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtdist.ForeColor = System.Drawing.Color.Navy
        Me.txtdist.Location = New System.Drawing.Point(262, 207)
        Me.txtdist.Name = "txtdist"
        Me.txtdist.Size = New System.Drawing.Size(43, 23)
        Me.txtdist.TabIndex = 6
        Me.txtdist.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Panel5
        '
        Me.Panel5.BackColor = System.Drawing.Color.DimGray
        Me.Panel5.Location = New System.Drawing.Point(121, 217)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(320, 2)
        Me.Panel5.TabIndex = 12
        '
        'txtvx
        '
        Me.txtvx.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtvx.ForeColor = System.Drawing.Color.Navy
        Me.txtvx.Location = New System.Drawing.Point(413, 38)
        Me.txtvx.Name = "txtvx"
        Me.txtvx.Size = New System.Drawing.Size(53, 23)
        Me.txtvx.TabIndex = 5
        Me.txtvx.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lvx
        '
        Me.lvx.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lvx.Location = New System.Drawing.Point(413, 14)
        Me.lvx.Name = "lvx"
        Me.lvx.Size = New System.Drawing.Size(53, 21)
        Me.lvx.TabIndex = 9
        Me.lvx.Text = "Vx"
        Me.lvx.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'txtv10
        '
        Me.txtv10.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtv10.ForeColor = System.Drawing.Color.Navy
        Me.txtv10.Location = New System.Drawing.Point(214, 38)
        Me.txtv10.Name = "txtv10"
        Me.txtv10.Size = New System.Drawing.Size(53, 23)
        Me.txtv10.TabIndex = 4
        Me.txtv10.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lv10
        '
        Me.lv10.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lv10.Location = New System.Drawing.Point(211, 14)
        Me.lv10.Name = "lv10"
        Me.lv10.Size = New System.Drawing.Size(53, 21)
        Me.lv10.TabIndex = 7
        Me.lv10.Text = "V10"
        Me.lv10.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'txtv5
        '
        Me.txtv5.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtv5.ForeColor = System.Drawing.Color.Navy
        Me.txtv5.Location = New System.Drawing.Point(155, 38)
        Me.txtv5.Name = "txtv5"
        Me.txtv5.Size = New System.Drawing.Size(53, 23)
        Me.txtv5.TabIndex = 3
        Me.txtv5.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lv5
        '
        Me.lv5.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lv5.Location = New System.Drawing.Point(155, 14)
        Me.lv5.Name = "lv5"
        Me.lv5.Size = New System.Drawing.Size(53, 21)
        Me.lv5.TabIndex = 5
        Me.lv5.Text = "V5"
        Me.lv5.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'txtv0
        '
        Me.txtv0.Enabled = False
        Me.txtv0.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtv0.ForeColor = System.Drawing.Color.Navy
        Me.txtv0.Location = New System.Drawing.Point(96, 38)
        Me.txtv0.Name = "txtv0"
        Me.txtv0.Size = New System.Drawing.Size(53, 23)
        Me.txtv0.TabIndex = 2
        Me.txtv0.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lv0
        '
        Me.lv0.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lv0.Location = New System.Drawing.Point(93, 14)
        Me.lv0.Name = "lv0"
        Me.lv0.Size = New System.Drawing.Size(53, 21)
        Me.lv0.TabIndex = 3
        Me.lv0.Text = "V0"
        Me.lv0.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'Panel8
        '
        Me.Panel8.BackColor = System.Drawing.Color.DimGray
        Me.Panel8.Location = New System.Drawing.Point(439, 60)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Size = New System.Drawing.Size(2, 165)
        Me.Panel8.TabIndex = 14
        '
        'pnlv10
        '
        Me.pnlv10.BackColor = System.Drawing.Color.DimGray
        Me.pnlv10.Location = New System.Drawing.Point(240, 60)
        Me.pnlv10.Name = "pnlv10"
        Me.pnlv10.Size = New System.Drawing.Size(2, 53)
        Me.pnlv10.TabIndex = 15
        '
        'pnlv5
        '
        Me.pnlv5.BackColor = System.Drawing.Color.DimGray
        Me.pnlv5.Location = New System.Drawing.Point(180, 60)
        Me.pnlv5.Name = "pnlv5"
        Me.pnlv5.Size = New System.Drawing.Size(2, 53)
        Me.pnlv5.TabIndex = 14
        '
        'pnlv0
        '
        Me.pnlv0.BackColor = System.Drawing.Color.DimGray
        Me.pnlv0.Location = New System.Drawing.Point(121, 60)
        Me.pnlv0.Name = "pnlv0"
        Me.pnlv0.Size = New System.Drawing.Size(2, 165)
        Me.pnlv0.TabIndex = 13
        '
        'pbbckurve
        '
        Me.pbbckurve.BackColor = System.Drawing.Color.Transparent
        Me.pbbckurve.Location = New System.Drawing.Point(121, 99)
        Me.pbbckurve.Name = "pbbckurve"
        Me.pbbckurve.Size = New System.Drawing.Size(345, 37)
        Me.pbbckurve.TabIndex = 27
        Me.pbbckurve.TabStop = False
        '
        'pblauf
        '
        Me.pblauf.BackColor = System.Drawing.Color.Transparent
        Me.pblauf.Image = CType(resources.GetObject("pblauf.Image"), System.Drawing.Image)
        Me.pblauf.Location = New System.Drawing.Point(5, 82)
        Me.pblauf.Name = "pblauf"
        Me.pblauf.Size = New System.Drawing.Size(115, 40)
        Me.pblauf.TabIndex = 26
        Me.pblauf.TabStop = False
        '
        'lheader
        '
        Me.lheader.AutoSize = True
        Me.lheader.BackColor = System.Drawing.Color.Transparent
        Me.lheader.Font = New System.Drawing.Font("Arial", 14.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lheader.Location = New System.Drawing.Point(21, 25)
        Me.lheader.Name = "lheader"
        Me.lheader.Size = New System.Drawing.Size(511, 22)
        Me.lheader.TabIndex = 24
        Me.lheader.Text = "Ballistischen Koeffizienten mittels Geschwindigkeit ermitteln"
        '
        'bcancel
        '
        Me.bcancel.BackColor = System.Drawing.Color.WhiteSmoke
        Me.bcancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.bcancel.Image = My.Resources.Resources.dialog_cancel_3_32
        Me.bcancel.Location = New System.Drawing.Point(713, 69)
        Me.bcancel.Name = "bcancel"
        Me.bcancel.Size = New System.Drawing.Size(90, 44)
        Me.bcancel.TabIndex = 1147
        Me.bcancel.TabStop = False
        Me.bcancel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.bcancel.UseVisualStyleBackColor = False
        '
        'bok
        '
        Me.bok.BackColor = System.Drawing.Color.WhiteSmoke
        Me.bok.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.bok.Image = My.Resources.Resources.dialog_accept_32
        Me.bok.Location = New System.Drawing.Point(713, 25)
        Me.bok.Name = "bok"
        Me.bok.Size = New System.Drawing.Size(90, 44)
        Me.bok.TabIndex = 1146
        Me.bok.TabStop = False
        Me.bok.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.bok.UseVisualStyleBackColor = False
        '
        'cv10_vorhanden
        '
        Me.cv10_vorhanden.AutoSize = True
        Me.cv10_vorhanden.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cv10_vorhanden.Location = New System.Drawing.Point(25, 119)
        Me.cv10_vorhanden.Name = "cv10_vorhanden"
        Me.cv10_vorhanden.Size = New System.Drawing.Size(124, 20)
        Me.cv10_vorhanden.TabIndex = 1148
        Me.cv10_vorhanden.TabStop = False
        Me.cv10_vorhanden.Text = "V10 vorhanden"
        Me.cv10_vorhanden.UseVisualStyleBackColor = True
        '
        'lv10_vorhanden
        '
        Me.lv10_vorhanden.AutoSize = True
        Me.lv10_vorhanden.ForeColor = System.Drawing.Color.Gray
        Me.lv10_vorhanden.Location = New System.Drawing.Point(155, 120)
        Me.lv10_vorhanden.Name = "lv10_vorhanden"
        Me.lv10_vorhanden.Size = New System.Drawing.Size(37, 16)
        Me.lv10_vorhanden.TabIndex = 1149
        Me.lv10_vorhanden.Text = "V0 ="
        '
        'cv0_vorhanden
        '
        Me.cv0_vorhanden.AutoSize = True
        Me.cv0_vorhanden.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cv0_vorhanden.Location = New System.Drawing.Point(25, 93)
        Me.cv0_vorhanden.Name = "cv0_vorhanden"
        Me.cv0_vorhanden.Size = New System.Drawing.Size(116, 20)
        Me.cv0_vorhanden.TabIndex = 1150
        Me.cv0_vorhanden.TabStop = False
        Me.cv0_vorhanden.Text = "V0 vorhanden"
        Me.cv0_vorhanden.UseVisualStyleBackColor = True
        '
        'FBC1
        '
        Me.AcceptButton = Me.bok
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CancelButton = Me.bcancel
        Me.ClientSize = New System.Drawing.Size(832, 476)
        Me.Controls.Add(Me.cv0_vorhanden)
        Me.Controls.Add(Me.lv10_vorhanden)
        Me.Controls.Add(Me.cv10_vorhanden)
        Me.Controls.Add(Me.bcancel)
        Me.Controls.Add(Me.bok)
        Me.Controls.Add(Me.pnlbc)
        Me.Controls.Add(Me.lheader)
        Me.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "FBC1"
        Me.ShowInTaskbar = False
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Ballistischer Koeffizient (BC)"
        Me.pnlbc.ResumeLayout(False)
        Me.pnlbc.PerformLayout()
        Me.gbatmobc.ResumeLayout(False)
        Me.gbatmobc.PerformLayout()
        Me.pnlmetrobc.ResumeLayout(False)
        Me.pnlmetrobc.PerformLayout()
        CType(Me.pbbckurve, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pblauf, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents pnlbc As Panel
    Friend WithEvents gbatmobc As GroupBox
    Friend WithEvents rbatmoKeinebc As RadioButton
    Friend WithEvents rbatmoFreibc As RadioButton
    Friend WithEvents rbatmoMetrobc As RadioButton
    Friend WithEvents pnlmetrobc As Panel
    Friend WithEvents Label13 As Label
    Friend WithEvents Label10 As Label
    Friend WithEvents txtluftdruckbc As TextBox
    Friend WithEvents txttempbc As TextBox
    Friend WithEvents lluftdruckbc As Label
    Friend WithEvents ltempbc As Label
    Friend WithEvents rbatmoICAObc As RadioButton
    Friend WithEvents lenergie_bc_x As Label
    Friend WithEvents lenergie_bc_0 As Label
    Friend WithEvents Label6 As Label
    Friend WithEvents lbc As Label
    Friend WithEvents lentfernung As Label
    Friend WithEvents txtdist As TextBox
    Friend WithEvents Panel5 As Panel
    Friend WithEvents txtvx As TextBox
    Friend WithEvents lvx As Label
    Friend WithEvents txtv10 As TextBox
    Friend WithEvents lv10 As Label
    Friend WithEvents txtv5 As TextBox
    Friend WithEvents lv5 As Label
    Friend WithEvents txtv0 As TextBox
    Friend WithEvents lv0 As Label
    Friend WithEvents Panel8 As Panel
    Friend WithEvents pnlv10 As Panel
    Friend WithEvents pnlv5 As Panel
    Friend WithEvents pnlv0 As Panel
    Friend WithEvents pbbckurve As PictureBox
    Friend WithEvents pblauf As PictureBox
    Friend WithEvents lheader As Label
    Friend WithEvents bcancel As Button
    Friend WithEvents bok As Button
    Friend WithEvents Label7 As Label
    Friend WithEvents txtseehoehebc As TextBox
    Friend WithEvents lseehoehebc As Label
    Friend WithEvents cv10_vorhanden As CheckBox
    Friend WithEvents lv10_vorhanden As Label
    Friend WithEvents lbcg7 As Label
    Friend WithEvents cv0_vorhanden As CheckBox
End Class
