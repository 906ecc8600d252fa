''' <summary>
''' The Loop counterpart of StartProcess: the same launch line, filed in DoLoop's first hidden label
''' with its code in DataLoop's label of the same number. Every way of closing it gives Choise back.
''' </summary>
Public Class LoopStart
    ''' <summary>
    ''' The tester runs what TextBox1 names at once, so the user sees what the script's Run line
    ''' will launch. An empty box only warns, and a failure to start is shown with its full
    ''' exception text instead of ending the program.
    ''' </summary>
    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        Try
            If TextBox1.Text = "" Then
                MessageBox.Show("Insérez un programme/document/site web.", "VBScreator", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Return
            Else
                Process.Start(TextBox1.Text)
            End If
        Catch ex As Exception
            MessageBox.Show("Une erreur est survenue pendant le test. Cela pourrais vous arriver aussi pendant l'exécution finale. Erreur: " & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Annuler gives Choise back itself, and FormClosing below does it again, so closing the window
    ''' by its frame also re-enables Choise.
    ''' </summary>
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Choise.Enabled = True
        Me.Close()
    End Sub

    Private Sub LoopStart_FormClosing(sender As Object, e As FormClosingEventArgs) Handles MyBase.FormClosing
        Choise.Enabled = True
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Dim currentText As String = DoLoop.RichTextBox1.Text
        Dim processtext As String = TextBox1.Text
        ' Each """""""" literal is three quotes, so calc.exe gives Run("""calc.exe"""), which the
        ' script reads as the path inside one pair of quotes.
        Dim exec As String = vbCrLf & "CreateObject(" & """" & "WScript.shell" & """" & ").Run(" & """""""" & processtext & """""""" & ")" & vbCrLf
        ' Takes DoLoop's first hidden label out of 30. When all 30 are shown, nothing is added and
        ' the dialog stays open.
        For n = 1 To 30
            Dim slot As Control = DoLoop.Panel1.Controls("Label" & n)
            If Not slot.Visible Then
                slot.Visible = True
                slot.Enabled = True
                slot.Text = "Start"
                DataLoop.Controls("Label" & n).Text = exec
                DoLoop.RichTextBox1.Text = currentText & exec
                DoLoop.Enabled = True
                Choise.Close()
                Me.Close()
                Return
            End If
        Next
        MessageBox.Show("La place limite à été atteint pour l'interface graphique. Vous pouvez toujours utilisez le code.", "VBScreator", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
    End Sub
End Class
