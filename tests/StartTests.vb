''' <summary>
''' Checks start-up: a fresh form is 566 × 740, has its sprite art loaded and its timer running,
''' shows the title on a 550 × 720 frame, and its Version item opens a Version1 window.
''' </summary>
Public Class StartTests
    <Fact>
    Public Sub J1_StartLoadsArtAndRunsTheTitle()
        Using g As New Game()
            Assert.Equal(New Size(566, 740), g.F.Size)
            Assert.NotNull(g.F.picEne1_1_0.Image)
            Assert.True(g.F.Timer1.Enabled)
            Dim t0 As Integer = g.Time
            g.Tick(5)
            ' Each direct tick adds exactly one to the game time.
            Assert.Equal(t0 + 5, g.Time)
            Assert.Equal(0, CInt(g("m_Back_No")))
            Assert.Equal(New Size(550, 720), g.Screen().Size)
        End Using
    End Sub

    <Fact>
    Public Sub J13_AboutVersionOpensTheVersionWindow()
        Using g As New Game()
            g.F.VersionToolStripMenuItem.PerformClick()
            Dim v As Form = Application.OpenForms.Cast(Of Form)().Single(Function(x) TypeOf x Is ShooterVBMt004.Version1)
            Assert.True(v.Visible)
            Assert.Equal("Version", v.Text)
            ' The version window's first control must name the program.
            Assert.Contains("ShooterVBMt004", v.Controls(0).Text)
            v.Close()
        End Using
    End Sub
End Class
