''' <summary>
''' Dialog form that takes a muzzle velocity, a velocity at a given distance and optional atmosphere
''' values, computes a value through cBal.erm_bc, and shows it with its G7 conversion and two energy
''' values. A caller sets leer, beta, v0ms and geschossgewicht_g before showing the form and reads
''' bc afterwards. Load fills captions while _load blocks calculation. Shown creates cBal, writes
''' defaults, clears _load and runs the first calculation. After that every edit, checkbox or
''' atmosphere choice goes through bere, which rebuilds cBal, derives V0 into txtv0, then validates
''' and computes in bere_bc.
''' </summary>
Public Class FBC1

#Region "Private Member"

    Private _bal As cBal
    ''' <summary>
    ''' True from Load until the end of Shown; while set, bere and the calculation part of bere_bc
    ''' do nothing, so text changes made while filling defaults trigger no calculation.
    ''' </summary>
    Private _load As Boolean
    ''' <summary>
    ''' Result exposed through bc; it is reset to 0 at the start of each calculation, so it reads 0
    ''' after any failed validation.
    ''' </summary>
    Private _bc As Double
    Private _geschossgewicht_g As Double
    Private _v0ms As Double
    ''' <summary>
    ''' Reentrancy guard shared by the txtluftdruckbc and txtseehoehebc handlers, so converting one
    ''' field into the other does not bounce back again.
    ''' </summary>
    Private _manualchange As Boolean
    Private _leer As Boolean
    Private _beta As Boolean

#End Region

#Region "Properties"
    ''' <summary>
    ''' Read only in default_werte, so it must be set before the form is shown; True selects the
    ''' no-data atmosphere option and hides gbatmobc.
    ''' </summary>
    Public WriteOnly Property beta As Boolean
        Set(value As Boolean)
            _beta = value
        End Set
    End Property
    ''' <summary>
    ''' Also read only in default_werte; True starts all three velocity boxes at 0 instead of values
    ''' taken from v0ms.
    ''' </summary>
    Public WriteOnly Property leer As Boolean
        Set(value As Boolean)
            _leer = value
        End Set
    End Property

    Public ReadOnly Property bc As Double
        Get
            Return _bc
        End Get
    End Property
    ''' <summary>
    ''' Used only for the energy labels; when it is 0 or below they stay hidden.
    ''' </summary>
    Public WriteOnly Property geschossgewicht_g As Double
        Set(value As Double)
            _geschossgewicht_g = value
        End Set
    End Property
    Public WriteOnly Property v0ms As Double
        Set(value As Double)
            _v0ms = value
        End Set
    End Property


#End Region

#Region "Form Events"

    Private Sub FBC1_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        _load = True
        fill_texte()
    End Sub
    ''' <summary>
    ''' _bal must exist before default_werte, because atmo_bc and the pressure handler call
    ''' _bal.erm_hoehe. _load stays True during the defaults, so the chain of TextChanged events
    ''' computes nothing, and the explicit bere afterwards does the first pass.
    ''' </summary>
    Private Sub FBC1_Shown(sender As Object, e As EventArgs) Handles MyBase.Shown
        _bal = New cBal
        default_werte()
        _load = False
        bere()
    End Sub
    Private Sub default_werte()
        ' Example: v0ms = 850 with leer False takes the second branch and gives V5 = 845, V10 = 0
        ' and Vx = 700. txtv10 is written after txtv5 because the txtv5 handler copies V5 into
        ' txtv10, and the later assignment overrides that copy.
        If _leer Then
            txtv5.Text = 0
            txtv10.Text = 0
            txtvx.Text = 0
        ElseIf _v0ms > 300 Then
            txtv5.Text = _v0ms - 5
            txtv10.Text = 0
            txtvx.Text = _v0ms - 150
        Else
            txtv5.Text = 975
            txtv10.Text = 975
            txtvx.Text = 826
        End If

        cv0_vorhanden.Checked = False
        cv10_vorhanden.checked = False
        v_visi()

        txtdist.Text = 100

        ' Setting Checked in code does not raise the Click handlers that normally call atmo_bc, so
        ' atmo_bc is called directly here.
        If _beta Then
            rbatmoKeinebc.checked = True
            Call atmo_bc(mUtils.atmo_typ.keine)
            gbatmobc.visible = False
        Else
            rbatmoICAObc.Checked = True
            txttempbc.Text = 15
            txtluftdruckbc.Text = 1023.25
            Call atmo_bc(mUtils.atmo_typ.standard_icao)
        End If
        txtdist.Focus()
    End Sub
    ''' <summary>
    ''' Each pass replaces _bal with a new cBal before computing, so nothing from an earlier
    ''' calculation carries over.
    ''' </summary>
    Private Sub bere()
        If _load = False Then
            _bal = New cBal
            Call bere_bc_v0()
            Call bere_bc()
        End If
    End Sub
    ''' <summary>
    ''' Writing txtv0 raises txtv0_TextChanged, which runs bere again nested inside the current one.
    ''' The nested call writes the same rounded text, which raises no further event, and the outer
    ''' bere_bc then runs once more.
    ''' </summary>
    Private Sub bere_bc_v0()
        If _load = False Then
            Dim lv0 As Double
            Dim lv5 As Double
            Dim lv10 As Double

            If IsNumeric(txtv5.Text) Then lv5 = CDbl(txtv5.Text)
            If IsNumeric(txtv10.Text) Then lv10 = CDbl(txtv10.Text)

            If cv0_vorhanden.Checked Then
                If IsNumeric(txtv0.Text) Then lv0 = CDbl(txtv0.Text)
                If lv0 <= 0 Or lv10 <= 0 Then Exit Sub
            ElseIf cv10_vorhanden.Checked Then
                If lv10 <= 0 Or lv5 <= 0 Then Exit Sub
                If lv10 > lv5 Then Exit Sub
                ' Example: V5 = 845 and V10 = 840 give V0 = 2 * 845 - 840 = 850. If V10 is above
                ' V5 or any input is not positive, txtv0 is left unchanged.
                lv0 = 2 * lv5 - lv10
            Else
                If lv5 <= 0 Then Exit Sub
                ' Without V10, V0 is V5 plus 5, so 845 becomes 850.
                lv0 = lv5 + 5
            End If
            txtv0.Text = Math.Round(lv0)
        End If
    End Sub
    Private Sub bere_bc()
        ' The energy labels are hidden first so they stay hidden whenever validation below stops
        ' the calculation.
        lenergie_bc_0.Visible = False
        lenergie_bc_x.Visible = False
        If _load = False Then
            Dim lv0ms As Double
            Dim lvxms As Double
            Dim lv5ms As Double
            Dim lv10ms As Double
            Dim ldist As Double
            Dim lE As Double
            Dim lEx As Double
            Dim lmass_g As Double

            lmass_g = mUtils.zval(CStr(_geschossgewicht_g))

            lv0ms = mUtils.zval(txtv0)
            lv5ms = mUtils.zval(txtv5)
            lv10ms = mUtils.zval(txtv10)
            lvxms = mUtils.zval(txtvx.Text)
            ldist = mUtils.zval(txtdist)

            _bc = 0

            ' The lvx caption is updated before validation, so with a distance of 100 it reads
            ' V100 even if later checks fail.
            If ldist > 0 Then
                lvx.Text = "V" & CStr(ldist)
            Else
                lvx.Text = "Vx"
            End If

            ' Checks run in order and stop at the first failure through errortext_bc. V0 and Vx
            ' must each lie in 200..6000, V0 must be strictly above Vx, V5, V10 and Vx must be in
            ' the order the mode requires, and the distance must lie in 80..600.
            If lv0ms < 200 Or lv0ms > 6000 Then
                Call errortext_bc(mtexte.Mytexte.geschwindigkeit & " " & mTexte.Mytexte.nicht_korrekt)
                Exit Sub
            End If
            If lvxms < 200 Or lvxms > 6000 Then
                Call errortext_bc(mtexte.Mytexte.geschwindigkeit & " " & mTexte.Mytexte.nicht_korrekt)
                Exit Sub
            End If
            If lv0ms <= lvxms Then
                Call errortext_bc(mtexte.Mytexte.geschwindigkeit & " " & mTexte.Mytexte.nicht_korrekt)
                Exit Sub
            End If
            If cv0_vorhanden.Checked Then
                If lv0ms < lvxms Then
                    Call errortext_bc(mtexte.Mytexte.geschwindigkeit & " " & mTexte.Mytexte.nicht_korrekt)
                    Exit Sub
                End If
            ElseIf cv10_vorhanden.Checked Then
                If lv5ms < lv10ms Then
                    Call errortext_bc(mtexte.Mytexte.geschwindigkeit & " " & mTexte.Mytexte.nicht_korrekt)
                    Exit Sub
                End If
                If lv10ms < lvxms Then
                    Call errortext_bc(mtexte.Mytexte.geschwindigkeit & " " & mTexte.Mytexte.nicht_korrekt)
                    Exit Sub
                End If
                If lv5ms < lvxms Then
                    Call errortext_bc(mtexte.Mytexte.geschwindigkeit & " " & mTexte.Mytexte.nicht_korrekt)
                    Exit Sub
                End If
            Else
                If lv5ms < lvxms Then
                    Call errortext_bc(mtexte.Mytexte.geschwindigkeit & " " & mTexte.Mytexte.nicht_korrekt)
                    Exit Sub
                End If
            End If

            If ldist < 80 Or ldist > 600 Then
                Call errortext_bc(mtexte.Mytexte.entfernung & " " & mTexte.Mytexte.nicht_korrekt)
                Exit Sub
            End If
            Dim lbcwert As Double
            Dim ltemp As Double
            Dim lluftdruck As Double
            ' Unless the no-data option is checked, pressure must lie in 340..1250 and temperature
            ' in -90..55. A non-numeric pressure stays 0 and fails its check. With no-data
            ' checked, erm_bc is called without atmosphere arguments.
            If rbatmoKeinebc.Checked = False Then
                If IsNumeric(txttempbc.Text) Then ltemp = CDbl(txttempbc.Text)
                If IsNumeric(txtluftdruckbc.Text) Then lluftdruck = CDbl(txtluftdruckbc.Text)
                If lluftdruck < 340 Or lluftdruck > 1250 Then
                    Call errortext_bc(mTexte.Mytexte.luftdruck & " " & mTexte.Mytexte.nicht_korrekt)
                    Exit Sub
                End If

                If ltemp < -90 Or ltemp > 55 Then
                    Call errortext_bc(mTexte.Mytexte.temperatur & " " & mTexte.Mytexte.nicht_korrekt)
                    Exit Sub
                End If

                lbcwert = _bal.erm_bc(ldist, lv0ms, lvxms, lluftdruck, ltemp)

            Else
                lbcwert = _bal.erm_bc(ldist, lv0ms, lvxms)
            End If
            _bc = lbcwert
            lbc.Text = mTexte.Mytexte.ballistischer_koeffizient & " G1: " & Math.Round(lbcwert, 3)
            lbc.ForeColor = Color.ForestGreen

            ' The G7 value comes from converting the G1 result with erm_bc_g7, not from the
            ' velocities.
            lbcg7.Text = mTexte.Mytexte.ballistischer_koeffizient & " G7: " & Math.Round(_bal.erm_bc_g7(lbcwert), 3)
            lbcg7.Visible = True

            ' Energy is computed for both V0 and Vx with the caller's mass and rounded to whole
            ' numbers. Chr(13) & Chr(10) puts the number on a second label line.
            If lmass_g > 0 And lv0ms > 0 And lvxms > 0 Then
                lE = _bal.erm_energie_kinetisch(lv0ms, lmass_g)
                lEx = _bal.erm_energie_kinetisch(lvxms, lmass_g)
                lenergie_bc_0.Text = "E0" & Chr(13) & Chr(10) & Math.Round(lE, 0) & " J"
                lenergie_bc_x.Text = "E" & CStr(ldist) & Chr(13) & Chr(10) & Math.Round(lEx, 0) & " J"
                lenergie_bc_0.Visible = True
                lenergie_bc_x.Visible = True
            Else
                lenergie_bc_0.Visible = False
                lenergie_bc_x.Visible = False
            End If


        End If
    End Sub
    ''' <summary>
    ''' Fills the atmosphere fields for the chosen preset and enables pnlmetrobc only for free
    ''' entry. Writing txtluftdruckbc fires its handler, which already derives txtseehoehebc unless
    ''' no-data is checked. The method ends with bere_bc rather than bere, so the existing _bal is
    ''' reused.
    ''' </summary>
    Private Sub atmo_bc(PMatmotyp As mUtils.atmo_typ)
        Select Case PMatmotyp
            Case mUtils.atmo_typ.keine
                pnlmetrobc.enabled = False
                txtluftdruckbc.Text = ""
                txttempbc.Text = ""
                txtseehoehebc.Text = ""
            Case mUtils.atmo_typ.standard_icao
                pnlmetrobc.enabled = False
                txtluftdruckbc.Text = "1013,25"
                txttempbc.text = "15"
                txtseehoehebc.text = mUtils.runden(_bal.erm_hoehe(mutils.zval(txtluftdruckbc)), 2)
            Case mUtils.atmo_typ.standard_metro
                pnlmetrobc.enabled = False
                txtluftdruckbc.Text = "1000"
                txttempbc.Text = "15"
                txtseehoehebc.text = mUtils.runden(_bal.erm_hoehe(mutils.zval(txtluftdruckbc)), 2)
            Case mUtils.atmo_typ.freie_eingabe
                pnlmetrobc.enabled = True
                txtluftdruckbc.Text = "1013,25"
                txttempbc.Text = "15"
                txtseehoehebc.Text = mUtils.runden(_bal.erm_hoehe(mutils.zval(txtluftdruckbc)), 2)

        End Select
        Call bere_bc()
    End Sub
    ''' <summary>
    ''' Shows the message in red in lbc and hides the G7 label. The caller has already reset _bc to
    ''' 0.
    ''' </summary>
    Private Sub errortext_bc(PMerrorText As String)
        lbc.Text = PMerrorText
        lbc.ForeColor = Color.Red
        lbcg7.Visible = False
    End Sub


    Private Sub txtv5_TextChanged(sender As Object, e As EventArgs) Handles txtv5.TextChanged
        ' Copying V5 into txtv10 starts the two-velocity mode at V10 = V5, which gives V0 = V5.
        ' The copy also raises the txtv10 handler, so bere runs twice.
        txtv10.Text = zval(txtv5)
        Call bere()
    End Sub
    Private Sub txtv10_TextChanged(sender As Object, e As EventArgs) Handles txtv10.TextChanged
        Call bere()
    End Sub
    Private Sub txtvx_TextChanged(sender As Object, e As EventArgs) Handles txtvx.TextChanged
        Call bere()
    End Sub
    Private Sub txtdist_TextChanged(sender As Object, e As EventArgs) Handles txtdist.TextChanged
        Call bere()
    End Sub

    ''' <summary>
    ''' Draws a 2-pixel red horizontal line at y = 5 across the full width of pbbckurve. A new pen
    ''' is made on every paint, so it is disposed after use.
    ''' </summary>
    Private Sub pbbckurve_Paint(sender As Object, e As PaintEventArgs) Handles pbbckurve.Paint

        Dim pen1 As New Pen(Color.Red, 2)

        Dim g As Graphics = e.Graphics

        g.SmoothingMode = Drawing2D.SmoothingMode.HighQuality

        g.DrawLine(pen1, 0, 5, pbbckurve.Width, 5)
        pen1.Dispose()


    End Sub

    Private Sub rbatmoKeinebc_Click(sender As Object, e As EventArgs) Handles rbatmoKeinebc.Click
        Call atmo_bc(mUtils.atmo_typ.keine)
    End Sub
    Private Sub rbatmoFreibc_Click(sender As Object, e As EventArgs) Handles rbatmoFreibc.Click
        Call atmo_bc(mUtils.atmo_typ.freie_eingabe)
    End Sub
    Private Sub rbatmoMetrobc_Click(sender As Object, e As EventArgs) Handles rbatmoMetrobc.Click
        Call atmo_bc(mUtils.atmo_typ.standard_metro)
    End Sub
    Private Sub rbatmoICAObc_Click(sender As Object, e As EventArgs) Handles rbatmoICAObc.Click
        Call atmo_bc(mUtils.atmo_typ.standard_icao)
    End Sub

    Private Sub txttempbc_TextChanged(sender As Object, e As EventArgs) Handles txttempbc.TextChanged
        Call bere()
    End Sub

    ''' <summary>
    ''' While _manualchange is False, a pressure edit rewrites txtseehoehebc through erm_hoehe. The
    ''' flag is set around that write so the txtseehoehebc handler does not convert back. Neither
    ''' field is converted while no-data is checked.
    ''' </summary>
    Private Sub txtluftdruckbc_TextChanged(sender As Object, e As EventArgs) Handles txtluftdruckbc.TextChanged
        If _manualchange = False And rbatmoKeinebc.Checked = False Then
            _manualchange = True
            txtseehoehebc.Text = runden(_bal.erm_hoehe(zval(txtluftdruckbc)), 2)
            _manualchange = False
        End If
        Call bere()
    End Sub

    ''' <summary>
    ''' Mirror of the pressure handler, deriving pressure from txtseehoehebc through erm_luftdruck.
    ''' </summary>
    Private Sub txtseehoehebc_TextChanged(sender As Object, e As EventArgs) Handles txtseehoehebc.TextChanged
        If _manualchange = False And rbatmoKeinebc.Checked = False Then
            _manualchange = True
            txtluftdruckbc.Text = runden(_bal.erm_luftdruck(zval(txtseehoehebc)), 2)
            _manualchange = False
        End If
        Call bere()
    End Sub

    ''' <summary>
    ''' Both buttons only close the form and neither sets a result, so bc keeps whatever the last
    ''' calculation produced.
    ''' </summary>
    Private Sub bcancel_Click(sender As Object, e As EventArgs) Handles bcancel.Click
        Call Me.Close()
    End Sub

    Private Sub bok_Click(sender As Object, e As EventArgs) Handles bok.Click
        Call Me.Close()
    End Sub

    Private Sub cv10_vorhanden_CheckedChanged(sender As Object, e As EventArgs) Handles cv10_vorhanden.CheckedChanged
        Call v_visi()
        Call bere()
    End Sub
    ''' <summary>
    ''' There are three modes. With cv0_vorhanden checked, V0 is typed in and V5 and V10 are hidden.
    ''' With cv10_vorhanden checked, V5 and V10 are shown and V0 is derived. Otherwise only V5 is
    ''' shown. Each checkbox is hidden while the other is checked, which keeps the two modes apart.
    ''' </summary>
    Private Sub v_visi()
        Dim lv0_enabled As Boolean
        Dim lv5_visible As Boolean
        Dim lv10_visible As Boolean
        If cv0_vorhanden.Checked Then
            lv10_vorhanden.Text = ""
            lv0_enabled = True
            lv10_visible = False
            lv5_visible = False

        ElseIf cv10_vorhanden.Checked Then
            lv10_vorhanden.Text = "V0 = 2 * V5 - V10"
            lv0_enabled = False
            lv10_visible = True
            lv5_visible = True

        Else
            lv10_vorhanden.Text = "V0 = V5 + 5 m/s"
            lv0_enabled = False
            lv10_visible = False
            lv5_visible = True
        End If

        txtv0.Enabled = lv0_enabled

        cv0_vorhanden.Visible = (lv5_visible Or lv0_enabled) And lv10_visible = False

        pnlv5.Visible = lv5_visible
        lv5.Visible = lv5_visible
        txtv5.Visible = lv5_visible

        pnlv10.Visible = lv10_visible
        lv10.Visible = lv10_visible
        txtv10.Visible = lv10_visible

        cv10_vorhanden.Visible = (lv5_visible Or lv10_visible) And lv0_enabled = False
    End Sub
    Private Sub cv0_vorhanden_CheckedChanged(sender As Object, e As EventArgs) Handles cv0_vorhanden.CheckedChanged
        Call v_visi()
        Call bere()
    End Sub
    Private Sub txtv0_TextChanged(sender As Object, e As EventArgs) Handles txtv0.TextChanged
        Call bere()
    End Sub

#End Region

#Region "Tools"

    ''' <summary>
    ''' Fills the form title and all captions from mTexte.Mytexte. It runs in Load, before any
    ''' values are set.
    ''' </summary>
    Private Sub fill_texte()

        With mTexte.Mytexte
            Me.Text = .ballistischer_koeffizient & " (BC)"

            lheader.Text = .ballistischen_koeffizienten_mittels_geschwindigkeit_ermitteln
            lentfernung.Text = .entfernung & " (m)"

            cv0_vorhanden.text = .v0 & " " & .vorhanden
            Cv10_vorhanden.text = .v10 & " " & .vorhanden

            lv0.Text = .v0
            lv5.Text = .v5
            lv10.Text = .v10
            gbatmobc.Text = .atmosphaere
            rbatmoICAObc.Text = .standard_icao
            rbatmoMetrobc.Text = .standard_metro
            rbatmoFreibc.Text = .freie_eingabe
            rbatmoKeinebc.Text = .keine_daten_vorhanden
            ltempbc.Text = .temperatur
            lluftdruckbc.Text = .luftdruck
            lseehoehebc.Text = .seehoehe

        End With
    End Sub

#End Region


    Private Sub rbatmoFreibc_CheckedChanged(sender As Object, e As EventArgs) Handles rbatmoFreibc.CheckedChanged

    End Sub
End Class
