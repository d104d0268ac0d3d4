' Holds the start-up, shutdown and calculation wiring of the main form. Load runs init to set the
' config folder, reads weapons and settings, fills the combo boxes and texts, shows the start form
' and may open a file, all while _load keeps bere from running. Shown then creates _bal, sets
' default inputs, clears _load and runs the first full calculation. bere recreates _bal and runs
' the bullet, curve, table and twist calculations in that order. FormClosing writes the weapons
' list and the settings back to the same folder that init chose.
Imports System.ComponentModel
Imports System.IO
Imports System.Threading
Imports System.Windows.Forms.DataVisualization.Charting

Partial Public Class FCALC1
    Inherits System.Windows.Forms.Form

    Private _registrierung As New cRegistrierung
    Private _ladungen As New List(Of cDaten.tLadung)
    ''' <summary>
    ''' Weapons read from waffen.xml in Load and written back to the same file in FormClosing.
    ''' </summary>
    Private _waffen As New List(Of cDaten.tWaffe)
    Private ReadOnly FARBEfavorit As Color = Color.DarkOrange

    Public Sub New()

        InitializeComponent()

    End Sub

    ''' <summary>
    ''' Saves state on close. The weapons save and the settings save sit in separate Try blocks, so
    ''' a failure in one still lets the other run; each failure is shown in a message box.
    ''' </summary>
    Private Sub FCALC1_FormClosing(sender As Object, e As Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

        Dim sp As New cSpeichern
        Dim libkonfiguration As New List(Of cDaten.tKonfiguration)

        ' Last tab and sight height are only stored when a file name is shown in the status strip;
        ' otherwise the values loaded at start are written back unchanged.
        If tsDateiname.Text.Trim.Length > 0 Then

            Mykonfiguration.last_tab = Me.tabmain.SelectedIndex
            Mykonfiguration.optik_hoehe = mUtils.zval(Me.txtvisierlinie)

        End If


        If WindowState = Windows.Forms.FormWindowState.Maximized Then
            Mykonfiguration.vollbild = True
        Else
            Mykonfiguration.vollbild = False
        End If

        Try
            sp.serialisieren_waffe(_waffen, _configpfad + "waffen.xml")
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical)
        End Try

        Try

            ' The settings are saved as a one-element list, matching fill_konfiguration, which
            ' reads item 0.
            libkonfiguration.Add(Mykonfiguration)
            sp.serialisieren_konfiguration(libkonfiguration, _configpfad + "config.xml")

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical)
        End Try

    End Sub

    ''' <summary>
    ''' _load is set before anything is filled so that change events raised while controls get their
    ''' values reach bere and return at once; FCALC1_Shown clears it.
    ''' </summary>
    Private Sub FCALC1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Dim sp As New cSpeichern
        Dim fstart As New FSTART1
        Dim warn_regi As String = ""

        _load = True
        ' init must run first because it sets _configpfad, which the weapons and settings paths
        ' below depend on.
        init()

        sp.deserialisieren_waffe(_waffen, _configpfad + "waffen.xml")

        fill_konfiguration()

        fill_form()

        fill_texte()

        fill_dgvLadungen()

        fill_zuletztgeoeffnet()

        '*****registrierung
        Call _registrierung.check_registrierung(_beta, warn_regi)
        ' The label shows whatever text check_registrierung left in warn_regi, and the _beta flag
        ' decides whether pbspenden is visible.
        lbeta.Text = warn_regi
        lbeta.Visible = True
        pbspenden.Visible = _beta

        fstart.Show()
        fstart.Refresh()


        '****eventuell laden beim Start wenn angeklickt
        Try
            ' The first command-line argument takes priority, for example a file opened through
            ' the file association; only when there is no argument is the last opened file
            ' reloaded. Any exception while loading is ignored so start-up continues.
            If My.Application.CommandLineArgs.Count > 0 Then
                If File.Exists(My.Application.CommandLineArgs(0)) = True Then
                    laden(False, My.Application.CommandLineArgs(0))
                End If
            ElseIf File.Exists(Mykonfiguration.datei_zuletzgeoeffnet) = True Then
                laden(False, Mykonfiguration.datei_zuletzgeoeffnet)
            End If
        Catch ex As Exception

        End Try

        ' Blocks the UI thread for four seconds so the start form stays visible before it is
        ' closed and disposed.
        System.Threading.Thread.Sleep(4000)
        fstart.Close()
        fstart.Dispose()

    End Sub

    Private Sub FCALC1_Shown(sender As Object, e As EventArgs) Handles MyBase.Shown

        ' _bal has to exist before default_werte, because default_werte calls atmo_drall, which
        ' uses _bal.erm_hoehe.
        _bal = New cBal


        default_werte()
        ' Clearing _load before bere is required; bere returns at once while _load is True.
        _load = False
        bere()
        mUtils.einfrieren(Me, False)


    End Sub

    Private Sub init()

        lladungguid.Text = ""
        lgeschossGUID.Text = ""

        tsDateiname.Text = ""
        ' Per-user folder under ApplicationData named after the product; config.xml and waffen.xml
        ' live here, and it is the fallback data path.
        _configpfad = Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) + "\" + My.Application.Info.ProductName + "\"

        _charttyp = cDaten.charttyp.charttypDrop
        rbchartdrop.Checked = True

        If Directory.Exists(_configpfad) = False Then
            Try
                Directory.CreateDirectory(_configpfad)
            Catch ex As Exception

            End Try
        End If

        ' Registers the .tlm extension under HKEY_CLASSES_ROOT with an open command that passes
        ' the file as the first argument, which Load then opens. Any exception here is swallowed,
        ' so start-up continues without the association.
        Try
            My.Computer.Registry.ClassesRoot.CreateSubKey(".tlm").SetValue("", "Reloada", Microsoft.Win32.RegistryValueKind.String)
            My.Computer.Registry.ClassesRoot.CreateSubKey("Reloada\shell\open\command").SetValue("", """" & Application.ExecutablePath & """ ""%1"" ", Microsoft.Win32.RegistryValueKind.String)
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' splash
    ''' </summary>
    Public Sub splashscreen()

        ' Application.Run starts a separate message loop for the start form and returns only when
        ' that form closes; exceptions are swallowed.
        Try
            Application.Run(New FSTART1)
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Loads settings from config.xml and applies tab, sight height, data path, window state and
    ''' texts.
    ''' </summary>
    Private Sub fill_konfiguration()

        Dim speichern As New cSpeichern
        Dim libtemp As New List(Of cDaten.tKonfiguration)


        Try

            speichern.deserialisieren_konfiguration(libtemp, _configpfad + "config.xml")

            ' A missing or unreadable file, or an empty list, ends up in the Catch, which falls
            ' back to German texts and metric units.
            Mykonfiguration = libtemp.Item(0)
            Me.tabmain.SelectTab(Mykonfiguration.last_tab)
            ' A stored sight height of zero or less is replaced by 5.
            If Mykonfiguration.optik_hoehe > 0 Then
                Me.txtvisierlinie.Text = Mykonfiguration.optik_hoehe
            Else
                txtvisierlinie.Text = 5
            End If

        Catch ex As Exception

            Mykonfiguration = Nothing

            Mykonfiguration.sprache = cDaten.sprachen.deutsch
            Mykonfiguration.einheit = cDaten.einheiten.metrisch
        End Try

        ' An empty data path, or one whose folder no longer exists, falls back to the config
        ' folder.
        If mUtils.leerstring(Mykonfiguration.datenpfad) = True Then
            Mykonfiguration.datenpfad = _configpfad
        ElseIf Directory.Exists(Mykonfiguration.datenpfad) = False Then
            Mykonfiguration.datenpfad = _configpfad
        End If


        If Mykonfiguration.vollbild = True Then
            WindowState = FormWindowState.Maximized
        End If

        'Texte auswählen
        fill_mytexte(Mykonfiguration.sprache)


    End Sub

    ''' <summary>
    ''' Binds each combo box to a new BindingSource over a list from a fresh cDaten, showing "Value"
    ''' and storing "Key"; the wind list uses its bezeichnung and ms fields instead.
    ''' </summary>
    Private Sub fill_form()

        Dim bsource As New BindingSource
        Dim daten As cDaten

        Text = My.Application.Info.ProductName

        '*****geschossmaterial 
        daten = New cDaten
        bsource = New BindingSource
        bsource.DataSource = daten.geschossmaterial
        With cgeschossmaterial
            .Items.Clear()
            .DataSource = bsource
            .DisplayMember = "Value"
            .ValueMember = "Key"

        End With

        '******drall
        daten = New cDaten
        bsource = New BindingSource
        bsource.DataSource = daten.SGmillerStufen
        With Me.csgdrall
            .Items.Clear()
            .DataSource = bsource
            .DisplayMember = "Value"
            .ValueMember = "Key"
        End With


        '***** geschossdurchmesser
        daten = New cDaten
        bsource = New BindingSource
        bsource.DataSource = daten.diameterliste
        With cgeschossdiameter
            .Items.Clear()
            .DataSource = bsource
            .DisplayMember = "Value"
            .ValueMember = "Key"
        End With

        '****v0 quelle
        daten = New cDaten
        bsource = New BindingSource
        ' Muzzle velocity sources are sorted by ascending key, while ratings below are sorted by
        ' descending key.
        bsource.DataSource = (From a In daten.v0quelle Order By a.Key).ToList
        With cladungv0quelle
            .Items.Clear()
            .DataSource = bsource
            .DisplayMember = "Value"
            .ValueMember = "Key"
        End With

        '*****ladung bewertung
        daten = New cDaten
        bsource = New BindingSource
        bsource.DataSource = (From a In daten.bewertung Order By a.Key Descending).ToList
        With cladungbewertung
            .Items.Clear()
            .DataSource = bsource
            .DisplayMember = "Value"
            .ValueMember = "Key"
        End With

        '****wind
        daten = New cDaten
        bsource = New BindingSource
        bsource.DataSource = daten.windstaerken
        With cwind
            .Items.Clear()
            .DataSource = bsource
            .DisplayMember = "bezeichnung"
            .ValueMember = "ms"
        End With

        '********ladung
        fill_cladungwaffe()

    End Sub


    ''' <summary>
    ''' Start values for the curve, wind and twist inputs, set once from Shown before the first
    ''' calculation.
    ''' </summary>
    Private Sub default_werte()


        '***** kurve
        txtfleckschuss.Text = 200
        txtmaxentfernung.Text = 300
        txtWinkelMesspunkt.Text = 277
        txtWinkel.Text = 35


        '*****wind
        cwind.SetItemChecked(0, True)
        ' The first wind entry is both checked and selected, so cwind.SelectedItem is set when the
        ' table is first calculated.
        cwind.SetSelected(0, True)

        '*****berechnung drall
        txtDrallLaengezoll.Text = 14
        txtDrallV0ms.Text = 945
        ' The value 1.0 must match a key in SGmillerStufen for an entry to be selected.
        csgdrall.SelectedValue = 1.0
        txttempDrall.Text = 15
        txtluftdruckDrall.Text = 1023.25
        rbatmoICAODrall.Checked = True
        ' Overwrites the pressure and temperature set just above with the ICAO values and fills
        ' the altitude.
        atmo_drall(atmo_typ.standard_icao)


    End Sub

    ''' <summary>
    ''' Entry point for recalculation; does nothing while _load is True and otherwise uses a new
    ''' cBal for each run.
    ''' </summary>
    Private Sub bere()

        If _load = True Then Exit Sub

        _bal = New cBal

        '*******geschoss
        bere_geschoss()

        '*****bere kurve
        bere_kurve()


        bere_kurve_tabelle()

        '******bere drall
        bere_drall()

    End Sub

    Private Sub errortext_drall(ByVal PMerrorText As String)

    End Sub

    Private Sub btnexit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        ' Closing the form raises FormClosing, which saves the weapons and settings.
        Me.Close()

    End Sub

    ''' <summary>
    ''' setzt die atmosphaere zuruck
    ''' </summary>
    ''' <param name="PMatmotyp"></param>
    Private Sub atmo_drall(ByVal PMatmotyp As atmo_typ)

        Select Case PMatmotyp

            Case atmo_typ.keine

                pnlmetroDrall.Enabled = False
                txtluftdruckDrall.Text = ""
                txttempDrall.Text = ""
                txtseehoeheDrall.Text = ""


            Case atmo_typ.standard_icao

                pnlmetroDrall.Enabled = False
                txtluftdruckDrall.Text = "1013,25"
                txttempDrall.Text = "15"
                txtseehoeheDrall.Text = mUtils.runden(_bal.erm_hoehe(mUtils.zval(txtluftdruckDrall)), 2)


            Case atmo_typ.standard_metro

                pnlmetroDrall.Enabled = False
                txtluftdruckDrall.Text = "1000"
                txttempDrall.Text = "15"
                txtseehoeheDrall.Text = mUtils.runden(_bal.erm_hoehe(mUtils.zval(txtluftdruckDrall)), 2)


            Case atmo_typ.freie_eingabe

                pnlmetroDrall.Enabled = True
                txtluftdruckDrall.Text = "1013,25"
                txttempDrall.Text = "15"
                txtseehoeheDrall.Text = mUtils.runden(_bal.erm_hoehe(mUtils.zval(txtluftdruckDrall)), 2)

        End Select

        'gegebenenfalls die übrigen Fenster neu berechnen
        bere_drall()

    End Sub

    ''' <summary>
    ''' chart visibile
    ''' </summary>
    ''' <param name="PMvisi"></param>
    Private Sub chart_visi(ByVal PMvisi As Boolean)

        chtFlugbahn.Visible = PMvisi
        dgvFlugbahn.Visible = PMvisi
        rbchartdrop.Visible = PMvisi
        rbchartenergy.Visible = PMvisi
        rbchartvelocity.Visible = PMvisi

    End Sub

    ''' <summary>
    ''' The sectional density comes from the selected diameter key and the weight in grains; a
    ''' result of zero or less clears the label.
    ''' </summary>
    Private Sub bere_geschoss()

        Dim ld_sd As Double
        ld_sd = _bal.erm_sd(cgeschossdiameter.SelectedValue, mUtils.zval(txtgeschossgewicht_gn))

        If ld_sd > 0 Then

            lgeschossSD.Text = Mytexte.s_d & " " & mUtils.runden(ld_sd, 3)

        Else

            lgeschossSD.Text = ""

        End If


    End Sub

    ''' <summary>
    ''' berechnet die tabelle kurve
    ''' </summary>
    Private Sub bere_kurve_tabelle()

        Dim ea_bahnkurve As New List(Of cBal.tflugpunkt)
        Dim aktflugpunkt As cBal.tflugpunkt
        Dim aktrow As DataGridViewRow

        '**alle zeile löschen
        dgvFlugbahnTabelle.Rows.Clear()


        '**check bc
        Dim ld_geschoss_bc As Double = mUtils.zval(txtGeschossBC)
        If ld_geschoss_bc = 0 Then Exit Sub


        '****pflicht***
        Dim ld_visierlinie As Double 'entf
        Dim ld_fleckschuss As Double 'entf
        Dim ld_maxentf As Double 'entf


        '**visierlinie
        ld_visierlinie = mUtils.zval(Me.txtvisierlinie.Text)
        ' Sight height must lie between 1 and 15.
        If ld_visierlinie > 15 Or ld_visierlinie < 1 Then Exit Sub

        '**fleckschuss
        ld_fleckschuss = mUtils.zval(Me.txtfleckschuss.Text)
        ' Zero distance must lie between 25 and 2000, and the maximum distance must be at least
        ' the zero distance and no more than 2000.
        If ld_fleckschuss > 2000 Then
            chart_visi(False)
            Exit Sub
        ElseIf ld_fleckschuss < 25 Then
            chart_visi(False)
            Exit Sub
        End If


        '**maxentf muss groesser fleckschudd sein
        ld_maxentf = mUtils.zval(Me.txtmaxentfernung.Text)
        If ld_maxentf > 2000 Then
            chart_visi(False)
            Exit Sub
        ElseIf ld_maxentf < ld_fleckschuss Then
            chart_visi(False)
            Exit Sub
        ElseIf ld_maxentf < 25 Then
            chart_visi(False)
            Exit Sub
        End If


        '********optional
        Dim ld_v0 As Double = 0  '(m/s))
        Dim ld_windwinkel As Double = 90  '(°)

        'wind
        Dim actwind As cDaten.tWindstaerke = cwind.SelectedItem
        Dim ld_wind As Double = 0 '(m/s)
        ' Wind entry 99 takes the speed typed into txtWindgeschwindigkeit; any other entry uses
        ' its stored m/s value.
        If actwind.windstaerke = 99 Then
            ld_wind = mUtils.zval(txtWindgeschwindigkeit)
        Else
            ld_wind = actwind.ms
        End If

        Dim ld_angle As Double
        ' The rounded wind angle picks a drift factor. Since ld_windwinkel is 90 here, the Case
        ' Else applies and the factor is 1.
        Select Case Math.Abs(mUtils.runden(ld_windwinkel, 0))
            Case 0
                ld_angle = 0
            Case 15
                ld_angle = 0.25
            Case 30
                ld_angle = 0.5
            Case 45
                ld_angle = 0.7
            Case 60
                ld_angle = 0.86
            Case Else
                ld_angle = 1
        End Select

        ld_v0 = mUtils.zval(txtLadungV0ms)


        '**********winkel bahn
        Dim ld_winkel_schuss As Double = 0
        Dim ld_hoehe_messpunkt As Double = 0
        Dim ld_winkel_bahn As Double = 0
        Dim ld_winkel As Boolean = False

        ' Angle rows are used only when the three inputs are all set (measure point > 0, angle <>
        ' 0, shot distance > 0). They are rounded to whole numbers so they can equal a distance in
        ' the trajectory.
        If cwinkel.Checked = True Then
            ld_hoehe_messpunkt = mUtils.runden(mUtils.zval(txtWinkelMesspunkt.Text), 0)
            ld_winkel_schuss = mUtils.runden(mUtils.zval(txtWinkelSchuss.Text), 0)
            ld_winkel_bahn = mUtils.runden(mUtils.zval(txtWinkel), 0)
            If ld_hoehe_messpunkt > 0 And ld_winkel_bahn <> 0 And ld_winkel_schuss > 0 Then
                ld_winkel = True
            End If
        End If


        ' Making selection colours equal to the normal colours means a selected row looks like any
        ' other.
        dgvFlugbahnTabelle.DefaultCellStyle.SelectionBackColor = dgvFlugbahnTabelle.DefaultCellStyle.BackColor
        dgvFlugbahnTabelle.DefaultCellStyle.SelectionForeColor = dgvFlugbahnTabelle.DefaultCellStyle.ForeColor


        ea_bahnkurve = _bal.erm_flugbahn(ld_v0, ld_geschoss_bc, ld_visierlinie, ld_fleckschuss, ld_maxentf, mUtils.zval(Me.txtgeschossgewicht_g))

        Dim ld_energie_fkt_entf As Double = _bal.erm_gee(ld_v0, ld_geschoss_bc, ld_visierlinie, mUtils.zval(txtgeschossgewicht_g))


        For Each aktflugpunkt In (From a In ea_bahnkurve Order By a.entfernung)

            ' VB's And binds tighter than Or, so the angle and measure-point distances count only
            ' when ld_winkel is True. Rows appear at multiples of 25, at 0, at the distance from
            ' erm_gee and at the angle distances; for a maximum of 300 that gives 0, 25 … 300 plus
            ' those extra points.
            If aktflugpunkt.entfernung Mod 25 = 0 _
                    Or aktflugpunkt.entfernung = 0 _
                    Or aktflugpunkt.entfernung = ld_energie_fkt_entf _
                        Or aktflugpunkt.entfernung = ld_winkel_schuss And ld_winkel = True _
                    Or aktflugpunkt.entfernung = ld_hoehe_messpunkt And ld_winkel = True Then


                aktrow = New DataGridViewRow


                '********neue zeile
                aktrow = dgvFlugbahnTabelle.Rows(dgvFlugbahnTabelle.Rows.Add())

                ' When one distance matches several special points, the erm_gee label wins, then
                ' the shot angle, then the measure point.
                If aktflugpunkt.entfernung > 0 And aktflugpunkt.entfernung = ld_energie_fkt_entf Then

                    aktrow.Cells("tab_entfernung").Value = Mytexte.gee + "  " + CStr(aktflugpunkt.entfernung) + " m"

                ElseIf aktflugpunkt.entfernung > 0 And aktflugpunkt.entfernung = ld_winkel_schuss And ld_winkel = True Then

                    aktrow.Cells("tab_entfernung").Value = CStr(ld_winkel_bahn) + "° " + Mytexte.winkel + "  " + CStr(aktflugpunkt.entfernung) + " m"
                    aktrow.DefaultCellStyle.ForeColor = Color.Red


                ElseIf aktflugpunkt.entfernung > 0 And aktflugpunkt.entfernung = ld_hoehe_messpunkt And ld_winkel = True Then

                    aktrow.Cells("tab_entfernung").Value = Mytexte.messpunkt + "  " + CStr(aktflugpunkt.entfernung) + " m"
                    aktrow.DefaultCellStyle.ForeColor = Color.SaddleBrown

                Else

                    aktrow.Cells("tab_entfernung").Value = CStr(aktflugpunkt.entfernung) + " m"

                End If


                aktrow.Cells("tab_bahnhoehe").Value = Format(aktflugpunkt.pfad, "N1") + " cm"
                aktrow.Cells("tab_energie").Value = Format(aktflugpunkt.energie, "N0") + " Joule"
                aktrow.Cells("tab_geschwindigkeit").Value = Format(aktflugpunkt.geschwindigkeit, "N0") + " m/s"
                aktrow.Cells("tab_zeit").Value = (Format(aktflugpunkt.zeit, "N3") + " " + "s")

                ' Drift is the point's winddrift times wind speed times the angle factor; for
                ' example 2.0 × 3 × 1 shows 6.0 cm.
                aktrow.Cells("tab_winddrift").Value = (Format(aktflugpunkt.winddrift * ld_wind * ld_angle, "N1") + " " + "cm")


            End If

        Next

        ' Uses the velocity in fps and the weight in grains, rounded to one place; it is set only
        ' when every guard above has passed.
        lipscpowerfaktor.Text = Mytexte.power_faktor & ": " & mUtils.runden(_bal.erm_powerfactor(mUtils.zval(txtLadungV0fps), mUtils.zval(txtgeschossgewicht_gn)), 1)


    End Sub

End Class
