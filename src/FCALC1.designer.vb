Partial Class FCALC1
    Inherits System.Windows.Forms.Form

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim ChartArea3 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
        Dim Legend3 As System.Windows.Forms.DataVisualization.Charting.Legend = New System.Windows.Forms.DataVisualization.Charting.Legend()
        Dim Series3 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle12 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle13 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle14 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle15 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle16 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle17 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle18 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle19 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FCALC1))
        Me.lgeschossgewicht = New System.Windows.Forms.Label()
        Me.lGeschossZusatz = New System.Windows.Forms.Label()
        Me.lGeschossTyp = New System.Windows.Forms.Label()
        Me.txtGeschossZusatz = New System.Windows.Forms.TextBox()
        Me.txtGeschossTyp = New System.Windows.Forms.TextBox()
        Me.lGeschossHersteller = New System.Windows.Forms.Label()
        Me.txtGeschossHersteller = New System.Windows.Forms.TextBox()
        Me.lgeschossGUID = New System.Windows.Forms.Label()
        Me.txtGeschossBC = New System.Windows.Forms.TextBox()
        Me.lGeschossBC = New System.Windows.Forms.Label()
        Me.cgeschossmaterial = New System.Windows.Forms.ComboBox()
        Me.lGeschossLaenge_in = New System.Windows.Forms.Label()
        Me.txtGeschossLaenge_in = New System.Windows.Forms.TextBox()
        Me.lGeschossLaenge_mm = New System.Windows.Forms.Label()
        Me.txtGeschossLaenge_mm = New System.Windows.Forms.TextBox()
        Me.lGeschossLaenge = New System.Windows.Forms.Label()
        Me.lgeschossdiameter = New System.Windows.Forms.Label()
        Me.lgeschossgewicht_grs = New System.Windows.Forms.Label()
        Me.txtgeschossgewicht_gn = New System.Windows.Forms.TextBox()
        Me.lgeschossgewicht_g = New System.Windows.Forms.Label()
        Me.txtgeschossgewicht_g = New System.Windows.Forms.TextBox()
        Me.tabmain = New System.Windows.Forms.TabControl()
        Me.tabpLadungen = New System.Windows.Forms.TabPage()
        Me.pnlladungen = New System.Windows.Forms.Panel()
        Me.Panel10 = New System.Windows.Forms.Panel()
        Me.tabladungbilder = New System.Windows.Forms.TabControl()
        Me.Panel11 = New System.Windows.Forms.Panel()
        Me.bbildladungAdd = New System.Windows.Forms.Button()
        Me.Panel9 = New System.Windows.Forms.Panel()
        Me.lLadungHuelsenvolumen_imp = New System.Windows.Forms.Label()
        Me.lLadungHuelsenvolumen = New System.Windows.Forms.Label()
        Me.txtLadungHuelsenvolumen = New System.Windows.Forms.TextBox()
        Me.txtkaliber = New System.Windows.Forms.TextBox()
        Me.cladungFavorit = New System.Windows.Forms.CheckBox()
        Me.txtLadungNotiz = New System.Windows.Forms.TextBox()
        Me.lLadungNotiz = New System.Windows.Forms.Label()
        Me.cladungv0quelle = New System.Windows.Forms.ComboBox()
        Me.lladungdatum = New System.Windows.Forms.Label()
        Me.dtLadungDatum = New System.Windows.Forms.DateTimePicker()
        Me.lladungkaliber = New System.Windows.Forms.Label()
        Me.cladungWaffe = New System.Windows.Forms.ComboBox()
        Me.cladungbewertung = New System.Windows.Forms.ComboBox()
        Me.lladungbewertung = New System.Windows.Forms.Label()
        Me.lLadungHuelsenlaenge2 = New System.Windows.Forms.Label()
        Me.lladungguid = New System.Windows.Forms.Label()
        Me.txtLadungHuelsenlaenge = New System.Windows.Forms.TextBox()
        Me.lLadungHuelsenlaenge = New System.Windows.Forms.Label()
        Me.lLadungWaffe = New System.Windows.Forms.Label()
        Me.txtLadungZuender = New System.Windows.Forms.TextBox()
        Me.lLadungZuender = New System.Windows.Forms.Label()
        Me.txtLadungHuelse = New System.Windows.Forms.TextBox()
        Me.lLadungHuelse = New System.Windows.Forms.Label()
        Me.lLadungPatronenlaenge_mm2 = New System.Windows.Forms.Label()
        Me.txtLadungPatronenlaenge_mm = New System.Windows.Forms.TextBox()
        Me.lLadungPatronenlaenge_mm = New System.Windows.Forms.Label()
        Me.lLadnungPulvermenge_gr2 = New System.Windows.Forms.Label()
        Me.lLadnungPulvermenge_gn2 = New System.Windows.Forms.Label()
        Me.txtLadungBezeichnung = New System.Windows.Forms.TextBox()
        Me.txtLadungPulver = New System.Windows.Forms.TextBox()
        Me.lLadnungPulvermenge_gn = New System.Windows.Forms.Label()
        Me.txtLadungV0ms = New System.Windows.Forms.TextBox()
        Me.lladungv0quelle = New System.Windows.Forms.Label()
        Me.lLadungV0fps = New System.Windows.Forms.Label()
        Me.lLadungV0 = New System.Windows.Forms.Label()
        Me.lLadungV0ms = New System.Windows.Forms.Label()
        Me.txtLadungV0fps = New System.Windows.Forms.TextBox()
        Me.lLadungBilder = New System.Windows.Forms.Label()
        Me.txtLadungPulvermenge_gr = New System.Windows.Forms.TextBox()
        Me.txtLadungPulvermenge_gn = New System.Windows.Forms.TextBox()
        Me.lLadungBezeichnung = New System.Windows.Forms.Label()
        Me.lladungPulver = New System.Windows.Forms.Label()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.dgvLadungen = New System.Windows.Forms.DataGridView()
        Me.dgvladung_key = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgvladung_ladung = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cmsLadung = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.cmsLadungKopieren = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmsLadungKopierenLadeleiter = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmsLadungFavorit = New System.Windows.Forms.ToolStripMenuItem()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.bladungendrucken = New System.Windows.Forms.Button()
        Me.bladungladeleiter = New System.Windows.Forms.Button()
        Me.bladungcopy = New System.Windows.Forms.Button()
        Me.bladungdel = New System.Windows.Forms.Button()
        Me.bladungadd = New System.Windows.Forms.Button()
        Me.bladungEinschussscheibeDrucken = New System.Windows.Forms.Button()
        Me.Panel8 = New System.Windows.Forms.Panel()
        Me.tabpKurveGrafisch = New System.Windows.Forms.TabPage()
        Me.pnlflugbahn = New System.Windows.Forms.Panel()
        Me.chtFlugbahn = New System.Windows.Forms.DataVisualization.Charting.Chart()
        Me.cmsflugbahn = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.cmsflugbahnBildSpeichern = New System.Windows.Forms.ToolStripMenuItem()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.pnlWinkel = New System.Windows.Forms.Panel()
        Me.txtWinkelSchussAbfall2 = New System.Windows.Forms.Label()
        Me.txtWinkelSchuss2 = New System.Windows.Forms.Label()
        Me.txtWinkelSchussAbfall = New System.Windows.Forms.Label()
        Me.txtWinkelSchuss = New System.Windows.Forms.Label()
        Me.lWinkelSchuss2 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.lWinkelSchuss = New System.Windows.Forms.Label()
        Me.lWinkelMesspunkt2 = New System.Windows.Forms.Label()
        Me.lwinkel = New System.Windows.Forms.Label()
        Me.lWinkelSchussHeader = New System.Windows.Forms.Label()
        Me.lWinkelMesspunkt = New System.Windows.Forms.Label()
        Me.txtWinkel = New System.Windows.Forms.TextBox()
        Me.txtWinkelMesspunkt = New System.Windows.Forms.TextBox()
        Me.cwinkel = New System.Windows.Forms.CheckBox()
        Me.lvisierlinieeh = New System.Windows.Forms.Label()
        Me.lmaxentfernungeh = New System.Windows.Forms.Label()
        Me.lfleckschusseh = New System.Windows.Forms.Label()
        Me.lvisierlinie = New System.Windows.Forms.Label()
        Me.lmaxentfernung = New System.Windows.Forms.Label()
        Me.lfleckschuss = New System.Windows.Forms.Label()
        Me.txtvisierlinie = New System.Windows.Forms.TextBox()
        Me.txtmaxentfernung = New System.Windows.Forms.TextBox()
        Me.txtfleckschuss = New System.Windows.Forms.TextBox()
        Me.dgvFlugbahn = New System.Windows.Forms.DataGridView()
        Me.entfernung = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.pfad = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.pfad2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Panel7 = New System.Windows.Forms.Panel()
        Me.rbchartvelocity = New System.Windows.Forms.RadioButton()
        Me.rbchartenergy = New System.Windows.Forms.RadioButton()
        Me.rbchartdrop = New System.Windows.Forms.RadioButton()
        Me.cbovergleich = New System.Windows.Forms.ComboBox()
        Me.cvergleich = New System.Windows.Forms.CheckBox()
        Me.tabpKurveTabelle = New System.Windows.Forms.TabPage()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.lipscpowerfaktor = New System.Windows.Forms.Label()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.cwind = New System.Windows.Forms.CheckedListBox()
        Me.lWindgeschwindigkeit = New System.Windows.Forms.Label()
        Me.lwindstaerke = New System.Windows.Forms.Label()
        Me.txtWindgeschwindigkeit = New System.Windows.Forms.TextBox()
        Me.dgvFlugbahnTabelle = New System.Windows.Forms.DataGridView()
        Me.tab_entfernung = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.tab_bahnhoehe = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.tab_geschwindigkeit = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.tab_energie = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.tab_zeit = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.tab_winddrift = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.tabpDrall = New System.Windows.Forms.TabPage()
        Me.pnldrall = New System.Windows.Forms.Panel()
        Me.pnldrallgeschosslaenge = New System.Windows.Forms.Panel()
        Me.ldrallgeschosslaenge = New System.Windows.Forms.Label()
        Me.pnlDrallLaenge = New System.Windows.Forms.Panel()
        Me.pbDrallLaenge = New System.Windows.Forms.PictureBox()
        Me.loptimaledralllaenge = New System.Windows.Forms.Label()
        Me.pnlDrallStabilitaet = New System.Windows.Forms.Panel()
        Me.pbDrallStabilitaet = New System.Windows.Forms.PictureBox()
        Me.lDrallStabilitaet = New System.Windows.Forms.Label()
        Me.gbatmoDrall = New System.Windows.Forms.GroupBox()
        Me.rbatmoKeineDrall = New System.Windows.Forms.RadioButton()
        Me.rbatmoFreiDrall = New System.Windows.Forms.RadioButton()
        Me.rbatmoMetrodrall = New System.Windows.Forms.RadioButton()
        Me.pnlmetroDrall = New System.Windows.Forms.Panel()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtseehoeheDrall = New System.Windows.Forms.TextBox()
        Me.lseehoeheDrall = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.txtluftdruckDrall = New System.Windows.Forms.TextBox()
        Me.txttempDrall = New System.Windows.Forms.TextBox()
        Me.lluftdruckDrall = New System.Windows.Forms.Label()
        Me.ltempDrall = New System.Windows.Forms.Label()
        Me.rbatmoICAODrall = New System.Windows.Forms.RadioButton()
        Me.Panel12 = New System.Windows.Forms.Panel()
        Me.cdrallwaffe = New System.Windows.Forms.ComboBox()
        Me.lDrallLaengemm = New System.Windows.Forms.Label()
        Me.txtDrallLaengemm = New System.Windows.Forms.TextBox()
        Me.lDrallV0fps = New System.Windows.Forms.Label()
        Me.txtDrallV0fps = New System.Windows.Forms.TextBox()
        Me.lsgdrall = New System.Windows.Forms.Label()
        Me.csgdrall = New System.Windows.Forms.ComboBox()
        Me.lDrallV0ms = New System.Windows.Forms.Label()
        Me.lDrallLaengein = New System.Windows.Forms.Label()
        Me.txtDrallV0ms = New System.Windows.Forms.TextBox()
        Me.Label58 = New System.Windows.Forms.Label()
        Me.txtDrallLaengezoll = New System.Windows.Forms.TextBox()
        Me.ldrallwaffe = New System.Windows.Forms.Label()
        Me.ldrall = New System.Windows.Forms.Label()
        Me.lbeta = New System.Windows.Forms.Label()
        Me.pddrucken = New System.Drawing.Printing.PrintDocument()
        Me.pnlgeschoss = New System.Windows.Forms.Panel()
        Me.pbMobile = New System.Windows.Forms.PictureBox()
        Me.pbspenden = New System.Windows.Forms.PictureBox()
        Me.lgeschossSD = New System.Windows.Forms.Label()
        Me.cgeschossdiameter = New System.Windows.Forms.ComboBox()
        Me.bgeschossnotiz = New System.Windows.Forms.Button()
        Me.bbc = New System.Windows.Forms.Button()
        Me.lgeschoss = New System.Windows.Forms.Label()
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.tsneu = New System.Windows.Forms.ToolStripButton()
        Me.tssuche = New System.Windows.Forms.ToolStripButton()
        Me.tsoeffnen = New System.Windows.Forms.ToolStripButton()
        Me.tsSpeichern = New System.Windows.Forms.ToolStripButton()
        Me.tsSpeichernUnter = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsdrucken = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsStreukreis = New System.Windows.Forms.ToolStripButton()
        Me.tscalc = New System.Windows.Forms.ToolStripButton()
        Me.tschrono = New System.Windows.Forms.ToolStripButton()
        Me.tsrecoil = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsDateiname = New System.Windows.Forms.ToolStripLabel()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.DateiToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.menneu = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripSeparator()
        Me.mensuche = New System.Windows.Forms.ToolStripMenuItem()
        Me.menoeffnen = New System.Windows.Forms.ToolStripMenuItem()
        Me.menoeffnenzuletzt = New System.Windows.Forms.ToolStripMenuItem()
        Me.ImportToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.menQLgeschoss = New System.Windows.Forms.ToolStripMenuItem()
        Me.menQLladung = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripSeparator()
        Me.menspeichern = New System.Windows.Forms.ToolStripMenuItem()
        Me.menspeichernunter = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem3 = New System.Windows.Forms.ToolStripSeparator()
        Me.mendrucken = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem4 = New System.Windows.Forms.ToolStripSeparator()
        Me.menexpmail = New System.Windows.Forms.ToolStripMenuItem()
        Me.menexit = New System.Windows.Forms.ToolStripMenuItem()
        Me.WerkzeugeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.menStreukreis = New System.Windows.Forms.ToolStripMenuItem()
        Me.menCalc = New System.Windows.Forms.ToolStripMenuItem()
        Me.menBC = New System.Windows.Forms.ToolStripMenuItem()
        Me.menetiketten = New System.Windows.Forms.ToolStripMenuItem()
        Me.menrecoil = New System.Windows.Forms.ToolStripMenuItem()
        Me.mendrall = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem5 = New System.Windows.Forms.ToolStripSeparator()
        Me.mendruckenanschussscheibeleer = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem9 = New System.Windows.Forms.ToolStripSeparator()
        Me.menopt = New System.Windows.Forms.ToolStripMenuItem()
        Me.WaffenverwaltungToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.InfoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.meninfoupdate = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem8 = New System.Windows.Forms.ToolStripSeparator()
        Me.meninfoueber = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem6 = New System.Windows.Forms.ToolStripSeparator()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.lwarnung = New System.Windows.Forms.Label()
        Me.finfo = New System.Windows.Forms.Panel()
        Me.fabstand = New System.Windows.Forms.Panel()
        Me.menchrono = New System.Windows.Forms.ToolStripMenuItem()
        Me.tabmain.SuspendLayout()
        Me.tabpLadungen.SuspendLayout()
        Me.pnlladungen.SuspendLayout()
        Me.Panel10.SuspendLayout()
        Me.Panel11.SuspendLayout()
        Me.Panel9.SuspendLayout()
        Me.Panel3.SuspendLayout()
        CType(Me.dgvLadungen, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.cmsLadung.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.tabpKurveGrafisch.SuspendLayout()
        Me.pnlflugbahn.SuspendLayout()
        CType(Me.chtFlugbahn, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.cmsflugbahn.SuspendLayout()
        Me.Panel6.SuspendLayout()
        Me.pnlWinkel.SuspendLayout()
        CType(Me.dgvFlugbahn, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel7.SuspendLayout()
        Me.tabpKurveTabelle.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.Panel5.SuspendLayout()
        CType(Me.dgvFlugbahnTabelle, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabpDrall.SuspendLayout()
        Me.pnldrall.SuspendLayout()
        Me.pnldrallgeschosslaenge.SuspendLayout()
        Me.pnlDrallLaenge.SuspendLayout()
        CType(Me.pbDrallLaenge, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlDrallStabilitaet.SuspendLayout()
        CType(Me.pbDrallStabilitaet, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbatmoDrall.SuspendLayout()
        Me.pnlmetroDrall.SuspendLayout()
        Me.Panel12.SuspendLayout()
        Me.pnlgeschoss.SuspendLayout()
        CType(Me.pbMobile, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbspenden, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ToolStrip1.SuspendLayout()
        Me.MenuStrip1.SuspendLayout()
        Me.finfo.SuspendLayout()
        Me.SuspendLayout()
        '
        'lgeschossgewicht
        '
        Me.lgeschossgewicht.AutoSize = True
        Me.lgeschossgewicht.Location = New System.Drawing.Point(93, 62)
        Me.lgeschossgewicht.Name = "lgeschossgewicht"
        Me.lgeschossgewicht.Size = New System.Drawing.Size(57, 16)
        Me.lgeschossgewicht.TabIndex = 3
        Me.lgeschossgewicht.Text = "Gewicht"
        '
        'lGeschossZusatz
        '
        Me.lGeschossZusatz.AutoSize = True
        Me.lGeschossZusatz.Location = New System.Drawing.Point(342, 11)
        Me.lGeschossZusatz.Name = "lGeschossZusatz"
        Me.lGeschossZusatz.Size = New System.Drawing.Size(48, 16)
        Me.lGeschossZusatz.TabIndex = 1135
        Me.lGeschossZusatz.Text = "Zusatz"
        '
        'lGeschossTyp
        '
        Me.lGeschossTyp.AutoSize = True
        Me.lGeschossTyp.Location = New System.Drawing.Point(216, 11)
        Me.lGeschossTyp.Name = "lGeschossTyp"
        Me.lGeschossTyp.Size = New System.Drawing.Size(30, 16)
        Me.lGeschossTyp.TabIndex = 1134
        Me.lGeschossTyp.Text = "Typ"
        '
        'txtGeschossZusatz
        '
        Me.txtGeschossZusatz.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtGeschossZusatz.ForeColor = System.Drawing.Color.Navy
        Me.txtGeschossZusatz.Location = New System.Drawing.Point(345, 30)
        Me.txtGeschossZusatz.Name = "txtGeschossZusatz"
        Me.txtGeschossZusatz.Size = New System.Drawing.Size(120, 23)
        Me.txtGeschossZusatz.TabIndex = 4
        '
        'txtGeschossTyp
        '
        Me.txtGeschossTyp.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtGeschossTyp.ForeColor = System.Drawing.Color.Navy
        Me.txtGeschossTyp.Location = New System.Drawing.Point(219, 30)
        Me.txtGeschossTyp.Name = "txtGeschossTyp"
        Me.txtGeschossTyp.Size = New System.Drawing.Size(120, 23)
        Me.txtGeschossTyp.TabIndex = 3
        '
        'lGeschossHersteller
        '
        Me.lGeschossHersteller.AutoSize = True
        Me.lGeschossHersteller.Location = New System.Drawing.Point(93, 11)
        Me.lGeschossHersteller.Name = "lGeschossHersteller"
        Me.lGeschossHersteller.Size = New System.Drawing.Size(67, 16)
        Me.lGeschossHersteller.TabIndex = 1131
        Me.lGeschossHersteller.Text = "Hersteller"
        '
        'txtGeschossHersteller
        '
        Me.txtGeschossHersteller.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtGeschossHersteller.ForeColor = System.Drawing.Color.Navy
        Me.txtGeschossHersteller.Location = New System.Drawing.Point(93, 30)
        Me.txtGeschossHersteller.Name = "txtGeschossHersteller"
        Me.txtGeschossHersteller.Size = New System.Drawing.Size(120, 23)
        Me.txtGeschossHersteller.TabIndex = 2
        '
        'lgeschossGUID
        '
        Me.lgeschossGUID.AutoSize = True
        Me.lgeschossGUID.Location = New System.Drawing.Point(573, 10)
        Me.lgeschossGUID.Name = "lgeschossGUID"
        Me.lgeschossGUID.Size = New System.Drawing.Size(40, 16)
        Me.lgeschossGUID.TabIndex = 1124
        Me.lgeschossGUID.Text = "GUID"
        Me.lgeschossGUID.Visible = False
        '
        'txtGeschossBC
        '
        Me.txtGeschossBC.ForeColor = System.Drawing.Color.Navy
        Me.txtGeschossBC.Location = New System.Drawing.Point(489, 81)
        Me.txtGeschossBC.Name = "txtGeschossBC"
        Me.txtGeschossBC.Size = New System.Drawing.Size(50, 23)
        Me.txtGeschossBC.TabIndex = 11
        Me.txtGeschossBC.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lGeschossBC
        '
        Me.lGeschossBC.AutoSize = True
        Me.lGeschossBC.Location = New System.Drawing.Point(486, 62)
        Me.lGeschossBC.Name = "lGeschossBC"
        Me.lGeschossBC.Size = New System.Drawing.Size(34, 16)
        Me.lGeschossBC.TabIndex = 1122
        Me.lGeschossBC.Text = "B.C."
        '
        'cgeschossmaterial
        '
        Me.cgeschossmaterial.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cgeschossmaterial.ForeColor = System.Drawing.Color.Navy
        Me.cgeschossmaterial.FormattingEnabled = True
        Me.cgeschossmaterial.Location = New System.Drawing.Point(573, 29)
        Me.cgeschossmaterial.Name = "cgeschossmaterial"
        Me.cgeschossmaterial.Size = New System.Drawing.Size(137, 24)
        Me.cgeschossmaterial.TabIndex = 6
        '
        'lGeschossLaenge_in
        '
        Me.lGeschossLaenge_in.AutoSize = True
        Me.lGeschossLaenge_in.Location = New System.Drawing.Point(431, 84)
        Me.lGeschossLaenge_in.Name = "lGeschossLaenge_in"
        Me.lGeschossLaenge_in.Size = New System.Drawing.Size(18, 16)
        Me.lGeschossLaenge_in.TabIndex = 14
        Me.lGeschossLaenge_in.Text = "in"
        '
        'txtGeschossLaenge_in
        '
        Me.txtGeschossLaenge_in.ForeColor = System.Drawing.Color.Navy
        Me.txtGeschossLaenge_in.Location = New System.Drawing.Point(375, 81)
        Me.txtGeschossLaenge_in.Name = "txtGeschossLaenge_in"
        Me.txtGeschossLaenge_in.Size = New System.Drawing.Size(50, 23)
        Me.txtGeschossLaenge_in.TabIndex = 10
        Me.txtGeschossLaenge_in.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lGeschossLaenge_mm
        '
        Me.lGeschossLaenge_mm.AutoSize = True
        Me.lGeschossLaenge_mm.Location = New System.Drawing.Point(338, 84)
        Me.lGeschossLaenge_mm.Name = "lGeschossLaenge_mm"
        Me.lGeschossLaenge_mm.Size = New System.Drawing.Size(29, 16)
        Me.lGeschossLaenge_mm.TabIndex = 15
        Me.lGeschossLaenge_mm.Text = "mm"
        '
        'txtGeschossLaenge_mm
        '
        Me.txtGeschossLaenge_mm.ForeColor = System.Drawing.Color.Navy
        Me.txtGeschossLaenge_mm.Location = New System.Drawing.Point(282, 81)
        Me.txtGeschossLaenge_mm.Name = "txtGeschossLaenge_mm"
        Me.txtGeschossLaenge_mm.Size = New System.Drawing.Size(50, 23)
        Me.txtGeschossLaenge_mm.TabIndex = 9
        Me.txtGeschossLaenge_mm.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lGeschossLaenge
        '
        Me.lGeschossLaenge.AutoSize = True
        Me.lGeschossLaenge.Location = New System.Drawing.Point(279, 62)
        Me.lGeschossLaenge.Name = "lGeschossLaenge"
        Me.lGeschossLaenge.Size = New System.Drawing.Size(47, 16)
        Me.lGeschossLaenge.TabIndex = 11
        Me.lGeschossLaenge.Text = "Länge"
        '
        'lgeschossdiameter
        '
        Me.lgeschossdiameter.AutoSize = True
        Me.lgeschossdiameter.Location = New System.Drawing.Point(486, 11)
        Me.lgeschossdiameter.Name = "lgeschossdiameter"
        Me.lgeschossdiameter.Size = New System.Drawing.Size(64, 16)
        Me.lgeschossdiameter.TabIndex = 6
        Me.lgeschossdiameter.Text = "Diameter"
        '
        'lgeschossgewicht_grs
        '
        Me.lgeschossgewicht_grs.AutoSize = True
        Me.lgeschossgewicht_grs.Location = New System.Drawing.Point(227, 84)
        Me.lgeschossgewicht_grs.Name = "lgeschossgewicht_grs"
        Me.lgeschossgewicht_grs.Size = New System.Drawing.Size(27, 16)
        Me.lgeschossgewicht_grs.TabIndex = 5
        Me.lgeschossgewicht_grs.Text = "grs"
        '
        'txtgeschossgewicht_gn
        '
        Me.txtgeschossgewicht_gn.ForeColor = System.Drawing.Color.Navy
        Me.txtgeschossgewicht_gn.Location = New System.Drawing.Point(171, 81)
        Me.txtgeschossgewicht_gn.Name = "txtgeschossgewicht_gn"
        Me.txtgeschossgewicht_gn.Size = New System.Drawing.Size(50, 23)
        Me.txtgeschossgewicht_gn.TabIndex = 8
        Me.txtgeschossgewicht_gn.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lgeschossgewicht_g
        '
        Me.lgeschossgewicht_g.AutoSize = True
        Me.lgeschossgewicht_g.Location = New System.Drawing.Point(149, 84)
        Me.lgeschossgewicht_g.Name = "lgeschossgewicht_g"
        Me.lgeschossgewicht_g.Size = New System.Drawing.Size(15, 16)
        Me.lgeschossgewicht_g.TabIndex = 5
        Me.lgeschossgewicht_g.Text = "g"
        '
        'txtgeschossgewicht_g
        '
        Me.txtgeschossgewicht_g.ForeColor = System.Drawing.Color.Navy
        Me.txtgeschossgewicht_g.Location = New System.Drawing.Point(93, 81)
        Me.txtgeschossgewicht_g.Name = "txtgeschossgewicht_g"
        Me.txtgeschossgewicht_g.Size = New System.Drawing.Size(50, 23)
        Me.txtgeschossgewicht_g.TabIndex = 7
        Me.txtgeschossgewicht_g.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tabmain
        '
        Me.tabmain.Appearance = System.Windows.Forms.TabAppearance.Buttons
        Me.tabmain.Controls.Add(Me.tabpLadungen)
        Me.tabmain.Controls.Add(Me.tabpKurveGrafisch)
        Me.tabmain.Controls.Add(Me.tabpKurveTabelle)
        Me.tabmain.Controls.Add(Me.tabpDrall)
        Me.tabmain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tabmain.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tabmain.Location = New System.Drawing.Point(10, 198)
        Me.tabmain.Multiline = True
        Me.tabmain.Name = "tabmain"
        Me.tabmain.SelectedIndex = 0
        Me.tabmain.Size = New System.Drawing.Size(1124, 523)
        Me.tabmain.TabIndex = 5
        '
        'tabpLadungen
        '
        Me.tabpLadungen.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.tabpLadungen.Controls.Add(Me.pnlladungen)
        Me.tabpLadungen.Controls.Add(Me.Panel3)
        Me.tabpLadungen.Location = New System.Drawing.Point(4, 28)
        Me.tabpLadungen.Name = "tabpLadungen"
        Me.tabpLadungen.Size = New System.Drawing.Size(1116, 491)
        Me.tabpLadungen.TabIndex = 3
        Me.tabpLadungen.Text = "Ladedaten"
        '
        'pnlladungen
        '
        Me.pnlladungen.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.pnlladungen.Controls.Add(Me.Panel10)
        Me.pnlladungen.Controls.Add(Me.Panel9)
        Me.pnlladungen.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlladungen.Location = New System.Drawing.Point(274, 0)
        Me.pnlladungen.Name = "pnlladungen"
        Me.pnlladungen.Size = New System.Drawing.Size(842, 491)
        Me.pnlladungen.TabIndex = 13
        '
        'Panel10
        '
        Me.Panel10.Controls.Add(Me.tabladungbilder)
        Me.Panel10.Controls.Add(Me.Panel11)
        Me.Panel10.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel10.Location = New System.Drawing.Point(346, 0)
        Me.Panel10.Name = "Panel10"
        Me.Panel10.Size = New System.Drawing.Size(496, 491)
        Me.Panel10.TabIndex = 1230
        '
        'tabladungbilder
        '
        Me.tabladungbilder.Appearance = System.Windows.Forms.TabAppearance.FlatButtons
        Me.tabladungbilder.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tabladungbilder.Location = New System.Drawing.Point(0, 32)
        Me.tabladungbilder.Name = "tabladungbilder"
        Me.tabladungbilder.SelectedIndex = 0
        Me.tabladungbilder.Size = New System.Drawing.Size(496, 459)
        Me.tabladungbilder.TabIndex = 1223
        '
        'Panel11
        '
        Me.Panel11.Controls.Add(Me.bbildladungAdd)
        Me.Panel11.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel11.Location = New System.Drawing.Point(0, 0)
        Me.Panel11.Name = "Panel11"
        Me.Panel11.Size = New System.Drawing.Size(496, 32)
        Me.Panel11.TabIndex = 1225
        '
        'bbildladungAdd
        '
        Me.bbildladungAdd.BackColor = System.Drawing.Color.WhiteSmoke
        Me.bbildladungAdd.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.bbildladungAdd.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(190, Byte), Integer))
        Me.bbildladungAdd.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(190, Byte), Integer))
        Me.bbildladungAdd.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bbildladungAdd.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bbildladungAdd.Image = My.Resources.Resources.add_16
        Me.bbildladungAdd.ImageAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.bbildladungAdd.Location = New System.Drawing.Point(2, 3)
        Me.bbildladungAdd.Name = "bbildladungAdd"
        Me.bbildladungAdd.Padding = New System.Windows.Forms.Padding(2, 0, 0, 0)
        Me.bbildladungAdd.Size = New System.Drawing.Size(154, 26)
        Me.bbildladungAdd.TabIndex = 1224
        Me.bbildladungAdd.TabStop = False
        Me.bbildladungAdd.Text = "  Bild hinzufügen"
        Me.bbildladungAdd.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.bbildladungAdd.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.bbildladungAdd.UseVisualStyleBackColor = False
        '
        'Panel9
        '
        Me.Panel9.Controls.Add(Me.lLadungHuelsenvolumen_imp)
        Me.Panel9.Controls.Add(Me.lLadungHuelsenvolumen)
        Me.Panel9.Controls.Add(Me.txtLadungHuelsenvolumen)
        Me.Panel9.Controls.Add(Me.txtkaliber)
        Me.Panel9.Controls.Add(Me.cladungFavorit)
        Me.Panel9.Controls.Add(Me.txtLadungNotiz)
        Me.Panel9.Controls.Add(Me.lLadungNotiz)
        Me.Panel9.Controls.Add(Me.cladungv0quelle)
        Me.Panel9.Controls.Add(Me.lladungdatum)
        Me.Panel9.Controls.Add(Me.dtLadungDatum)
        Me.Panel9.Controls.Add(Me.lladungkaliber)
        Me.Panel9.Controls.Add(Me.cladungWaffe)
        Me.Panel9.Controls.Add(Me.cladungbewertung)
        Me.Panel9.Controls.Add(Me.lladungbewertung)
        Me.Panel9.Controls.Add(Me.lLadungHuelsenlaenge2)
        Me.Panel9.Controls.Add(Me.lladungguid)
        Me.Panel9.Controls.Add(Me.txtLadungHuelsenlaenge)
        Me.Panel9.Controls.Add(Me.lLadungHuelsenlaenge)
        Me.Panel9.Controls.Add(Me.lLadungWaffe)
        Me.Panel9.Controls.Add(Me.txtLadungZuender)
        Me.Panel9.Controls.Add(Me.lLadungZuender)
        Me.Panel9.Controls.Add(Me.txtLadungHuelse)
        Me.Panel9.Controls.Add(Me.lLadungHuelse)
        Me.Panel9.Controls.Add(Me.lLadungPatronenlaenge_mm2)
        Me.Panel9.Controls.Add(Me.txtLadungPatronenlaenge_mm)
        Me.Panel9.Controls.Add(Me.lLadungPatronenlaenge_mm)
        Me.Panel9.Controls.Add(Me.lLadnungPulvermenge_gr2)
        Me.Panel9.Controls.Add(Me.lLadnungPulvermenge_gn2)
        Me.Panel9.Controls.Add(Me.txtLadungBezeichnung)
        Me.Panel9.Controls.Add(Me.txtLadungPulver)
        Me.Panel9.Controls.Add(Me.lLadnungPulvermenge_gn)
        Me.Panel9.Controls.Add(Me.txtLadungV0ms)
        Me.Panel9.Controls.Add(Me.lladungv0quelle)
        Me.Panel9.Controls.Add(Me.lLadungV0fps)
        Me.Panel9.Controls.Add(Me.lLadungV0)
        Me.Panel9.Controls.Add(Me.lLadungV0ms)
        Me.Panel9.Controls.Add(Me.txtLadungV0fps)
        Me.Panel9.Controls.Add(Me.lLadungBilder)
        Me.Panel9.Controls.Add(Me.txtLadungPulvermenge_gr)
        Me.Panel9.Controls.Add(Me.txtLadungPulvermenge_gn)
        Me.Panel9.Controls.Add(Me.lLadungBezeichnung)
        Me.Panel9.Controls.Add(Me.lladungPulver)
        Me.Panel9.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel9.Location = New System.Drawing.Point(0, 0)
        Me.Panel9.Name = "Panel9"
        Me.Panel9.Size = New System.Drawing.Size(346, 491)
        Me.Panel9.TabIndex = 1229
        '
        'lLadungHuelsenvolumen_imp
        '
        Me.lLadungHuelsenvolumen_imp.AutoSize = True
        Me.lLadungHuelsenvolumen_imp.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lLadungHuelsenvolumen_imp.Location = New System.Drawing.Point(237, 184)
        Me.lLadungHuelsenvolumen_imp.Name = "lLadungHuelsenvolumen_imp"
        Me.lLadungHuelsenvolumen_imp.Size = New System.Drawing.Size(27, 16)
        Me.lLadungHuelsenvolumen_imp.TabIndex = 1233
        Me.lLadungHuelsenvolumen_imp.Text = "grs"
        '
        'lLadungHuelsenvolumen
        '
        Me.lLadungHuelsenvolumen.AutoSize = True
        Me.lLadungHuelsenvolumen.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lLadungHuelsenvolumen.Location = New System.Drawing.Point(178, 161)
        Me.lLadungHuelsenvolumen.Name = "lLadungHuelsenvolumen"
        Me.lLadungHuelsenvolumen.Size = New System.Drawing.Size(103, 16)
        Me.lLadungHuelsenvolumen.TabIndex = 1232
        Me.lLadungHuelsenvolumen.Text = "Hülsenvolumen"
        '
        'txtLadungHuelsenvolumen
        '
        Me.txtLadungHuelsenvolumen.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLadungHuelsenvolumen.ForeColor = System.Drawing.Color.Navy
        Me.txtLadungHuelsenvolumen.Location = New System.Drawing.Point(181, 181)
        Me.txtLadungHuelsenvolumen.Name = "txtLadungHuelsenvolumen"
        Me.txtLadungHuelsenvolumen.Size = New System.Drawing.Size(51, 22)
        Me.txtLadungHuelsenvolumen.TabIndex = 1231
        Me.txtLadungHuelsenvolumen.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtkaliber
        '
        Me.txtkaliber.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtkaliber.ForeColor = System.Drawing.Color.Navy
        Me.txtkaliber.Location = New System.Drawing.Point(209, 385)
        Me.txtkaliber.Name = "txtkaliber"
        Me.txtkaliber.Size = New System.Drawing.Size(112, 22)
        Me.txtkaliber.TabIndex = 1230
        '
        'cladungFavorit
        '
        Me.cladungFavorit.AutoSize = True
        Me.cladungFavorit.Location = New System.Drawing.Point(132, 387)
        Me.cladungFavorit.Name = "cladungFavorit"
        Me.cladungFavorit.Size = New System.Drawing.Size(70, 20)
        Me.cladungFavorit.TabIndex = 1229
        Me.cladungFavorit.Text = "Favorit"
        Me.cladungFavorit.UseVisualStyleBackColor = True
        '
        'txtLadungNotiz
        '
        Me.txtLadungNotiz.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLadungNotiz.ForeColor = System.Drawing.Color.Navy
        Me.txtLadungNotiz.Location = New System.Drawing.Point(74, 427)
        Me.txtLadungNotiz.Multiline = True
        Me.txtLadungNotiz.Name = "txtLadungNotiz"
        Me.txtLadungNotiz.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtLadungNotiz.Size = New System.Drawing.Size(247, 57)
        Me.txtLadungNotiz.TabIndex = 1228
        '
        'lLadungNotiz
        '
        Me.lLadungNotiz.AutoSize = True
        Me.lLadungNotiz.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lLadungNotiz.Location = New System.Drawing.Point(12, 427)
        Me.lLadungNotiz.Name = "lLadungNotiz"
        Me.lLadungNotiz.Size = New System.Drawing.Size(37, 16)
        Me.lLadungNotiz.TabIndex = 1227
        Me.lLadungNotiz.Text = "Notiz"
        '
        'cladungv0quelle
        '
        Me.cladungv0quelle.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cladungv0quelle.DropDownWidth = 210
        Me.cladungv0quelle.ForeColor = System.Drawing.Color.Navy
        Me.cladungv0quelle.FormattingEnabled = True
        Me.cladungv0quelle.Location = New System.Drawing.Point(180, 286)
        Me.cladungv0quelle.Margin = New System.Windows.Forms.Padding(3, 3, 11, 3)
        Me.cladungv0quelle.MaxDropDownItems = 20
        Me.cladungv0quelle.Name = "cladungv0quelle"
        Me.cladungv0quelle.Size = New System.Drawing.Size(141, 24)
        Me.cladungv0quelle.TabIndex = 1222
        '
        'lladungdatum
        '
        Me.lladungdatum.AutoSize = True
        Me.lladungdatum.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lladungdatum.Location = New System.Drawing.Point(231, 6)
        Me.lladungdatum.Name = "lladungdatum"
        Me.lladungdatum.Size = New System.Drawing.Size(48, 16)
        Me.lladungdatum.TabIndex = 1221
        Me.lladungdatum.Text = "Datum"
        '
        'dtLadungDatum
        '
        Me.dtLadungDatum.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtLadungDatum.Location = New System.Drawing.Point(234, 26)
        Me.dtLadungDatum.Name = "dtLadungDatum"
        Me.dtLadungDatum.Size = New System.Drawing.Size(87, 23)
        Me.dtLadungDatum.TabIndex = 1220
        '
        'lladungkaliber
        '
        Me.lladungkaliber.AutoSize = True
        Me.lladungkaliber.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lladungkaliber.Location = New System.Drawing.Point(206, 366)
        Me.lladungkaliber.Name = "lladungkaliber"
        Me.lladungkaliber.Size = New System.Drawing.Size(51, 16)
        Me.lladungkaliber.TabIndex = 1219
        Me.lladungkaliber.Text = "Kaliber"
        '
        'cladungWaffe
        '
        Me.cladungWaffe.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cladungWaffe.ForeColor = System.Drawing.Color.Navy
        Me.cladungWaffe.FormattingEnabled = True
        Me.cladungWaffe.Location = New System.Drawing.Point(12, 335)
        Me.cladungWaffe.MaxDropDownItems = 10
        Me.cladungWaffe.Name = "cladungWaffe"
        Me.cladungWaffe.Size = New System.Drawing.Size(309, 24)
        Me.cladungWaffe.TabIndex = 23
        '
        'cladungbewertung
        '
        Me.cladungbewertung.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cladungbewertung.DropDownWidth = 110
        Me.cladungbewertung.ForeColor = System.Drawing.Color.Navy
        Me.cladungbewertung.FormattingEnabled = True
        Me.cladungbewertung.Location = New System.Drawing.Point(12, 385)
        Me.cladungbewertung.Margin = New System.Windows.Forms.Padding(3, 3, 11, 3)
        Me.cladungbewertung.MaxDropDownItems = 20
        Me.cladungbewertung.Name = "cladungbewertung"
        Me.cladungbewertung.Size = New System.Drawing.Size(110, 24)
        Me.cladungbewertung.TabIndex = 24
        '
        'lladungbewertung
        '
        Me.lladungbewertung.AutoSize = True
        Me.lladungbewertung.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lladungbewertung.Location = New System.Drawing.Point(12, 366)
        Me.lladungbewertung.Name = "lladungbewertung"
        Me.lladungbewertung.Size = New System.Drawing.Size(74, 16)
        Me.lladungbewertung.TabIndex = 1216
        Me.lladungbewertung.Text = "Bewertung"
        '
        'lLadungHuelsenlaenge2
        '
        Me.lLadungHuelsenlaenge2.AutoSize = True
        Me.lLadungHuelsenlaenge2.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lLadungHuelsenlaenge2.Location = New System.Drawing.Point(71, 184)
        Me.lLadungHuelsenlaenge2.Name = "lLadungHuelsenlaenge2"
        Me.lLadungHuelsenlaenge2.Size = New System.Drawing.Size(29, 16)
        Me.lLadungHuelsenlaenge2.TabIndex = 1212
        Me.lLadungHuelsenlaenge2.Text = "mm"
        '
        'lladungguid
        '
        Me.lladungguid.AutoSize = True
        Me.lladungguid.Location = New System.Drawing.Point(126, 54)
        Me.lladungguid.Name = "lladungguid"
        Me.lladungguid.Size = New System.Drawing.Size(40, 16)
        Me.lladungguid.TabIndex = 1144
        Me.lladungguid.Text = "GUID"
        Me.lladungguid.Visible = False
        '
        'txtLadungHuelsenlaenge
        '
        Me.txtLadungHuelsenlaenge.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLadungHuelsenlaenge.ForeColor = System.Drawing.Color.Navy
        Me.txtLadungHuelsenlaenge.Location = New System.Drawing.Point(15, 181)
        Me.txtLadungHuelsenlaenge.Name = "txtLadungHuelsenlaenge"
        Me.txtLadungHuelsenlaenge.Size = New System.Drawing.Size(51, 22)
        Me.txtLadungHuelsenlaenge.TabIndex = 18
        Me.txtLadungHuelsenlaenge.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lLadungHuelsenlaenge
        '
        Me.lLadungHuelsenlaenge.AutoSize = True
        Me.lLadungHuelsenlaenge.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lLadungHuelsenlaenge.Location = New System.Drawing.Point(12, 161)
        Me.lLadungHuelsenlaenge.Name = "lLadungHuelsenlaenge"
        Me.lLadungHuelsenlaenge.Size = New System.Drawing.Size(115, 16)
        Me.lLadungHuelsenlaenge.TabIndex = 1209
        Me.lLadungHuelsenlaenge.Text = "Hülsenlänge (L3)"
        '
        'lLadungWaffe
        '
        Me.lLadungWaffe.AutoSize = True
        Me.lLadungWaffe.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lLadungWaffe.Location = New System.Drawing.Point(12, 316)
        Me.lLadungWaffe.Name = "lLadungWaffe"
        Me.lLadungWaffe.Size = New System.Drawing.Size(43, 16)
        Me.lLadungWaffe.TabIndex = 1141
        Me.lLadungWaffe.Text = "Waffe"
        '
        'txtLadungZuender
        '
        Me.txtLadungZuender.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLadungZuender.ForeColor = System.Drawing.Color.Navy
        Me.txtLadungZuender.Location = New System.Drawing.Point(181, 236)
        Me.txtLadungZuender.Name = "txtLadungZuender"
        Me.txtLadungZuender.Size = New System.Drawing.Size(140, 22)
        Me.txtLadungZuender.TabIndex = 20
        '
        'lLadungZuender
        '
        Me.lLadungZuender.AutoSize = True
        Me.lLadungZuender.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lLadungZuender.Location = New System.Drawing.Point(178, 211)
        Me.lLadungZuender.Name = "lLadungZuender"
        Me.lLadungZuender.Size = New System.Drawing.Size(52, 16)
        Me.lLadungZuender.TabIndex = 1139
        Me.lLadungZuender.Text = "Zünder"
        '
        'txtLadungHuelse
        '
        Me.txtLadungHuelse.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLadungHuelse.ForeColor = System.Drawing.Color.Navy
        Me.txtLadungHuelse.Location = New System.Drawing.Point(15, 236)
        Me.txtLadungHuelse.Name = "txtLadungHuelse"
        Me.txtLadungHuelse.Size = New System.Drawing.Size(160, 22)
        Me.txtLadungHuelse.TabIndex = 19
        '
        'lLadungHuelse
        '
        Me.lLadungHuelse.AutoSize = True
        Me.lLadungHuelse.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lLadungHuelse.Location = New System.Drawing.Point(12, 211)
        Me.lLadungHuelse.Name = "lLadungHuelse"
        Me.lLadungHuelse.Size = New System.Drawing.Size(97, 16)
        Me.lLadungHuelse.TabIndex = 1136
        Me.lLadungHuelse.Text = "Hülsenfabrikat"
        '
        'lLadungPatronenlaenge_mm2
        '
        Me.lLadungPatronenlaenge_mm2.AutoSize = True
        Me.lLadungPatronenlaenge_mm2.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lLadungPatronenlaenge_mm2.Location = New System.Drawing.Point(71, 129)
        Me.lLadungPatronenlaenge_mm2.Name = "lLadungPatronenlaenge_mm2"
        Me.lLadungPatronenlaenge_mm2.Size = New System.Drawing.Size(29, 16)
        Me.lLadungPatronenlaenge_mm2.TabIndex = 1133
        Me.lLadungPatronenlaenge_mm2.Text = "mm"
        '
        'txtLadungPatronenlaenge_mm
        '
        Me.txtLadungPatronenlaenge_mm.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLadungPatronenlaenge_mm.ForeColor = System.Drawing.Color.Navy
        Me.txtLadungPatronenlaenge_mm.Location = New System.Drawing.Point(15, 126)
        Me.txtLadungPatronenlaenge_mm.Name = "txtLadungPatronenlaenge_mm"
        Me.txtLadungPatronenlaenge_mm.Size = New System.Drawing.Size(50, 22)
        Me.txtLadungPatronenlaenge_mm.TabIndex = 16
        Me.txtLadungPatronenlaenge_mm.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lLadungPatronenlaenge_mm
        '
        Me.lLadungPatronenlaenge_mm.AutoSize = True
        Me.lLadungPatronenlaenge_mm.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lLadungPatronenlaenge_mm.Location = New System.Drawing.Point(12, 106)
        Me.lLadungPatronenlaenge_mm.Name = "lLadungPatronenlaenge_mm"
        Me.lLadungPatronenlaenge_mm.Size = New System.Drawing.Size(130, 16)
        Me.lLadungPatronenlaenge_mm.TabIndex = 1131
        Me.lLadungPatronenlaenge_mm.Text = "Patronenlänge (L6)"
        '
        'lLadnungPulvermenge_gr2
        '
        Me.lLadnungPulvermenge_gr2.AutoSize = True
        Me.lLadnungPulvermenge_gr2.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lLadnungPulvermenge_gr2.Location = New System.Drawing.Point(327, 79)
        Me.lLadnungPulvermenge_gr2.Name = "lLadnungPulvermenge_gr2"
        Me.lLadnungPulvermenge_gr2.Size = New System.Drawing.Size(15, 16)
        Me.lLadnungPulvermenge_gr2.TabIndex = 1130
        Me.lLadnungPulvermenge_gr2.Text = "g"
        '
        'lLadnungPulvermenge_gn2
        '
        Me.lLadnungPulvermenge_gn2.AutoSize = True
        Me.lLadnungPulvermenge_gn2.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lLadnungPulvermenge_gn2.Location = New System.Drawing.Point(237, 79)
        Me.lLadnungPulvermenge_gn2.Name = "lLadnungPulvermenge_gn2"
        Me.lLadnungPulvermenge_gn2.Size = New System.Drawing.Size(27, 16)
        Me.lLadnungPulvermenge_gn2.TabIndex = 1130
        Me.lLadnungPulvermenge_gn2.Text = "grs"
        '
        'txtLadungBezeichnung
        '
        Me.txtLadungBezeichnung.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLadungBezeichnung.ForeColor = System.Drawing.Color.Navy
        Me.txtLadungBezeichnung.Location = New System.Drawing.Point(15, 26)
        Me.txtLadungBezeichnung.Name = "txtLadungBezeichnung"
        Me.txtLadungBezeichnung.Size = New System.Drawing.Size(215, 22)
        Me.txtLadungBezeichnung.TabIndex = 14
        '
        'txtLadungPulver
        '
        Me.txtLadungPulver.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLadungPulver.ForeColor = System.Drawing.Color.Navy
        Me.txtLadungPulver.Location = New System.Drawing.Point(15, 76)
        Me.txtLadungPulver.Name = "txtLadungPulver"
        Me.txtLadungPulver.Size = New System.Drawing.Size(160, 22)
        Me.txtLadungPulver.TabIndex = 14
        '
        'lLadnungPulvermenge_gn
        '
        Me.lLadnungPulvermenge_gn.AutoSize = True
        Me.lLadnungPulvermenge_gn.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lLadnungPulvermenge_gn.Location = New System.Drawing.Point(178, 56)
        Me.lLadnungPulvermenge_gn.Name = "lLadnungPulvermenge_gn"
        Me.lLadnungPulvermenge_gn.Size = New System.Drawing.Size(90, 16)
        Me.lLadnungPulvermenge_gn.TabIndex = 1128
        Me.lLadnungPulvermenge_gn.Text = "Pulvermenge"
        '
        'txtLadungV0ms
        '
        Me.txtLadungV0ms.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLadungV0ms.ForeColor = System.Drawing.Color.Navy
        Me.txtLadungV0ms.Location = New System.Drawing.Point(15, 286)
        Me.txtLadungV0ms.Name = "txtLadungV0ms"
        Me.txtLadungV0ms.Size = New System.Drawing.Size(50, 22)
        Me.txtLadungV0ms.TabIndex = 21
        Me.txtLadungV0ms.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lladungv0quelle
        '
        Me.lladungv0quelle.AutoSize = True
        Me.lladungv0quelle.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lladungv0quelle.Location = New System.Drawing.Point(178, 266)
        Me.lladungv0quelle.Name = "lladungv0quelle"
        Me.lladungv0quelle.Size = New System.Drawing.Size(69, 16)
        Me.lladungv0quelle.TabIndex = 1117
        Me.lladungv0quelle.Text = "V0 Quelle"
        '
        'lLadungV0fps
        '
        Me.lLadungV0fps.AutoSize = True
        Me.lLadungV0fps.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lLadungV0fps.Location = New System.Drawing.Point(151, 289)
        Me.lLadungV0fps.Name = "lLadungV0fps"
        Me.lLadungV0fps.Size = New System.Drawing.Size(26, 16)
        Me.lLadungV0fps.TabIndex = 1117
        Me.lLadungV0fps.Text = "fps"
        '
        'lLadungV0
        '
        Me.lLadungV0.AutoSize = True
        Me.lLadungV0.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lLadungV0.Location = New System.Drawing.Point(12, 266)
        Me.lLadungV0.Name = "lLadungV0"
        Me.lLadungV0.Size = New System.Drawing.Size(24, 16)
        Me.lLadungV0.TabIndex = 1117
        Me.lLadungV0.Text = "V0"
        '
        'lLadungV0ms
        '
        Me.lLadungV0ms.AutoSize = True
        Me.lLadungV0ms.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lLadungV0ms.Location = New System.Drawing.Point(68, 289)
        Me.lLadungV0ms.Name = "lLadungV0ms"
        Me.lLadungV0ms.Size = New System.Drawing.Size(25, 16)
        Me.lLadungV0ms.TabIndex = 1117
        Me.lLadungV0ms.Text = "ms"
        '
        'txtLadungV0fps
        '
        Me.txtLadungV0fps.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLadungV0fps.ForeColor = System.Drawing.Color.Navy
        Me.txtLadungV0fps.Location = New System.Drawing.Point(98, 286)
        Me.txtLadungV0fps.Name = "txtLadungV0fps"
        Me.txtLadungV0fps.Size = New System.Drawing.Size(50, 22)
        Me.txtLadungV0fps.TabIndex = 22
        Me.txtLadungV0fps.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lLadungBilder
        '
        Me.lLadungBilder.AutoSize = True
        Me.lLadungBilder.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lLadungBilder.ForeColor = System.Drawing.Color.Black
        Me.lLadungBilder.Location = New System.Drawing.Point(246, 0)
        Me.lLadungBilder.Name = "lLadungBilder"
        Me.lLadungBilder.Size = New System.Drawing.Size(60, 14)
        Me.lLadungBilder.TabIndex = 1117
        Me.lLadungBilder.Text = "Schussbild"
        Me.lLadungBilder.Visible = False
        '
        'txtLadungPulvermenge_gr
        '
        Me.txtLadungPulvermenge_gr.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLadungPulvermenge_gr.ForeColor = System.Drawing.Color.Navy
        Me.txtLadungPulvermenge_gr.Location = New System.Drawing.Point(271, 76)
        Me.txtLadungPulvermenge_gr.Name = "txtLadungPulvermenge_gr"
        Me.txtLadungPulvermenge_gr.Size = New System.Drawing.Size(50, 22)
        Me.txtLadungPulvermenge_gr.TabIndex = 15
        Me.txtLadungPulvermenge_gr.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtLadungPulvermenge_gn
        '
        Me.txtLadungPulvermenge_gn.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLadungPulvermenge_gn.ForeColor = System.Drawing.Color.Navy
        Me.txtLadungPulvermenge_gn.Location = New System.Drawing.Point(181, 76)
        Me.txtLadungPulvermenge_gn.Name = "txtLadungPulvermenge_gn"
        Me.txtLadungPulvermenge_gn.Size = New System.Drawing.Size(50, 22)
        Me.txtLadungPulvermenge_gn.TabIndex = 15
        Me.txtLadungPulvermenge_gn.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lLadungBezeichnung
        '
        Me.lLadungBezeichnung.AutoSize = True
        Me.lLadungBezeichnung.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lLadungBezeichnung.Location = New System.Drawing.Point(12, 6)
        Me.lLadungBezeichnung.Name = "lLadungBezeichnung"
        Me.lLadungBezeichnung.Size = New System.Drawing.Size(97, 16)
        Me.lLadungBezeichnung.TabIndex = 26
        Me.lLadungBezeichnung.Text = "Ladungsname"
        '
        'lladungPulver
        '
        Me.lladungPulver.AutoSize = True
        Me.lladungPulver.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lladungPulver.Location = New System.Drawing.Point(12, 56)
        Me.lladungPulver.Name = "lladungPulver"
        Me.lladungPulver.Size = New System.Drawing.Size(47, 16)
        Me.lladungPulver.TabIndex = 26
        Me.lladungPulver.Text = "Pulver"
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.dgvLadungen)
        Me.Panel3.Controls.Add(Me.Panel2)
        Me.Panel3.Controls.Add(Me.Panel8)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel3.Location = New System.Drawing.Point(0, 0)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(274, 491)
        Me.Panel3.TabIndex = 34
        '
        'dgvLadungen
        '
        Me.dgvLadungen.AllowUserToAddRows = False
        Me.dgvLadungen.AllowUserToDeleteRows = False
        Me.dgvLadungen.AllowUserToOrderColumns = True
        Me.dgvLadungen.AllowUserToResizeColumns = False
        Me.dgvLadungen.AllowUserToResizeRows = False
        Me.dgvLadungen.BackgroundColor = System.Drawing.SystemColors.ButtonFace
        Me.dgvLadungen.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.dgvLadungen.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvLadungen.ColumnHeadersVisible = False
        Me.dgvLadungen.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.dgvladung_key, Me.dgvladung_ladung})
        Me.dgvLadungen.ContextMenuStrip = Me.cmsLadung
        Me.dgvLadungen.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgvLadungen.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.dgvLadungen.Location = New System.Drawing.Point(0, 27)
        Me.dgvLadungen.MultiSelect = False
        Me.dgvLadungen.Name = "dgvLadungen"
        Me.dgvLadungen.ReadOnly = True
        Me.dgvLadungen.RowHeadersVisible = False
        Me.dgvLadungen.RowTemplate.DefaultCellStyle.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dgvLadungen.RowTemplate.DefaultCellStyle.ForeColor = System.Drawing.Color.Navy
        Me.dgvLadungen.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvLadungen.Size = New System.Drawing.Size(274, 337)
        Me.dgvLadungen.TabIndex = 12
        '
        'dgvladung_key
        '
        Me.dgvladung_key.HeaderText = "key"
        Me.dgvladung_key.Name = "dgvladung_key"
        Me.dgvladung_key.ReadOnly = True
        Me.dgvladung_key.Visible = False
        '
        'dgvladung_ladung
        '
        Me.dgvladung_ladung.HeaderText = "Ladung"
        Me.dgvladung_ladung.Name = "dgvladung_ladung"
        Me.dgvladung_ladung.ReadOnly = True
        Me.dgvladung_ladung.Width = 245
        '
        'cmsLadung
        '
        Me.cmsLadung.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.cmsLadungKopieren, Me.cmsLadungKopierenLadeleiter, Me.cmsLadungFavorit})
        Me.cmsLadung.Name = "cmsLadung"
        Me.cmsLadung.Size = New System.Drawing.Size(273, 70)
        '
        'cmsLadungKopieren
        '
        Me.cmsLadungKopieren.Image = My.Resources.Resources.edit_copy_3_16
        Me.cmsLadungKopieren.Name = "cmsLadungKopieren"
        Me.cmsLadungKopieren.Size = New System.Drawing.Size(272, 22)
        Me.cmsLadungKopieren.Text = "Ladung kopieren"
        '
        'cmsLadungKopierenLadeleiter
        '
        Me.cmsLadungKopierenLadeleiter.Image = My.Resources.Resources.edit_copy_3_16
        Me.cmsLadungKopierenLadeleiter.Name = "cmsLadungKopierenLadeleiter"
        Me.cmsLadungKopierenLadeleiter.Size = New System.Drawing.Size(272, 22)
        Me.cmsLadungKopierenLadeleiter.Text = "Ladung kopieren (Ladeleiter erstellen)"
        '
        'cmsLadungFavorit
        '
        Me.cmsLadungFavorit.Name = "cmsLadungFavorit"
        Me.cmsLadungFavorit.Size = New System.Drawing.Size(272, 22)
        Me.cmsLadungFavorit.Text = "Favorit"
        Me.cmsLadungFavorit.Visible = False
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.bladungendrucken)
        Me.Panel2.Controls.Add(Me.bladungladeleiter)
        Me.Panel2.Controls.Add(Me.bladungcopy)
        Me.Panel2.Controls.Add(Me.bladungdel)
        Me.Panel2.Controls.Add(Me.bladungadd)
        Me.Panel2.Controls.Add(Me.bladungEinschussscheibeDrucken)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel2.Location = New System.Drawing.Point(0, 364)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(274, 127)
        Me.Panel2.TabIndex = 33
        '
        'bladungendrucken
        '
        Me.bladungendrucken.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.bladungendrucken.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bladungendrucken.Image = My.Resources.Resources.drucken_22
        Me.bladungendrucken.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.bladungendrucken.Location = New System.Drawing.Point(149, 87)
        Me.bladungendrucken.Name = "bladungendrucken"
        Me.bladungendrucken.Padding = New System.Windows.Forms.Padding(2, 0, 0, 0)
        Me.bladungendrucken.Size = New System.Drawing.Size(121, 33)
        Me.bladungendrucken.TabIndex = 32
        Me.bladungendrucken.TabStop = False
        Me.bladungendrucken.Text = "Ladungen"
        Me.bladungendrucken.UseVisualStyleBackColor = True
        '
        'bladungladeleiter
        '
        Me.bladungladeleiter.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.bladungladeleiter.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bladungladeleiter.Image = My.Resources.Resources.applications_development_6_22
        Me.bladungladeleiter.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.bladungladeleiter.Location = New System.Drawing.Point(149, 48)
        Me.bladungladeleiter.Name = "bladungladeleiter"
        Me.bladungladeleiter.Padding = New System.Windows.Forms.Padding(2, 0, 0, 0)
        Me.bladungladeleiter.Size = New System.Drawing.Size(121, 33)
        Me.bladungladeleiter.TabIndex = 30
        Me.bladungladeleiter.TabStop = False
        Me.bladungladeleiter.Text = "Ladeleiter"
        Me.bladungladeleiter.UseVisualStyleBackColor = True
        '
        'bladungcopy
        '
        Me.bladungcopy.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.bladungcopy.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bladungcopy.Image = My.Resources.Resources.edit_copy_3_16
        Me.bladungcopy.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.bladungcopy.Location = New System.Drawing.Point(0, 48)
        Me.bladungcopy.Name = "bladungcopy"
        Me.bladungcopy.Padding = New System.Windows.Forms.Padding(2, 0, 0, 0)
        Me.bladungcopy.Size = New System.Drawing.Size(145, 33)
        Me.bladungcopy.TabIndex = 29
        Me.bladungcopy.TabStop = False
        Me.bladungcopy.Text = "kopieren"
        Me.bladungcopy.UseVisualStyleBackColor = True
        '
        'bladungdel
        '
        Me.bladungdel.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.bladungdel.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bladungdel.Image = My.Resources.Resources.close_16
        Me.bladungdel.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.bladungdel.Location = New System.Drawing.Point(149, 9)
        Me.bladungdel.Name = "bladungdel"
        Me.bladungdel.Padding = New System.Windows.Forms.Padding(2, 0, 0, 0)
        Me.bladungdel.Size = New System.Drawing.Size(121, 33)
        Me.bladungdel.TabIndex = 28
        Me.bladungdel.TabStop = False
        Me.bladungdel.Text = "Löschen"
        Me.bladungdel.UseVisualStyleBackColor = True
        '
        'bladungadd
        '
        Me.bladungadd.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.bladungadd.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bladungadd.Image = My.Resources.Resources.add_16
        Me.bladungadd.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.bladungadd.Location = New System.Drawing.Point(0, 9)
        Me.bladungadd.Name = "bladungadd"
        Me.bladungadd.Padding = New System.Windows.Forms.Padding(2, 0, 0, 0)
        Me.bladungadd.Size = New System.Drawing.Size(145, 33)
        Me.bladungadd.TabIndex = 27
        Me.bladungadd.TabStop = False
        Me.bladungadd.Text = "neue Ladung"
        Me.bladungadd.UseVisualStyleBackColor = True
        '
        'bladungEinschussscheibeDrucken
        '
        Me.bladungEinschussscheibeDrucken.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.bladungEinschussscheibeDrucken.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bladungEinschussscheibeDrucken.Image = My.Resources.Resources.drucken_22
        Me.bladungEinschussscheibeDrucken.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.bladungEinschussscheibeDrucken.Location = New System.Drawing.Point(0, 87)
        Me.bladungEinschussscheibeDrucken.Name = "bladungEinschussscheibeDrucken"
        Me.bladungEinschussscheibeDrucken.Size = New System.Drawing.Size(145, 33)
        Me.bladungEinschussscheibeDrucken.TabIndex = 31
        Me.bladungEinschussscheibeDrucken.TabStop = False
        Me.bladungEinschussscheibeDrucken.Text = "Anschuss-Scheibe"
        Me.bladungEinschussscheibeDrucken.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.bladungEinschussscheibeDrucken.UseVisualStyleBackColor = True
        '
        'Panel8
        '
        Me.Panel8.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel8.Location = New System.Drawing.Point(0, 0)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Size = New System.Drawing.Size(274, 27)
        Me.Panel8.TabIndex = 34
        '
        'tabpKurveGrafisch
        '
        Me.tabpKurveGrafisch.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.tabpKurveGrafisch.Controls.Add(Me.pnlflugbahn)
        Me.tabpKurveGrafisch.Location = New System.Drawing.Point(4, 28)
        Me.tabpKurveGrafisch.Name = "tabpKurveGrafisch"
        Me.tabpKurveGrafisch.Padding = New System.Windows.Forms.Padding(3)
        Me.tabpKurveGrafisch.Size = New System.Drawing.Size(1116, 491)
        Me.tabpKurveGrafisch.TabIndex = 1
        Me.tabpKurveGrafisch.Text = "Flugbahn"
        '
        'pnlflugbahn
        '
        Me.pnlflugbahn.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.pnlflugbahn.Controls.Add(Me.chtFlugbahn)
        Me.pnlflugbahn.Controls.Add(Me.Panel6)
        Me.pnlflugbahn.Controls.Add(Me.dgvFlugbahn)
        Me.pnlflugbahn.Controls.Add(Me.Panel7)
        Me.pnlflugbahn.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlflugbahn.Location = New System.Drawing.Point(3, 3)
        Me.pnlflugbahn.Name = "pnlflugbahn"
        Me.pnlflugbahn.Size = New System.Drawing.Size(1110, 485)
        Me.pnlflugbahn.TabIndex = 0
        '
        'chtFlugbahn
        '
        Me.chtFlugbahn.BackColor = System.Drawing.SystemColors.ButtonFace
        ChartArea3.AxisX.LineColor = System.Drawing.Color.DarkGray
        ChartArea3.AxisX.MajorGrid.LineColor = System.Drawing.Color.DimGray
        ChartArea3.AxisX.MajorTickMark.LineColor = System.Drawing.Color.DarkGray
        ChartArea3.AxisX.MinorGrid.LineColor = System.Drawing.Color.DimGray
        ChartArea3.AxisY.MajorGrid.LineColor = System.Drawing.Color.DimGray
        ChartArea3.AxisY.MinorGrid.LineColor = System.Drawing.Color.DimGray
        ChartArea3.Name = "ChartArea1"
        Me.chtFlugbahn.ChartAreas.Add(ChartArea3)
        Me.chtFlugbahn.ContextMenuStrip = Me.cmsflugbahn
        Me.chtFlugbahn.Cursor = System.Windows.Forms.Cursors.Cross
        Me.chtFlugbahn.Dock = System.Windows.Forms.DockStyle.Fill
        Legend3.Docking = System.Windows.Forms.DataVisualization.Charting.Docking.Left
        Legend3.LegendStyle = System.Windows.Forms.DataVisualization.Charting.LegendStyle.Row
        Legend3.Name = "Legend1"
        Me.chtFlugbahn.Legends.Add(Legend3)
        Me.chtFlugbahn.Location = New System.Drawing.Point(164, 36)
        Me.chtFlugbahn.Name = "chtFlugbahn"
        Series3.ChartArea = "ChartArea1"
        Series3.Legend = "Legend1"
        Series3.Name = "Series1"
        Me.chtFlugbahn.Series.Add(Series3)
        Me.chtFlugbahn.Size = New System.Drawing.Size(752, 449)
        Me.chtFlugbahn.TabIndex = 1116
        '
        'cmsflugbahn
        '
        Me.cmsflugbahn.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.cmsflugbahnBildSpeichern})
        Me.cmsflugbahn.Name = "cmsflugbahn"
        Me.cmsflugbahn.Size = New System.Drawing.Size(192, 26)
        '
        'cmsflugbahnBildSpeichern
        '
        Me.cmsflugbahnBildSpeichern.Image = My.Resources.Resources.speichern_16
        Me.cmsflugbahnBildSpeichern.Name = "cmsflugbahnBildSpeichern"
        Me.cmsflugbahnBildSpeichern.Size = New System.Drawing.Size(191, 22)
        Me.cmsflugbahnBildSpeichern.Text = "Bild speichern unter ..."
        '
        'Panel6
        '
        Me.Panel6.Controls.Add(Me.pnlWinkel)
        Me.Panel6.Controls.Add(Me.cwinkel)
        Me.Panel6.Controls.Add(Me.lvisierlinieeh)
        Me.Panel6.Controls.Add(Me.lmaxentfernungeh)
        Me.Panel6.Controls.Add(Me.lfleckschusseh)
        Me.Panel6.Controls.Add(Me.lvisierlinie)
        Me.Panel6.Controls.Add(Me.lmaxentfernung)
        Me.Panel6.Controls.Add(Me.lfleckschuss)
        Me.Panel6.Controls.Add(Me.txtvisierlinie)
        Me.Panel6.Controls.Add(Me.txtmaxentfernung)
        Me.Panel6.Controls.Add(Me.txtfleckschuss)
        Me.Panel6.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel6.Location = New System.Drawing.Point(0, 36)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(164, 449)
        Me.Panel6.TabIndex = 1117
        '
        'pnlWinkel
        '
        Me.pnlWinkel.Controls.Add(Me.txtWinkelSchussAbfall2)
        Me.pnlWinkel.Controls.Add(Me.txtWinkelSchuss2)
        Me.pnlWinkel.Controls.Add(Me.txtWinkelSchussAbfall)
        Me.pnlWinkel.Controls.Add(Me.txtWinkelSchuss)
        Me.pnlWinkel.Controls.Add(Me.lWinkelSchuss2)
        Me.pnlWinkel.Controls.Add(Me.Label23)
        Me.pnlWinkel.Controls.Add(Me.lWinkelSchuss)
        Me.pnlWinkel.Controls.Add(Me.lWinkelMesspunkt2)
        Me.pnlWinkel.Controls.Add(Me.lwinkel)
        Me.pnlWinkel.Controls.Add(Me.lWinkelSchussHeader)
        Me.pnlWinkel.Controls.Add(Me.lWinkelMesspunkt)
        Me.pnlWinkel.Controls.Add(Me.txtWinkel)
        Me.pnlWinkel.Controls.Add(Me.txtWinkelMesspunkt)
        Me.pnlWinkel.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.pnlWinkel.Location = New System.Drawing.Point(0, 239)
        Me.pnlWinkel.Name = "pnlWinkel"
        Me.pnlWinkel.Size = New System.Drawing.Size(160, 174)
        Me.pnlWinkel.TabIndex = 10
        Me.pnlWinkel.Visible = False
        '
        'txtWinkelSchussAbfall2
        '
        Me.txtWinkelSchussAbfall2.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtWinkelSchussAbfall2.Location = New System.Drawing.Point(63, 152)
        Me.txtWinkelSchussAbfall2.Name = "txtWinkelSchussAbfall2"
        Me.txtWinkelSchussAbfall2.Size = New System.Drawing.Size(81, 15)
        Me.txtWinkelSchussAbfall2.TabIndex = 11
        Me.txtWinkelSchussAbfall2.Text = "0"
        Me.txtWinkelSchussAbfall2.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'txtWinkelSchuss2
        '
        Me.txtWinkelSchuss2.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtWinkelSchuss2.Location = New System.Drawing.Point(7, 152)
        Me.txtWinkelSchuss2.Name = "txtWinkelSchuss2"
        Me.txtWinkelSchuss2.Size = New System.Drawing.Size(40, 15)
        Me.txtWinkelSchuss2.TabIndex = 11
        Me.txtWinkelSchuss2.Text = "0"
        Me.txtWinkelSchuss2.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'txtWinkelSchussAbfall
        '
        Me.txtWinkelSchussAbfall.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtWinkelSchussAbfall.Location = New System.Drawing.Point(63, 126)
        Me.txtWinkelSchussAbfall.Name = "txtWinkelSchussAbfall"
        Me.txtWinkelSchussAbfall.Size = New System.Drawing.Size(81, 15)
        Me.txtWinkelSchussAbfall.TabIndex = 11
        Me.txtWinkelSchussAbfall.Text = "0"
        Me.txtWinkelSchussAbfall.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'txtWinkelSchuss
        '
        Me.txtWinkelSchuss.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtWinkelSchuss.Location = New System.Drawing.Point(7, 126)
        Me.txtWinkelSchuss.Name = "txtWinkelSchuss"
        Me.txtWinkelSchuss.Size = New System.Drawing.Size(40, 15)
        Me.txtWinkelSchuss.TabIndex = 11
        Me.txtWinkelSchuss.Text = "0"
        Me.txtWinkelSchuss.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lWinkelSchuss2
        '
        Me.lWinkelSchuss2.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lWinkelSchuss2.ForeColor = System.Drawing.Color.DarkOrange
        Me.lWinkelSchuss2.Location = New System.Drawing.Point(50, 152)
        Me.lWinkelSchuss2.Name = "lWinkelSchuss2"
        Me.lWinkelSchuss2.Size = New System.Drawing.Size(18, 15)
        Me.lWinkelSchuss2.TabIndex = 10
        Me.lWinkelSchuss2.Text = "m"
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.Location = New System.Drawing.Point(53, 78)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(13, 16)
        Me.Label23.TabIndex = 10
        Me.Label23.Text = "°"
        '
        'lWinkelSchuss
        '
        Me.lWinkelSchuss.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lWinkelSchuss.ForeColor = System.Drawing.Color.DarkOrange
        Me.lWinkelSchuss.Location = New System.Drawing.Point(50, 126)
        Me.lWinkelSchuss.Name = "lWinkelSchuss"
        Me.lWinkelSchuss.Size = New System.Drawing.Size(18, 15)
        Me.lWinkelSchuss.TabIndex = 10
        Me.lWinkelSchuss.Text = "m"
        '
        'lWinkelMesspunkt2
        '
        Me.lWinkelMesspunkt2.AutoSize = True
        Me.lWinkelMesspunkt2.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lWinkelMesspunkt2.ForeColor = System.Drawing.Color.Black
        Me.lWinkelMesspunkt2.Location = New System.Drawing.Point(56, 26)
        Me.lWinkelMesspunkt2.Name = "lWinkelMesspunkt2"
        Me.lWinkelMesspunkt2.Size = New System.Drawing.Size(18, 16)
        Me.lWinkelMesspunkt2.TabIndex = 10
        Me.lWinkelMesspunkt2.Text = "m"
        '
        'lwinkel
        '
        Me.lwinkel.AutoSize = True
        Me.lwinkel.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lwinkel.Location = New System.Drawing.Point(4, 55)
        Me.lwinkel.Name = "lwinkel"
        Me.lwinkel.Size = New System.Drawing.Size(91, 16)
        Me.lwinkel.TabIndex = 9
        Me.lwinkel.Text = "Schusswinkel"
        '
        'lWinkelSchussHeader
        '
        Me.lWinkelSchussHeader.AutoSize = True
        Me.lWinkelSchussHeader.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lWinkelSchussHeader.Location = New System.Drawing.Point(4, 105)
        Me.lWinkelSchussHeader.Name = "lWinkelSchussHeader"
        Me.lWinkelSchussHeader.Size = New System.Drawing.Size(97, 16)
        Me.lWinkelSchussHeader.TabIndex = 9
        Me.lWinkelSchussHeader.Text = "Schussdistanz"
        '
        'lWinkelMesspunkt
        '
        Me.lWinkelMesspunkt.AutoSize = True
        Me.lWinkelMesspunkt.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lWinkelMesspunkt.Location = New System.Drawing.Point(4, 5)
        Me.lWinkelMesspunkt.Name = "lWinkelMesspunkt"
        Me.lWinkelMesspunkt.Size = New System.Drawing.Size(72, 16)
        Me.lWinkelMesspunkt.TabIndex = 9
        Me.lWinkelMesspunkt.Text = "gemessen"
        '
        'txtWinkel
        '
        Me.txtWinkel.ForeColor = System.Drawing.Color.Navy
        Me.txtWinkel.Location = New System.Drawing.Point(7, 75)
        Me.txtWinkel.Name = "txtWinkel"
        Me.txtWinkel.Size = New System.Drawing.Size(40, 23)
        Me.txtWinkel.TabIndex = 55
        Me.txtWinkel.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtWinkelMesspunkt
        '
        Me.txtWinkelMesspunkt.ForeColor = System.Drawing.Color.Navy
        Me.txtWinkelMesspunkt.Location = New System.Drawing.Point(7, 25)
        Me.txtWinkelMesspunkt.Name = "txtWinkelMesspunkt"
        Me.txtWinkelMesspunkt.Size = New System.Drawing.Size(40, 23)
        Me.txtWinkelMesspunkt.TabIndex = 54
        Me.txtWinkelMesspunkt.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'cwinkel
        '
        Me.cwinkel.AutoSize = True
        Me.cwinkel.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cwinkel.Location = New System.Drawing.Point(7, 220)
        Me.cwinkel.Name = "cwinkel"
        Me.cwinkel.Size = New System.Drawing.Size(125, 20)
        Me.cwinkel.TabIndex = 53
        Me.cwinkel.Text = "Winkelkorrektur"
        Me.cwinkel.UseVisualStyleBackColor = True
        '
        'lvisierlinieeh
        '
        Me.lvisierlinieeh.AutoSize = True
        Me.lvisierlinieeh.Location = New System.Drawing.Point(56, 34)
        Me.lvisierlinieeh.Name = "lvisierlinieeh"
        Me.lvisierlinieeh.Size = New System.Drawing.Size(25, 16)
        Me.lvisierlinieeh.TabIndex = 7
        Me.lvisierlinieeh.Text = "cm"
        '
        'lmaxentfernungeh
        '
        Me.lmaxentfernungeh.AutoSize = True
        Me.lmaxentfernungeh.Location = New System.Drawing.Point(56, 154)
        Me.lmaxentfernungeh.Name = "lmaxentfernungeh"
        Me.lmaxentfernungeh.Size = New System.Drawing.Size(18, 16)
        Me.lmaxentfernungeh.TabIndex = 7
        Me.lmaxentfernungeh.Text = "m"
        '
        'lfleckschusseh
        '
        Me.lfleckschusseh.AutoSize = True
        Me.lfleckschusseh.Location = New System.Drawing.Point(56, 94)
        Me.lfleckschusseh.Name = "lfleckschusseh"
        Me.lfleckschusseh.Size = New System.Drawing.Size(18, 16)
        Me.lfleckschusseh.TabIndex = 7
        Me.lfleckschusseh.Text = "m"
        '
        'lvisierlinie
        '
        Me.lvisierlinie.AutoSize = True
        Me.lvisierlinie.Location = New System.Drawing.Point(4, 11)
        Me.lvisierlinie.Name = "lvisierlinie"
        Me.lvisierlinie.Size = New System.Drawing.Size(104, 16)
        Me.lvisierlinie.TabIndex = 6
        Me.lvisierlinie.Text = "Höhe Visierlinie"
        '
        'lmaxentfernung
        '
        Me.lmaxentfernung.AutoSize = True
        Me.lmaxentfernung.Location = New System.Drawing.Point(4, 131)
        Me.lmaxentfernung.Name = "lmaxentfernung"
        Me.lmaxentfernung.Size = New System.Drawing.Size(108, 16)
        Me.lmaxentfernung.TabIndex = 6
        Me.lmaxentfernung.Text = "max. Reichweite"
        '
        'lfleckschuss
        '
        Me.lfleckschuss.AutoSize = True
        Me.lfleckschuss.Location = New System.Drawing.Point(4, 72)
        Me.lfleckschuss.Name = "lfleckschuss"
        Me.lfleckschuss.Size = New System.Drawing.Size(154, 16)
        Me.lfleckschuss.TabIndex = 6
        Me.lfleckschuss.Text = "Fleckschussentfernung"
        '
        'txtvisierlinie
        '
        Me.txtvisierlinie.ForeColor = System.Drawing.Color.Navy
        Me.txtvisierlinie.Location = New System.Drawing.Point(7, 31)
        Me.txtvisierlinie.Name = "txtvisierlinie"
        Me.txtvisierlinie.Size = New System.Drawing.Size(43, 23)
        Me.txtvisierlinie.TabIndex = 50
        Me.txtvisierlinie.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtmaxentfernung
        '
        Me.txtmaxentfernung.ForeColor = System.Drawing.Color.Navy
        Me.txtmaxentfernung.Location = New System.Drawing.Point(7, 151)
        Me.txtmaxentfernung.Name = "txtmaxentfernung"
        Me.txtmaxentfernung.Size = New System.Drawing.Size(43, 23)
        Me.txtmaxentfernung.TabIndex = 52
        Me.txtmaxentfernung.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtfleckschuss
        '
        Me.txtfleckschuss.ForeColor = System.Drawing.Color.Navy
        Me.txtfleckschuss.Location = New System.Drawing.Point(7, 91)
        Me.txtfleckschuss.Name = "txtfleckschuss"
        Me.txtfleckschuss.Size = New System.Drawing.Size(43, 23)
        Me.txtfleckschuss.TabIndex = 51
        Me.txtfleckschuss.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'dgvFlugbahn
        '
        Me.dgvFlugbahn.AllowUserToAddRows = False
        Me.dgvFlugbahn.AllowUserToDeleteRows = False
        Me.dgvFlugbahn.AllowUserToOrderColumns = True
        Me.dgvFlugbahn.AllowUserToResizeColumns = False
        Me.dgvFlugbahn.AllowUserToResizeRows = False
        Me.dgvFlugbahn.BackgroundColor = System.Drawing.SystemColors.ButtonFace
        Me.dgvFlugbahn.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.dgvFlugbahn.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvFlugbahn.ColumnHeadersVisible = False
        Me.dgvFlugbahn.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.entfernung, Me.pfad, Me.pfad2})
        Me.dgvFlugbahn.Dock = System.Windows.Forms.DockStyle.Right
        Me.dgvFlugbahn.Location = New System.Drawing.Point(916, 36)
        Me.dgvFlugbahn.MultiSelect = False
        Me.dgvFlugbahn.Name = "dgvFlugbahn"
        Me.dgvFlugbahn.ReadOnly = True
        Me.dgvFlugbahn.RowHeadersVisible = False
        Me.dgvFlugbahn.RowTemplate.DefaultCellStyle.BackColor = System.Drawing.Color.WhiteSmoke
        Me.dgvFlugbahn.RowTemplate.DefaultCellStyle.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dgvFlugbahn.ShowCellErrors = False
        Me.dgvFlugbahn.ShowCellToolTips = False
        Me.dgvFlugbahn.ShowEditingIcon = False
        Me.dgvFlugbahn.ShowRowErrors = False
        Me.dgvFlugbahn.Size = New System.Drawing.Size(194, 449)
        Me.dgvFlugbahn.TabIndex = 9
        '
        'entfernung
        '
        Me.entfernung.DataPropertyName = "entfernung"
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.entfernung.DefaultCellStyle = DataGridViewCellStyle9
        Me.entfernung.HeaderText = "Entfernung"
        Me.entfernung.Name = "entfernung"
        Me.entfernung.ReadOnly = True
        Me.entfernung.Width = 45
        '
        'pfad
        '
        Me.pfad.DataPropertyName = "pfad"
        DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.pfad.DefaultCellStyle = DataGridViewCellStyle10
        Me.pfad.HeaderText = "Geschossabfall"
        Me.pfad.Name = "pfad"
        Me.pfad.ReadOnly = True
        Me.pfad.Width = 65
        '
        'pfad2
        '
        Me.pfad2.DataPropertyName = "pfad"
        DataGridViewCellStyle11.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.pfad2.DefaultCellStyle = DataGridViewCellStyle11
        Me.pfad2.HeaderText = "Geschossabfall"
        Me.pfad2.Name = "pfad2"
        Me.pfad2.ReadOnly = True
        Me.pfad2.Visible = False
        Me.pfad2.Width = 65
        '
        'Panel7
        '
        Me.Panel7.Controls.Add(Me.rbchartvelocity)
        Me.Panel7.Controls.Add(Me.rbchartenergy)
        Me.Panel7.Controls.Add(Me.rbchartdrop)
        Me.Panel7.Controls.Add(Me.cbovergleich)
        Me.Panel7.Controls.Add(Me.cvergleich)
        Me.Panel7.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel7.Location = New System.Drawing.Point(0, 0)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(1110, 36)
        Me.Panel7.TabIndex = 1118
        '
        'rbchartvelocity
        '
        Me.rbchartvelocity.AutoSize = True
        Me.rbchartvelocity.Location = New System.Drawing.Point(218, 9)
        Me.rbchartvelocity.Name = "rbchartvelocity"
        Me.rbchartvelocity.Size = New System.Drawing.Size(127, 20)
        Me.rbchartvelocity.TabIndex = 58
        Me.rbchartvelocity.Text = "Geschwindigkeit"
        Me.rbchartvelocity.UseVisualStyleBackColor = True
        '
        'rbchartenergy
        '
        Me.rbchartenergy.AutoSize = True
        Me.rbchartenergy.Location = New System.Drawing.Point(137, 9)
        Me.rbchartenergy.Name = "rbchartenergy"
        Me.rbchartenergy.Size = New System.Drawing.Size(74, 20)
        Me.rbchartenergy.TabIndex = 57
        Me.rbchartenergy.Text = "Energie"
        Me.rbchartenergy.UseVisualStyleBackColor = True
        '
        'rbchartdrop
        '
        Me.rbchartdrop.AutoSize = True
        Me.rbchartdrop.Location = New System.Drawing.Point(8, 9)
        Me.rbchartdrop.Name = "rbchartdrop"
        Me.rbchartdrop.Size = New System.Drawing.Size(122, 20)
        Me.rbchartdrop.TabIndex = 56
        Me.rbchartdrop.Text = "Geschossabfall"
        Me.rbchartdrop.UseVisualStyleBackColor = True
        '
        'cbovergleich
        '
        Me.cbovergleich.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbovergleich.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbovergleich.ForeColor = System.Drawing.Color.Navy
        Me.cbovergleich.FormattingEnabled = True
        Me.cbovergleich.Location = New System.Drawing.Point(542, 8)
        Me.cbovergleich.Margin = New System.Windows.Forms.Padding(3, 3, 11, 3)
        Me.cbovergleich.MaxDropDownItems = 16
        Me.cbovergleich.Name = "cbovergleich"
        Me.cbovergleich.Size = New System.Drawing.Size(314, 24)
        Me.cbovergleich.TabIndex = 60
        Me.cbovergleich.TabStop = False
        Me.cbovergleich.Visible = False
        '
        'cvergleich
        '
        Me.cvergleich.AutoSize = True
        Me.cvergleich.Location = New System.Drawing.Point(410, 10)
        Me.cvergleich.Name = "cvergleich"
        Me.cvergleich.Size = New System.Drawing.Size(138, 20)
        Me.cvergleich.TabIndex = 59
        Me.cvergleich.Text = "Vergleichen mit ..."
        Me.cvergleich.UseVisualStyleBackColor = True
        Me.cvergleich.Visible = False
        '
        'tabpKurveTabelle
        '
        Me.tabpKurveTabelle.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.tabpKurveTabelle.Controls.Add(Me.Panel1)
        Me.tabpKurveTabelle.Controls.Add(Me.Panel5)
        Me.tabpKurveTabelle.Controls.Add(Me.dgvFlugbahnTabelle)
        Me.tabpKurveTabelle.Location = New System.Drawing.Point(4, 28)
        Me.tabpKurveTabelle.Name = "tabpKurveTabelle"
        Me.tabpKurveTabelle.Size = New System.Drawing.Size(1116, 491)
        Me.tabpKurveTabelle.TabIndex = 4
        Me.tabpKurveTabelle.Text = "Tabelle"
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.lipscpowerfaktor)
        Me.Panel1.Location = New System.Drawing.Point(690, 270)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(265, 72)
        Me.Panel1.TabIndex = 56
        '
        'lipscpowerfaktor
        '
        Me.lipscpowerfaktor.AutoSize = True
        Me.lipscpowerfaktor.Location = New System.Drawing.Point(3, 14)
        Me.lipscpowerfaktor.Name = "lipscpowerfaktor"
        Me.lipscpowerfaktor.Size = New System.Drawing.Size(126, 16)
        Me.lipscpowerfaktor.TabIndex = 56
        Me.lipscpowerfaktor.Text = "IPSC Power Factor"
        '
        'Panel5
        '
        Me.Panel5.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.Panel5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel5.Controls.Add(Me.cwind)
        Me.Panel5.Controls.Add(Me.lWindgeschwindigkeit)
        Me.Panel5.Controls.Add(Me.lwindstaerke)
        Me.Panel5.Controls.Add(Me.txtWindgeschwindigkeit)
        Me.Panel5.Location = New System.Drawing.Point(690, 0)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(265, 250)
        Me.Panel5.TabIndex = 55
        '
        'cwind
        '
        Me.cwind.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.cwind.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.cwind.CheckOnClick = True
        Me.cwind.FormattingEnabled = True
        Me.cwind.Items.AddRange(New Object() {"0", "2", "3", "4", "5", "6", "7", "8", "9", "99"})
        Me.cwind.Location = New System.Drawing.Point(6, 19)
        Me.cwind.Name = "cwind"
        Me.cwind.Size = New System.Drawing.Size(222, 180)
        Me.cwind.TabIndex = 58
        '
        'lWindgeschwindigkeit
        '
        Me.lWindgeschwindigkeit.AutoSize = True
        Me.lWindgeschwindigkeit.Location = New System.Drawing.Point(73, 208)
        Me.lWindgeschwindigkeit.Name = "lWindgeschwindigkeit"
        Me.lWindgeschwindigkeit.Size = New System.Drawing.Size(29, 16)
        Me.lWindgeschwindigkeit.TabIndex = 56
        Me.lWindgeschwindigkeit.Text = "m/s"
        '
        'lwindstaerke
        '
        Me.lwindstaerke.AutoSize = True
        Me.lwindstaerke.Location = New System.Drawing.Point(3, 0)
        Me.lwindstaerke.Name = "lwindstaerke"
        Me.lwindstaerke.Size = New System.Drawing.Size(78, 16)
        Me.lwindstaerke.TabIndex = 55
        Me.lwindstaerke.Text = "Windstärke"
        '
        'txtWindgeschwindigkeit
        '
        Me.txtWindgeschwindigkeit.ForeColor = System.Drawing.Color.Navy
        Me.txtWindgeschwindigkeit.Location = New System.Drawing.Point(24, 205)
        Me.txtWindgeschwindigkeit.Name = "txtWindgeschwindigkeit"
        Me.txtWindgeschwindigkeit.Size = New System.Drawing.Size(43, 23)
        Me.txtWindgeschwindigkeit.TabIndex = 57
        Me.txtWindgeschwindigkeit.Text = "10"
        Me.txtWindgeschwindigkeit.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'dgvFlugbahnTabelle
        '
        Me.dgvFlugbahnTabelle.AllowUserToAddRows = False
        Me.dgvFlugbahnTabelle.AllowUserToDeleteRows = False
        Me.dgvFlugbahnTabelle.AllowUserToResizeColumns = False
        Me.dgvFlugbahnTabelle.AllowUserToResizeRows = False
        DataGridViewCellStyle12.BackColor = System.Drawing.Color.WhiteSmoke
        Me.dgvFlugbahnTabelle.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle12
        Me.dgvFlugbahnTabelle.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        DataGridViewCellStyle13.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle13.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle13.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle13.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle13.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle13.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle13.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvFlugbahnTabelle.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle13
        Me.dgvFlugbahnTabelle.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvFlugbahnTabelle.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.tab_entfernung, Me.tab_bahnhoehe, Me.tab_geschwindigkeit, Me.tab_energie, Me.tab_zeit, Me.tab_winddrift})
        Me.dgvFlugbahnTabelle.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.dgvFlugbahnTabelle.Location = New System.Drawing.Point(6, 0)
        Me.dgvFlugbahnTabelle.MultiSelect = False
        Me.dgvFlugbahnTabelle.Name = "dgvFlugbahnTabelle"
        Me.dgvFlugbahnTabelle.ReadOnly = True
        DataGridViewCellStyle14.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle14.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle14.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle14.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle14.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle14.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle14.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvFlugbahnTabelle.RowHeadersDefaultCellStyle = DataGridViewCellStyle14
        Me.dgvFlugbahnTabelle.RowHeadersVisible = False
        DataGridViewCellStyle15.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.dgvFlugbahnTabelle.RowsDefaultCellStyle = DataGridViewCellStyle15
        Me.dgvFlugbahnTabelle.RowTemplate.DefaultCellStyle.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.dgvFlugbahnTabelle.RowTemplate.DefaultCellStyle.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dgvFlugbahnTabelle.RowTemplate.DefaultCellStyle.ForeColor = System.Drawing.Color.Navy
        Me.dgvFlugbahnTabelle.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvFlugbahnTabelle.Size = New System.Drawing.Size(664, 467)
        Me.dgvFlugbahnTabelle.TabIndex = 13
        '
        'tab_entfernung
        '
        DataGridViewCellStyle16.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.tab_entfernung.DefaultCellStyle = DataGridViewCellStyle16
        Me.tab_entfernung.HeaderText = "Entfernung"
        Me.tab_entfernung.Name = "tab_entfernung"
        Me.tab_entfernung.ReadOnly = True
        Me.tab_entfernung.Width = 125
        '
        'tab_bahnhoehe
        '
        DataGridViewCellStyle17.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.tab_bahnhoehe.DefaultCellStyle = DataGridViewCellStyle17
        Me.tab_bahnhoehe.HeaderText = "Bahnhöhe"
        Me.tab_bahnhoehe.Name = "tab_bahnhoehe"
        Me.tab_bahnhoehe.ReadOnly = True
        '
        'tab_geschwindigkeit
        '
        DataGridViewCellStyle18.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.tab_geschwindigkeit.DefaultCellStyle = DataGridViewCellStyle18
        Me.tab_geschwindigkeit.HeaderText = "Geschwindigkeit"
        Me.tab_geschwindigkeit.Name = "tab_geschwindigkeit"
        Me.tab_geschwindigkeit.ReadOnly = True
        Me.tab_geschwindigkeit.Width = 113
        '
        'tab_energie
        '
        DataGridViewCellStyle19.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.tab_energie.DefaultCellStyle = DataGridViewCellStyle19
        Me.tab_energie.HeaderText = "Energie"
        Me.tab_energie.Name = "tab_energie"
        Me.tab_energie.ReadOnly = True
        '
        'tab_zeit
        '
        Me.tab_zeit.HeaderText = "Flugzeit"
        Me.tab_zeit.Name = "tab_zeit"
        Me.tab_zeit.ReadOnly = True
        '
        'tab_winddrift
        '
        Me.tab_winddrift.HeaderText = "Windeinfluss"
        Me.tab_winddrift.Name = "tab_winddrift"
        Me.tab_winddrift.ReadOnly = True
        '
        'tabpDrall
        '
        Me.tabpDrall.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.tabpDrall.Controls.Add(Me.pnldrall)
        Me.tabpDrall.Location = New System.Drawing.Point(4, 28)
        Me.tabpDrall.Name = "tabpDrall"
        Me.tabpDrall.Size = New System.Drawing.Size(1116, 491)
        Me.tabpDrall.TabIndex = 2
        Me.tabpDrall.Text = "Drall"
        '
        'pnldrall
        '
        Me.pnldrall.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.pnldrall.Controls.Add(Me.pnldrallgeschosslaenge)
        Me.pnldrall.Controls.Add(Me.pnlDrallLaenge)
        Me.pnldrall.Controls.Add(Me.pnlDrallStabilitaet)
        Me.pnldrall.Controls.Add(Me.gbatmoDrall)
        Me.pnldrall.Controls.Add(Me.Panel12)
        Me.pnldrall.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnldrall.Location = New System.Drawing.Point(0, 0)
        Me.pnldrall.Name = "pnldrall"
        Me.pnldrall.Size = New System.Drawing.Size(1116, 491)
        Me.pnldrall.TabIndex = 1
        '
        'pnldrallgeschosslaenge
        '
        Me.pnldrallgeschosslaenge.Controls.Add(Me.ldrallgeschosslaenge)
        Me.pnldrallgeschosslaenge.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnldrallgeschosslaenge.Location = New System.Drawing.Point(250, 360)
        Me.pnldrallgeschosslaenge.Name = "pnldrallgeschosslaenge"
        Me.pnldrallgeschosslaenge.Size = New System.Drawing.Size(606, 29)
        Me.pnldrallgeschosslaenge.TabIndex = 1119
        '
        'ldrallgeschosslaenge
        '
        Me.ldrallgeschosslaenge.AutoSize = True
        Me.ldrallgeschosslaenge.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ldrallgeschosslaenge.ForeColor = System.Drawing.Color.Black
        Me.ldrallgeschosslaenge.Location = New System.Drawing.Point(4, 9)
        Me.ldrallgeschosslaenge.Name = "ldrallgeschosslaenge"
        Me.ldrallgeschosslaenge.Size = New System.Drawing.Size(113, 16)
        Me.ldrallgeschosslaenge.TabIndex = 1118
        Me.ldrallgeschosslaenge.Text = "Geschosslaenge"
        '
        'pnlDrallLaenge
        '
        Me.pnlDrallLaenge.Controls.Add(Me.pbDrallLaenge)
        Me.pnlDrallLaenge.Controls.Add(Me.loptimaledralllaenge)
        Me.pnlDrallLaenge.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlDrallLaenge.Location = New System.Drawing.Point(250, 180)
        Me.pnlDrallLaenge.Name = "pnlDrallLaenge"
        Me.pnlDrallLaenge.Size = New System.Drawing.Size(606, 180)
        Me.pnlDrallLaenge.TabIndex = 1118
        '
        'pbDrallLaenge
        '
        Me.pbDrallLaenge.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pbDrallLaenge.Location = New System.Drawing.Point(0, 26)
        Me.pbDrallLaenge.Name = "pbDrallLaenge"
        Me.pbDrallLaenge.Size = New System.Drawing.Size(606, 154)
        Me.pbDrallLaenge.TabIndex = 1116
        Me.pbDrallLaenge.TabStop = False
        '
        'loptimaledralllaenge
        '
        Me.loptimaledralllaenge.AutoSize = True
        Me.loptimaledralllaenge.Dock = System.Windows.Forms.DockStyle.Top
        Me.loptimaledralllaenge.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.loptimaledralllaenge.ForeColor = System.Drawing.Color.Black
        Me.loptimaledralllaenge.Location = New System.Drawing.Point(0, 0)
        Me.loptimaledralllaenge.Name = "loptimaledralllaenge"
        Me.loptimaledralllaenge.Padding = New System.Windows.Forms.Padding(0, 10, 0, 0)
        Me.loptimaledralllaenge.Size = New System.Drawing.Size(128, 26)
        Me.loptimaledralllaenge.TabIndex = 1117
        Me.loptimaledralllaenge.Text = "optimale Dralllänge"
        '
        'pnlDrallStabilitaet
        '
        Me.pnlDrallStabilitaet.Controls.Add(Me.pbDrallStabilitaet)
        Me.pnlDrallStabilitaet.Controls.Add(Me.lDrallStabilitaet)
        Me.pnlDrallStabilitaet.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlDrallStabilitaet.Location = New System.Drawing.Point(250, 0)
        Me.pnlDrallStabilitaet.Name = "pnlDrallStabilitaet"
        Me.pnlDrallStabilitaet.Size = New System.Drawing.Size(606, 180)
        Me.pnlDrallStabilitaet.TabIndex = 1116
        '
        'pbDrallStabilitaet
        '
        Me.pbDrallStabilitaet.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pbDrallStabilitaet.Location = New System.Drawing.Point(0, 26)
        Me.pbDrallStabilitaet.Name = "pbDrallStabilitaet"
        Me.pbDrallStabilitaet.Size = New System.Drawing.Size(606, 154)
        Me.pbDrallStabilitaet.TabIndex = 1116
        Me.pbDrallStabilitaet.TabStop = False
        '
        'lDrallStabilitaet
        '
        Me.lDrallStabilitaet.AutoSize = True
        Me.lDrallStabilitaet.Dock = System.Windows.Forms.DockStyle.Top
        Me.lDrallStabilitaet.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lDrallStabilitaet.ForeColor = System.Drawing.Color.Black
        Me.lDrallStabilitaet.Location = New System.Drawing.Point(0, 0)
        Me.lDrallStabilitaet.Name = "lDrallStabilitaet"
        Me.lDrallStabilitaet.Padding = New System.Windows.Forms.Padding(0, 10, 0, 0)
        Me.lDrallStabilitaet.Size = New System.Drawing.Size(143, 26)
        Me.lDrallStabilitaet.TabIndex = 1117
        Me.lDrallStabilitaet.Text = "Stabilität (nach Miller)"
        '
        'gbatmoDrall
        '
        Me.gbatmoDrall.Controls.Add(Me.rbatmoKeineDrall)
        Me.gbatmoDrall.Controls.Add(Me.rbatmoFreiDrall)
        Me.gbatmoDrall.Controls.Add(Me.rbatmoMetrodrall)
        Me.gbatmoDrall.Controls.Add(Me.pnlmetroDrall)
        Me.gbatmoDrall.Controls.Add(Me.rbatmoICAODrall)
        Me.gbatmoDrall.Dock = System.Windows.Forms.DockStyle.Right
        Me.gbatmoDrall.Location = New System.Drawing.Point(856, 0)
        Me.gbatmoDrall.Name = "gbatmoDrall"
        Me.gbatmoDrall.Size = New System.Drawing.Size(260, 491)
        Me.gbatmoDrall.TabIndex = 31
        Me.gbatmoDrall.TabStop = False
        Me.gbatmoDrall.Text = "Atmosphäre"
        '
        'rbatmoKeineDrall
        '
        Me.rbatmoKeineDrall.AutoSize = True
        Me.rbatmoKeineDrall.Checked = True
        Me.rbatmoKeineDrall.ForeColor = System.Drawing.SystemColors.ControlText
        Me.rbatmoKeineDrall.Location = New System.Drawing.Point(13, 115)
        Me.rbatmoKeineDrall.Name = "rbatmoKeineDrall"
        Me.rbatmoKeineDrall.Size = New System.Drawing.Size(175, 20)
        Me.rbatmoKeineDrall.TabIndex = 4
        Me.rbatmoKeineDrall.TabStop = True
        Me.rbatmoKeineDrall.Text = "Keine Daten vorhanden"
        Me.rbatmoKeineDrall.UseVisualStyleBackColor = True
        '
        'rbatmoFreiDrall
        '
        Me.rbatmoFreiDrall.AutoSize = True
        Me.rbatmoFreiDrall.Checked = True
        Me.rbatmoFreiDrall.Location = New System.Drawing.Point(13, 85)
        Me.rbatmoFreiDrall.Name = "rbatmoFreiDrall"
        Me.rbatmoFreiDrall.Size = New System.Drawing.Size(114, 20)
        Me.rbatmoFreiDrall.TabIndex = 3
        Me.rbatmoFreiDrall.TabStop = True
        Me.rbatmoFreiDrall.Text = "Freie Eingabe"
        Me.rbatmoFreiDrall.UseVisualStyleBackColor = True
        '
        'rbatmoMetrodrall
        '
        Me.rbatmoMetrodrall.AutoSize = True
        Me.rbatmoMetrodrall.Checked = True
        Me.rbatmoMetrodrall.Location = New System.Drawing.Point(12, 55)
        Me.rbatmoMetrodrall.Name = "rbatmoMetrodrall"
        Me.rbatmoMetrodrall.Size = New System.Drawing.Size(123, 20)
        Me.rbatmoMetrodrall.TabIndex = 2
        Me.rbatmoMetrodrall.TabStop = True
        Me.rbatmoMetrodrall.Text = "Standard Metro"
        Me.rbatmoMetrodrall.UseVisualStyleBackColor = True
        '
        'pnlmetroDrall
        '
        Me.pnlmetroDrall.Controls.Add(Me.Label2)
        Me.pnlmetroDrall.Controls.Add(Me.txtseehoeheDrall)
        Me.pnlmetroDrall.Controls.Add(Me.lseehoeheDrall)
        Me.pnlmetroDrall.Controls.Add(Me.Label26)
        Me.pnlmetroDrall.Controls.Add(Me.Label27)
        Me.pnlmetroDrall.Controls.Add(Me.txtluftdruckDrall)
        Me.pnlmetroDrall.Controls.Add(Me.txttempDrall)
        Me.pnlmetroDrall.Controls.Add(Me.lluftdruckDrall)
        Me.pnlmetroDrall.Controls.Add(Me.ltempDrall)
        Me.pnlmetroDrall.Location = New System.Drawing.Point(3, 150)
        Me.pnlmetroDrall.Name = "pnlmetroDrall"
        Me.pnlmetroDrall.Size = New System.Drawing.Size(221, 96)
        Me.pnlmetroDrall.TabIndex = 1
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(170, 69)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(18, 16)
        Me.Label2.TabIndex = 14
        Me.Label2.Text = "m"
        '
        'txtseehoeheDrall
        '
        Me.txtseehoeheDrall.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtseehoeheDrall.ForeColor = System.Drawing.Color.Navy
        Me.txtseehoeheDrall.Location = New System.Drawing.Point(94, 66)
        Me.txtseehoeheDrall.Name = "txtseehoeheDrall"
        Me.txtseehoeheDrall.Size = New System.Drawing.Size(70, 23)
        Me.txtseehoeheDrall.TabIndex = 13
        Me.txtseehoeheDrall.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lseehoeheDrall
        '
        Me.lseehoeheDrall.AutoSize = True
        Me.lseehoeheDrall.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lseehoeheDrall.Location = New System.Drawing.Point(6, 69)
        Me.lseehoeheDrall.Name = "lseehoeheDrall"
        Me.lseehoeheDrall.Size = New System.Drawing.Size(64, 16)
        Me.lseehoeheDrall.TabIndex = 12
        Me.lseehoeheDrall.Text = "Seehöhe"
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Location = New System.Drawing.Point(170, 40)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(32, 16)
        Me.Label26.TabIndex = 8
        Me.Label26.Text = "hPa"
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Location = New System.Drawing.Point(170, 10)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(23, 16)
        Me.Label27.TabIndex = 8
        Me.Label27.Text = "°C"
        '
        'txtluftdruckDrall
        '
        Me.txtluftdruckDrall.ForeColor = System.Drawing.Color.Navy
        Me.txtluftdruckDrall.Location = New System.Drawing.Point(94, 37)
        Me.txtluftdruckDrall.Name = "txtluftdruckDrall"
        Me.txtluftdruckDrall.Size = New System.Drawing.Size(70, 23)
        Me.txtluftdruckDrall.TabIndex = 7
        Me.txtluftdruckDrall.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txttempDrall
        '
        Me.txttempDrall.ForeColor = System.Drawing.Color.Navy
        Me.txttempDrall.Location = New System.Drawing.Point(94, 7)
        Me.txttempDrall.Name = "txttempDrall"
        Me.txttempDrall.Size = New System.Drawing.Size(70, 23)
        Me.txttempDrall.TabIndex = 7
        Me.txttempDrall.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lluftdruckDrall
        '
        Me.lluftdruckDrall.AutoSize = True
        Me.lluftdruckDrall.Location = New System.Drawing.Point(6, 40)
        Me.lluftdruckDrall.Name = "lluftdruckDrall"
        Me.lluftdruckDrall.Size = New System.Drawing.Size(66, 16)
        Me.lluftdruckDrall.TabIndex = 6
        Me.lluftdruckDrall.Text = "Luftdruck"
        '
        'ltempDrall
        '
        Me.ltempDrall.AutoSize = True
        Me.ltempDrall.Location = New System.Drawing.Point(6, 10)
        Me.ltempDrall.Name = "ltempDrall"
        Me.ltempDrall.Size = New System.Drawing.Size(79, 16)
        Me.ltempDrall.TabIndex = 6
        Me.ltempDrall.Text = "Temperatur"
        '
        'rbatmoICAODrall
        '
        Me.rbatmoICAODrall.AutoSize = True
        Me.rbatmoICAODrall.Checked = True
        Me.rbatmoICAODrall.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbatmoICAODrall.Location = New System.Drawing.Point(12, 25)
        Me.rbatmoICAODrall.Name = "rbatmoICAODrall"
        Me.rbatmoICAODrall.Size = New System.Drawing.Size(126, 20)
        Me.rbatmoICAODrall.TabIndex = 0
        Me.rbatmoICAODrall.TabStop = True
        Me.rbatmoICAODrall.Text = "Standard ICAO"
        Me.rbatmoICAODrall.UseVisualStyleBackColor = True
        '
        'Panel12
        '
        Me.Panel12.Controls.Add(Me.cdrallwaffe)
        Me.Panel12.Controls.Add(Me.lDrallLaengemm)
        Me.Panel12.Controls.Add(Me.txtDrallLaengemm)
        Me.Panel12.Controls.Add(Me.lDrallV0fps)
        Me.Panel12.Controls.Add(Me.txtDrallV0fps)
        Me.Panel12.Controls.Add(Me.lsgdrall)
        Me.Panel12.Controls.Add(Me.csgdrall)
        Me.Panel12.Controls.Add(Me.lDrallV0ms)
        Me.Panel12.Controls.Add(Me.lDrallLaengein)
        Me.Panel12.Controls.Add(Me.txtDrallV0ms)
        Me.Panel12.Controls.Add(Me.Label58)
        Me.Panel12.Controls.Add(Me.txtDrallLaengezoll)
        Me.Panel12.Controls.Add(Me.ldrallwaffe)
        Me.Panel12.Controls.Add(Me.ldrall)
        Me.Panel12.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel12.Location = New System.Drawing.Point(0, 0)
        Me.Panel12.Name = "Panel12"
        Me.Panel12.Size = New System.Drawing.Size(250, 491)
        Me.Panel12.TabIndex = 1125
        '
        'cdrallwaffe
        '
        Me.cdrallwaffe.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cdrallwaffe.DropDownWidth = 257
        Me.cdrallwaffe.ForeColor = System.Drawing.Color.Navy
        Me.cdrallwaffe.FormattingEnabled = True
        Me.cdrallwaffe.Location = New System.Drawing.Point(10, 33)
        Me.cdrallwaffe.MaxDropDownItems = 10
        Me.cdrallwaffe.Name = "cdrallwaffe"
        Me.cdrallwaffe.Size = New System.Drawing.Size(195, 24)
        Me.cdrallwaffe.TabIndex = 1124
        '
        'lDrallLaengemm
        '
        Me.lDrallLaengemm.AutoSize = True
        Me.lDrallLaengemm.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lDrallLaengemm.Location = New System.Drawing.Point(59, 96)
        Me.lDrallLaengemm.Name = "lDrallLaengemm"
        Me.lDrallLaengemm.Size = New System.Drawing.Size(29, 16)
        Me.lDrallLaengemm.TabIndex = 1122
        Me.lDrallLaengemm.Text = "mm"
        '
        'txtDrallLaengemm
        '
        Me.txtDrallLaengemm.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDrallLaengemm.ForeColor = System.Drawing.Color.Navy
        Me.txtDrallLaengemm.Location = New System.Drawing.Point(10, 93)
        Me.txtDrallLaengemm.Name = "txtDrallLaengemm"
        Me.txtDrallLaengemm.Size = New System.Drawing.Size(43, 23)
        Me.txtDrallLaengemm.TabIndex = 1123
        Me.txtDrallLaengemm.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lDrallV0fps
        '
        Me.lDrallV0fps.AutoSize = True
        Me.lDrallV0fps.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lDrallV0fps.Location = New System.Drawing.Point(172, 156)
        Me.lDrallV0fps.Name = "lDrallV0fps"
        Me.lDrallV0fps.Size = New System.Drawing.Size(26, 16)
        Me.lDrallV0fps.TabIndex = 1120
        Me.lDrallV0fps.Text = "fps"
        '
        'txtDrallV0fps
        '
        Me.txtDrallV0fps.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDrallV0fps.ForeColor = System.Drawing.Color.Navy
        Me.txtDrallV0fps.Location = New System.Drawing.Point(123, 153)
        Me.txtDrallV0fps.Name = "txtDrallV0fps"
        Me.txtDrallV0fps.Size = New System.Drawing.Size(43, 23)
        Me.txtDrallV0fps.TabIndex = 1121
        Me.txtDrallV0fps.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lsgdrall
        '
        Me.lsgdrall.AutoSize = True
        Me.lsgdrall.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lsgdrall.Location = New System.Drawing.Point(7, 194)
        Me.lsgdrall.Name = "lsgdrall"
        Me.lsgdrall.Size = New System.Drawing.Size(104, 16)
        Me.lsgdrall.TabIndex = 1115
        Me.lsgdrall.Text = "Stabilitätsfaktor"
        '
        'csgdrall
        '
        Me.csgdrall.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.csgdrall.ForeColor = System.Drawing.Color.Navy
        Me.csgdrall.FormattingEnabled = True
        Me.csgdrall.Location = New System.Drawing.Point(10, 213)
        Me.csgdrall.Name = "csgdrall"
        Me.csgdrall.Size = New System.Drawing.Size(195, 24)
        Me.csgdrall.TabIndex = 71
        '
        'lDrallV0ms
        '
        Me.lDrallV0ms.AutoSize = True
        Me.lDrallV0ms.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lDrallV0ms.Location = New System.Drawing.Point(59, 156)
        Me.lDrallV0ms.Name = "lDrallV0ms"
        Me.lDrallV0ms.Size = New System.Drawing.Size(29, 16)
        Me.lDrallV0ms.TabIndex = 28
        Me.lDrallV0ms.Text = "m/s"
        '
        'lDrallLaengein
        '
        Me.lDrallLaengein.AutoSize = True
        Me.lDrallLaengein.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lDrallLaengein.Location = New System.Drawing.Point(172, 96)
        Me.lDrallLaengein.Name = "lDrallLaengein"
        Me.lDrallLaengein.Size = New System.Drawing.Size(29, 16)
        Me.lDrallLaengein.TabIndex = 28
        Me.lDrallLaengein.Text = "Zoll"
        '
        'txtDrallV0ms
        '
        Me.txtDrallV0ms.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDrallV0ms.ForeColor = System.Drawing.Color.Navy
        Me.txtDrallV0ms.Location = New System.Drawing.Point(10, 153)
        Me.txtDrallV0ms.Name = "txtDrallV0ms"
        Me.txtDrallV0ms.Size = New System.Drawing.Size(43, 23)
        Me.txtDrallV0ms.TabIndex = 70
        Me.txtDrallV0ms.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label58
        '
        Me.Label58.AutoSize = True
        Me.Label58.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label58.Location = New System.Drawing.Point(7, 134)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(24, 16)
        Me.Label58.TabIndex = 26
        Me.Label58.Text = "V0"
        '
        'txtDrallLaengezoll
        '
        Me.txtDrallLaengezoll.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDrallLaengezoll.ForeColor = System.Drawing.Color.Navy
        Me.txtDrallLaengezoll.Location = New System.Drawing.Point(123, 93)
        Me.txtDrallLaengezoll.Name = "txtDrallLaengezoll"
        Me.txtDrallLaengezoll.Size = New System.Drawing.Size(43, 23)
        Me.txtDrallLaengezoll.TabIndex = 70
        Me.txtDrallLaengezoll.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ldrallwaffe
        '
        Me.ldrallwaffe.AutoSize = True
        Me.ldrallwaffe.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ldrallwaffe.Location = New System.Drawing.Point(7, 14)
        Me.ldrallwaffe.Name = "ldrallwaffe"
        Me.ldrallwaffe.Size = New System.Drawing.Size(43, 16)
        Me.ldrallwaffe.TabIndex = 26
        Me.ldrallwaffe.Text = "Waffe"
        '
        'ldrall
        '
        Me.ldrall.AutoSize = True
        Me.ldrall.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ldrall.Location = New System.Drawing.Point(7, 74)
        Me.ldrall.Name = "ldrall"
        Me.ldrall.Size = New System.Drawing.Size(71, 16)
        Me.ldrall.TabIndex = 26
        Me.ldrall.Text = "Dralllänge"
        '
        'lbeta
        '
        Me.lbeta.Dock = System.Windows.Forms.DockStyle.Right
        Me.lbeta.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbeta.ForeColor = System.Drawing.Color.Gray
        Me.lbeta.Location = New System.Drawing.Point(885, 0)
        Me.lbeta.Name = "lbeta"
        Me.lbeta.Size = New System.Drawing.Size(249, 16)
        Me.lbeta.TabIndex = 6
        Me.lbeta.Text = "free beta version"
        Me.lbeta.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lbeta.Visible = False
        '
        'pddrucken
        '
        Me.pddrucken.DocumentName = "RELOADA"
        '
        'pnlgeschoss
        '
        Me.pnlgeschoss.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.pnlgeschoss.Controls.Add(Me.pbMobile)
        Me.pnlgeschoss.Controls.Add(Me.pbspenden)
        Me.pnlgeschoss.Controls.Add(Me.lgeschossSD)
        Me.pnlgeschoss.Controls.Add(Me.cgeschossdiameter)
        Me.pnlgeschoss.Controls.Add(Me.bgeschossnotiz)
        Me.pnlgeschoss.Controls.Add(Me.bbc)
        Me.pnlgeschoss.Controls.Add(Me.lgeschoss)
        Me.pnlgeschoss.Controls.Add(Me.lGeschossHersteller)
        Me.pnlgeschoss.Controls.Add(Me.lGeschossZusatz)
        Me.pnlgeschoss.Controls.Add(Me.lgeschossgewicht)
        Me.pnlgeschoss.Controls.Add(Me.lGeschossTyp)
        Me.pnlgeschoss.Controls.Add(Me.txtgeschossgewicht_g)
        Me.pnlgeschoss.Controls.Add(Me.txtGeschossZusatz)
        Me.pnlgeschoss.Controls.Add(Me.lgeschossgewicht_g)
        Me.pnlgeschoss.Controls.Add(Me.txtGeschossTyp)
        Me.pnlgeschoss.Controls.Add(Me.txtgeschossgewicht_gn)
        Me.pnlgeschoss.Controls.Add(Me.lgeschossgewicht_grs)
        Me.pnlgeschoss.Controls.Add(Me.txtGeschossHersteller)
        Me.pnlgeschoss.Controls.Add(Me.lgeschossdiameter)
        Me.pnlgeschoss.Controls.Add(Me.lGeschossLaenge)
        Me.pnlgeschoss.Controls.Add(Me.txtGeschossLaenge_mm)
        Me.pnlgeschoss.Controls.Add(Me.lgeschossGUID)
        Me.pnlgeschoss.Controls.Add(Me.lGeschossLaenge_mm)
        Me.pnlgeschoss.Controls.Add(Me.txtGeschossBC)
        Me.pnlgeschoss.Controls.Add(Me.txtGeschossLaenge_in)
        Me.pnlgeschoss.Controls.Add(Me.lGeschossBC)
        Me.pnlgeschoss.Controls.Add(Me.lGeschossLaenge_in)
        Me.pnlgeschoss.Controls.Add(Me.cgeschossmaterial)
        Me.pnlgeschoss.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlgeschoss.Location = New System.Drawing.Point(0, 65)
        Me.pnlgeschoss.Name = "pnlgeschoss"
        Me.pnlgeschoss.Size = New System.Drawing.Size(1134, 115)
        Me.pnlgeschoss.TabIndex = 2
        '
        'pbMobile
        '
        Me.pbMobile.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pbMobile.Cursor = System.Windows.Forms.Cursors.Hand
        Me.pbMobile.Image = CType(resources.GetObject("pbMobile.Image"), System.Drawing.Image)
        Me.pbMobile.Location = New System.Drawing.Point(968, 55)
        Me.pbMobile.Name = "pbMobile"
        Me.pbMobile.Size = New System.Drawing.Size(158, 57)
        Me.pbMobile.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.pbMobile.TabIndex = 1219
        Me.pbMobile.TabStop = False
        '
        'pbspenden
        '
        Me.pbspenden.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pbspenden.BackColor = System.Drawing.Color.White
        Me.pbspenden.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pbspenden.Cursor = System.Windows.Forms.Cursors.Hand
        Me.pbspenden.Image = My.Resources.Resources.paypal
        Me.pbspenden.Location = New System.Drawing.Point(826, 58)
        Me.pbspenden.Name = "pbspenden"
        Me.pbspenden.Size = New System.Drawing.Size(132, 54)
        Me.pbspenden.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.pbspenden.TabIndex = 1218
        Me.pbspenden.TabStop = False
        '
        'lgeschossSD
        '
        Me.lgeschossSD.AutoSize = True
        Me.lgeschossSD.Location = New System.Drawing.Point(718, 33)
        Me.lgeschossSD.Name = "lgeschossSD"
        Me.lgeschossSD.Size = New System.Drawing.Size(89, 16)
        Me.lgeschossSD.TabIndex = 1217
        Me.lgeschossSD.Text = "lgeschossSD"
        '
        'cgeschossdiameter
        '
        Me.cgeschossdiameter.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cgeschossdiameter.DropDownWidth = 100
        Me.cgeschossdiameter.ForeColor = System.Drawing.Color.Navy
        Me.cgeschossdiameter.FormattingEnabled = True
        Me.cgeschossdiameter.Location = New System.Drawing.Point(489, 30)
        Me.cgeschossdiameter.Margin = New System.Windows.Forms.Padding(3, 3, 11, 3)
        Me.cgeschossdiameter.MaxDropDownItems = 20
        Me.cgeschossdiameter.Name = "cgeschossdiameter"
        Me.cgeschossdiameter.Size = New System.Drawing.Size(70, 24)
        Me.cgeschossdiameter.TabIndex = 5
        '
        'bgeschossnotiz
        '
        Me.bgeschossnotiz.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.bgeschossnotiz.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bgeschossnotiz.Image = My.Resources.Resources.project_development_16
        Me.bgeschossnotiz.Location = New System.Drawing.Point(721, 79)
        Me.bgeschossnotiz.Name = "bgeschossnotiz"
        Me.bgeschossnotiz.Size = New System.Drawing.Size(87, 26)
        Me.bgeschossnotiz.TabIndex = 13
        Me.bgeschossnotiz.TabStop = False
        Me.bgeschossnotiz.Text = " Notiz"
        Me.bgeschossnotiz.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.bgeschossnotiz.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.bgeschossnotiz.UseVisualStyleBackColor = True
        '
        'bbc
        '
        Me.bbc.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bbc.Image = My.Resources.Resources.measure_16
        Me.bbc.ImageAlign = System.Drawing.ContentAlignment.BottomRight
        Me.bbc.Location = New System.Drawing.Point(573, 79)
        Me.bbc.Margin = New System.Windows.Forms.Padding(0)
        Me.bbc.Name = "bbc"
        Me.bbc.Size = New System.Drawing.Size(137, 26)
        Me.bbc.TabIndex = 12
        Me.bbc.TabStop = False
        Me.bbc.Text = "B.C. ermitteln"
        Me.bbc.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.bbc.UseVisualStyleBackColor = True
        '
        'lgeschoss
        '
        Me.lgeschoss.AutoSize = True
        Me.lgeschoss.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lgeschoss.Location = New System.Drawing.Point(10, 11)
        Me.lgeschoss.Name = "lgeschoss"
        Me.lgeschoss.Size = New System.Drawing.Size(77, 16)
        Me.lgeschoss.TabIndex = 1136
        Me.lgeschoss.Text = "Geschoss"
        '
        'ToolStrip1
        '
        Me.ToolStrip1.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsneu, Me.tssuche, Me.tsoeffnen, Me.tsSpeichern, Me.tsSpeichernUnter, Me.ToolStripSeparator1, Me.tsdrucken, Me.ToolStripSeparator2, Me.tsStreukreis, Me.tscalc, Me.tsrecoil, Me.tschrono, Me.ToolStripSeparator3, Me.tsDateiname})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 24)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.RenderMode = System.Windows.Forms.ToolStripRenderMode.Professional
        Me.ToolStrip1.Size = New System.Drawing.Size(1134, 25)
        Me.ToolStrip1.TabIndex = 10
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'tsneu
        '
        Me.tsneu.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsneu.Image = My.Resources.Resources.neu_16
        Me.tsneu.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsneu.Name = "tsneu"
        Me.tsneu.Size = New System.Drawing.Size(23, 22)
        Me.tsneu.Text = "Neu"
        '
        'tssuche
        '
        Me.tssuche.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tssuche.Image = My.Resources.Resources.magnifier_16
        Me.tssuche.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tssuche.Name = "tssuche"
        Me.tssuche.Size = New System.Drawing.Size(23, 22)
        Me.tssuche.Text = "Überblick"
        '
        'tsoeffnen
        '
        Me.tsoeffnen.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsoeffnen.Image = My.Resources.Resources.oeffnen_16
        Me.tsoeffnen.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsoeffnen.Name = "tsoeffnen"
        Me.tsoeffnen.Size = New System.Drawing.Size(23, 22)
        Me.tsoeffnen.Text = "Öffnen"
        '
        'tsSpeichern
        '
        Me.tsSpeichern.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsSpeichern.Image = My.Resources.Resources.speichern_16
        Me.tsSpeichern.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsSpeichern.Name = "tsSpeichern"
        Me.tsSpeichern.Size = New System.Drawing.Size(23, 22)
        Me.tsSpeichern.Text = "Speichern"
        '
        'tsSpeichernUnter
        '
        Me.tsSpeichernUnter.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsSpeichernUnter.Image = My.Resources.Resources.speichern_unter_16
        Me.tsSpeichernUnter.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsSpeichernUnter.Name = "tsSpeichernUnter"
        Me.tsSpeichernUnter.Size = New System.Drawing.Size(23, 22)
        Me.tsSpeichernUnter.Text = "Speichern unter"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 25)
        '
        'tsdrucken
        '
        Me.tsdrucken.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsdrucken.Image = My.Resources.Resources.drucken_16
        Me.tsdrucken.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsdrucken.Name = "tsdrucken"
        Me.tsdrucken.Size = New System.Drawing.Size(23, 22)
        Me.tsdrucken.Text = "Drucken"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 25)
        '
        'tsStreukreis
        '
        Me.tsStreukreis.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsStreukreis.Image = My.Resources.Resources.office_chart_polar_16
        Me.tsStreukreis.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsStreukreis.Name = "tsStreukreis"
        Me.tsStreukreis.Size = New System.Drawing.Size(23, 22)
        Me.tsStreukreis.Text = "ToolStripButton1"
        '
        'tscalc
        '
        Me.tscalc.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tscalc.Image = My.Resources.Resources.coins_16
        Me.tscalc.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tscalc.Name = "tscalc"
        Me.tscalc.Size = New System.Drawing.Size(23, 22)
        Me.tscalc.Text = "ToolStripButton1"
        '
        'tschrono
        '
        Me.tschrono.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tschrono.Image = My.Resources.Resources.stoppuhr_48
        Me.tschrono.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tschrono.Name = "tschrono"
        Me.tschrono.Size = New System.Drawing.Size(23, 22)
        Me.tschrono.Text = "MagnetoSpeed Reader"
        '
        'tsrecoil
        '
        Me.tsrecoil.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsrecoil.Image = My.Resources.Resources.applications_development_5_16
        Me.tsrecoil.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsrecoil.Name = "tsrecoil"
        Me.tsrecoil.Size = New System.Drawing.Size(23, 22)
        Me.tsrecoil.Text = "Rückstoß"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(6, 25)
        '
        'tsDateiname
        '
        Me.tsDateiname.AutoSize = False
        Me.tsDateiname.ForeColor = System.Drawing.Color.DimGray
        Me.tsDateiname.Name = "tsDateiname"
        Me.tsDateiname.Size = New System.Drawing.Size(870, 22)
        Me.tsDateiname.Text = "tsDateiname"
        Me.tsDateiname.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.DateiToolStripMenuItem, Me.WerkzeugeToolStripMenuItem, Me.WaffenverwaltungToolStripMenuItem, Me.InfoToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(1134, 24)
        Me.MenuStrip1.TabIndex = 11
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'DateiToolStripMenuItem
        '
        Me.DateiToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.menneu, Me.ToolStripMenuItem2, Me.mensuche, Me.menoeffnen, Me.menoeffnenzuletzt, Me.ImportToolStripMenuItem, Me.ToolStripMenuItem1, Me.menspeichern, Me.menspeichernunter, Me.ToolStripMenuItem3, Me.mendrucken, Me.ToolStripMenuItem4, Me.menexpmail, Me.menexit})
        Me.DateiToolStripMenuItem.Name = "DateiToolStripMenuItem"
        Me.DateiToolStripMenuItem.Size = New System.Drawing.Size(46, 20)
        Me.DateiToolStripMenuItem.Text = "Datei"
        '
        'menneu
        '
        Me.menneu.Image = My.Resources.Resources.neu_16
        Me.menneu.Name = "menneu"
        Me.menneu.Size = New System.Drawing.Size(230, 22)
        Me.menneu.Text = "Neu"
        '
        'ToolStripMenuItem2
        '
        Me.ToolStripMenuItem2.Name = "ToolStripMenuItem2"
        Me.ToolStripMenuItem2.Size = New System.Drawing.Size(227, 6)
        '
        'mensuche
        '
        Me.mensuche.Image = My.Resources.Resources.magnifier_16
        Me.mensuche.Name = "mensuche"
        Me.mensuche.Size = New System.Drawing.Size(230, 22)
        Me.mensuche.Text = "Übersicht"
        '
        'menoeffnen
        '
        Me.menoeffnen.Image = My.Resources.Resources.oeffnen_16
        Me.menoeffnen.Name = "menoeffnen"
        Me.menoeffnen.Size = New System.Drawing.Size(230, 22)
        Me.menoeffnen.Text = "Öffnen"
        '
        'menoeffnenzuletzt
        '
        Me.menoeffnenzuletzt.Name = "menoeffnenzuletzt"
        Me.menoeffnenzuletzt.Size = New System.Drawing.Size(230, 22)
        Me.menoeffnenzuletzt.Text = "weitere Dateien im Datenpfad"
        '
        'ImportToolStripMenuItem
        '
        Me.ImportToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.menQLgeschoss, Me.menQLladung})
        Me.ImportToolStripMenuItem.Name = "ImportToolStripMenuItem"
        Me.ImportToolStripMenuItem.Size = New System.Drawing.Size(230, 22)
        Me.ImportToolStripMenuItem.Text = "Import: QuickLOAD Datei"
        '
        'menQLgeschoss
        '
        Me.menQLgeschoss.Name = "menQLgeschoss"
        Me.menQLgeschoss.Size = New System.Drawing.Size(188, 22)
        Me.menQLgeschoss.Text = "Geschoss importieren"
        '
        'menQLladung
        '
        Me.menQLladung.Name = "menQLladung"
        Me.menQLladung.Size = New System.Drawing.Size(188, 22)
        Me.menQLladung.Text = "Ladung importieren"
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(227, 6)
        '
        'menspeichern
        '
        Me.menspeichern.Image = My.Resources.Resources.speichern_16
        Me.menspeichern.Name = "menspeichern"
        Me.menspeichern.Size = New System.Drawing.Size(230, 22)
        Me.menspeichern.Text = "Speichern"
        '
        'menspeichernunter
        '
        Me.menspeichernunter.Image = My.Resources.Resources.speichern_unter_16
        Me.menspeichernunter.Name = "menspeichernunter"
        Me.menspeichernunter.Size = New System.Drawing.Size(230, 22)
        Me.menspeichernunter.Text = "Speichern unter ..."
        '
        'ToolStripMenuItem3
        '
        Me.ToolStripMenuItem3.Name = "ToolStripMenuItem3"
        Me.ToolStripMenuItem3.Size = New System.Drawing.Size(227, 6)
        '
        'mendrucken
        '
        Me.mendrucken.Image = My.Resources.Resources.drucken_16
        Me.mendrucken.Name = "mendrucken"
        Me.mendrucken.Size = New System.Drawing.Size(230, 22)
        Me.mendrucken.Text = "Drucken"
        '
        'ToolStripMenuItem4
        '
        Me.ToolStripMenuItem4.Name = "ToolStripMenuItem4"
        Me.ToolStripMenuItem4.Size = New System.Drawing.Size(227, 6)
        '
        'menexpmail
        '
        Me.menexpmail.Enabled = False
        Me.menexpmail.Image = My.Resources.Resources.mail_attach_3_16
        Me.menexpmail.Name = "menexpmail"
        Me.menexpmail.Size = New System.Drawing.Size(230, 22)
        Me.menexpmail.Text = "Export: Mail"
        Me.menexpmail.Visible = False
        '
        'menexit
        '
        Me.menexit.Name = "menexit"
        Me.menexit.Size = New System.Drawing.Size(230, 22)
        Me.menexit.Text = "Beenden"
        '
        'WerkzeugeToolStripMenuItem
        '
        Me.WerkzeugeToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.menStreukreis, Me.menCalc, Me.menBC, Me.menetiketten, Me.menrecoil, Me.menchrono, Me.mendrall, Me.ToolStripMenuItem5, Me.mendruckenanschussscheibeleer, Me.ToolStripMenuItem9, Me.menopt})
        Me.WerkzeugeToolStripMenuItem.Name = "WerkzeugeToolStripMenuItem"
        Me.WerkzeugeToolStripMenuItem.Size = New System.Drawing.Size(77, 20)
        Me.WerkzeugeToolStripMenuItem.Text = "Werkzeuge"
        '
        'menStreukreis
        '
        Me.menStreukreis.Image = My.Resources.Resources.office_chart_polar_16
        Me.menStreukreis.Name = "menStreukreis"
        Me.menStreukreis.Size = New System.Drawing.Size(246, 22)
        Me.menStreukreis.Text = "Streukreis Ermittlung"
        '
        'menCalc
        '
        Me.menCalc.Image = My.Resources.Resources.coins_16
        Me.menCalc.Name = "menCalc"
        Me.menCalc.Size = New System.Drawing.Size(246, 22)
        Me.menCalc.Text = "Rechner"
        '
        'menBC
        '
        Me.menBC.Image = My.Resources.Resources.measure_16
        Me.menBC.Name = "menBC"
        Me.menBC.Size = New System.Drawing.Size(246, 22)
        Me.menBC.Text = "B.C. ermitteln"
        '
        'menetiketten
        '
        Me.menetiketten.Image = My.Resources.Resources.table_multiple_16
        Me.menetiketten.Name = "menetiketten"
        Me.menetiketten.Size = New System.Drawing.Size(246, 22)
        Me.menetiketten.Text = "Etiketten"
        '
        'menrecoil
        '
        Me.menrecoil.Image = My.Resources.Resources.applications_development_5_16
        Me.menrecoil.Name = "menrecoil"
        Me.menrecoil.Size = New System.Drawing.Size(246, 22)
        Me.menrecoil.Text = "Rückstoß"
        '
        'mendrall
        '
        Me.mendrall.Enabled = False
        Me.mendrall.Image = My.Resources.Resources.calculator_edit_16
        Me.mendrall.Name = "mendrall"
        Me.mendrall.Size = New System.Drawing.Size(246, 22)
        Me.mendrall.Text = "Drall Berechnungen"
        Me.mendrall.Visible = False
        '
        'ToolStripMenuItem5
        '
        Me.ToolStripMenuItem5.Name = "ToolStripMenuItem5"
        Me.ToolStripMenuItem5.Size = New System.Drawing.Size(243, 6)
        '
        'mendruckenanschussscheibeleer
        '
        Me.mendruckenanschussscheibeleer.Image = My.Resources.Resources.drucken_16
        Me.mendruckenanschussscheibeleer.Name = "mendruckenanschussscheibeleer"
        Me.mendruckenanschussscheibeleer.Size = New System.Drawing.Size(246, 22)
        Me.mendruckenanschussscheibeleer.Text = "Anschuss-Scheibe (leer) drucken"
        '
        'ToolStripMenuItem9
        '
        Me.ToolStripMenuItem9.Name = "ToolStripMenuItem9"
        Me.ToolStripMenuItem9.Size = New System.Drawing.Size(243, 6)
        '
        'menopt
        '
        Me.menopt.Image = My.Resources.Resources.applications_system_16
        Me.menopt.Name = "menopt"
        Me.menopt.Size = New System.Drawing.Size(246, 22)
        Me.menopt.Text = "Optionen"
        '
        'WaffenverwaltungToolStripMenuItem
        '
        Me.WaffenverwaltungToolStripMenuItem.Name = "WaffenverwaltungToolStripMenuItem"
        Me.WaffenverwaltungToolStripMenuItem.Size = New System.Drawing.Size(116, 20)
        Me.WaffenverwaltungToolStripMenuItem.Text = "Waffenverwaltung"
        '
        'InfoToolStripMenuItem
        '
        Me.InfoToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.meninfoupdate, Me.ToolStripMenuItem8, Me.meninfoueber, Me.ToolStripMenuItem6})
        Me.InfoToolStripMenuItem.Name = "InfoToolStripMenuItem"
        Me.InfoToolStripMenuItem.Size = New System.Drawing.Size(40, 20)
        Me.InfoToolStripMenuItem.Text = "Info"
        '
        'meninfoupdate
        '
        Me.meninfoupdate.Image = My.Resources.Resources.recycled_16
        Me.meninfoupdate.Name = "meninfoupdate"
        Me.meninfoupdate.Size = New System.Drawing.Size(177, 22)
        Me.meninfoupdate.Text = "Auf Updates prüfen"
        '
        'ToolStripMenuItem8
        '
        Me.ToolStripMenuItem8.Name = "ToolStripMenuItem8"
        Me.ToolStripMenuItem8.Size = New System.Drawing.Size(174, 6)
        '
        'meninfoueber
        '
        Me.meninfoueber.Image = My.Resources.Resources.info
        Me.meninfoueber.Name = "meninfoueber"
        Me.meninfoueber.Size = New System.Drawing.Size(177, 22)
        Me.meninfoueber.Text = "über ..."
        '
        'ToolStripMenuItem6
        '
        Me.ToolStripMenuItem6.Name = "ToolStripMenuItem6"
        Me.ToolStripMenuItem6.Size = New System.Drawing.Size(174, 6)
        Me.ToolStripMenuItem6.Visible = False
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel4.Location = New System.Drawing.Point(0, 180)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(10, 541)
        Me.Panel4.TabIndex = 13
        '
        'lwarnung
        '
        Me.lwarnung.BackColor = System.Drawing.Color.Transparent
        Me.lwarnung.Dock = System.Windows.Forms.DockStyle.Top
        Me.lwarnung.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lwarnung.ForeColor = System.Drawing.Color.Gray
        Me.lwarnung.Location = New System.Drawing.Point(0, 0)
        Me.lwarnung.Name = "lwarnung"
        Me.lwarnung.Size = New System.Drawing.Size(885, 13)
        Me.lwarnung.TabIndex = 15
        Me.lwarnung.Text = "ES WIRD KEINE HAFTUNG FÜR SCHÄDEN ODER FOLGESCHÄDEN ÜBERNOMMEN"
        Me.lwarnung.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'finfo
        '
        Me.finfo.Controls.Add(Me.lwarnung)
        Me.finfo.Controls.Add(Me.lbeta)
        Me.finfo.Dock = System.Windows.Forms.DockStyle.Top
        Me.finfo.Location = New System.Drawing.Point(0, 49)
        Me.finfo.Name = "finfo"
        Me.finfo.Size = New System.Drawing.Size(1134, 16)
        Me.finfo.TabIndex = 1
        '
        'fabstand
        '
        Me.fabstand.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.fabstand.Dock = System.Windows.Forms.DockStyle.Top
        Me.fabstand.Location = New System.Drawing.Point(10, 180)
        Me.fabstand.Name = "fabstand"
        Me.fabstand.Size = New System.Drawing.Size(1124, 18)
        Me.fabstand.TabIndex = 14
        '
        'menchrono
        '
        Me.menchrono.Image = My.Resources.Resources.stoppuhr_48
        Me.menchrono.Name = "menchrono"
        Me.menchrono.Size = New System.Drawing.Size(246, 22)
        Me.menchrono.Text = "MagnetoSpeed Reader"
        '
        'FCALC1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.ClientSize = New System.Drawing.Size(1134, 721)
        Me.Controls.Add(Me.tabmain)
        Me.Controls.Add(Me.fabstand)
        Me.Controls.Add(Me.Panel4)
        Me.Controls.Add(Me.pnlgeschoss)
        Me.Controls.Add(Me.finfo)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Controls.Add(Me.MenuStrip1)
        Me.DoubleBuffered = True
        Me.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.MinimumSize = New System.Drawing.Size(1150, 760)
        Me.Name = "FCALC1"
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "RELOADA"
        Me.tabmain.ResumeLayout(False)
        Me.tabpLadungen.ResumeLayout(False)
        Me.pnlladungen.ResumeLayout(False)
        Me.Panel10.ResumeLayout(False)
        Me.Panel11.ResumeLayout(False)
        Me.Panel9.ResumeLayout(False)
        Me.Panel9.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        CType(Me.dgvLadungen, System.ComponentModel.ISupportInitialize).EndInit()
        Me.cmsLadung.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.tabpKurveGrafisch.ResumeLayout(False)
        Me.pnlflugbahn.ResumeLayout(False)
        CType(Me.chtFlugbahn, System.ComponentModel.ISupportInitialize).EndInit()
        Me.cmsflugbahn.ResumeLayout(False)
        Me.Panel6.ResumeLayout(False)
        Me.Panel6.PerformLayout()
        Me.pnlWinkel.ResumeLayout(False)
        Me.pnlWinkel.PerformLayout()
        CType(Me.dgvFlugbahn, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel7.ResumeLayout(False)
        Me.Panel7.PerformLayout()
        Me.tabpKurveTabelle.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel5.ResumeLayout(False)
        Me.Panel5.PerformLayout()
        CType(Me.dgvFlugbahnTabelle, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabpDrall.ResumeLayout(False)
        Me.pnldrall.ResumeLayout(False)
        Me.pnldrallgeschosslaenge.ResumeLayout(False)
        Me.pnldrallgeschosslaenge.PerformLayout()
        Me.pnlDrallLaenge.ResumeLayout(False)
        Me.pnlDrallLaenge.PerformLayout()
        CType(Me.pbDrallLaenge, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlDrallStabilitaet.ResumeLayout(False)
        Me.pnlDrallStabilitaet.PerformLayout()
        CType(Me.pbDrallStabilitaet, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbatmoDrall.ResumeLayout(False)
        Me.gbatmoDrall.PerformLayout()
        Me.pnlmetroDrall.ResumeLayout(False)
        Me.pnlmetroDrall.PerformLayout()
        Me.Panel12.ResumeLayout(False)
        Me.Panel12.PerformLayout()
        Me.pnlgeschoss.ResumeLayout(False)
        Me.pnlgeschoss.PerformLayout()
        CType(Me.pbMobile, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbspenden, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.finfo.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
