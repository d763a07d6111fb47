''' <summary>
''' On load, titles the form and adds an auto-sizing label showing the application title followed by
''' its version number.
''' </summary>
Public Class Version1
    Inherits System.Windows.Forms.Form

    Private Sub Version1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Text = "Version"
        Dim V_Label As New Label()
        V_Label.AutoSize = True
        V_Label.Text = My.Application.Info.Title & " " & My.Application.Info.Version.ToString()
        Controls.Add(V_Label)
    End Sub
End Class
