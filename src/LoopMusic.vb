''' <summary>
''' Dialog that previews a sound and, on Appliquer, adds a silent playback step to the DoLoop
''' script. Every way out of it re-enables Choise through FormClosing.
''' </summary>
Public Class LoopMusic

    ''' <summary>
    ''' Tester button: plays the typed path or address with My.Computer.Audio, which handles wave
    ''' sound data. Other formats or web addresses may therefore end in the Catch below, even though
    ''' the generated script might still play them.
    ''' </summary>
    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        Try
            ' The colon keeps Exit Sub on the single-line If, so it runs only when the box is
            ' empty and Play is never reached with an empty string.
            If TextBox1.Text = "" Then MessageBox.Show("Insérez une musique.", "VBScreator", MessageBoxButtons.OK, MessageBoxIcon.Exclamation) : Exit Sub
            My.Computer.Audio.Play(TextBox1.Text)
        Catch ex As Exception
            ' ex.ToString includes the exception type and stack trace, not just the message.
            MessageBox.Show("Une erreur est survenue pendant le test. Cela pourrais vous arriver aussi pendant l'exécution finale. Erreur: " & ex.ToString)
        End Try


    End Sub

    ''' <summary>
    ''' Annuler button: stops any preview, gives control back to Choise and closes without touching
    ''' DoLoop or DataLoop. Me.Close then raises FormClosing, which repeats the Stop and Enabled
    ''' steps; repeating them is harmless.
    ''' </summary>
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        My.Computer.Audio.Stop()
        Choise.Enabled = True
        Me.Close()
    End Sub

    ''' <summary>
    ''' Runs on every close path: the window's close box, Annuler, and the Me.Close at the end of
    ''' Appliquer. A preview never keeps playing after the dialog is gone, and Choise is always
    ''' re-enabled.
    ''' </summary>
    Private Sub LoopMusic_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        My.Computer.Audio.Stop()
        Choise.Enabled = True
    End Sub

    ''' <summary>
    ''' Appliquer button: refuses certain systems and an empty path, builds a VBScript fragment,
    ''' claims the first free step slot, and only then appends the fragment to the script.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        ' Substring checks on the OS name run in order, and the first match wins. Each refusal
        ' exits before any form is changed.
        If My.Computer.Info.OSFullName.Contains("2000") Then
            MessageBox.Show("Windows 2000 n'est pas compatible avec Play music.", "VBScreator", MessageBoxButtons.OK, MessageBoxIcon.Stop)
            Exit Sub
        ElseIf My.Computer.Info.OSFullName.Contains("2003") Then
            MessageBox.Show("Windows Server 2003 n'est pas compatible avec Play music.", "VBScreator", MessageBoxButtons.OK, MessageBoxIcon.Stop)
            Exit Sub
        ElseIf My.Computer.Info.OSFullName.Contains("XP") Then
            MessageBox.Show("Windows XP n'est pas compatible avec Play music.", "VBScreator", MessageBoxButtons.OK, MessageBoxIcon.Stop)
            Exit Sub
        End If
        ' With no sound to open, the generated loop would wait for a Stopped state that never comes.
        If TextBox1.Text = "" Then MessageBox.Show("Insérez une musique.", "VBScreator", MessageBoxButtons.OK, MessageBoxIcon.Exclamation) : Exit Sub

        ' The current script text is captured now but only written back after a slot is found. If
        ' all slots are full, the script stays exactly as it was.
        Dim currentText As String = DoLoop.RichTextBox1.Text
        Dim cheminsong As String = TextBox1.Text

        ' Stops the preview so it does not keep playing after the step is added.
        My.Computer.Audio.Stop()
        ' The fragment creates a WMPlayer.OCX object, sets its URL, starts playback, polls every
        ' 100 ms until playState is 1, then closes the player, so the script waits for the music
        ' to end. Embedded quotes are doubled for VBScript: C:\a"b.mp3 becomes "C:\a""b.mp3". The
        ' leading and trailing newlines keep it apart from neighbouring fragments.
        Dim code As String = vbNewLine & "Dim oPlayer" & vbNewLine & "Set oPlayer = CreateObject(""WMPlayer.OCX"")" & vbNewLine & _
                       "oPlayer.URL = """ & ScriptString.Escape(cheminsong) & """" & vbNewLine & "oPlayer.controls.play " & vbNewLine & "While oPlayer.playState <> 1 ' 1 = Stopped" & vbNewLine & _
                       "  WScript.Sleep 100" & vbNewLine & "Wend" & vbNewLine & "oPlayer.close" & vbNewLine

        ' Slot search: the first hidden label among DoLoop.Label1 to Label30 becomes the visible
        ' "Play music" step, and the DataLoop label with the same number stores its code. For
        ' example, if Label1 to Label3 are visible, Label4 and DataLoop.Label4 are used. Slots are
        ' not reused while visible, so the number links each step to its fragment.
        If DoLoop.Label1.Visible = False Then
            DoLoop.Label1.Visible = True
            DoLoop.Label1.Enabled = True
            DoLoop.Label1.Text = "Play music"
            DataLoop.Label1.Text = code
        ElseIf DoLoop.Label2.Visible = False Then
            DoLoop.Label2.Visible = True
            DoLoop.Label2.Enabled = True
            DoLoop.Label2.Text = "Play music"
            DataLoop.Label2.Text = code
        ElseIf DoLoop.Label3.Visible = False Then
            DoLoop.Label3.Visible = True
            DoLoop.Label3.Enabled = True
            DoLoop.Label3.Text = "Play music"
            DataLoop.Label3.Text = code
        ElseIf DoLoop.Label4.Visible = False Then
            DoLoop.Label4.Visible = True
            DoLoop.Label4.Enabled = True
            DoLoop.Label4.Text = "Play music"
            DataLoop.Label4.Text = code
        ElseIf DoLoop.Label5.Visible = False Then
            DoLoop.Label5.Visible = True
            DoLoop.Label5.Enabled = True
            DoLoop.Label5.Text = "Play music"
            DataLoop.Label5.Text = code
        ElseIf DoLoop.Label6.Visible = False Then
            DoLoop.Label6.Visible = True
            DoLoop.Label6.Enabled = True
            DoLoop.Label6.Text = "Play music"
            DataLoop.Label6.Text = code
        ElseIf DoLoop.Label7.Visible = False Then
            DoLoop.Label7.Visible = True
            DoLoop.Label7.Enabled = True
            DoLoop.Label7.Text = "Play music"
            DataLoop.Label7.Text = code
        ElseIf DoLoop.Label8.Visible = False Then
            DoLoop.Label8.Visible = True
            DoLoop.Label8.Enabled = True
            DoLoop.Label8.Text = "Play music"
            DataLoop.Label8.Text = code
        ElseIf DoLoop.Label9.Visible = False Then
            DoLoop.Label9.Visible = True
            DoLoop.Label9.Enabled = True
            DoLoop.Label9.Text = "Play music"
            DataLoop.Label9.Text = code
        ElseIf DoLoop.Label10.Visible = False Then
            DoLoop.Label10.Visible = True
            DoLoop.Label10.Enabled = True
            DoLoop.Label10.Text = "Play music"
            DataLoop.Label10.Text = code
        ElseIf DoLoop.Label11.Visible = False Then
            DoLoop.Label11.Visible = True
            DoLoop.Label11.Enabled = True
            DoLoop.Label11.Text = "Play music"
            DataLoop.Label11.Text = code
        ElseIf DoLoop.Label12.Visible = False Then
            DoLoop.Label12.Visible = True
            DoLoop.Label12.Enabled = True
            DoLoop.Label12.Text = "Play music"
            DataLoop.Label12.Text = code
        ElseIf DoLoop.Label13.Visible = False Then
            DoLoop.Label13.Visible = True
            DoLoop.Label13.Enabled = True
            DoLoop.Label13.Text = "Play music"
            DataLoop.Label13.Text = code
        ElseIf DoLoop.Label14.Visible = False Then
            DoLoop.Label14.Visible = True
            DoLoop.Label14.Enabled = True
            DoLoop.Label14.Text = "Play music"
            DataLoop.Label14.Text = code
        ElseIf DoLoop.Label15.Visible = False Then
            DoLoop.Label15.Visible = True
            DoLoop.Label15.Enabled = True
            DoLoop.Label15.Text = "Play music"
            DataLoop.Label15.Text = code
        ElseIf DoLoop.Label16.Visible = False Then
            DoLoop.Label16.Visible = True
            DoLoop.Label16.Enabled = True
            DoLoop.Label16.Text = "Play music"
            DataLoop.Label16.Text = code
        ElseIf DoLoop.Label17.Visible = False Then
            DoLoop.Label17.Visible = True
            DoLoop.Label17.Enabled = True
            DoLoop.Label17.Text = "Play music"
            DataLoop.Label17.Text = code
        ElseIf DoLoop.Label18.Visible = False Then
            DoLoop.Label18.Visible = True
            DoLoop.Label18.Enabled = True
            DoLoop.Label18.Text = "Play music"
            DataLoop.Label18.Text = code
        ElseIf DoLoop.Label19.Visible = False Then
            DoLoop.Label19.Visible = True
            DoLoop.Label19.Enabled = True
            DoLoop.Label19.Text = "Play music"
            DataLoop.Label19.Text = code
        ElseIf DoLoop.Label20.Visible = False Then
            DoLoop.Label20.Visible = True
            DoLoop.Label20.Enabled = True
            DoLoop.Label20.Text = "Play music"
            DataLoop.Label20.Text = code
        ElseIf DoLoop.Label21.Visible = False Then
            DoLoop.Label21.Visible = True
            DoLoop.Label21.Enabled = True
            DoLoop.Label21.Text = "Play music"
            DataLoop.Label21.Text = code
        ElseIf DoLoop.Label22.Visible = False Then
            DoLoop.Label22.Visible = True
            DoLoop.Label22.Enabled = True
            DoLoop.Label22.Text = "Play music"
            DataLoop.Label22.Text = code
        ElseIf DoLoop.Label23.Visible = False Then
            DoLoop.Label23.Visible = True
            DoLoop.Label23.Enabled = True
            DoLoop.Label23.Text = "Play music"
            DataLoop.Label23.Text = code
        ElseIf DoLoop.Label24.Visible = False Then
            DoLoop.Label24.Visible = True
            DoLoop.Label24.Enabled = True
            DoLoop.Label24.Text = "Play music"
            DataLoop.Label24.Text = code
        ElseIf DoLoop.Label25.Visible = False Then
            DoLoop.Label25.Visible = True
            DoLoop.Label25.Enabled = True
            DoLoop.Label25.Text = "Play music"
            DataLoop.Label25.Text = code
        ElseIf DoLoop.Label26.Visible = False Then
            DoLoop.Label26.Visible = True
            DoLoop.Label26.Enabled = True
            DoLoop.Label26.Text = "Play music"
            DataLoop.Label26.Text = code
        ElseIf DoLoop.Label27.Visible = False Then
            DoLoop.Label27.Visible = True
            DoLoop.Label27.Enabled = True
            DoLoop.Label27.Text = "Play music"
            DataLoop.Label27.Text = code
        ElseIf DoLoop.Label28.Visible = False Then
            DoLoop.Label28.Visible = True
            DoLoop.Label28.Enabled = True
            DoLoop.Label28.Text = "Play music"
            DataLoop.Label28.Text = code
        ElseIf DoLoop.Label29.Visible = False Then
            DoLoop.Label29.Visible = True
            DoLoop.Label29.Enabled = True
            DoLoop.Label29.Text = "Play music"
            DataLoop.Label29.Text = code
        ElseIf DoLoop.Label30.Visible = False Then
            DoLoop.Label30.Visible = True
            DoLoop.Label30.Enabled = True
            DoLoop.Label30.Text = "Play music"
            DataLoop.Label30.Text = code
        Else
            ' All thirty slots are visible: the user is warned and the method returns before
            ' anything is appended. This dialog stays open and DoLoop.Enabled is not changed.
            MessageBox.Show("La place limite à été atteint pour l'interface graphique. Vous pouvez toujours utilisez le code.", "VBScreator", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End If

        ' Appends the fragment to the text captured before the slot search, so the new step always
        ' lands at the end of the script.
        DoLoop.RichTextBox1.Text = currentText & code

        ' Gives control back to DoLoop, closes Choise, then closes this dialog. FormClosing runs
        ' as part of that last Close.
        DoLoop.Enabled = True
        Choise.Close()
        Me.Close()
    End Sub

End Class
