''' <summary>
''' Computes the recoil impulse, recoil velocity and recoil energy of a weapon from projectile mass,
''' powder charge, muzzle velocity and weapon mass, each entered in either metric or imperial units.
''' Load copies the caller's rueckstossdaten into the imperial boxes and the Shown event runs the
''' first calculation. After that, editing any input box converts the value into its sibling unit
''' box and recomputes. Two flags keep this orderly: _load holds off calculation while the form
''' loads, and _manualchange stops paired boxes from updating each other in a loop. Results are
''' written to labels in both unit systems.
''' </summary>
Public Class FREC1
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Set while a TextChanged handler writes the paired unit box, so the TextChanged that this
    ''' write raises on the sibling is ignored instead of converting back and recomputing again.
    ''' </summary>
    Private _manualchange As Boolean
    ''' <summary>
    ''' True only during FREC1_Load; the calculation routines return at once while it is set.
    ''' </summary>
    Private _load As Boolean
    Private _rueckstossdaten As cDaten.trecoil
    ''' <summary>
    ''' Must be assigned before the form loads, because Load reads its grain, pound and fps values.
    ''' </summary>
    Public Property rueckstossdaten As cDaten.trecoil
        Set(value As cDaten.trecoil)
            _rueckstossdaten = value
        End Set
        Get
            Return _rueckstossdaten
        End Get
    End Property

    Private Sub FREC1_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' Setting the imperial boxes below fires their TextChanged handlers, which fill the metric
        ' boxes, while bere exits early under this flag.
        _load = True

        txtgeschossgewicht_grs.Text = Math.Round(_rueckstossdaten.geschossgewicht_grs, 2)
        txtpulvermenge_grs.Text = Math.Round(_rueckstossdaten.pulvermenge_grs, 2)
        txtgewichtwaffe_lb.Text = Math.Round(_rueckstossdaten.gewichtwaffe_lb, 2)
        txtv0_fps.Text = Math.Round(_rueckstossdaten.v0_fps, 2)

        Call fill_texte()
        _load = False
    End Sub
    Private Sub fill_texte()
        With mTexte.Mytexte
            Me.Text = .rueckstossberechnung
            lheader.Text = .rueckstossberechnung
            lgeschossgewicht.Text = .geschossgewicht
            lgeschossgewicht_g.Text = .gramm
            lgeschossgewicht_grs.Text = .grain
            lpulvermenge.Text = .pulvermenge
            lpulvermenge_g.Text = .gramm
            lpulvermenge_grs.Text = .grain
            lv0.Text = .v0
            lv0_ms.Text = .ms
            lv0_fps.Text = .fps
            lgewichtwaffe.Text = .waffengewicht
            lgewichtwaffe_kg.Text = .kg
            lgewichtwaffe_lb.Text = .lb
            lruecklaufgeschwindigkeit.Text = .ruecklaufgeschwindigkeit
            lruecklaufgeschwindigkeit_ms.Text = .ms
            lruecklaufgeschwindigkeit_fps.Text = .fps
            lrueckstossimpuls.Text = .rueckstossimpuls
            lrueckstossimpuls_ns.Text = .ns
            lrueckstossimpuls_lbs.Text = .lbs
            lrueckstossenergie.Text = .rueckstossenergie
            lrueckstossenergie_J.Text = .joule
            lrueckstossenergie_ftlb.Text = .ftlbs

        End With
    End Sub
    Private Sub FREC1_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        ' Runs the first calculation once Load has filled every metric box with converted values.
        Call bere()
    End Sub

    Private Sub bere()
        Call bere_kneubuehel()
        Return
    End Sub

    ''' <summary>
    ''' Reads only the metric boxes: powder and projectile in grams, weapon in kilograms, velocity
    ''' in m/s. The factor 0.001 turns grams into kilograms, so rsimp is an impulse in N·s. Example:
    ''' m=3, M1=10, v0=800 give e0=3, e1=0.001*11.5*800=9.2 and rsimp=12.2. With M4=4, the recoil
    ''' velocity is 3.05 m/s and the energy is 12.2²/(2*4)=18.605 J.
    ''' </summary>
    Private Sub bere_kneubuehel()
        If _load Then Exit Sub

        Dim m, M1, M4, v0 As Double
        Dim p0, e0, e1, rsimp, vrueck, erueck_j As Double

        m = zval(txtpulvermenge_g)
        M1 = zval(txtgeschossgewicht_g)
        M4 = zval(txtgewichtwaffe_kg)
        v0 = zval(txtv0_ms)

        p0 = 1000.0
        e0 = 0.001 * m * p0
        ' Half the powder mass is added to the projectile mass before multiplying by the muzzle
        ' velocity.
        e1 = 0.001 * (M1 + 0.5 * m) * v0
        rsimp = e0 + e1

        ler_pr_ns.Text = zformat(rsimp, 2)
        ler_pr_lbs.Text = zformat(konvertiere(converter.convert_Ns_lbs, rsimp), 1)

        ' Recoil velocity is the impulse divided by the weapon mass. The energy below is p²/(2M),
        ' which equals half of M times vrueck squared.
        vrueck = zdiv(rsimp, M4)
        ler_ms.Text = zformat(vrueck, 2)
        ler_fps.Text = zformat(konvertiere(converter.convert_ms_to_fps, vrueck), 1)

        erueck_j = zdiv((rsimp ^ 2), (2 * M4))
        ler_m_j.Text = zformat(erueck_j, 2)
        lerg_ft_lbs.Text = zformat(konvertiere(converter.convert_j_ftlbs, erueck_j), 1)
    End Sub
    ''' <summary>
    ''' Works on the imperial boxes. Dividing grains by 7000 gives pounds, so the bracket is the
    ''' momentum of the projectile plus 1.75 times the powder, divided by the weapon weight. That
    ''' value is squared and scaled by M4/64.34 to give werg in ft-lbs.
    ''' </summary>
    Private Sub bere_sami()
        If _load Then Exit Sub

        Dim M4, M1, v0, k, werg, erueck_j As Double
        M4 = zval(txtgewichtwaffe_lb)
        M1 = zval(txtgeschossgewicht_grs)
        v0 = zval(txtv0_fps)
        k = zval(txtpulvermenge_grs)
        Const konst As Double = 1.75

        werg = zdiv(M4, 64.34) * ((zdiv(M1 * v0 + (k * v0 * konst), 7000 * M4)) ^ 2)

        erueck_j = konvertiere(converter.convert_ftlbs_mkg, werg)

        erueck_j = zdiv(zval(txtgewichtwaffe_kg), (2 * 9.8)) * ((zdiv((zval(txtgeschossgewicht_g) * zval(txtv0_ms) + (zval(txtpulvermenge_g) * zval(txtv0_ms) * konst)), zval(txtgewichtwaffe_kg))) ^ 2)
        erueck_j = zdiv(erueck_j, 1000 ^ 2)

        ' Both energy labels are derived from werg; the joule label converts it first.
        ler_m_j.Text = zformat(konvertiere(converter.convert_ftlbs_j, werg), 2)
        lerg_ft_lbs.Text = zformat(werg, 2)

        ler_m_kg.Text = zformat(erueck_j, 2)
    End Sub

    Private Sub bschliessen_Click(sender As Object, e As EventArgs) Handles bschliessen.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' All eight input handlers follow this pattern: raise the guard, convert the edited value into
    ''' the sibling unit box, recompute, then clear the guard. The sibling's own TextChanged fires
    ''' during the assignment but finds the guard set and does nothing.
    ''' </summary>
    Private Sub txtgeschossgewicht_g_TextChanged(sender As Object, e As EventArgs) Handles txtgeschossgewicht_g.TextChanged
        If _manualchange = False Then
            _manualchange = True
            txtgeschossgewicht_grs.Text = Math.Round(konvertiere(converter.convert_gramm_to_grain, zval(txtgeschossgewicht_g)), 2)
            Call bere()
            _manualchange = False
        End If
    End Sub
    Private Sub txtgeschossgewicht_grs_TextChanged(sender As Object, e As EventArgs) Handles txtgeschossgewicht_grs.TextChanged
        If _manualchange = False Then
            _manualchange = True
            txtgeschossgewicht_g.Text = Math.Round(konvertiere(converter.convert_grain_to_gramm, zval(txtgeschossgewicht_grs)), 2)
            Call bere()
            _manualchange = False
        End If
    End Sub
    Private Sub txtpulvermenge_g_TextChanged(sender As Object, e As EventArgs) Handles txtpulvermenge_g.TextChanged
        If _manualchange = False Then
            _manualchange = True
            txtpulvermenge_grs.Text = Math.Round(konvertiere(converter.convert_gramm_to_grain, zval(txtpulvermenge_g)), 2)
            Call bere()
            _manualchange = False
        End If
    End Sub
    Private Sub txtpulvermenge_grs_TextChanged(sender As Object, e As EventArgs) Handles txtpulvermenge_grs.TextChanged
        If _manualchange = False Then
            _manualchange = True
            txtpulvermenge_g.Text = Math.Round(konvertiere(converter.convert_grain_to_gramm, zval(txtpulvermenge_grs)), 2)
            Call bere()
            _manualchange = False
        End If
    End Sub
    Private Sub txtv0_ms_TextChanged(sender As Object, e As EventArgs) Handles txtv0_ms.TextChanged
        If _manualchange = False Then
            _manualchange = True
            ' Velocities are rounded to whole numbers in the sibling box, whereas masses keep two
            ' decimals.
            txtv0_fps.Text = Math.Round(konvertiere(converter.convert_ms_to_fps, zval(txtv0_ms)), 0)
            Call bere()
            _manualchange = False
        End If
    End Sub
    Private Sub txtv0_fps_TextChanged(sender As Object, e As EventArgs) Handles txtv0_fps.TextChanged
        If _manualchange = False Then
            _manualchange = True
            txtv0_ms.Text = Math.Round(konvertiere(converter.convert_fps_to_ms, zval(txtv0_fps)), 0)
            Call bere()
            _manualchange = False
        End If
    End Sub
    Private Sub txtgewichtwaffe_kg_TextChanged(sender As Object, e As EventArgs) Handles txtgewichtwaffe_kg.TextChanged
        If _manualchange = False Then
            _manualchange = True
            txtgewichtwaffe_lb.Text = Math.Round(konvertiere(converter.convert_kg_lb, zval(txtgewichtwaffe_kg)), 2)
            Call bere()
            _manualchange = False
        End If
    End Sub
    Private Sub txtgewichtwaffe_lb_TextChanged(sender As Object, e As EventArgs) Handles txtgewichtwaffe_lb.TextChanged
        If _manualchange = False Then
            _manualchange = True
            ' The kilogram value written here becomes M4, the divisor for recoil velocity and
            ' energy in bere_kneubuehel.
            txtgewichtwaffe_kg.Text = Math.Round(konvertiere(converter.convert_lb_kg, zval(txtgewichtwaffe_lb)), 2)
            Call bere()
            _manualchange = False
        End If
    End Sub

End Class
