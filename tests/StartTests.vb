Public Class StartTests
    <Fact>
    Public Sub J1_StartLoadsArtAndRunsTheTitle()
        Dim g As New Game()
        Assert.Equal(New Size(566, 740), g.F.Size)
        Assert.NotNull(g.F.picEne1_1_0.Image)
        Assert.True(g.F.Timer1.Enabled)
        Dim t0 As Integer = CInt(g("m_GameTime"))
        g.Tick(5)
        Assert.Equal(t0 + 5, CInt(g("m_GameTime")))
        Assert.Equal(New Size(550, 720), g.Screen().Size)
        g.F.Close()
    End Sub

    <Fact>
    Public Sub J13_AboutVersionOpensTheVersionWindow()
        Dim g As New Game()
        g.F.VersionToolStripMenuItem.PerformClick()
        Dim v As Form = Application.OpenForms.Cast(Of Form)().Single(Function(x) TypeOf x Is ShooterVBMt004.Version1)
        Assert.True(v.Visible)
        Assert.Equal("Version", v.Text)
        Assert.Contains("ShooterVBMt004", v.Controls(0).Text)
        v.Close()
        g.F.Close()
    End Sub
End Class
