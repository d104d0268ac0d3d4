' Keeps the stored picture list of the current `_ladungen` entry in step with the picture tabs and
' redraws it after the form is resized, maximized or restored. It also opens the `FSUCHE1` and
' `FCHRONO1` dialogs from both a menu item and a toolbar button. Each edit to the favorite,
' rating, v0 source or caliber controls is saved right away through `save_ladung(False)`.
Option Strict On
Imports System.Windows.Forms
Imports System.Windows.Forms.DataVisualization.Charting

Partial Public Class FCALC1
    Inherits System.Windows.Forms.Form

#Region "Designer"
    'Wird vom Windows Form-Designer benötigt.

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block makes sure the base Dispose still runs even if disposing the
        ' components throws.
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub
#End Region

    ''' <summary>
    ''' ResizeEnd fires once after the user stops dragging, so the pictures are rebuilt once per
    ''' resize and not at every intermediate size.
    ''' </summary>
    Private Sub FCALC1_ResizeEnd(sender As Object, e As EventArgs) Handles Me.ResizeEnd
        aktualisiere_bilder()
    End Sub

    ''' <summary>
    ''' Collects the `tBild` from the Tag of every PictureBox on every tab, in tab and control
    ''' order. It replaces `schussbilder` of the entry whose guid equals `lladungguid.Text` and
    ''' redraws from that list. For example, one tagged picture and one empty PictureBox give a
    ''' one-element list.
    ''' </summary>
    Private Sub aktualisiere_bilder()
        Dim schussbilder As New List(Of cDaten.tBild)
        Dim bild_schussbild As cDaten.tBild = Nothing

        Dim ladung = _ladungen.Find(Function(x) x.guid = lladungguid.Text)

        For Each tab As TabPage In tabladungbilder.TabPages
            For Each ctrl As Control In tab.Controls
                If TypeOf ctrl Is PictureBox Then
                    Dim cache_ctrl = CType(ctrl, PictureBox)
                    ' A PictureBox is kept only if it has both an Image and a Tag; either one
                    ' missing drops it from the list.
                    If cache_ctrl.Image IsNot Nothing And cache_ctrl.Tag IsNot Nothing Then
                        bild_schussbild = CType(cache_ctrl.Tag, cDaten.tBild)
                        schussbilder.Add(bild_schussbild)
                    End If
                End If
            Next
        Next

        ladung.schussbilder = schussbilder
        fill_ladung_bilder(ladung.schussbilder)
    End Sub

    ''' <summary>
    ''' Maximize and restore do not raise ResizeEnd, so they are handled here. `_maximiert` makes a
    ''' normal-state size change refresh only when it comes back from maximized.
    ''' </summary>
    Private Sub FCALC1_SizeChanged(sender As Object, e As EventArgs) Handles Me.SizeChanged
        If Me.WindowState = FormWindowState.Maximized Then
            aktualisiere_bilder()
            Me._maximiert = True
        ElseIf Me.WindowState = FormWindowState.Normal And Me._maximiert Then
            aktualisiere_bilder()
            Me._maximiert = False
        End If
    End Sub


    Private Sub mensuche_Click(sender As Object, e As EventArgs) Handles mensuche.Click
        uebersicht()
    End Sub

    ''' <summary>
    ''' The dialog gets the configuration and `_waffen` before it is shown modally, and Using
    ''' disposes it after it closes.
    ''' </summary>
    Private Sub uebersicht()
        Using f As New FSUCHE1
            f.konfiguration = Mykonfiguration
            f.waffen = _waffen
            f.ShowDialog()
        End Using
    End Sub

    Private Sub tssuche_Click(sender As Object, e As EventArgs) Handles tssuche.Click
        uebersicht()
    End Sub

#Region "Drallberechnung"
    Private Function shotDrallAtmo() As Boolean
        Return False
    End Function
#End Region


    ''' <summary>
    ''' The current row's text color follows the favorite state before the entry is saved.
    ''' </summary>
    Private Sub cladungFavorit_Click(sender As Object, e As EventArgs) Handles cladungFavorit.Click
        If cladungFavorit.Checked Then
            dgvLadungen.CurrentRow.DefaultCellStyle.ForeColor = FARBEfavorit
        Else
            dgvLadungen.CurrentRow.DefaultCellStyle.ForeColor = Color.Black
        End If
        save_ladung(False)
    End Sub

    ''' <summary>
    ''' SelectionChangeCommitted fires only on a user choice, so setting the value in code does not
    ''' save.
    ''' </summary>
    Private Sub cladungbewertung_SelectionChangeCommitted(sender As Object, e As EventArgs) Handles cladungbewertung.SelectionChangeCommitted
        save_ladung(False)
    End Sub

    Private Sub cladungv0quelle_SelectionChangeCommitted(sender As Object, e As EventArgs) Handles cladungv0quelle.SelectionChangeCommitted
        save_ladung(False)
    End Sub

    ''' <summary>
    ''' The caliber is saved when the field loses focus, not on every keystroke.
    ''' </summary>
    Private Sub txtkaliber_LostFocus(sender As Object, e As EventArgs) Handles txtkaliber.LostFocus
        save_ladung(False)
    End Sub
    Private Sub pbMobile_Click(sender As Object, e As EventArgs) Handles pbMobile.Click
        mUtils.reloadaMobile()
    End Sub

    Private Sub tschrono_Click(sender As Object, e As EventArgs) Handles tschrono.Click
        chrono()
    End Sub

    ''' <summary>
    ''' Modal and disposed after closing; both `tschrono` and `menchrono` call it.
    ''' </summary>
    Private Sub chrono()
        Using f As New FCHRONO1
            f.ShowDialog()
        End Using
    End Sub

    Private Sub menchrono_Click(sender As Object, e As EventArgs) Handles menchrono.Click
        chrono()
    End Sub

End Class
