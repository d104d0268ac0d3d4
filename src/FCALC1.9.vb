Partial Public Class FCALC1
    Inherits System.Windows.Forms.Form

#Region "Designer"
#End Region

End Class
