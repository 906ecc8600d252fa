''' <summary>
''' Starts the program from the Banniere form in a fresh, empty working folder. It pumps events
''' until Base is shown and Banniere is gone. It then checks that Base starts in the Default theme,
''' shows itself offline, has a tray icon, and that start-up wrote the six settings files with these
''' values.
''' </summary>
Public Class StartTests
    <Fact>
    Public Sub StartEndsWithBaseShownInTheDefaultTheme()
        Run(Sub()
                Dim folder = FreshFolder()
                Forms.Banniere.Show()
                ' Pump runs the message loop for up to its default 20 seconds so Banniere can hand
                ' over to Base.
                Assert.True(Pump(Function() Forms.Base.Visible AndAlso Not Forms.Banniere.Visible))
                Assert.Equal(Color.Gray, Forms.Base.Panel1.BackColor)
                Assert.NotNull(Forms.Base.BackgroundImage)
                Assert.Equal("Hors ligne", Forms.Base.ToolStripStatusLabel3.Text)
                Assert.NotNull(Forms.Base.ConnectionIcon.Image)
                Assert.True(Forms.Base.NotifyIcon1.Visible)
                Assert.Equal("Default", File.ReadAllText(Path.Combine(folder, "theme.txt")))
                Assert.Equal("no", File.ReadAllText(Path.Combine(folder, "debug.txt")))
                Assert.Equal("no", File.ReadAllText(Path.Combine(folder, "min.txt")))
                Assert.Equal("French (Français)", File.ReadAllText(Path.Combine(folder, "lang.txt")))
                Assert.Equal("no", File.ReadAllText(Path.Combine(folder, "temp.txt")))
                Assert.Equal("yes", File.ReadAllText(Path.Combine(folder, "tips.txt")))
            End Sub)
    End Sub
End Class
