Partial Public Class Form48
    Inherits System.Windows.Forms.Form

#Region "Properties"
#End Region

End Class
