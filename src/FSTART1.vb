Public Class FSTART1
    Private Sub FSTART1_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Dim myregister = New cRegistrierung
        Dim beta As Boolean
        Dim myPath As New System.Drawing.Drawing2D.GraphicsPath
        Dim pp(3) As System.Drawing.Point
        lcopyright.Text = mUtils.copyright(False)
        lbeta.Visible = beta
        If beta Then
            ' Adds a tapered strip across the left tenth of the width before the rectangle.
            pp(0) = New Point(0, Me.Height / 25)
            pp(1) = New Point(Me.Width / 10, 0)
            pp(2) = New Point(Me.Width / 10, Me.Height)
            pp(3) = New Point(0, Me.Height - Me.Height / 25)
            myPath.AddPolygon(pp)
            myPath.AddRectangle(New Rectangle(Me.Width / 10, 0, Me.Width - Me.Width / 2 - Me.Width / 10, Me.Height))
            myPath.AddPie(Me.Width - Me.Width, 0, Me.Width, Me.Height, 270, 180)
        Else
            ' With Width 400, the rectangle covers x 0 to 200 and the pie adds the right half of a
            ' form-sized ellipse from x 200 to 400, so the right edge is rounded.
            myPath.AddRectangle(New Rectangle(0, 0, Me.Width - Me.Width / 2, Me.Height))
            myPath.AddPie(Me.Width - Me.Width, 0, Me.Width, Me.Height, 270, 180)
        End If

        Me.Region = New Region(myPath)
    End Sub

End Class
