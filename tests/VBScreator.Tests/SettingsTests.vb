''' <summary>
''' Runs the Settings form on the shared UI thread through Run. The first test opens Settings from
''' Base, changes the theme and two check boxes, and confirms Button1 through the Yes/No box that
''' Answer handles. It checks that No changes nothing and that Yes applies the theme, writes the
''' .txt files into the fresh working folder and enables Base again. The second test checks Button2
''' and Button3 against a named theme and against Default.
''' </summary>
Public Class SettingsTests
    <Fact>
    Public Sub OkAppliesTheThemeAtOnceAndWritesTheSettings()
        Run(Sub()
                Dim folder = FreshFolder()
                ShowBase()
                Forms.Base.ToolStripMenuItem2.PerformClick()
                ' While Settings is open, Base stays disabled until Settings is closed or
                ' confirmed.
                Assert.False(Forms.Base.Enabled)
                Forms.Settings.ComboBox1.Text = "Winter"
                Forms.Settings.CheckBox4.Checked = True
                Forms.Settings.CheckBox7.Checked = True
                ' Answering No must leave Settings open and write no theme.txt, so nothing is
                ' saved until Yes.
                Answer(Sub() Forms.Settings.Button1.PerformClick(), DialogResult.No)
                Assert.False(File.Exists(Path.Combine(folder, "theme.txt")))
                Assert.True(Forms.Settings.Visible)
                Answer(Sub() Forms.Settings.Button1.PerformClick(), DialogResult.Yes)
                ' After Yes, the Winter theme reaches Base at once: Panel1 turns transparent
                ' before any restart.
                Assert.Equal(Color.Transparent, Forms.Base.Panel1.BackColor)
                Assert.Equal("Winter", File.ReadAllText(Path.Combine(folder, "theme.txt")))
                Assert.Equal("yes", File.ReadAllText(Path.Combine(folder, "debug.txt")))
                Assert.Equal("yes", File.ReadAllText(Path.Combine(folder, "min.txt")))
                Assert.False(Forms.Settings.Visible)
                Assert.True(Forms.Base.Enabled)
                Assert.False(Forms.Base.ToolStripMenuItem4.Enabled)
                Assert.True(Forms.Base.ToolStripMenuItem12.Enabled)
            End Sub)
    End Sub

    <Fact>
    Public Sub SaveCopiesTheThemesPictureToTheDesktopButNotDefault()
        Run(Sub()
                FreshFolder()
                Dim desktop = Environment.GetFolderPath(Environment.SpecialFolder.DesktopDirectory)
                ' CreateDirectory does nothing when the folder exists, and otherwise gives Button2
                ' a place to copy to.
                Directory.CreateDirectory(desktop)
                Forms.Settings.Show()
                Forms.Settings.ComboBox1.Text = "Roger Lake"
                ' Answer builds its result as caption & ": " & text, so a result starting with ":
                ' " means the box had an empty caption.
                Assert.Equal(": Sauvegarde effectuée avec succès.", Answer(Sub() Forms.Settings.Button2.PerformClick()))
                Assert.True(File.Exists(Path.Combine(desktop, "Roger Lake.jpg")))
                Forms.Settings.ComboBox1.Text = "Default"
                ' Default is refused by both Button2 and Button3 with an error box, and no file is
                ' copied.
                Assert.Equal(": Impossible de sauvegarder le fond Default.", Answer(Sub() Forms.Settings.Button2.PerformClick()))
                Assert.Equal(": Impossible d'ouvrir le fond Default.", Answer(Sub() Forms.Settings.Button3.PerformClick()))
                Forms.Settings.Close()
                ' Closing Settings without confirming must still enable Base again.
                Assert.True(Forms.Base.Enabled)
            End Sub)
    End Sub
End Class
