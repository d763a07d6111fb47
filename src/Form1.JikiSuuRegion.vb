Partial Public Class Form1
    Inherits System.Windows.Forms.Form

#Region "JikiSuu"
#End Region

End Class
