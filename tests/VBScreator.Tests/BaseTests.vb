''' <summary>
''' Drives Base through the real forms. Steps are added with the CommentText dialog and removed by
''' clicking their labels. The min.txt and debug.txt settings are written into the working folder
''' before Base is shown, because Base reads them when it loads and when it closes.
''' </summary>
Public Class BaseTests
    ''' <summary>
    ''' Fills CommentText and presses its Button1, which files the text as a Comment step in Base's
    ''' first hidden label.
    ''' </summary>
    Private Shared Sub AddComment(text As String)
        Forms.CommentText.Show()
        Forms.CommentText.RichTextBox1.Text = text
        Forms.CommentText.Button1.PerformClick()
    End Sub

    <Fact>
    Public Sub ClickOnAStepRemovesExactlyThatStepAndFreesItsSlot()
        Run(Sub()
                ShowBase()
                AddComment("un")
                AddComment("deux")
                ' Label1 holds the 'un block and Label2 the 'deux block, so the click takes only
                ' the first block out and leaves the 'deux block alone in the script.
                Click(Forms.Base.Label1)
                Assert.Equal(vbNewLine & "'deux" & vbNewLine, Forms.Base.RichTextBox1.Text)
                Assert.False(Forms.Base.Label1.Visible)
                Assert.Equal("Text", Forms.Base.Label1.Text)
                Assert.Equal("Non inscrit", Forms.Data1.Label1.Text)
                Assert.Equal("Comment", Forms.Base.Label2.Text)
                ' The freed Label1 is the first hidden slot again, so trois goes there and not
                ' into Label3.
                AddComment("trois")
                Assert.Equal("Comment", Forms.Base.Label1.Text)
                Assert.Equal(vbNewLine & "'trois" & vbNewLine, Forms.Data1.Label1.Text)
            End Sub)
    End Sub
End Class

Public Class ClosingTests
    Private Shared Sub Setting(name As String, value As String)
        File.WriteAllText(name, value)
    End Sub

    ''' <summary>
    ''' Quitter closes through Application.Exit, whose close reason is not UserClosing, so min.txt
    ''' set to yes does not keep Base open, and the Else branch hides the icon.
    ''' </summary>
    <Fact>
    Public Sub QuitterEndsTheProgramAndHidesTheTrayIconEvenWhenClosingOnlyHides()
        Run(Sub()
                FreshFolder()
                Setting("min.txt", "yes")
                ShowBase()
                Dim icon = Forms.Base.NotifyIcon1
                icon.Visible = True
                Forms.data2.Show()
                Forms.Base.ToolStripMenuItem3.PerformClick()
                Assert.True(Pump(Function() Application.OpenForms.Count = 0))
                Assert.False(icon.Visible)
            End Sub)
    End Sub

    <Fact>
    Public Sub ClosingTheWindowEndsTheProgramOrHidesItWhenMinIsYes()
        Run(Sub()
                FreshFolder()
                Setting("min.txt", "yes")
                ShowBase()
                Dim icon = Forms.Base.NotifyIcon1
                icon.Visible = True
                Forms.data2.Show()
                Forms.Base.Close()
                Assert.False(Forms.Base.Visible)
                Assert.True(Forms.data2.Visible)
                Assert.True(icon.Visible)
                ' Raises NotifyIcon1's double-click through the protected OnMouseDoubleClick,
                ' which runs the handler that shows Base again.
                GetType(NotifyIcon).GetMethod("OnMouseDoubleClick", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(Forms.Base.NotifyIcon1, {New MouseEventArgs(MouseButtons.Left, 2, 0, 0, 0)})
                Assert.True(Forms.Base.Visible)
                Setting("min.txt", "no")
                Forms.Base.Close()
                Assert.True(Pump(Function() Application.OpenForms.Count = 0))
                Assert.False(icon.Visible)
            End Sub)
    End Sub

    <Fact>
    Public Sub DebugShowsTheValueFormsBesideBase()
        Run(Sub()
                FreshFolder()
                Setting("debug.txt", "yes")
                ' Base_Load runs only once for each form instance, so the old Base is disposed and
                ' a new one reads debug.txt.
                Forms.Base.Dispose()
                Forms.data2.Hide()
                Forms.Data1.Hide()
                Forms.DataLoop.Hide()
                ShowBase()
                Assert.True(Forms.data2.Visible)
                Assert.True(Forms.Data1.Visible)
                Assert.True(Forms.DataLoop.Visible)
            End Sub)
    End Sub
End Class
