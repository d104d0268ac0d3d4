<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FREC1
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FREC1))
        Me.feingabe = New System.Windows.Forms.Panel()
        Me.lv0_ms = New System.Windows.Forms.Label()
        Me.lv0_fps = New System.Windows.Forms.Label()
        Me.lgewichtwaffe_kg = New System.Windows.Forms.Label()
        Me.lgewichtwaffe_lb = New System.Windows.Forms.Label()
        Me.lpulvermenge_g = New System.Windows.Forms.Label()
        Me.lpulvermenge_grs = New System.Windows.Forms.Label()
        Me.lgeschossgewicht_g = New System.Windows.Forms.Label()
        Me.lgeschossgewicht_grs = New System.Windows.Forms.Label()
        Me.txtgewichtwaffe_kg = New System.Windows.Forms.TextBox()
        Me.txtgewichtwaffe_lb = New System.Windows.Forms.TextBox()
        Me.txtv0_ms = New System.Windows.Forms.TextBox()
        Me.lgewichtwaffe = New System.Windows.Forms.Label()
        Me.txtv0_fps = New System.Windows.Forms.TextBox()
        Me.txtpulvermenge_g = New System.Windows.Forms.TextBox()
        Me.lv0 = New System.Windows.Forms.Label()
        Me.txtpulvermenge_grs = New System.Windows.Forms.TextBox()
        Me.txtgeschossgewicht_g = New System.Windows.Forms.TextBox()
        Me.lpulvermenge = New System.Windows.Forms.Label()
        Me.txtgeschossgewicht_grs = New System.Windows.Forms.TextBox()
        Me.lgeschossgewicht = New System.Windows.Forms.Label()
        Me.lerg_ft_lbs = New System.Windows.Forms.Label()
        Me.bschliessen = New System.Windows.Forms.Button()
        Me.ler_m_kg = New System.Windows.Forms.Label()
        Me.lheader = New System.Windows.Forms.Label()
        Me.lrueckstossenergie = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.lrueckstossenergie_ftlb = New System.Windows.Forms.Label()
        Me.lrueckstossenergie_J = New System.Windows.Forms.Label()
        Me.ler_m_j = New System.Windows.Forms.Label()
        Me.lruecklaufgeschwindigkeit_ms = New System.Windows.Forms.Label()
        Me.ler_ms = New System.Windows.Forms.Label()
        Me.lruecklaufgeschwindigkeit = New System.Windows.Forms.Label()
        Me.ler_fps = New System.Windows.Forms.Label()
        Me.lruecklaufgeschwindigkeit_fps = New System.Windows.Forms.Label()
        Me.lrueckstossimpuls = New System.Windows.Forms.Label()
        Me.ler_pr_ns = New System.Windows.Forms.Label()
        Me.ler_pr_lbs = New System.Windows.Forms.Label()
        Me.lrueckstossimpuls_ns = New System.Windows.Forms.Label()
        Me.lrueckstossimpuls_lbs = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.feingabe.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.SuspendLayout()
        '
        'feingabe
        '
        Me.feingabe.BackColor = System.Drawing.Color.WhiteSmoke
        Me.feingabe.Controls.Add(Me.lv0_ms)
        Me.feingabe.Controls.Add(Me.lv0_fps)
        Me.feingabe.Controls.Add(Me.lgewichtwaffe_kg)
        Me.feingabe.Controls.Add(Me.lgewichtwaffe_lb)
        Me.feingabe.Controls.Add(Me.lpulvermenge_g)
        Me.feingabe.Controls.Add(Me.lpulvermenge_grs)
        Me.feingabe.Controls.Add(Me.lgeschossgewicht_g)
        Me.feingabe.Controls.Add(Me.lgeschossgewicht_grs)
        Me.feingabe.Controls.Add(Me.txtgewichtwaffe_kg)
        Me.feingabe.Controls.Add(Me.txtgewichtwaffe_lb)
        Me.feingabe.Controls.Add(Me.txtv0_ms)
        Me.feingabe.Controls.Add(Me.lgewichtwaffe)
        Me.feingabe.Controls.Add(Me.txtv0_fps)
        Me.feingabe.Controls.Add(Me.txtpulvermenge_g)
        Me.feingabe.Controls.Add(Me.lv0)
        Me.feingabe.Controls.Add(Me.txtpulvermenge_grs)
        Me.feingabe.Controls.Add(Me.txtgeschossgewicht_g)
        Me.feingabe.Controls.Add(Me.lpulvermenge)
        Me.feingabe.Controls.Add(Me.txtgeschossgewicht_grs)
        Me.feingabe.Controls.Add(Me.lgeschossgewicht)
        Me.feingabe.Location = New System.Drawing.Point(21, 121)
        Me.feingabe.Name = "feingabe"
        Me.feingabe.Size = New System.Drawing.Size(457, 178)
        Me.feingabe.TabIndex = 0
        '
        'lv0_ms
        '
        Me.lv0_ms.AutoSize = True
        Me.lv0_ms.Location = New System.Drawing.Point(260, 95)
        Me.lv0_ms.Name = "lv0_ms"
        Me.lv0_ms.Size = New System.Drawing.Size(26, 16)
        Me.lv0_ms.TabIndex = 1163
        Me.lv0_ms.Text = "ms"
        '
        'lv0_fps
        '
        Me.lv0_fps.AutoSize = True
        Me.lv0_fps.Location = New System.Drawing.Point(396, 95)
        Me.lv0_fps.Name = "lv0_fps"
        Me.lv0_fps.Size = New System.Drawing.Size(27, 16)
        Me.lv0_fps.TabIndex = 1163
        Me.lv0_fps.Text = "fps"
        '
        'lgewichtwaffe_kg
        '
        Me.lgewichtwaffe_kg.AutoSize = True
        Me.lgewichtwaffe_kg.Location = New System.Drawing.Point(260, 130)
        Me.lgewichtwaffe_kg.Name = "lgewichtwaffe_kg"
        Me.lgewichtwaffe_kg.Size = New System.Drawing.Size(23, 16)
        Me.lgewichtwaffe_kg.TabIndex = 1162
        Me.lgewichtwaffe_kg.Text = "kg"
        '
        'lgewichtwaffe_lb
        '
        Me.lgewichtwaffe_lb.AutoSize = True
        Me.lgewichtwaffe_lb.Location = New System.Drawing.Point(396, 130)
        Me.lgewichtwaffe_lb.Name = "lgewichtwaffe_lb"
        Me.lgewichtwaffe_lb.Size = New System.Drawing.Size(19, 16)
        Me.lgewichtwaffe_lb.TabIndex = 1162
        Me.lgewichtwaffe_lb.Text = "lb"
        '
        'lpulvermenge_g
        '
        Me.lpulvermenge_g.AutoSize = True
        Me.lpulvermenge_g.Location = New System.Drawing.Point(260, 60)
        Me.lpulvermenge_g.Name = "lpulvermenge_g"
        Me.lpulvermenge_g.Size = New System.Drawing.Size(54, 16)
        Me.lpulvermenge_g.TabIndex = 1161
        Me.lpulvermenge_g.Text = "Gramm"
        '
        'lpulvermenge_grs
        '
        Me.lpulvermenge_grs.AutoSize = True
        Me.lpulvermenge_grs.Location = New System.Drawing.Point(396, 60)
        Me.lpulvermenge_grs.Name = "lpulvermenge_grs"
        Me.lpulvermenge_grs.Size = New System.Drawing.Size(43, 16)
        Me.lpulvermenge_grs.TabIndex = 1161
        Me.lpulvermenge_grs.Text = "Grain"
        '
        'lgeschossgewicht_g
        '
        Me.lgeschossgewicht_g.AutoSize = True
        Me.lgeschossgewicht_g.Location = New System.Drawing.Point(260, 25)
        Me.lgeschossgewicht_g.Name = "lgeschossgewicht_g"
        Me.lgeschossgewicht_g.Size = New System.Drawing.Size(54, 16)
        Me.lgeschossgewicht_g.TabIndex = 1160
        Me.lgeschossgewicht_g.Text = "Gramm"
        '
        'lgeschossgewicht_grs
        '
        Me.lgeschossgewicht_grs.AutoSize = True
        Me.lgeschossgewicht_grs.Location = New System.Drawing.Point(396, 25)
        Me.lgeschossgewicht_grs.Name = "lgeschossgewicht_grs"
        Me.lgeschossgewicht_grs.Size = New System.Drawing.Size(43, 16)
        Me.lgeschossgewicht_grs.TabIndex = 1160
        Me.lgeschossgewicht_grs.Text = "Grain"
        '
        'txtgewichtwaffe_kg
        '
        Me.txtgewichtwaffe_kg.ForeColor = System.Drawing.Color.Navy
        Me.txtgewichtwaffe_kg.Location = New System.Drawing.Point(204, 127)
        Me.txtgewichtwaffe_kg.Name = "txtgewichtwaffe_kg"
        Me.txtgewichtwaffe_kg.Size = New System.Drawing.Size(50, 23)
        Me.txtgewichtwaffe_kg.TabIndex = 1158
        Me.txtgewichtwaffe_kg.Text = "7"
        Me.txtgewichtwaffe_kg.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtgewichtwaffe_lb
        '
        Me.txtgewichtwaffe_lb.ForeColor = System.Drawing.Color.Navy
        Me.txtgewichtwaffe_lb.Location = New System.Drawing.Point(340, 127)
        Me.txtgewichtwaffe_lb.Name = "txtgewichtwaffe_lb"
        Me.txtgewichtwaffe_lb.Size = New System.Drawing.Size(50, 23)
        Me.txtgewichtwaffe_lb.TabIndex = 1158
        Me.txtgewichtwaffe_lb.Text = "7"
        Me.txtgewichtwaffe_lb.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtv0_ms
        '
        Me.txtv0_ms.ForeColor = System.Drawing.Color.Navy
        Me.txtv0_ms.Location = New System.Drawing.Point(204, 92)
        Me.txtv0_ms.Name = "txtv0_ms"
        Me.txtv0_ms.Size = New System.Drawing.Size(50, 23)
        Me.txtv0_ms.TabIndex = 1156
        Me.txtv0_ms.Text = "1275"
        Me.txtv0_ms.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lgewichtwaffe
        '
        Me.lgewichtwaffe.AutoSize = True
        Me.lgewichtwaffe.Location = New System.Drawing.Point(20, 130)
        Me.lgewichtwaffe.Name = "lgewichtwaffe"
        Me.lgewichtwaffe.Size = New System.Drawing.Size(98, 16)
        Me.lgewichtwaffe.TabIndex = 1159
        Me.lgewichtwaffe.Text = "Gewicht Waffe"
        '
        'txtv0_fps
        '
        Me.txtv0_fps.ForeColor = System.Drawing.Color.Navy
        Me.txtv0_fps.Location = New System.Drawing.Point(340, 92)
        Me.txtv0_fps.Name = "txtv0_fps"
        Me.txtv0_fps.Size = New System.Drawing.Size(50, 23)
        Me.txtv0_fps.TabIndex = 1156
        Me.txtv0_fps.Text = "1275"
        Me.txtv0_fps.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtpulvermenge_g
        '
        Me.txtpulvermenge_g.ForeColor = System.Drawing.Color.Navy
        Me.txtpulvermenge_g.Location = New System.Drawing.Point(204, 57)
        Me.txtpulvermenge_g.Name = "txtpulvermenge_g"
        Me.txtpulvermenge_g.Size = New System.Drawing.Size(50, 23)
        Me.txtpulvermenge_g.TabIndex = 1154
        Me.txtpulvermenge_g.Text = "33,4"
        Me.txtpulvermenge_g.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lv0
        '
        Me.lv0.AutoSize = True
        Me.lv0.Location = New System.Drawing.Point(20, 95)
        Me.lv0.Name = "lv0"
        Me.lv0.Size = New System.Drawing.Size(25, 16)
        Me.lv0.TabIndex = 1157
        Me.lv0.Text = "V0"
        '
        'txtpulvermenge_grs
        '
        Me.txtpulvermenge_grs.ForeColor = System.Drawing.Color.Navy
        Me.txtpulvermenge_grs.Location = New System.Drawing.Point(340, 57)
        Me.txtpulvermenge_grs.Name = "txtpulvermenge_grs"
        Me.txtpulvermenge_grs.Size = New System.Drawing.Size(50, 23)
        Me.txtpulvermenge_grs.TabIndex = 1154
        Me.txtpulvermenge_grs.Text = "33,4"
        Me.txtpulvermenge_grs.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtgeschossgewicht_g
        '
        Me.txtgeschossgewicht_g.ForeColor = System.Drawing.Color.Navy
        Me.txtgeschossgewicht_g.Location = New System.Drawing.Point(204, 22)
        Me.txtgeschossgewicht_g.Name = "txtgeschossgewicht_g"
        Me.txtgeschossgewicht_g.Size = New System.Drawing.Size(50, 23)
        Me.txtgeschossgewicht_g.TabIndex = 1152
        Me.txtgeschossgewicht_g.Text = "590"
        Me.txtgeschossgewicht_g.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lpulvermenge
        '
        Me.lpulvermenge.AutoSize = True
        Me.lpulvermenge.Location = New System.Drawing.Point(20, 60)
        Me.lpulvermenge.Name = "lpulvermenge"
        Me.lpulvermenge.Size = New System.Drawing.Size(91, 16)
        Me.lpulvermenge.TabIndex = 1155
        Me.lpulvermenge.Text = "Pulvermenge"
        '
        'txtgeschossgewicht_grs
        '
        Me.txtgeschossgewicht_grs.ForeColor = System.Drawing.Color.Navy
        Me.txtgeschossgewicht_grs.Location = New System.Drawing.Point(340, 22)
        Me.txtgeschossgewicht_grs.Name = "txtgeschossgewicht_grs"
        Me.txtgeschossgewicht_grs.Size = New System.Drawing.Size(50, 23)
        Me.txtgeschossgewicht_grs.TabIndex = 1152
        Me.txtgeschossgewicht_grs.Text = "590"
        Me.txtgeschossgewicht_grs.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lgeschossgewicht
        '
        Me.lgeschossgewicht.AutoSize = True
        Me.lgeschossgewicht.Location = New System.Drawing.Point(20, 25)
        Me.lgeschossgewicht.Name = "lgeschossgewicht"
        Me.lgeschossgewicht.Size = New System.Drawing.Size(118, 16)
        Me.lgeschossgewicht.TabIndex = 1153
        Me.lgeschossgewicht.Text = "Geschossgewicht"
        '
        'lerg_ft_lbs
        '
        Me.lerg_ft_lbs.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lerg_ft_lbs.Location = New System.Drawing.Point(358, 380)
        Me.lerg_ft_lbs.Name = "lerg_ft_lbs"
        Me.lerg_ft_lbs.Size = New System.Drawing.Size(53, 18)
        Me.lerg_ft_lbs.TabIndex = 1154
        Me.lerg_ft_lbs.Text = "lerg_ft_lbs"
        Me.lerg_ft_lbs.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'bschliessen
        '
        Me.bschliessen.BackColor = System.Drawing.Color.WhiteSmoke
        Me.bschliessen.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.bschliessen.Image = My.Resources.Resources.close
        Me.bschliessen.Location = New System.Drawing.Point(88, 9)
        Me.bschliessen.Name = "bschliessen"
        Me.bschliessen.Size = New System.Drawing.Size(90, 44)
        Me.bschliessen.TabIndex = 1155
        Me.bschliessen.TabStop = False
        Me.bschliessen.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.bschliessen.UseVisualStyleBackColor = False
        '
        'ler_m_kg
        '
        Me.ler_m_kg.Location = New System.Drawing.Point(472, 380)
        Me.ler_m_kg.Name = "ler_m_kg"
        Me.ler_m_kg.Size = New System.Drawing.Size(53, 18)
        Me.ler_m_kg.TabIndex = 1154
        Me.ler_m_kg.Text = "ler_m_kg"
        Me.ler_m_kg.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.ler_m_kg.Visible = False
        '
        'lheader
        '
        Me.lheader.AutoSize = True
        Me.lheader.BackColor = System.Drawing.Color.Transparent
        Me.lheader.Font = New System.Drawing.Font("Arial", 14.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lheader.Location = New System.Drawing.Point(17, 9)
        Me.lheader.Name = "lheader"
        Me.lheader.Size = New System.Drawing.Size(155, 22)
        Me.lheader.TabIndex = 1156
        Me.lheader.Text = "Rückstoßrechner"
        '
        'lrueckstossenergie
        '
        Me.lrueckstossenergie.AutoSize = True
        Me.lrueckstossenergie.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lrueckstossenergie.Location = New System.Drawing.Point(41, 380)
        Me.lrueckstossenergie.Name = "lrueckstossenergie"
        Me.lrueckstossenergie.Size = New System.Drawing.Size(128, 16)
        Me.lrueckstossenergie.TabIndex = 1157
        Me.lrueckstossenergie.Text = "Rückstoßenergie"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(531, 380)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(38, 16)
        Me.Label2.TabIndex = 1163
        Me.Label2.Text = "m/kg"
        Me.Label2.Visible = False
        '
        'lrueckstossenergie_ftlb
        '
        Me.lrueckstossenergie_ftlb.AutoSize = True
        Me.lrueckstossenergie_ftlb.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lrueckstossenergie_ftlb.Location = New System.Drawing.Point(417, 380)
        Me.lrueckstossenergie_ftlb.Name = "lrueckstossenergie_ftlb"
        Me.lrueckstossenergie_ftlb.Size = New System.Drawing.Size(43, 16)
        Me.lrueckstossenergie_ftlb.TabIndex = 1164
        Me.lrueckstossenergie_ftlb.Text = "ft lbs"
        '
        'lrueckstossenergie_J
        '
        Me.lrueckstossenergie_J.AutoSize = True
        Me.lrueckstossenergie_J.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lrueckstossenergie_J.Location = New System.Drawing.Point(281, 380)
        Me.lrueckstossenergie_J.Name = "lrueckstossenergie_J"
        Me.lrueckstossenergie_J.Size = New System.Drawing.Size(16, 16)
        Me.lrueckstossenergie_J.TabIndex = 1166
        Me.lrueckstossenergie_J.Text = "J"
        '
        'ler_m_j
        '
        Me.ler_m_j.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ler_m_j.Location = New System.Drawing.Point(222, 380)
        Me.ler_m_j.Name = "ler_m_j"
        Me.ler_m_j.Size = New System.Drawing.Size(53, 18)
        Me.ler_m_j.TabIndex = 1165
        Me.ler_m_j.Text = "ler_j"
        Me.ler_m_j.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lruecklaufgeschwindigkeit_ms
        '
        Me.lruecklaufgeschwindigkeit_ms.AutoSize = True
        Me.lruecklaufgeschwindigkeit_ms.Location = New System.Drawing.Point(281, 320)
        Me.lruecklaufgeschwindigkeit_ms.Name = "lruecklaufgeschwindigkeit_ms"
        Me.lruecklaufgeschwindigkeit_ms.Size = New System.Drawing.Size(26, 16)
        Me.lruecklaufgeschwindigkeit_ms.TabIndex = 1169
        Me.lruecklaufgeschwindigkeit_ms.Text = "ms"
        '
        'ler_ms
        '
        Me.ler_ms.Location = New System.Drawing.Point(222, 320)
        Me.ler_ms.Name = "ler_ms"
        Me.ler_ms.Size = New System.Drawing.Size(53, 18)
        Me.ler_ms.TabIndex = 1168
        Me.ler_ms.Text = "ler_ms"
        Me.ler_ms.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lruecklaufgeschwindigkeit
        '
        Me.lruecklaufgeschwindigkeit.AutoSize = True
        Me.lruecklaufgeschwindigkeit.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lruecklaufgeschwindigkeit.Location = New System.Drawing.Point(41, 320)
        Me.lruecklaufgeschwindigkeit.Name = "lruecklaufgeschwindigkeit"
        Me.lruecklaufgeschwindigkeit.Size = New System.Drawing.Size(162, 16)
        Me.lruecklaufgeschwindigkeit.TabIndex = 1167
        Me.lruecklaufgeschwindigkeit.Text = "Rücklaufgeschwindigkeit"
        '
        'ler_fps
        '
        Me.ler_fps.Location = New System.Drawing.Point(358, 320)
        Me.ler_fps.Name = "ler_fps"
        Me.ler_fps.Size = New System.Drawing.Size(53, 18)
        Me.ler_fps.TabIndex = 1168
        Me.ler_fps.Text = "ler_fps"
        Me.ler_fps.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lruecklaufgeschwindigkeit_fps
        '
        Me.lruecklaufgeschwindigkeit_fps.AutoSize = True
        Me.lruecklaufgeschwindigkeit_fps.Location = New System.Drawing.Point(417, 320)
        Me.lruecklaufgeschwindigkeit_fps.Name = "lruecklaufgeschwindigkeit_fps"
        Me.lruecklaufgeschwindigkeit_fps.Size = New System.Drawing.Size(27, 16)
        Me.lruecklaufgeschwindigkeit_fps.TabIndex = 1169
        Me.lruecklaufgeschwindigkeit_fps.Text = "fps"
        '
        'lrueckstossimpuls
        '
        Me.lrueckstossimpuls.AutoSize = True
        Me.lrueckstossimpuls.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lrueckstossimpuls.Location = New System.Drawing.Point(41, 350)
        Me.lrueckstossimpuls.Name = "lrueckstossimpuls"
        Me.lrueckstossimpuls.Size = New System.Drawing.Size(108, 16)
        Me.lrueckstossimpuls.TabIndex = 1167
        Me.lrueckstossimpuls.Text = "Rückstoßimpuls"
        '
        'ler_pr_ns
        '
        Me.ler_pr_ns.Location = New System.Drawing.Point(222, 348)
        Me.ler_pr_ns.Name = "ler_pr_ns"
        Me.ler_pr_ns.Size = New System.Drawing.Size(53, 18)
        Me.ler_pr_ns.TabIndex = 1168
        Me.ler_pr_ns.Text = "ler_pr_ns"
        Me.ler_pr_ns.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'ler_pr_lbs
        '
        Me.ler_pr_lbs.Location = New System.Drawing.Point(358, 348)
        Me.ler_pr_lbs.Name = "ler_pr_lbs"
        Me.ler_pr_lbs.Size = New System.Drawing.Size(53, 18)
        Me.ler_pr_lbs.TabIndex = 1168
        Me.ler_pr_lbs.Text = "ler_pr_lbs"
        Me.ler_pr_lbs.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lrueckstossimpuls_ns
        '
        Me.lrueckstossimpuls_ns.AutoSize = True
        Me.lrueckstossimpuls_ns.Location = New System.Drawing.Point(281, 348)
        Me.lrueckstossimpuls_ns.Name = "lrueckstossimpuls_ns"
        Me.lrueckstossimpuls_ns.Size = New System.Drawing.Size(24, 16)
        Me.lrueckstossimpuls_ns.TabIndex = 1169
        Me.lrueckstossimpuls_ns.Text = "Ns"
        '
        'lrueckstossimpuls_lbs
        '
        Me.lrueckstossimpuls_lbs.AutoSize = True
        Me.lrueckstossimpuls_lbs.Location = New System.Drawing.Point(417, 348)
        Me.lrueckstossimpuls_lbs.Name = "lrueckstossimpuls_lbs"
        Me.lrueckstossimpuls_lbs.Size = New System.Drawing.Size(26, 16)
        Me.lrueckstossimpuls_lbs.TabIndex = 1169
        Me.lrueckstossimpuls_lbs.Text = "lbs"
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Panel1.Controls.Add(Me.Panel4)
        Me.Panel1.Controls.Add(Me.lheader)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(631, 100)
        Me.Panel1.TabIndex = 1222
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.bschliessen)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Right
        Me.Panel4.Location = New System.Drawing.Point(431, 0)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(200, 100)
        Me.Panel4.TabIndex = 1225
        '
        'FREC1
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CancelButton = Me.bschliessen
        Me.ClientSize = New System.Drawing.Size(631, 430)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.lrueckstossimpuls_lbs)
        Me.Controls.Add(Me.lruecklaufgeschwindigkeit_fps)
        Me.Controls.Add(Me.lrueckstossimpuls_ns)
        Me.Controls.Add(Me.lruecklaufgeschwindigkeit_ms)
        Me.Controls.Add(Me.ler_pr_lbs)
        Me.Controls.Add(Me.ler_fps)
        Me.Controls.Add(Me.ler_pr_ns)
        Me.Controls.Add(Me.ler_ms)
        Me.Controls.Add(Me.lrueckstossimpuls)
        Me.Controls.Add(Me.lruecklaufgeschwindigkeit)
        Me.Controls.Add(Me.lrueckstossenergie_J)
        Me.Controls.Add(Me.ler_m_j)
        Me.Controls.Add(Me.lrueckstossenergie_ftlb)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.lrueckstossenergie)
        Me.Controls.Add(Me.ler_m_kg)
        Me.Controls.Add(Me.lerg_ft_lbs)
        Me.Controls.Add(Me.feingabe)
        Me.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "FREC1"
        Me.ShowInTaskbar = False
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "FREC1"
        Me.feingabe.ResumeLayout(False)
        Me.feingabe.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel4.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents feingabe As Panel
    Friend WithEvents txtgewichtwaffe_lb As TextBox
    Friend WithEvents lgewichtwaffe As Label
    Friend WithEvents txtv0_fps As TextBox
    Friend WithEvents lv0 As Label
    Friend WithEvents txtpulvermenge_grs As TextBox
    Friend WithEvents lpulvermenge As Label
    Friend WithEvents txtgeschossgewicht_grs As TextBox
    Friend WithEvents lgeschossgewicht As Label
    Friend WithEvents lerg_ft_lbs As Label
    Friend WithEvents bschliessen As Button
    Friend WithEvents ler_m_kg As Label
    Friend WithEvents lheader As Label
    Friend WithEvents lgeschossgewicht_grs As Label
    Friend WithEvents lv0_ms As Label
    Friend WithEvents lv0_fps As Label
    Friend WithEvents lgewichtwaffe_kg As Label
    Friend WithEvents lgewichtwaffe_lb As Label
    Friend WithEvents lpulvermenge_g As Label
    Friend WithEvents lpulvermenge_grs As Label
    Friend WithEvents lgeschossgewicht_g As Label
    Friend WithEvents txtgewichtwaffe_kg As TextBox
    Friend WithEvents txtv0_ms As TextBox
    Friend WithEvents txtpulvermenge_g As TextBox
    Friend WithEvents txtgeschossgewicht_g As TextBox
    Friend WithEvents lrueckstossenergie As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents lrueckstossenergie_ftlb As Label
    Friend WithEvents lrueckstossenergie_J As Label
    Friend WithEvents ler_m_j As Label
    Friend WithEvents lruecklaufgeschwindigkeit_ms As Label
    Friend WithEvents ler_ms As Label
    Friend WithEvents lruecklaufgeschwindigkeit As Label
    Friend WithEvents ler_fps As Label
    Friend WithEvents lruecklaufgeschwindigkeit_fps As Label
    Friend WithEvents lrueckstossimpuls As Label
    Friend WithEvents ler_pr_ns As Label
    Friend WithEvents ler_pr_lbs As Label
    Friend WithEvents lrueckstossimpuls_ns As Label
    Friend WithEvents lrueckstossimpuls_lbs As Label
    Friend WithEvents Panel1 As Panel
    Friend WithEvents Panel4 As Panel
End Class
