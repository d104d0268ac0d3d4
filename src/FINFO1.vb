Imports System.Windows.Forms

Public Class FINFO1

    Private _registrierung As New cRegistrierung

    ''' <summary>
    ''' Only clicks on the form's own surface close it, because clicks on child controls go to those
    ''' controls.
    ''' </summary>
    Private Sub FINFO1_Click(sender As Object, e As EventArgs) Handles Me.Click
        Me.Close()
    End Sub

    Private Sub FINFO1_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Text = My.Application.Info.ProductName & " - Info"
        lcopyright.Text = copyright(False)
        ' The German setting gets the German image, and every other language gets the English one.
        If Mytexte.sprache_config = cDaten.sprachen.deutsch Then
            pbspenden.Image = My.Resources.paypal
        Else
            pbspenden.Image = My.Resources.paypal_en
        End If
    End Sub

    Private Sub lcopyright2_Click(sender As Object, e As EventArgs)
        System.Diagnostics.Process.Start("http://www.galleren.com")
    End Sub

    Private Sub pbspenden_Click(sender As Object, e As EventArgs) Handles pbspenden.Click
        paypal()
    End Sub

    Private Sub lcopyright3_Click(sender As Object, e As EventArgs) Handles lcopyright3.Click
        ' Opens a new message in the system's default mail handler.
        System.Diagnostics.Process.Start("mailto:info@galleren.com")
    End Sub

    Private Sub pbMobile_Click(sender As Object, e As EventArgs) Handles pbMobile.Click
        reloadaMobile()
    End Sub
End Class
