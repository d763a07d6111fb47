Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    Public Sub DisplayTeki1_1(ByVal CanvasWork As Bitmap)
    End Sub

    Public Sub DisplayImage(ByVal CanvasWork As Bitmap)
    End Sub

End Class
