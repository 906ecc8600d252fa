''' <summary>
''' Checks the Nouveau projet... dialog from start to end: the suggested name and path, the creation
''' of name\name.vbs, the reset of Base's editor, slots and menus, and Base's Gen timer keeping that
''' file equal to the editor. Projects is the real path used for file checks, while ProjectsAsTyped
''' is the backslash form that NewProj shows in TextBox2.
''' </summary>
Public Class NewProjectTests
    Private Shared ReadOnly Projects As String = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.Personal), "VBScreator", "Projects")
    Private Shared ReadOnly ProjectsAsTyped As String = Environment.GetFolderPath(Environment.SpecialFolder.Personal) & "\VBScreator\Projects\"

    Private Shared Sub OpenNewProject()
        ' Removing earlier projects makes the suggestion start again at Project1.
        If Directory.Exists(Projects) Then Directory.Delete(Projects, True)
        FreshFolder()
        ShowBase()
        Forms.Base.ToolStripMenuItem1.PerformClick()
        ' Waits until NewProj has filled TextBox2 with a path ending in the name it suggests.
        Assert.True(Pump(Function() Forms.NewProj.Visible AndAlso Forms.NewProj.TextBox2.Text.EndsWith(Forms.NewProj.TextBox1.Text)))
    End Sub

    <Fact>
    Public Sub CreateMakesTheProjectResetsBaseAndTheFileFollowsTheEditor()
        Run(Sub()
                OpenNewProject()
                Assert.False(Forms.Base.Enabled)
                ' Slot 5 is put in use beforehand, to show that creating a project frees it.
                Forms.Base.Label5.Visible = True
                Forms.Data1.Label5.Text = "ancien"
                Forms.NewProj.TextBox1.Text = "Essai"
                Assert.True(Pump(Function() Forms.NewProj.TextBox2.Text = ProjectsAsTyped & "Essai"))
                Forms.NewProj.Button1.PerformClick()
                Dim script = Path.Combine(Projects, "Essai", "Essai.vbs")
                Assert.True(File.Exists(script))
                Assert.False(Forms.NewProj.Visible)
                Assert.True(Forms.Base.Enabled AndAlso Forms.Base.RichTextBox1.Enabled AndAlso Forms.Base.Panel1.Enabled)
                Assert.True(Forms.Base.ToolStripMenuItem4.Enabled AndAlso Forms.Base.ToolStripMenuItem12.Enabled AndAlso Forms.Base.ToolStripButton10.Enabled)
                Assert.Equal("Essai.vbs - VBScreator", Forms.Base.Text)
                Assert.Equal("'Votre code s'affiche ici." & vbNewLine, Forms.Base.RichTextBox1.Text)
                Assert.False(Forms.Base.Label5.Visible)
                Assert.Equal("Non inscrit", Forms.Data1.Label5.Text)
                Assert.Equal("Création réussi!", Forms.Base.Status.Text)
                ' Gen writes the editor's text to the new file on a later tick, and Timer2 clears
                ' the status message afterwards.
                Assert.True(Pump(Function() File.ReadAllText(script) = Forms.Base.RichTextBox1.Text))
                Assert.True(Pump(Function() Forms.Base.Status.Text = ""))
                Forms.Base.ToolStripMenuItem11.PerformClick()
                Forms.CommentText.RichTextBox1.Text = "note"
                Forms.CommentText.Button1.PerformClick()
                ' A comment added afterwards also reaches the file, after the starter line.
                Assert.True(Pump(Function() File.ReadAllText(script) = "'Votre code s'affiche ici." & vbNewLine & vbNewLine & "'note" & vbNewLine))
            End Sub)
    End Sub

    <Fact>
    Public Sub NextProjectIsSuggestedAndAnExistingOneIsRefusedWhileTheOpenFileFollowsTheEditor()
        Run(Sub()
                OpenNewProject()
                Assert.Equal("Project1", Forms.NewProj.TextBox1.Text)
                Assert.Equal(ProjectsAsTyped & "Project1", Forms.NewProj.TextBox2.Text)
                Forms.NewProj.Button1.PerformClick()
                Forms.Base.ToolStripMenuItem1.PerformClick()
                ' With Project1 on disk, the next suggestion is Project2.
                Assert.Equal("Project2", Forms.NewProj.TextBox1.Text)
                Forms.NewProj.TextBox1.Text = "Project1"
                Assert.True(Pump(Function() Forms.NewProj.TextBox2.Text.EndsWith("\Project1")))
                ' Naming an existing project is refused, and NewProj stays open with Base disabled
                ' until Button3 cancels.
                Assert.Equal("VBScreator: Ce projet existe déjà. Sélectionner un autre emplacement.", Answer(Sub() Forms.NewProj.Button1.PerformClick()))
                Assert.True(Forms.NewProj.Visible)
                Assert.False(Forms.Base.Enabled)
                Forms.NewProj.Button3.PerformClick()
                Assert.True(Forms.Base.Enabled)
                Dim script = Path.Combine(Projects, "Project1", "Project1.vbs")
                Forms.Base.RichTextBox1.AppendText("x = 1")
                Assert.True(Pump(Function() File.ReadAllText(script) = Forms.Base.RichTextBox1.Text))
                ' While the folder is gone, Gen's write fails and is swallowed, and data2.Save
                ' keeps the old text. Once the folder is back, a later tick writes the current
                ' editor text.
                Directory.Delete(Path.Combine(Projects, "Project1"), True)
                Forms.Base.RichTextBox1.AppendText("2")
                Pump(Function() False, 1)
                Directory.CreateDirectory(Path.Combine(Projects, "Project1"))
                Assert.True(Pump(Function() File.Exists(script) AndAlso File.ReadAllText(script) = Forms.Base.RichTextBox1.Text))
            End Sub)
    End Sub

    <Fact>
    Public Sub BrowsePicksAnotherParentFolder()
        Run(Sub()
                OpenNewProject()
                Dim parent = FreshFolder()
                Forms.NewProj.FolderBrowserDialog1.SelectedPath = parent
                ' The folder browser is answered with OK, so its SelectedPath becomes the parent
                ' folder shown in TextBox2.
                Answer(Sub() Forms.NewProj.Button2.PerformClick(), DialogResult.OK)
                Assert.True(Pump(Function() Forms.NewProj.TextBox2.Text = parent & "\Project1"))
                Forms.NewProj.Button1.PerformClick()
                Assert.True(File.Exists(Path.Combine(parent, "Project1", "Project1.vbs")))
            End Sub)
    End Sub
End Class
