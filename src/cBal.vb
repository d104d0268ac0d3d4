' Ballistics helpers, mostly standalone formulas. The exceptions are the five-argument erm_bc,
' which simulates a shot step by step with siacci as the deceleration law and tunes a coefficient
' until the simulated velocity at the measured distance crosses the measured one, and erm_gee,
' which calls erm_flugbahn repeatedly with different zero distances. The four private arrays are
' scratch state used only by that simulation and reset on every pass. erm_luftdruck and erm_hoehe
' are inverse forms of the same exponential.
Imports System.Math

Public Class cBal
    Private Const GRAVITATION = 9.81
    Private Const KELVIN = 273.15
    Private Const GASKONSTANTE_UNIVERSELL = 8314.0
    Private Const MOLMASSE_LUFT = 29.0    ' g/mol
    ''' <summary>
    ''' Simulation scratch arrays, indexed by step. Each pass shrinks them to one element and then
    ''' grows them one slot per step, so index t always holds the newest point.
    ''' </summary>
    Private _entfernungen() As Double = New Double(0) {}
    Private _geschwindigkeiten() As Double = New Double(0) {}
    Private _zeiten() As Double = New Double(0) {}
    Private _abfall() As Double = New Double(0) {}

    Public Structure tflugpunkt
        Public entfernung As Double
        Public drop As Double
        Public pfad As Double
        Public energie As Double
        Public geschwindigkeit As Double
        Public zeit As Double
        Public winddrift As Double

        Public Sub New(PMentfernung As Double, PMdrop As Double, PMpfad As Double, PMenergie As Double, PMgeschwindigkeit As Double, PMzeit As Double, PMwinddrift As Double)
            Me.entfernung = PMentfernung
            Me.drop = PMdrop
            Me.pfad = PMpfad
            Me.energie = PMenergie
            Me.geschwindigkeit = PMgeschwindigkeit
            Me.zeit = PMzeit
            Me.winddrift = PMwinddrift
        End Sub
    End Structure

    Public Function erm_energie_kinetisch(PMgeschwindigkeit As Double, PMgewicht As Double) As Double
        Return 0.5 * PMgeschwindigkeit * PMgeschwindigkeit * (PMgewicht / 1000)
    End Function

    ''' <summary>
    ''' If PMvx equals PMv0, the logarithm is zero and the quotient becomes infinite.
    ''' </summary>
    Public Function erm_bc(PMentfernung As Double, PMv0 As Double, PMvx As Double) As Double
        Return (-0.00037 * PMentfernung) / Math.Log(PMvx / PMv0)
    End Function

    ' Siehe auch:
    ' https://www.chiefdelphi.com/t/calculating-drag-force-on-a-projectile/83954
    ' https://www.ballistics-software.com/1-1-bc-and-drag.html
    Public Function erm_bc(PMentfernung As Double, PMv0 As Double, PMvx As Double, PMluftdruck As Double, PMtemperatur As Double) As Double
        Const R As Double = 8.314
        ' Worked example: 1013 and 15 °C give 1013*29/(8.314*288.15)/10, about 1.226.
        Dim lDichte_Luft = PMluftdruck * MOLMASSE_LUFT / (R * (PMtemperatur + KELVIN)) / 10
        Dim lVergleich1 = True
        Dim lVergleich2 = True
        Dim lvgl_auswahl = True
        Dim lStep = 0.001
        Dim lWiderstandsbeiwertc As Double = 0.01
        Dim vx As Double
        Dim t As Integer
        Dim delta_s As Double = 0.005

        ' The first pass fixes the search direction without changing the coefficient. If PMvx is
        ' above the simulated vx, the coefficient then rises by lStep after each pass; otherwise
        ' it falls. The search stops once the comparison flips. If PMvx equals vx on the first
        ' pass, the result is the starting value of 0.01.
        Do While lVergleich2
            ReDim _entfernungen(0)
            _entfernungen(0) = 0
            ReDim _geschwindigkeiten(0)
            _geschwindigkeiten(0) = PMv0
            ReDim _zeiten(0)
            _zeiten(0) = 0
            ReDim _abfall(0)
            _abfall(0) = 0
            t = 0
            ' delta_s acts as a time step: velocity drops by the siacci deceleration times
            ' delta_s, and distance advances by the mean of the old and new velocity times
            ' delta_s.
            While _entfernungen(t) < PMentfernung
                ' The arrays only grow when the next index is missing. Because each pass restarts
                ' at length 1, this happens on every step.
                If _entfernungen.Length - 1 < t + 1 Then
                    ReDim Preserve _entfernungen(t + 1)
                    ReDim Preserve _geschwindigkeiten(t + 1)
                    ReDim Preserve _zeiten(t + 1)
                    ReDim Preserve _abfall(t + 1)
                End If
                _geschwindigkeiten(t + 1) = _geschwindigkeiten(t) - siacci(_geschwindigkeiten(t), lDichte_Luft / lWiderstandsbeiwertc) * delta_s
                _entfernungen(t + 1) = _entfernungen(t) + (((_geschwindigkeiten(t + 1) + _geschwindigkeiten(t)) / 2) * delta_s)
                _zeiten(t + 1) = (_entfernungen(t + 1) / _geschwindigkeiten(t + 1))
                _abfall(t + 1) = GRAVITATION * 0.5 * _zeiten(t + 1)
                t += 1
            End While
            ' The last step overshoots PMentfernung, so velocity is interpolated linearly between
            ' the last two points. This needs at least one step, which means PMentfernung must be
            ' positive; otherwise t-1 is -1.
            vx = (_geschwindigkeiten(t) - _geschwindigkeiten(t - 1)) / (_entfernungen(t) - _entfernungen(t - 1)) * (PMentfernung - _entfernungen(t - 1)) + _geschwindigkeiten(t - 1)
            If lVergleich1 Then
                lvgl_auswahl = PMvx > vx
                lVergleich1 = False
            Else
                If lvgl_auswahl = True Then
                    lWiderstandsbeiwertc += lStep
                Else
                    lWiderstandsbeiwertc -= lStep
                End If
            End If

            If lvgl_auswahl = True Then
                lVergleich2 = PMvx > vx
            Else
                lVergleich2 = PMvx < vx
            End If

            If lVergleich2 = False Then Exit Do
        Loop
        Return lWiderstandsbeiwertc
    End Function

    Public Function erm_bc_g7(PMbc_g1 As Double) As Double
        Return PMbc_g1 * 0.512
    End Function

    ' Siehe auch:
    ' https://www.chiefdelphi.com/t/calculating-drag-force-on-a-projectile/83954
    Public Function siacci(PMgeschwindigkeit As Double, PMmeteofaktor As Double) As Double
        Return (0.2002 * PMgeschwindigkeit - 48.05 + ((0.1648 * PMgeschwindigkeit - 47.95) ^ 2 + 9.6) ^ 0.5 + 0.0442 * PMgeschwindigkeit * (PMgeschwindigkeit - 300) / (371 + (PMgeschwindigkeit / 200) ^ 10)) * PMmeteofaktor
    End Function

    ' Ermittelt die Flugbahn eines Geschosses
    Public Function erm_flugbahn(PMv0 As Double, PMbc As Double, PMvisierlinie As Double, PMfleckschussEntfernung As Double, PMmaxEntfernung As Double, PMgeschossgewicht As Double) As List(Of tflugpunkt)
        Dim r As New List(Of tflugpunkt)
        Dim rPfad As New List(Of tflugpunkt)
        Dim p1 As New tflugpunkt
        Dim k As New tflugpunkt

        Dim pfad As Double
        Dim fleckschussEntfernung As Double

        Dim V As Double, Ei As Double, ti As Double, p0 As Double, VMT As Double
        Dim KDT As Double

        Dim i As Double

        ' At i = 0, 1/i is positive infinity for Double, so the first point gets zero drop, drift
        ' and time.
        VMT = 289 * PMbc * Math.Sqrt(PMv0)
        ' Because i steps by whole units from 0, each list index equals its distance. This is why
        ' r(CInt(...)) below finds the zero point, and why PMfleckschussEntfernung must lie
        ' between 1 and PMmaxEntfernung.
        For i = 0 To PMmaxEntfernung
            p0 = (22.14 / PMv0 / (1 / i - 1 / (VMT - 0.39 * i))) ^ 2
            p1 = New tflugpunkt
            V = (Math.Sqrt(PMv0) - i / PMbc / 192) ^ 2
            ti = (192 * PMbc * (1 / Math.Sqrt(V) - 1 / Math.Sqrt(PMv0)))
            KDT = 150 / PMv0 * i / (VMT / i - 1.5)
            Ei = erm_energie_kinetisch(V, PMgeschossgewicht)
            p1.drop = p0
            p1.entfernung = i
            p1.energie = Ei
            p1.geschwindigkeit = V
            p1.zeit = ti
            p1.winddrift = KDT

            r.Add(p1)
        Next i
        fleckschussEntfernung = PMfleckschussEntfernung
        ' k is the point at the zero distance. A zero distance here would make the division in the
        ' path formula divide by zero.
        k = r(CInt(fleckschussEntfernung))
        ' flugbahn kalibrieren
        For Each p1 In r
            ' Path is height relative to the line of sight: -PMvisierlinie at the muzzle, 0 at the
            ' zero distance. Example: visierlinie 5, k.drop 10 at 100, and drop 2 at 50 give
            ' 15*0.5-2-5 = 0.5.
            pfad = (k.drop + PMvisierlinie) * p1.entfernung / k.entfernung - p1.drop - PMvisierlinie
            p1.drop = p1.drop * -1
            p1.pfad = pfad
            rPfad.Add(p1)
        Next
        Return rPfad
    End Function

    Public Function erm_powerfactor(PMv0ft As Double, PMgeschossgewichtGrain As Double) As Double
        ' If zdiv throws, the function ends without Return and yields the Double default 0.
        Try
            Return zdiv(PMv0ft * PMgeschossgewichtGrain, 1000)
        Catch ex As Exception
        End Try
    End Function

    Public Function erm_gee(PMv0 As Double, PMbc As Double, PMvisierlinie As Double, PMgeschossgewicht As Double) As Integer
        Dim r As New List(Of tflugpunkt)
        Dim i As Integer

        ' Tries zero distances 10 to 300 and stops at the first whose path at distance 100,
        ' rounded by runden to 1, equals 4. If none matches, r keeps the trajectory for 300.
        For i = 10 To 300
            r = erm_flugbahn(PMv0, PMbc, PMvisierlinie, i, 350, PMgeschossgewicht)
            If runden(r(100).pfad, 1) = 4 Then Exit For
        Next
        ' Scanning from the far end finds the last distance whose path is still at or above the
        ' line of sight. If there is none, the Integer default 0 is returned.
        For Each p In r.OrderByDescending(Function(x) x.entfernung)
            If p.pfad >= 0 Then Return CInt(p.entfernung)
        Next
    End Function

    ' Ermittelt die Zieldistanz bei nicht ideal ausgerichtetem Gewehr (es steht geneigt)
    Public Function erm_winkelschuss_entfernungkorrigiert(PMwinkel As Double, PMmessentfernung As Double) As Double
        Dim drop As Double

        drop = PMmessentfernung * Math.Tan(PMwinkel * Math.PI / 180)
        ' Algebraically this is d²/sqrt(d²+drop²) = d*cos(angle). For example, 100 at 60° gives
        ' 50.
        Return Math.Sqrt(drop ^ 2 + PMmessentfernung ^ 2) - (drop ^ 2 / Math.Sqrt(drop ^ 2 + PMmessentfernung ^ 2))
    End Function

    Public Function erm_drall_max_geschosslaenge(PMv0 As Double, PMdiameter_in As Double, PMdrall_in As Double, PMdichte As Double, PMgewicht_gn As Double)
        ' Same expression as the Greenhill function, with the twist in place of bullet length and
        ' without the atmospheric correction.
        Return 3.5 * Math.Sqrt(PMv0) * PMdiameter_in * PMdiameter_in / PMdrall_in * Math.Sqrt(PMdichte / 10.9)
    End Function

    Public Function erm_drall_optimal_greenhill(PMv0 As Double, PMdiameter_in As Double, PMlaenge_in As Double, PMdichte As Double, PMatmokorrektur As Double)
        Return 3.5 * Math.Sqrt(PMv0) * PMdiameter_in * PMdiameter_in / PMlaenge_in * Math.Sqrt(PMdichte / 10.9) * PMatmokorrektur
    End Function

    Public Function erm_drall_optimal_miller(PMv0 As Double, PMdiameter_in As Double, PMlaenge_in As Double, PMgewicht_gn As Double, PMsg As Double, PMatmokorrektur As Double)
        ' Length is expressed in calibers (PMlaenge_in/PMdiameter_in). Every factor, including the
        ' velocity and atmospheric terms, sits inside the square root.
        Return Math.Sqrt(30 * PMgewicht_gn / (PMsg * PMdiameter_in * (PMlaenge_in / PMdiameter_in) * (1 + (PMlaenge_in / PMdiameter_in) ^ 2)) * (PMv0 / 2800) ^ (1 / 6) * PMatmokorrektur)
    End Function

    Public Function erm_drall_stabilitaet(PMv0 As Double, PMdiameter_in As Double, PMdrall_in As Double, PMlaenge_in As Double, PMgewicht_gn As Double, PMatmokorrektur As Double)
        ' Twist and length are converted to calibers by dividing by the diameter. The velocity
        ' factor (PMv0/2800)^(1/3) equals 1 at 2800.
        Return (30 * PMgewicht_gn / ((PMdrall_in / PMdiameter_in) ^ 2 * PMdiameter_in ^ 3 * PMlaenge_in / PMdiameter_in * (1 + (PMlaenge_in / PMdiameter_in) ^ 2)) * (PMv0 / 2800) ^ (1 / 3) * PMatmokorrektur)
    End Function

    Public Function erm_luftdruck(PMhoehe As Double) As Double
        ' Example: 0 gives 1013.25, and 1000 gives 1013.25*exp(-0.12516), about 894.05.
        Return Math.Round(1013.25 * Math.Exp(-((PMhoehe / 1000) / 7.99)), 2)
    End Function

    Public Function erm_hoehe(PMluftdruck As Double) As Double
        ' This is the inverse of erm_luftdruck, rounded to a whole number, so about 894.05 maps
        ' back to about 1000.
        Return Math.Round(7.99 * Math.Log(1013.25 / PMluftdruck) * 1000)
    End Function

    Public Function erm_sd(PMdiameter_in As Double, PMgewicht_gn As Double) As Double
        Dim s As Double
        Try
            ' Division by 7000 turns grains into pounds. A zero diameter yields infinity rather
            ' than an exception, which is why the check below maps infinity to 0.
            s = PMgewicht_gn / 7000 / PMdiameter_in ^ 2
        Catch
            s = 0
        End Try
        If s < 0 Then
            s = 0
        ElseIf Double.IsInfinity(s) Then
            s = 0
        End If
        Return s
    End Function

End Class
