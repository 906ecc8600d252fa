''' <summary>
''' Dialog that turns the typed text into a speech command and stores it in the script held by
''' DoLoop. DoLoop's Label1 to Label30 are the visible slots, and DataLoop's label with the same
''' number holds that slot's code.
''' </summary>
Public Class LoopVoice

    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        ' Previews the text through a late-bound SAPI voice created fresh on each click. The text
        ' is passed unescaped, since nothing here builds script source. Speak with no flags waits
        ' until speech ends, so the dialog stays busy during playback.
        CreateObject("SAPI.spvoice").Speak(RichTextBox1.Text)
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        ' Closing the dialog without adding anything still has to give back the Choise form. The
        ' FormClosing handler below also does this, so this line repeats it.
        Choise.Enabled = True
        Me.Close()
    End Sub

    Private Sub LoopVoice_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub

    Private Sub LoopVoice_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        ' Runs on every close, whether by Annuler, by the title-bar button or by Me.Close after a
        ' successful add, so Choise is never left disabled by this dialog.
        Choise.Enabled = True
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        ' Keeps the current script text so the new command can be appended to its end after a slot
        ' is chosen.
        Dim currentText As String = DoLoop.RichTextBox1.Text
        ' Doubles every double quote and joins line breaks as vbCrLf so the text can sit inside a
        ' quoted string literal in the generated script. For example, He said "hi" becomes He said
        ' ""hi"", and the literal "He said ""hi""" then speaks the original words.
        Dim speech As String = ScriptString.Escape(Me.RichTextBox1.Text)
        Dim code As String
        ' Wraps the command in CRLF on both sides so it always starts on its own line, whatever
        ' the script ends with. For the text Hello, this gives CRLF
        ' CreateObject("SAPI.SpVoice").Speak("Hello") CRLF.
        code = vbCrLf & "CreateObject(" & Chr(34) & "SAPI.SpVoice" & Chr(34) & ").Speak(" & Chr(34) & speech & Chr(34) & ")" & vbCrLf
        ' The first hidden label in DoLoop marks the free slot, and the chain tests Label1 through
        ' Label30 in that order. If Label1 to Label3 are visible, the new step goes into Label4. A
        ' lower label that is hidden again later is reused before any higher one.
        If Not DoLoop.Label1.Visible Then
            DoLoop.Label1.Visible = True
            DoLoop.Label1.Enabled = True
            ' The slot shows only the step name, while the matching DataLoop label keeps the
            ' generated code for that step.
            DoLoop.Label1.Text = "Talk"
            ' DataLoop's Label1 pairs with DoLoop's Label1, so the numbers must stay aligned in
            ' every branch.
            DataLoop.Label1.Text = code
        ElseIf Not DoLoop.Label2.Visible Then
            DoLoop.Label2.Visible = True
            DoLoop.Label2.Enabled = True
            DoLoop.Label2.Text = "Talk"
            DataLoop.Label2.Text = code
        ElseIf Not DoLoop.Label3.Visible Then
            DoLoop.Label3.Visible = True
            DoLoop.Label3.Enabled = True
            DoLoop.Label3.Text = "Talk"
            DataLoop.Label3.Text = code
        ElseIf Not DoLoop.Label4.Visible Then
            DoLoop.Label4.Visible = True
            DoLoop.Label4.Enabled = True
            DoLoop.Label4.Text = "Talk"
            DataLoop.Label4.Text = code
        ElseIf Not DoLoop.Label5.Visible Then
            DoLoop.Label5.Visible = True
            DoLoop.Label5.Enabled = True
            DoLoop.Label5.Text = "Talk"
            DataLoop.Label5.Text = code
        ElseIf Not DoLoop.Label6.Visible Then
            DoLoop.Label6.Visible = True
            DoLoop.Label6.Enabled = True
            DoLoop.Label6.Text = "Talk"
            DataLoop.Label6.Text = code
        ElseIf Not DoLoop.Label7.Visible Then
            DoLoop.Label7.Visible = True
            DoLoop.Label7.Enabled = True
            DoLoop.Label7.Text = "Talk"
            DataLoop.Label7.Text = code
        ElseIf Not DoLoop.Label8.Visible Then
            DoLoop.Label8.Visible = True
            DoLoop.Label8.Enabled = True
            DoLoop.Label8.Text = "Talk"
            DataLoop.Label8.Text = code
        ElseIf Not DoLoop.Label9.Visible Then
            DoLoop.Label9.Visible = True
            DoLoop.Label9.Enabled = True
            DoLoop.Label9.Text = "Talk"
            DataLoop.Label9.Text = code
        ElseIf Not DoLoop.Label10.Visible Then
            DoLoop.Label10.Visible = True
            DoLoop.Label10.Enabled = True
            DoLoop.Label10.Text = "Talk"
            DataLoop.Label10.Text = code
        ElseIf Not DoLoop.Label11.Visible Then
            DoLoop.Label11.Visible = True
            DoLoop.Label11.Enabled = True
            DoLoop.Label11.Text = "Talk"
            DataLoop.Label11.Text = code
        ElseIf Not DoLoop.Label12.Visible Then
            DoLoop.Label12.Visible = True
            DoLoop.Label12.Enabled = True
            DoLoop.Label12.Text = "Talk"
            DataLoop.Label12.Text = code
        ElseIf Not DoLoop.Label13.Visible Then
            DoLoop.Label13.Visible = True
            DoLoop.Label13.Enabled = True
            DoLoop.Label13.Text = "Talk"
            DataLoop.Label13.Text = code
        ElseIf Not DoLoop.Label14.Visible Then
            DoLoop.Label14.Visible = True
            DoLoop.Label14.Enabled = True
            DoLoop.Label14.Text = "Talk"
            DataLoop.Label14.Text = code
        ElseIf Not DoLoop.Label15.Visible Then
            DoLoop.Label15.Visible = True
            DoLoop.Label15.Enabled = True
            DoLoop.Label15.Text = "Talk"
            DataLoop.Label15.Text = code
        ElseIf Not DoLoop.Label16.Visible Then
            DoLoop.Label16.Visible = True
            DoLoop.Label16.Enabled = True
            DoLoop.Label16.Text = "Talk"
            DataLoop.Label16.Text = code
        ElseIf Not DoLoop.Label17.Visible Then
            DoLoop.Label17.Visible = True
            DoLoop.Label17.Enabled = True
            DoLoop.Label17.Text = "Talk"
            DataLoop.Label17.Text = code
        ElseIf Not DoLoop.Label18.Visible Then
            DoLoop.Label18.Visible = True
            DoLoop.Label18.Enabled = True
            DoLoop.Label18.Text = "Talk"
            DataLoop.Label18.Text = code
        ElseIf Not DoLoop.Label19.Visible Then
            DoLoop.Label19.Visible = True
            DoLoop.Label19.Enabled = True
            DoLoop.Label19.Text = "Talk"
            DataLoop.Label19.Text = code
        ElseIf Not DoLoop.Label20.Visible Then
            DoLoop.Label20.Visible = True
            DoLoop.Label20.Enabled = True
            DoLoop.Label20.Text = "Talk"
            DataLoop.Label20.Text = code
        ElseIf Not DoLoop.Label21.Visible Then
            DoLoop.Label21.Visible = True
            DoLoop.Label21.Enabled = True
            DoLoop.Label21.Text = "Talk"
            DataLoop.Label21.Text = code
        ElseIf Not DoLoop.Label22.Visible Then
            DoLoop.Label22.Visible = True
            DoLoop.Label22.Enabled = True
            DoLoop.Label22.Text = "Talk"
            DataLoop.Label22.Text = code
        ElseIf Not DoLoop.Label23.Visible Then
            DoLoop.Label23.Visible = True
            DoLoop.Label23.Enabled = True
            DoLoop.Label23.Text = "Talk"
            DataLoop.Label23.Text = code
        ElseIf Not DoLoop.Label24.Visible Then
            DoLoop.Label24.Visible = True
            DoLoop.Label24.Enabled = True
            DoLoop.Label24.Text = "Talk"
            DataLoop.Label24.Text = code
        ElseIf Not DoLoop.Label25.Visible Then
            DoLoop.Label25.Visible = True
            DoLoop.Label25.Enabled = True
            DoLoop.Label25.Text = "Talk"
            DataLoop.Label25.Text = code
        ElseIf Not DoLoop.Label26.Visible Then
            DoLoop.Label26.Visible = True
            DoLoop.Label26.Enabled = True
            DoLoop.Label26.Text = "Talk"
            DataLoop.Label26.Text = code
        ElseIf Not DoLoop.Label27.Visible Then
            DoLoop.Label27.Visible = True
            DoLoop.Label27.Enabled = True
            DoLoop.Label27.Text = "Talk"
            DataLoop.Label27.Text = code
        ElseIf Not DoLoop.Label28.Visible Then
            DoLoop.Label28.Visible = True
            DoLoop.Label28.Enabled = True
            DoLoop.Label28.Text = "Talk"
            DataLoop.Label28.Text = code
        ElseIf Not DoLoop.Label29.Visible Then
            DoLoop.Label29.Visible = True
            DoLoop.Label29.Enabled = True
            DoLoop.Label29.Text = "Talk"
            DataLoop.Label29.Text = code
        ElseIf Not DoLoop.Label30.Visible Then
            DoLoop.Label30.Visible = True
            DoLoop.Label30.Enabled = True
            DoLoop.Label30.Text = "Talk"
            DataLoop.Label30.Text = code
        Else
            ' All thirty slots are visible. The message is shown and the method returns early, so
            ' the script is not extended and neither this dialog nor Choise is closed.
            MessageBox.Show("La place limite à été atteint pour l'interface graphique. Vous pouvez toujours utilisez le code.", "VBScreator", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End If
        ' Appends the command only after a slot has been taken, so the slot list and the script
        ' stay in step.
        DoLoop.RichTextBox1.Text = currentText & code
        ' Re-enables the script form before the selection form and this dialog close.
        DoLoop.Enabled = True
        Choise.Enabled = True
        ' Choise is enabled and then closed. When this dialog then closes, FormClosing sets
        ' Choise.Enabled once more.
        Choise.Close()
        Me.Close()
    End Sub
End Class
