<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FKOSTEN1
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FKOSTEN1))
        Me.pnlkosten = New System.Windows.Forms.Panel()
        Me.txtLadung = New System.Windows.Forms.TextBox()
        Me.lladungeh = New System.Windows.Forms.Label()
        Me.lladung = New System.Windows.Forms.Label()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.lhuelsen = New System.Windows.Forms.Label()
        Me.lzuender = New System.Windows.Forms.Label()
        Me.txthuelselebensdauer = New System.Windows.Forms.TextBox()
        Me.txthuelsenkosten = New System.Windows.Forms.TextBox()
        Me.txtzuenderkosten = New System.Windows.Forms.TextBox()
        Me.lgeschoss = New System.Windows.Forms.Label()
        Me.txtgeschosskosten = New System.Windows.Forms.TextBox()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.txthuelsenmenge = New System.Windows.Forms.TextBox()
        Me.txtzuendermenge = New System.Windows.Forms.TextBox()
        Me.txtgeschossmenge = New System.Windows.Forms.TextBox()
        Me.txtpulvermenge = New System.Windows.Forms.TextBox()
        Me.txtpulverkosten = New System.Windows.Forms.TextBox()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.lhuelselebensdauer = New System.Windows.Forms.Label()
        Me.lhuelsenmenge = New System.Windows.Forms.Label()
        Me.lzuendermenge = New System.Windows.Forms.Label()
        Me.lgeschossmengeeh = New System.Windows.Forms.Label()
        Me.lgeschosskosteneh = New System.Windows.Forms.Label()
        Me.lhuelsenkosteneh = New System.Windows.Forms.Label()
        Me.lzuenderkosteneh = New System.Windows.Forms.Label()
        Me.lpulverkosteneh = New System.Windows.Forms.Label()
        Me.lpulvermengeeh = New System.Windows.Forms.Label()
        Me.lpulver = New System.Windows.Forms.Label()
        Me.pnlErgebnis = New System.Windows.Forms.Panel()
        Me.Panel13 = New System.Windows.Forms.Panel()
        Me.Panel15 = New System.Windows.Forms.Panel()
        Me.Panel14 = New System.Windows.Forms.Panel()
        Me.Panel11 = New System.Windows.Forms.Panel()
        Me.Panel12 = New System.Windows.Forms.Panel()
        Me.Panel7 = New System.Windows.Forms.Panel()
        Me.Panel8 = New System.Windows.Forms.Panel()
        Me.lhuelsen2 = New System.Windows.Forms.Label()
        Me.lzuender2 = New System.Windows.Forms.Label()
        Me.lgeschoss2 = New System.Windows.Forms.Label()
        Me.Panel9 = New System.Windows.Forms.Panel()
        Me.Panel10 = New System.Windows.Forms.Panel()
        Me.lsumme100 = New System.Windows.Forms.Label()
        Me.lhuelsenkosten100 = New System.Windows.Forms.Label()
        Me.lzuenderkosten100 = New System.Windows.Forms.Label()
        Me.lpulverkosten100 = New System.Windows.Forms.Label()
        Me.lgeschosskosten100 = New System.Windows.Forms.Label()
        Me.lsumme50 = New System.Windows.Forms.Label()
        Me.lhuelsenkosten50 = New System.Windows.Forms.Label()
        Me.lzuenderkosten50 = New System.Windows.Forms.Label()
        Me.lpulverkosten50 = New System.Windows.Forms.Label()
        Me.lgeschosskosten50 = New System.Windows.Forms.Label()
        Me.lsumme20 = New System.Windows.Forms.Label()
        Me.lhuelsenkosten20 = New System.Windows.Forms.Label()
        Me.lzuenderkosten20 = New System.Windows.Forms.Label()
        Me.lpulverkosten20 = New System.Windows.Forms.Label()
        Me.lgeschosskosten20 = New System.Windows.Forms.Label()
        Me.lsumme10 = New System.Windows.Forms.Label()
        Me.lhuelsenkosten10 = New System.Windows.Forms.Label()
        Me.lzuenderkosten10 = New System.Windows.Forms.Label()
        Me.lpulverkosten10 = New System.Windows.Forms.Label()
        Me.lsumme1 = New System.Windows.Forms.Label()
        Me.lgeschosskosten10 = New System.Windows.Forms.Label()
        Me.lhuelsenkosten1 = New System.Windows.Forms.Label()
        Me.lzuenderkosten1 = New System.Windows.Forms.Label()
        Me.lpulverkosten1 = New System.Windows.Forms.Label()
        Me.lgeschosskosten1 = New System.Windows.Forms.Label()
        Me.lpulver2 = New System.Windows.Forms.Label()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.lheader = New System.Windows.Forms.Label()
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.tsdrucken = New System.Windows.Forms.ToolStripButton()
        Me.pddrucken = New System.Drawing.Printing.PrintDocument()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.bschliessen = New System.Windows.Forms.Button()
        Me.pnlkosten.SuspendLayout()
        Me.pnlErgebnis.SuspendLayout()
        Me.ToolStrip1.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.Panel6.SuspendLayout()
        Me.SuspendLayout()
        '
        'pnlkosten
        '
        Me.pnlkosten.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.pnlkosten.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlkosten.Controls.Add(Me.txtLadung)
        Me.pnlkosten.Controls.Add(Me.lladungeh)
        Me.pnlkosten.Controls.Add(Me.lladung)
        Me.pnlkosten.Controls.Add(Me.Panel5)
        Me.pnlkosten.Controls.Add(Me.Panel4)
        Me.pnlkosten.Controls.Add(Me.lhuelsen)
        Me.pnlkosten.Controls.Add(Me.lzuender)
        Me.pnlkosten.Controls.Add(Me.txthuelselebensdauer)
        Me.pnlkosten.Controls.Add(Me.txthuelsenkosten)
        Me.pnlkosten.Controls.Add(Me.txtzuenderkosten)
        Me.pnlkosten.Controls.Add(Me.lgeschoss)
        Me.pnlkosten.Controls.Add(Me.txtgeschosskosten)
        Me.pnlkosten.Controls.Add(Me.Panel3)
        Me.pnlkosten.Controls.Add(Me.txthuelsenmenge)
        Me.pnlkosten.Controls.Add(Me.txtzuendermenge)
        Me.pnlkosten.Controls.Add(Me.txtgeschossmenge)
        Me.pnlkosten.Controls.Add(Me.txtpulvermenge)
        Me.pnlkosten.Controls.Add(Me.txtpulverkosten)
        Me.pnlkosten.Controls.Add(Me.Panel2)
        Me.pnlkosten.Controls.Add(Me.lhuelselebensdauer)
        Me.pnlkosten.Controls.Add(Me.lhuelsenmenge)
        Me.pnlkosten.Controls.Add(Me.lzuendermenge)
        Me.pnlkosten.Controls.Add(Me.lgeschossmengeeh)
        Me.pnlkosten.Controls.Add(Me.lgeschosskosteneh)
        Me.pnlkosten.Controls.Add(Me.lhuelsenkosteneh)
        Me.pnlkosten.Controls.Add(Me.lzuenderkosteneh)
        Me.pnlkosten.Controls.Add(Me.lpulverkosteneh)
        Me.pnlkosten.Controls.Add(Me.lpulvermengeeh)
        Me.pnlkosten.Controls.Add(Me.lpulver)
        Me.pnlkosten.Location = New System.Drawing.Point(21, 174)
        Me.pnlkosten.Name = "pnlkosten"
        Me.pnlkosten.Size = New System.Drawing.Size(350, 360)
        Me.pnlkosten.TabIndex = 2
        '
        'txtLadung
        '
        Me.txtLadung.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLadung.ForeColor = System.Drawing.Color.Navy
        Me.txtLadung.Location = New System.Drawing.Point(220, 17)
        Me.txtLadung.Name = "txtLadung"
        Me.txtLadung.Size = New System.Drawing.Size(50, 23)
        Me.txtLadung.TabIndex = 1
        Me.txtLadung.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lladungeh
        '
        Me.lladungeh.AutoSize = True
        Me.lladungeh.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lladungeh.Location = New System.Drawing.Point(275, 20)
        Me.lladungeh.Name = "lladungeh"
        Me.lladungeh.Size = New System.Drawing.Size(43, 16)
        Me.lladungeh.TabIndex = 1151
        Me.lladungeh.Text = "Grain"
        '
        'lladung
        '
        Me.lladung.AutoSize = True
        Me.lladung.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lladung.Location = New System.Drawing.Point(25, 20)
        Me.lladung.Name = "lladung"
        Me.lladung.Size = New System.Drawing.Size(60, 16)
        Me.lladung.TabIndex = 1151
        Me.lladung.Text = "Ladung"
        '
        'Panel5
        '
        Me.Panel5.BackColor = System.Drawing.Color.White
        Me.Panel5.Location = New System.Drawing.Point(20, 235)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(310, 2)
        Me.Panel5.TabIndex = 1154
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.Color.White
        Me.Panel4.Location = New System.Drawing.Point(20, 175)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(310, 2)
        Me.Panel4.TabIndex = 1154
        '
        'lhuelsen
        '
        Me.lhuelsen.AutoSize = True
        Me.lhuelsen.Location = New System.Drawing.Point(25, 260)
        Me.lhuelsen.Name = "lhuelsen"
        Me.lhuelsen.Size = New System.Drawing.Size(51, 16)
        Me.lhuelsen.TabIndex = 1157
        Me.lhuelsen.Text = "Hülsen"
        '
        'lzuender
        '
        Me.lzuender.AutoSize = True
        Me.lzuender.Location = New System.Drawing.Point(25, 200)
        Me.lzuender.Name = "lzuender"
        Me.lzuender.Size = New System.Drawing.Size(53, 16)
        Me.lzuender.TabIndex = 1157
        Me.lzuender.Text = "Zünder"
        '
        'txthuelselebensdauer
        '
        Me.txthuelselebensdauer.ForeColor = System.Drawing.Color.Navy
        Me.txthuelselebensdauer.Location = New System.Drawing.Point(119, 286)
        Me.txthuelselebensdauer.Name = "txthuelselebensdauer"
        Me.txthuelselebensdauer.Size = New System.Drawing.Size(50, 23)
        Me.txthuelselebensdauer.TabIndex = 10
        Me.txthuelselebensdauer.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txthuelsenkosten
        '
        Me.txthuelsenkosten.ForeColor = System.Drawing.Color.Navy
        Me.txthuelsenkosten.Location = New System.Drawing.Point(119, 257)
        Me.txthuelsenkosten.Name = "txthuelsenkosten"
        Me.txthuelsenkosten.Size = New System.Drawing.Size(50, 23)
        Me.txthuelsenkosten.TabIndex = 8
        Me.txthuelsenkosten.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtzuenderkosten
        '
        Me.txtzuenderkosten.ForeColor = System.Drawing.Color.Navy
        Me.txtzuenderkosten.Location = New System.Drawing.Point(119, 197)
        Me.txtzuenderkosten.Name = "txtzuenderkosten"
        Me.txtzuenderkosten.Size = New System.Drawing.Size(50, 23)
        Me.txtzuenderkosten.TabIndex = 6
        Me.txtzuenderkosten.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lgeschoss
        '
        Me.lgeschoss.AutoSize = True
        Me.lgeschoss.Location = New System.Drawing.Point(25, 140)
        Me.lgeschoss.Name = "lgeschoss"
        Me.lgeschoss.Size = New System.Drawing.Size(79, 16)
        Me.lgeschoss.TabIndex = 1155
        Me.lgeschoss.Text = "Geschosse"
        '
        'txtgeschosskosten
        '
        Me.txtgeschosskosten.ForeColor = System.Drawing.Color.Navy
        Me.txtgeschosskosten.Location = New System.Drawing.Point(119, 137)
        Me.txtgeschosskosten.Name = "txtgeschosskosten"
        Me.txtgeschosskosten.Size = New System.Drawing.Size(50, 23)
        Me.txtgeschosskosten.TabIndex = 4
        Me.txtgeschosskosten.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.White
        Me.Panel3.Location = New System.Drawing.Point(20, 115)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(310, 2)
        Me.Panel3.TabIndex = 1153
        '
        'txthuelsenmenge
        '
        Me.txthuelsenmenge.ForeColor = System.Drawing.Color.Navy
        Me.txthuelsenmenge.Location = New System.Drawing.Point(220, 257)
        Me.txthuelsenmenge.Name = "txthuelsenmenge"
        Me.txthuelsenmenge.Size = New System.Drawing.Size(50, 23)
        Me.txthuelsenmenge.TabIndex = 9
        Me.txthuelsenmenge.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtzuendermenge
        '
        Me.txtzuendermenge.ForeColor = System.Drawing.Color.Navy
        Me.txtzuendermenge.Location = New System.Drawing.Point(220, 197)
        Me.txtzuendermenge.Name = "txtzuendermenge"
        Me.txtzuendermenge.Size = New System.Drawing.Size(50, 23)
        Me.txtzuendermenge.TabIndex = 7
        Me.txtzuendermenge.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtgeschossmenge
        '
        Me.txtgeschossmenge.ForeColor = System.Drawing.Color.Navy
        Me.txtgeschossmenge.Location = New System.Drawing.Point(220, 137)
        Me.txtgeschossmenge.Name = "txtgeschossmenge"
        Me.txtgeschossmenge.Size = New System.Drawing.Size(50, 23)
        Me.txtgeschossmenge.TabIndex = 5
        Me.txtgeschossmenge.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtpulvermenge
        '
        Me.txtpulvermenge.ForeColor = System.Drawing.Color.Navy
        Me.txtpulvermenge.Location = New System.Drawing.Point(220, 77)
        Me.txtpulvermenge.Name = "txtpulvermenge"
        Me.txtpulvermenge.Size = New System.Drawing.Size(50, 23)
        Me.txtpulvermenge.TabIndex = 3
        Me.txtpulvermenge.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtpulverkosten
        '
        Me.txtpulverkosten.ForeColor = System.Drawing.Color.Navy
        Me.txtpulverkosten.Location = New System.Drawing.Point(119, 77)
        Me.txtpulverkosten.Name = "txtpulverkosten"
        Me.txtpulverkosten.Size = New System.Drawing.Size(50, 23)
        Me.txtpulverkosten.TabIndex = 2
        Me.txtpulverkosten.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.White
        Me.Panel2.Location = New System.Drawing.Point(20, 55)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(310, 2)
        Me.Panel2.TabIndex = 1152
        '
        'lhuelselebensdauer
        '
        Me.lhuelselebensdauer.AutoSize = True
        Me.lhuelselebensdauer.Location = New System.Drawing.Point(175, 289)
        Me.lhuelselebensdauer.Name = "lhuelselebensdauer"
        Me.lhuelselebensdauer.Size = New System.Drawing.Size(148, 16)
        Me.lhuelselebensdauer.TabIndex = 1151
        Me.lhuelselebensdauer.Text = "Mal wieder verwenden"
        '
        'lhuelsenmenge
        '
        Me.lhuelsenmenge.AutoSize = True
        Me.lhuelsenmenge.Location = New System.Drawing.Point(275, 260)
        Me.lhuelsenmenge.Name = "lhuelsenmenge"
        Me.lhuelsenmenge.Size = New System.Drawing.Size(43, 16)
        Me.lhuelsenmenge.TabIndex = 1151
        Me.lhuelsenmenge.Text = "Stück"
        '
        'lzuendermenge
        '
        Me.lzuendermenge.AutoSize = True
        Me.lzuendermenge.Location = New System.Drawing.Point(275, 200)
        Me.lzuendermenge.Name = "lzuendermenge"
        Me.lzuendermenge.Size = New System.Drawing.Size(43, 16)
        Me.lzuendermenge.TabIndex = 1151
        Me.lzuendermenge.Text = "Stück"
        '
        'lgeschossmengeeh
        '
        Me.lgeschossmengeeh.AutoSize = True
        Me.lgeschossmengeeh.Location = New System.Drawing.Point(275, 140)
        Me.lgeschossmengeeh.Name = "lgeschossmengeeh"
        Me.lgeschossmengeeh.Size = New System.Drawing.Size(43, 16)
        Me.lgeschossmengeeh.TabIndex = 1151
        Me.lgeschossmengeeh.Text = "Stück"
        '
        'lgeschosskosteneh
        '
        Me.lgeschosskosteneh.AutoSize = True
        Me.lgeschosskosteneh.Location = New System.Drawing.Point(175, 140)
        Me.lgeschosskosteneh.Name = "lgeschosskosteneh"
        Me.lgeschosskosteneh.Size = New System.Drawing.Size(16, 16)
        Me.lgeschosskosteneh.TabIndex = 1151
        Me.lgeschosskosteneh.Text = "€"
        '
        'lhuelsenkosteneh
        '
        Me.lhuelsenkosteneh.AutoSize = True
        Me.lhuelsenkosteneh.Location = New System.Drawing.Point(175, 260)
        Me.lhuelsenkosteneh.Name = "lhuelsenkosteneh"
        Me.lhuelsenkosteneh.Size = New System.Drawing.Size(16, 16)
        Me.lhuelsenkosteneh.TabIndex = 1151
        Me.lhuelsenkosteneh.Text = "€"
        '
        'lzuenderkosteneh
        '
        Me.lzuenderkosteneh.AutoSize = True
        Me.lzuenderkosteneh.Location = New System.Drawing.Point(175, 200)
        Me.lzuenderkosteneh.Name = "lzuenderkosteneh"
        Me.lzuenderkosteneh.Size = New System.Drawing.Size(16, 16)
        Me.lzuenderkosteneh.TabIndex = 1151
        Me.lzuenderkosteneh.Text = "€"
        '
        'lpulverkosteneh
        '
        Me.lpulverkosteneh.AutoSize = True
        Me.lpulverkosteneh.Location = New System.Drawing.Point(175, 80)
        Me.lpulverkosteneh.Name = "lpulverkosteneh"
        Me.lpulverkosteneh.Size = New System.Drawing.Size(16, 16)
        Me.lpulverkosteneh.TabIndex = 1151
        Me.lpulverkosteneh.Text = "€"
        '
        'lpulvermengeeh
        '
        Me.lpulvermengeeh.AutoSize = True
        Me.lpulvermengeeh.Location = New System.Drawing.Point(275, 80)
        Me.lpulvermengeeh.Name = "lpulvermengeeh"
        Me.lpulvermengeeh.Size = New System.Drawing.Size(23, 16)
        Me.lpulvermengeeh.TabIndex = 1151
        Me.lpulvermengeeh.Text = "kg"
        '
        'lpulver
        '
        Me.lpulver.AutoSize = True
        Me.lpulver.Location = New System.Drawing.Point(25, 80)
        Me.lpulver.Name = "lpulver"
        Me.lpulver.Size = New System.Drawing.Size(48, 16)
        Me.lpulver.TabIndex = 1151
        Me.lpulver.Text = "Pulver"
        '
        'pnlErgebnis
        '
        Me.pnlErgebnis.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.pnlErgebnis.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlErgebnis.Controls.Add(Me.Panel13)
        Me.pnlErgebnis.Controls.Add(Me.Panel15)
        Me.pnlErgebnis.Controls.Add(Me.Panel14)
        Me.pnlErgebnis.Controls.Add(Me.Panel11)
        Me.pnlErgebnis.Controls.Add(Me.Panel12)
        Me.pnlErgebnis.Controls.Add(Me.Panel7)
        Me.pnlErgebnis.Controls.Add(Me.Panel8)
        Me.pnlErgebnis.Controls.Add(Me.lhuelsen2)
        Me.pnlErgebnis.Controls.Add(Me.lzuender2)
        Me.pnlErgebnis.Controls.Add(Me.lgeschoss2)
        Me.pnlErgebnis.Controls.Add(Me.Panel9)
        Me.pnlErgebnis.Controls.Add(Me.Panel10)
        Me.pnlErgebnis.Controls.Add(Me.lsumme100)
        Me.pnlErgebnis.Controls.Add(Me.lhuelsenkosten100)
        Me.pnlErgebnis.Controls.Add(Me.lzuenderkosten100)
        Me.pnlErgebnis.Controls.Add(Me.lpulverkosten100)
        Me.pnlErgebnis.Controls.Add(Me.lgeschosskosten100)
        Me.pnlErgebnis.Controls.Add(Me.lsumme50)
        Me.pnlErgebnis.Controls.Add(Me.lhuelsenkosten50)
        Me.pnlErgebnis.Controls.Add(Me.lzuenderkosten50)
        Me.pnlErgebnis.Controls.Add(Me.lpulverkosten50)
        Me.pnlErgebnis.Controls.Add(Me.lgeschosskosten50)
        Me.pnlErgebnis.Controls.Add(Me.lsumme20)
        Me.pnlErgebnis.Controls.Add(Me.lhuelsenkosten20)
        Me.pnlErgebnis.Controls.Add(Me.lzuenderkosten20)
        Me.pnlErgebnis.Controls.Add(Me.lpulverkosten20)
        Me.pnlErgebnis.Controls.Add(Me.lgeschosskosten20)
        Me.pnlErgebnis.Controls.Add(Me.lsumme10)
        Me.pnlErgebnis.Controls.Add(Me.lhuelsenkosten10)
        Me.pnlErgebnis.Controls.Add(Me.lzuenderkosten10)
        Me.pnlErgebnis.Controls.Add(Me.lpulverkosten10)
        Me.pnlErgebnis.Controls.Add(Me.lsumme1)
        Me.pnlErgebnis.Controls.Add(Me.lgeschosskosten10)
        Me.pnlErgebnis.Controls.Add(Me.lhuelsenkosten1)
        Me.pnlErgebnis.Controls.Add(Me.lzuenderkosten1)
        Me.pnlErgebnis.Controls.Add(Me.lpulverkosten1)
        Me.pnlErgebnis.Controls.Add(Me.lgeschosskosten1)
        Me.pnlErgebnis.Controls.Add(Me.lpulver2)
        Me.pnlErgebnis.Controls.Add(Me.Label27)
        Me.pnlErgebnis.Controls.Add(Me.Label24)
        Me.pnlErgebnis.Controls.Add(Me.Label23)
        Me.pnlErgebnis.Controls.Add(Me.Label22)
        Me.pnlErgebnis.Controls.Add(Me.Label28)
        Me.pnlErgebnis.Location = New System.Drawing.Point(390, 174)
        Me.pnlErgebnis.Name = "pnlErgebnis"
        Me.pnlErgebnis.Size = New System.Drawing.Size(500, 360)
        Me.pnlErgebnis.TabIndex = 3
        '
        'Panel13
        '
        Me.Panel13.BackColor = System.Drawing.Color.White
        Me.Panel13.Location = New System.Drawing.Point(250, 55)
        Me.Panel13.Name = "Panel13"
        Me.Panel13.Size = New System.Drawing.Size(2, 305)
        Me.Panel13.TabIndex = 1153
        '
        'Panel15
        '
        Me.Panel15.BackColor = System.Drawing.Color.White
        Me.Panel15.Location = New System.Drawing.Point(390, 55)
        Me.Panel15.Name = "Panel15"
        Me.Panel15.Size = New System.Drawing.Size(2, 305)
        Me.Panel15.TabIndex = 1153
        '
        'Panel14
        '
        Me.Panel14.BackColor = System.Drawing.Color.White
        Me.Panel14.Location = New System.Drawing.Point(320, 55)
        Me.Panel14.Name = "Panel14"
        Me.Panel14.Size = New System.Drawing.Size(2, 305)
        Me.Panel14.TabIndex = 1153
        '
        'Panel11
        '
        Me.Panel11.BackColor = System.Drawing.Color.White
        Me.Panel11.Location = New System.Drawing.Point(180, 55)
        Me.Panel11.Name = "Panel11"
        Me.Panel11.Size = New System.Drawing.Size(2, 305)
        Me.Panel11.TabIndex = 1153
        '
        'Panel12
        '
        Me.Panel12.BackColor = System.Drawing.Color.White
        Me.Panel12.Location = New System.Drawing.Point(20, 295)
        Me.Panel12.Name = "Panel12"
        Me.Panel12.Size = New System.Drawing.Size(440, 2)
        Me.Panel12.TabIndex = 1154
        '
        'Panel7
        '
        Me.Panel7.BackColor = System.Drawing.Color.White
        Me.Panel7.Location = New System.Drawing.Point(20, 235)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(440, 2)
        Me.Panel7.TabIndex = 1154
        '
        'Panel8
        '
        Me.Panel8.BackColor = System.Drawing.Color.White
        Me.Panel8.Location = New System.Drawing.Point(20, 175)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Size = New System.Drawing.Size(440, 2)
        Me.Panel8.TabIndex = 1154
        '
        'lhuelsen2
        '
        Me.lhuelsen2.AutoSize = True
        Me.lhuelsen2.Location = New System.Drawing.Point(25, 260)
        Me.lhuelsen2.Name = "lhuelsen2"
        Me.lhuelsen2.Size = New System.Drawing.Size(51, 16)
        Me.lhuelsen2.TabIndex = 1157
        Me.lhuelsen2.Text = "Hülsen"
        '
        'lzuender2
        '
        Me.lzuender2.AutoSize = True
        Me.lzuender2.Location = New System.Drawing.Point(25, 200)
        Me.lzuender2.Name = "lzuender2"
        Me.lzuender2.Size = New System.Drawing.Size(53, 16)
        Me.lzuender2.TabIndex = 1157
        Me.lzuender2.Text = "Zünder"
        '
        'lgeschoss2
        '
        Me.lgeschoss2.AutoSize = True
        Me.lgeschoss2.Location = New System.Drawing.Point(25, 140)
        Me.lgeschoss2.Name = "lgeschoss2"
        Me.lgeschoss2.Size = New System.Drawing.Size(79, 16)
        Me.lgeschoss2.TabIndex = 1155
        Me.lgeschoss2.Text = "Geschosse"
        '
        'Panel9
        '
        Me.Panel9.BackColor = System.Drawing.Color.White
        Me.Panel9.Location = New System.Drawing.Point(20, 115)
        Me.Panel9.Name = "Panel9"
        Me.Panel9.Size = New System.Drawing.Size(440, 2)
        Me.Panel9.TabIndex = 1153
        '
        'Panel10
        '
        Me.Panel10.BackColor = System.Drawing.Color.White
        Me.Panel10.Location = New System.Drawing.Point(20, 55)
        Me.Panel10.Name = "Panel10"
        Me.Panel10.Size = New System.Drawing.Size(440, 2)
        Me.Panel10.TabIndex = 1152
        '
        'lsumme100
        '
        Me.lsumme100.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lsumme100.Location = New System.Drawing.Point(388, 321)
        Me.lsumme100.Name = "lsumme100"
        Me.lsumme100.Size = New System.Drawing.Size(64, 16)
        Me.lsumme100.TabIndex = 1151
        Me.lsumme100.Text = "9999,99"
        Me.lsumme100.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lhuelsenkosten100
        '
        Me.lhuelsenkosten100.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lhuelsenkosten100.Location = New System.Drawing.Point(388, 260)
        Me.lhuelsenkosten100.Name = "lhuelsenkosten100"
        Me.lhuelsenkosten100.Size = New System.Drawing.Size(64, 16)
        Me.lhuelsenkosten100.TabIndex = 1151
        Me.lhuelsenkosten100.Text = "9999,99"
        Me.lhuelsenkosten100.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lzuenderkosten100
        '
        Me.lzuenderkosten100.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lzuenderkosten100.Location = New System.Drawing.Point(388, 201)
        Me.lzuenderkosten100.Name = "lzuenderkosten100"
        Me.lzuenderkosten100.Size = New System.Drawing.Size(64, 16)
        Me.lzuenderkosten100.TabIndex = 1151
        Me.lzuenderkosten100.Text = "9999,99"
        Me.lzuenderkosten100.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lpulverkosten100
        '
        Me.lpulverkosten100.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lpulverkosten100.Location = New System.Drawing.Point(388, 84)
        Me.lpulverkosten100.Name = "lpulverkosten100"
        Me.lpulverkosten100.Size = New System.Drawing.Size(64, 16)
        Me.lpulverkosten100.TabIndex = 1151
        Me.lpulverkosten100.Text = "9999,99"
        Me.lpulverkosten100.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lgeschosskosten100
        '
        Me.lgeschosskosten100.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lgeschosskosten100.Location = New System.Drawing.Point(388, 141)
        Me.lgeschosskosten100.Name = "lgeschosskosten100"
        Me.lgeschosskosten100.Size = New System.Drawing.Size(64, 16)
        Me.lgeschosskosten100.TabIndex = 1151
        Me.lgeschosskosten100.Text = "9999,99"
        Me.lgeschosskosten100.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lsumme50
        '
        Me.lsumme50.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lsumme50.Location = New System.Drawing.Point(318, 321)
        Me.lsumme50.Name = "lsumme50"
        Me.lsumme50.Size = New System.Drawing.Size(64, 16)
        Me.lsumme50.TabIndex = 1151
        Me.lsumme50.Text = "9999,99"
        Me.lsumme50.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lhuelsenkosten50
        '
        Me.lhuelsenkosten50.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lhuelsenkosten50.Location = New System.Drawing.Point(318, 261)
        Me.lhuelsenkosten50.Name = "lhuelsenkosten50"
        Me.lhuelsenkosten50.Size = New System.Drawing.Size(64, 16)
        Me.lhuelsenkosten50.TabIndex = 1151
        Me.lhuelsenkosten50.Text = "9999,99"
        Me.lhuelsenkosten50.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lzuenderkosten50
        '
        Me.lzuenderkosten50.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lzuenderkosten50.Location = New System.Drawing.Point(318, 201)
        Me.lzuenderkosten50.Name = "lzuenderkosten50"
        Me.lzuenderkosten50.Size = New System.Drawing.Size(64, 16)
        Me.lzuenderkosten50.TabIndex = 1151
        Me.lzuenderkosten50.Text = "9999,99"
        Me.lzuenderkosten50.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lpulverkosten50
        '
        Me.lpulverkosten50.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lpulverkosten50.Location = New System.Drawing.Point(318, 81)
        Me.lpulverkosten50.Name = "lpulverkosten50"
        Me.lpulverkosten50.Size = New System.Drawing.Size(64, 16)
        Me.lpulverkosten50.TabIndex = 1151
        Me.lpulverkosten50.Text = "9999,99"
        Me.lpulverkosten50.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lgeschosskosten50
        '
        Me.lgeschosskosten50.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lgeschosskosten50.Location = New System.Drawing.Point(318, 141)
        Me.lgeschosskosten50.Name = "lgeschosskosten50"
        Me.lgeschosskosten50.Size = New System.Drawing.Size(64, 16)
        Me.lgeschosskosten50.TabIndex = 1151
        Me.lgeschosskosten50.Text = "9999,99"
        Me.lgeschosskosten50.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lsumme20
        '
        Me.lsumme20.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lsumme20.Location = New System.Drawing.Point(248, 321)
        Me.lsumme20.Name = "lsumme20"
        Me.lsumme20.Size = New System.Drawing.Size(64, 16)
        Me.lsumme20.TabIndex = 1151
        Me.lsumme20.Text = "9999,99"
        Me.lsumme20.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lhuelsenkosten20
        '
        Me.lhuelsenkosten20.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lhuelsenkosten20.Location = New System.Drawing.Point(248, 261)
        Me.lhuelsenkosten20.Name = "lhuelsenkosten20"
        Me.lhuelsenkosten20.Size = New System.Drawing.Size(64, 16)
        Me.lhuelsenkosten20.TabIndex = 1151
        Me.lhuelsenkosten20.Text = "9999,99"
        Me.lhuelsenkosten20.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lzuenderkosten20
        '
        Me.lzuenderkosten20.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lzuenderkosten20.Location = New System.Drawing.Point(248, 201)
        Me.lzuenderkosten20.Name = "lzuenderkosten20"
        Me.lzuenderkosten20.Size = New System.Drawing.Size(64, 16)
        Me.lzuenderkosten20.TabIndex = 1151
        Me.lzuenderkosten20.Text = "9999,99"
        Me.lzuenderkosten20.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lpulverkosten20
        '
        Me.lpulverkosten20.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lpulverkosten20.Location = New System.Drawing.Point(248, 81)
        Me.lpulverkosten20.Name = "lpulverkosten20"
        Me.lpulverkosten20.Size = New System.Drawing.Size(64, 16)
        Me.lpulverkosten20.TabIndex = 1151
        Me.lpulverkosten20.Text = "9999,99"
        Me.lpulverkosten20.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lgeschosskosten20
        '
        Me.lgeschosskosten20.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lgeschosskosten20.Location = New System.Drawing.Point(248, 141)
        Me.lgeschosskosten20.Name = "lgeschosskosten20"
        Me.lgeschosskosten20.Size = New System.Drawing.Size(64, 16)
        Me.lgeschosskosten20.TabIndex = 1151
        Me.lgeschosskosten20.Text = "9999,99"
        Me.lgeschosskosten20.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lsumme10
        '
        Me.lsumme10.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lsumme10.Location = New System.Drawing.Point(178, 321)
        Me.lsumme10.Name = "lsumme10"
        Me.lsumme10.Size = New System.Drawing.Size(64, 16)
        Me.lsumme10.TabIndex = 1151
        Me.lsumme10.Text = "9999,99"
        Me.lsumme10.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lhuelsenkosten10
        '
        Me.lhuelsenkosten10.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lhuelsenkosten10.Location = New System.Drawing.Point(178, 261)
        Me.lhuelsenkosten10.Name = "lhuelsenkosten10"
        Me.lhuelsenkosten10.Size = New System.Drawing.Size(64, 16)
        Me.lhuelsenkosten10.TabIndex = 1151
        Me.lhuelsenkosten10.Text = "9999,99"
        Me.lhuelsenkosten10.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lzuenderkosten10
        '
        Me.lzuenderkosten10.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lzuenderkosten10.Location = New System.Drawing.Point(178, 201)
        Me.lzuenderkosten10.Name = "lzuenderkosten10"
        Me.lzuenderkosten10.Size = New System.Drawing.Size(64, 16)
        Me.lzuenderkosten10.TabIndex = 1151
        Me.lzuenderkosten10.Text = "9999,99"
        Me.lzuenderkosten10.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lpulverkosten10
        '
        Me.lpulverkosten10.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lpulverkosten10.Location = New System.Drawing.Point(178, 81)
        Me.lpulverkosten10.Name = "lpulverkosten10"
        Me.lpulverkosten10.Size = New System.Drawing.Size(64, 16)
        Me.lpulverkosten10.TabIndex = 1151
        Me.lpulverkosten10.Text = "9999,99"
        Me.lpulverkosten10.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lsumme1
        '
        Me.lsumme1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lsumme1.Location = New System.Drawing.Point(105, 321)
        Me.lsumme1.Name = "lsumme1"
        Me.lsumme1.Size = New System.Drawing.Size(64, 16)
        Me.lsumme1.TabIndex = 1151
        Me.lsumme1.Text = "9999,99"
        Me.lsumme1.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lgeschosskosten10
        '
        Me.lgeschosskosten10.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lgeschosskosten10.Location = New System.Drawing.Point(178, 141)
        Me.lgeschosskosten10.Name = "lgeschosskosten10"
        Me.lgeschosskosten10.Size = New System.Drawing.Size(64, 16)
        Me.lgeschosskosten10.TabIndex = 1151
        Me.lgeschosskosten10.Text = "9999,99"
        Me.lgeschosskosten10.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lhuelsenkosten1
        '
        Me.lhuelsenkosten1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lhuelsenkosten1.Location = New System.Drawing.Point(105, 261)
        Me.lhuelsenkosten1.Name = "lhuelsenkosten1"
        Me.lhuelsenkosten1.Size = New System.Drawing.Size(64, 16)
        Me.lhuelsenkosten1.TabIndex = 1151
        Me.lhuelsenkosten1.Text = "9999,99"
        Me.lhuelsenkosten1.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lzuenderkosten1
        '
        Me.lzuenderkosten1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lzuenderkosten1.Location = New System.Drawing.Point(105, 201)
        Me.lzuenderkosten1.Name = "lzuenderkosten1"
        Me.lzuenderkosten1.Size = New System.Drawing.Size(64, 16)
        Me.lzuenderkosten1.TabIndex = 1151
        Me.lzuenderkosten1.Text = "9999,99"
        Me.lzuenderkosten1.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lpulverkosten1
        '
        Me.lpulverkosten1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lpulverkosten1.Location = New System.Drawing.Point(105, 81)
        Me.lpulverkosten1.Name = "lpulverkosten1"
        Me.lpulverkosten1.Size = New System.Drawing.Size(64, 16)
        Me.lpulverkosten1.TabIndex = 1151
        Me.lpulverkosten1.Text = "9999,99 €"
        Me.lpulverkosten1.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lgeschosskosten1
        '
        Me.lgeschosskosten1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lgeschosskosten1.Location = New System.Drawing.Point(105, 141)
        Me.lgeschosskosten1.Name = "lgeschosskosten1"
        Me.lgeschosskosten1.Size = New System.Drawing.Size(64, 16)
        Me.lgeschosskosten1.TabIndex = 1151
        Me.lgeschosskosten1.Text = "9999,99"
        Me.lgeschosskosten1.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lpulver2
        '
        Me.lpulver2.AutoSize = True
        Me.lpulver2.Location = New System.Drawing.Point(25, 80)
        Me.lpulver2.Name = "lpulver2"
        Me.lpulver2.Size = New System.Drawing.Size(48, 16)
        Me.lpulver2.TabIndex = 1151
        Me.lpulver2.Text = "Pulver"
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label27.ForeColor = System.Drawing.Color.Gray
        Me.Label27.Location = New System.Drawing.Point(406, 37)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(32, 16)
        Me.Label27.TabIndex = 1149
        Me.Label27.Text = "100"
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.ForeColor = System.Drawing.Color.Gray
        Me.Label24.Location = New System.Drawing.Point(344, 37)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(24, 16)
        Me.Label24.TabIndex = 1149
        Me.Label24.Text = "50"
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.ForeColor = System.Drawing.Color.Gray
        Me.Label23.Location = New System.Drawing.Point(274, 37)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(24, 16)
        Me.Label23.TabIndex = 1149
        Me.Label23.Text = "20"
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.ForeColor = System.Drawing.Color.Gray
        Me.Label22.Location = New System.Drawing.Point(204, 37)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(24, 16)
        Me.Label22.TabIndex = 1149
        Me.Label22.Text = "10"
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label28.ForeColor = System.Drawing.Color.Gray
        Me.Label28.Location = New System.Drawing.Point(142, 37)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(16, 16)
        Me.Label28.TabIndex = 1149
        Me.Label28.Text = "1"
        '
        'lheader
        '
        Me.lheader.AutoSize = True
        Me.lheader.BackColor = System.Drawing.Color.Transparent
        Me.lheader.Font = New System.Drawing.Font("Arial", 14.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lheader.Location = New System.Drawing.Point(17, 9)
        Me.lheader.Name = "lheader"
        Me.lheader.Size = New System.Drawing.Size(242, 22)
        Me.lheader.TabIndex = 25
        Me.lheader.Text = "Wiederladekosten-Rechner"
        '
        'ToolStrip1
        '
        Me.ToolStrip1.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsdrucken})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.RenderMode = System.Windows.Forms.ToolStripRenderMode.Professional
        Me.ToolStrip1.Size = New System.Drawing.Size(914, 25)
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
        'pddrucken
        '
        Me.pddrucken.DocumentName = "RELOADA"
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Panel1.Controls.Add(Me.Panel6)
        Me.Panel1.Controls.Add(Me.lheader)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 25)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(914, 100)
        Me.Panel1.TabIndex = 1222
        '
        'Panel6
        '
        Me.Panel6.Controls.Add(Me.bschliessen)
        Me.Panel6.Dock = System.Windows.Forms.DockStyle.Right
        Me.Panel6.Location = New System.Drawing.Point(714, 0)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(200, 100)
        Me.Panel6.TabIndex = 1225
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
        'FKOSTEN1
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(914, 575)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Controls.Add(Me.pnlErgebnis)
        Me.Controls.Add(Me.pnlkosten)
        Me.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "FKOSTEN1"
        Me.ShowInTaskbar = False
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Kosten"
        Me.pnlkosten.ResumeLayout(False)
        Me.pnlkosten.PerformLayout()
        Me.pnlErgebnis.ResumeLayout(False)
        Me.pnlErgebnis.PerformLayout()
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel6.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents pnlkosten As System.Windows.Forms.Panel
    Friend WithEvents lgeschoss As System.Windows.Forms.Label
    Friend WithEvents txtgeschosskosten As System.Windows.Forms.TextBox
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents txtpulverkosten As System.Windows.Forms.TextBox
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents lpulver As System.Windows.Forms.Label
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents lhuelsen As System.Windows.Forms.Label
    Friend WithEvents lzuender As System.Windows.Forms.Label
    Friend WithEvents txthuelsenkosten As System.Windows.Forms.TextBox
    Friend WithEvents txtzuenderkosten As System.Windows.Forms.TextBox
    Friend WithEvents txthuelsenmenge As System.Windows.Forms.TextBox
    Friend WithEvents txtzuendermenge As System.Windows.Forms.TextBox
    Friend WithEvents txtgeschossmenge As System.Windows.Forms.TextBox
    Friend WithEvents txtpulvermenge As System.Windows.Forms.TextBox
    Friend WithEvents lhuelsenmenge As System.Windows.Forms.Label
    Friend WithEvents lzuendermenge As System.Windows.Forms.Label
    Friend WithEvents lgeschossmengeeh As System.Windows.Forms.Label
    Friend WithEvents lpulvermengeeh As System.Windows.Forms.Label
    Friend WithEvents lgeschosskosteneh As System.Windows.Forms.Label
    Friend WithEvents lhuelsenkosteneh As System.Windows.Forms.Label
    Friend WithEvents lzuenderkosteneh As System.Windows.Forms.Label
    Friend WithEvents lpulverkosteneh As System.Windows.Forms.Label
    Friend WithEvents pnlErgebnis As System.Windows.Forms.Panel
    Friend WithEvents Panel14 As System.Windows.Forms.Panel
    Friend WithEvents Panel13 As System.Windows.Forms.Panel
    Friend WithEvents Panel11 As System.Windows.Forms.Panel
    Friend WithEvents Panel12 As System.Windows.Forms.Panel
    Friend WithEvents Panel7 As System.Windows.Forms.Panel
    Friend WithEvents Panel8 As System.Windows.Forms.Panel
    Friend WithEvents lhuelsen2 As System.Windows.Forms.Label
    Friend WithEvents lzuender2 As System.Windows.Forms.Label
    Friend WithEvents lgeschoss2 As System.Windows.Forms.Label
    Friend WithEvents Panel9 As System.Windows.Forms.Panel
    Friend WithEvents Panel10 As System.Windows.Forms.Panel
    Friend WithEvents lgeschosskosten100 As System.Windows.Forms.Label
    Friend WithEvents lgeschosskosten50 As System.Windows.Forms.Label
    Friend WithEvents lgeschosskosten20 As System.Windows.Forms.Label
    Friend WithEvents lgeschosskosten10 As System.Windows.Forms.Label
    Friend WithEvents lgeschosskosten1 As System.Windows.Forms.Label
    Friend WithEvents lpulver2 As System.Windows.Forms.Label
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents Panel15 As System.Windows.Forms.Panel
    Friend WithEvents lhuelsenkosten100 As System.Windows.Forms.Label
    Friend WithEvents lzuenderkosten100 As System.Windows.Forms.Label
    Friend WithEvents lpulverkosten100 As System.Windows.Forms.Label
    Friend WithEvents lhuelsenkosten50 As System.Windows.Forms.Label
    Friend WithEvents lzuenderkosten50 As System.Windows.Forms.Label
    Friend WithEvents lpulverkosten50 As System.Windows.Forms.Label
    Friend WithEvents lhuelsenkosten20 As System.Windows.Forms.Label
    Friend WithEvents lzuenderkosten20 As System.Windows.Forms.Label
    Friend WithEvents lpulverkosten20 As System.Windows.Forms.Label
    Friend WithEvents lhuelsenkosten10 As System.Windows.Forms.Label
    Friend WithEvents lzuenderkosten10 As System.Windows.Forms.Label
    Friend WithEvents lpulverkosten10 As System.Windows.Forms.Label
    Friend WithEvents lhuelsenkosten1 As System.Windows.Forms.Label
    Friend WithEvents lzuenderkosten1 As System.Windows.Forms.Label
    Friend WithEvents lpulverkosten1 As System.Windows.Forms.Label
    Friend WithEvents lsumme100 As System.Windows.Forms.Label
    Friend WithEvents lsumme50 As System.Windows.Forms.Label
    Friend WithEvents lsumme20 As System.Windows.Forms.Label
    Friend WithEvents lsumme10 As System.Windows.Forms.Label
    Friend WithEvents lsumme1 As System.Windows.Forms.Label
    Friend WithEvents lladung As System.Windows.Forms.Label
    Friend WithEvents lladungeh As System.Windows.Forms.Label
    Friend WithEvents txtLadung As System.Windows.Forms.TextBox
    Friend WithEvents txthuelselebensdauer As System.Windows.Forms.TextBox
    Friend WithEvents lhuelselebensdauer As System.Windows.Forms.Label
    Friend WithEvents lheader As System.Windows.Forms.Label
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents tsdrucken As System.Windows.Forms.ToolStripButton
    Friend WithEvents pddrucken As System.Drawing.Printing.PrintDocument
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents bschliessen As System.Windows.Forms.Button
End Class
