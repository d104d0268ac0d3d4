Public Class FNOTIZ1
    ''' <summary>
    ''' The text box itself holds the note, so read it after ShowDialog but before the form is
    ''' disposed.
    ''' </summary>
    Public Property notiz As String
        Set(value As String)
            txtnotiz.Text = value
        End Set
        Get
            Return txtnotiz.Text
        End Get
    End Property
    ''' <summary>
    ''' Button Cancel / Notiz wird nicht übernommen
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    Private Sub bcancel_Click(sender As Object, e As EventArgs) Handles bcancel.Click

    End Sub

    Private Sub FNOTIZ1_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Text = mTexte.Mytexte.notiz
    End Sub
End Class
