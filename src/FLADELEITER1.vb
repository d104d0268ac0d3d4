' Collects a load ladder's start charge, end charge and step in grains in a dialog. Each text
' box's TextChanged handler writes its parsed value into the matching property, and OK closes the
' form only when the input is valid. Callers set ladungname and ladungvon before showing it and
' read the three values afterwards.
Imports System.ComponentModel
Imports Reloada.mUtils

Public Class FLADELEITER1
    Private _steigerung As Double

    Public WriteOnly Property ladungname As String
        Set(value As String)
            lladung.Text = value
        End Set
    End Property
    Public Property ladungvon As Double
    Public Property ladungbis As Double
    Public ReadOnly Property steigerung As Double
        Get
            Return _steigerung
        End Get
    End Property
    Private Sub bok_Click(sender As Object, e As EventArgs) Handles bok.Click
        ' All three values must be nonzero and start must be below end. For example, 20 to 25 with
        ' step 0.5 closes the dialog, while 25 to 20 does not.
        If Not (zval(txtladungvon) = 0.0# Or zval(txtladungbis) = 0.0# Or zval(txtsteigerung) = 0.0#) Then
            If zval(txtladungvon) < zval(txtladungbis) Then
                Me.Close()
                Return
            End If
        End If
        ' Resetting DialogResult to None keeps a modal dialog open after invalid input.
        Me.DialogResult = DialogResult.None
    End Sub

    Private Sub bcancel_Click(sender As Object, e As EventArgs) Handles bcancel.Click
        Me.Close()
    End Sub

    Private Sub FLADELEITER1_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Text = mTexte.Mytexte.ladeleiter_erstellen
        lladungvon.Text = mTexte.Mytexte.ladung_von
        lladungvongn.Text = mTexte.Mytexte.grain
        lladungbis.Text = mTexte.Mytexte.ladung_bis
        lladungbisgn.Text = mTexte.Mytexte.grain
        lsteigerung.Text = mTexte.Mytexte.steigerung
        lsteigerunggn.Text = mTexte.Mytexte.grain
        ' Setting this text raises TextChanged, which parses it back into _ladungvon through zval.
        txtladungvon.Text = ladungvon
    End Sub

    Private Sub txtladungvon_TextChanged(sender As Object, e As EventArgs) Handles txtladungvon.TextChanged
        _ladungvon = zval(txtladungvon)
    End Sub

    Private Sub txtladungbis_TextChanged(sender As Object, e As EventArgs) Handles txtladungbis.TextChanged
        _ladungbis = zval(txtladungbis)
    End Sub

    Private Sub txtsteigerung_TextChanged(sender As Object, e As EventArgs) Handles txtsteigerung.TextChanged
        _steigerung = zval(txtsteigerung)
    End Sub
End Class
