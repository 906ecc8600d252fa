Public Class BaseTests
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
                Click(Forms.Base.Label1)
                Assert.Equal(vbNewLine & "'deux" & vbNewLine, Forms.Base.RichTextBox1.Text)
                Assert.False(Forms.Base.Label1.Visible)
                Assert.Equal("Text", Forms.Base.Label1.Text)
                Assert.Equal("Non inscrit", Forms.Data1.Label1.Text)
                Assert.Equal("Comment", Forms.Base.Label2.Text)
                AddComment("trois")
                Assert.Equal("Comment", Forms.Base.Label1.Text)
                Assert.Equal(vbNewLine & "'trois" & vbNewLine, Forms.Data1.Label1.Text)
            End Sub)
    End Sub
End Class
