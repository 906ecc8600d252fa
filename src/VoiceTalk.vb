''' <summary>
''' Builds one speech command from the typed text and passes it to two other forms, Base and Data1.
''' Tester speaks the text at once through a late-bound SAPI voice. Appliquer wraps the same text in
''' a CreateObject(...).Speak(...) script line and claims the first hidden label among Base.Label1
''' to Base.Label84. It stores the line in the Data1 label with the same number and appends it to
''' Base.RichTextBox1. Base.Enabled is set back to True on every path that closes this dialog,
''' whether by Annuler, by Appliquer or by the window's close box.
''' </summary>
Public Class VoiceTalk
    ''' <summary>
    ''' Speaks whatever is in the text box right now, with nothing checked or stored, so it can be
    ''' pressed any number of times before Appliquer.
    ''' </summary>
    Private Sub Button3_Click(sender As System.Object, e As System.EventArgs) Handles Button3.Click
        ' CreateObject late-binds the COM class by its ProgID, so each click makes a new SAPI
        ' voice and keeps no reference to it. ProgIDs are not case-sensitive, so this spelling and
        ' the SAPI.SpVoice written into the generated line name the same class. With its default
        ' flags Speak runs synchronously, so the dialog does not respond until the text has been
        ' spoken.
        CreateObject("SAPI.spvoice").Speak(RichTextBox1.Text)
    End Sub


    ''' <summary>
    ''' Cancels without changing Base.RichTextBox1, any Base label or any Data1 label.
    ''' </summary>
    Private Sub Button2_Click(sender As System.Object, e As System.EventArgs) Handles Button2.Click
        ' Close also raises FormClosing, whose handler sets Base.Enabled to True as well, so the
        ' order of these two lines does not change the result.
        Base.Enabled = True
        Me.Close()
    End Sub


    Private Sub VoiceTalk_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load

    End Sub

    ''' <summary>
    ''' Runs for every way the form closes, including the title-bar close box, which has no handler
    ''' of its own. Without this line, closing that way would leave Base disabled.
    ''' </summary>
    Private Sub VoiceTalk_FormClosing(ByVal sender As Object, ByVal e As FormClosingEventArgs) Handles Me.FormClosing
        Base.Enabled = True
    End Sub

    ''' <summary>
    ''' Turns the typed text into one script line, records it in a free slot on Base and Data1, and
    ''' appends it to Base.RichTextBox1. The line is built once before the slot search and reused by
    ''' whichever branch wins.
    ''' </summary>
    Private Sub Button1_Click(sender As System.Object, e As System.EventArgs) Handles Button1.Click
        ' Captured before any label changes. It is written back, with the new line appended, only
        ' if a free slot is found.
        Dim currentText As String = Base.RichTextBox1.Text
        ' Quotes doubled and line breaks joined as vbCrLf: an empty box still gives a Speak call
        ' with an empty string and still takes a slot.
        Dim speech As String = ScriptString.Escape(RichTextBox1.Text)
        ' For the input Hello this gives a CR LF pair, then
        ' CreateObject("SAPI.SpVoice").Speak("Hello"), then another CR LF. Each doubled quote
        ' inside the literal yields one quote character. The leading and trailing line breaks keep
        ' the command on a line of its own, whatever Base.RichTextBox1 already ends with.
        Dim code As String = vbCrLf & "CreateObject(""SAPI.SpVoice"").Speak(""" & speech & """)" & vbCrLf
        ' Slots are tested in numeric order and the first label whose Visible is False is taken,
        ' so a hidden label between visible ones is refilled before any higher number. Example:
        ' with Label1 and Label2 visible and Label3 hidden, the chain stops at Label3 and never
        ' looks at Label4 onward. Visible is the only test; Enabled and Text are not read.
        If Base.Label1.Visible = False Then
            ' Making the label visible is what marks the slot as used, so the next press of
            ' Appliquer skips it.
            Base.Label1.Visible = True
            ' Enabled is set together with Visible, so the label is both shown and enabled
            ' whatever state it was in before.
            Base.Label1.Enabled = True
            ' Base shows only the fixed caption Talk for this slot, not the text that will be
            ' spoken.
            Base.Label1.Text = "Talk"
            ' Data1 keeps the full generated line under the same number as the Base label. The two
            ' numbers must match in every branch, so that slot N on Base always goes with
            ' Data1.LabelN.
            Data1.Label1.Text = code
        ElseIf Base.Label2.Visible = False Then
            Base.Label2.Visible = True
            Base.Label2.Enabled = True
            Base.Label2.Text = "Talk"
            Data1.Label2.Text = code
        ElseIf Base.Label3.Visible = False Then
            Base.Label3.Visible = True
            Base.Label3.Enabled = True
            Base.Label3.Text = "Talk"
            Data1.Label3.Text = code
        ElseIf Base.Label4.Visible = False Then
            Base.Label4.Visible = True
            Base.Label4.Enabled = True
            Base.Label4.Text = "Talk"
            Data1.Label4.Text = code
        ElseIf Base.Label5.Visible = False Then
            Base.Label5.Visible = True
            Base.Label5.Enabled = True
            Base.Label5.Text = "Talk"
            Data1.Label5.Text = code
        ElseIf Base.Label6.Visible = False Then
            Base.Label6.Visible = True
            Base.Label6.Enabled = True
            Base.Label6.Text = "Talk"
            Data1.Label6.Text = code
        ElseIf Base.Label7.Visible = False Then
            Base.Label7.Visible = True
            Base.Label7.Enabled = True
            Base.Label7.Text = "Talk"
            Data1.Label7.Text = code
        ElseIf Base.Label8.Visible = False Then
            Base.Label8.Visible = True
            Base.Label8.Enabled = True
            Base.Label8.Text = "Talk"
            Data1.Label8.Text = code
        ElseIf Base.Label9.Visible = False Then
            Base.Label9.Visible = True
            Base.Label9.Enabled = True
            Base.Label9.Text = "Talk"
            Data1.Label9.Text = code
        ElseIf Base.Label10.Visible = False Then
            Base.Label10.Visible = True
            Base.Label10.Enabled = True
            Base.Label10.Text = "Talk"
            Data1.Label10.Text = code
        ElseIf Base.Label11.Visible = False Then
            Base.Label11.Visible = True
            Base.Label11.Enabled = True
            Base.Label11.Text = "Talk"
            Data1.Label11.Text = code
        ElseIf Base.Label12.Visible = False Then
            Base.Label12.Visible = True
            Base.Label12.Enabled = True
            Base.Label12.Text = "Talk"
            Data1.Label12.Text = code
        ElseIf Base.Label13.Visible = False Then
            Base.Label13.Visible = True
            Base.Label13.Enabled = True
            Base.Label13.Text = "Talk"
            Data1.Label13.Text = code
        ElseIf Base.Label14.Visible = False Then
            Base.Label14.Visible = True
            Base.Label14.Enabled = True
            Base.Label14.Text = "Talk"
            Data1.Label14.Text = code
        ElseIf Base.Label15.Visible = False Then
            Base.Label15.Visible = True
            Base.Label15.Enabled = True
            Base.Label15.Text = "Talk"
            Data1.Label15.Text = code
        ElseIf Base.Label16.Visible = False Then
            Base.Label16.Visible = True
            Base.Label16.Enabled = True
            Base.Label16.Text = "Talk"
            Data1.Label16.Text = code
        ElseIf Base.Label17.Visible = False Then
            ' Every branch repeats the same four assignments with only the number changed. A slot
            ' beyond 84 needs a new ElseIf of the same shape placed before the Else.
            Base.Label17.Visible = True
            Base.Label17.Enabled = True
            Base.Label17.Text = "Talk"
            Data1.Label17.Text = code
        ElseIf Base.Label18.Visible = False Then
            Base.Label18.Visible = True
            Base.Label18.Enabled = True
            Base.Label18.Text = "Talk"
            Data1.Label18.Text = code
        ElseIf Base.Label19.Visible = False Then
            Base.Label19.Visible = True
            Base.Label19.Enabled = True
            Base.Label19.Text = "Talk"
            Data1.Label19.Text = code
        ElseIf Base.Label20.Visible = False Then
            Base.Label20.Visible = True
            Base.Label20.Enabled = True
            Base.Label20.Text = "Talk"
            Data1.Label20.Text = code
        ElseIf Base.Label21.Visible = False Then
            Base.Label21.Visible = True
            Base.Label21.Enabled = True
            Base.Label21.Text = "Talk"
            Data1.Label21.Text = code
        ElseIf Base.Label22.Visible = False Then
            Base.Label22.Visible = True
            Base.Label22.Enabled = True
            Base.Label22.Text = "Talk"
            Data1.Label22.Text = code
        ElseIf Base.Label23.Visible = False Then
            Base.Label23.Visible = True
            Base.Label23.Enabled = True
            Base.Label23.Text = "Talk"
            Data1.Label23.Text = code
        ElseIf Base.Label24.Visible = False Then
            Base.Label24.Visible = True
            Base.Label24.Enabled = True
            Base.Label24.Text = "Talk"
            Data1.Label24.Text = code
        ElseIf Base.Label25.Visible = False Then
            Base.Label25.Visible = True
            Base.Label25.Enabled = True
            Base.Label25.Text = "Talk"
            Data1.Label25.Text = code
        ElseIf Base.Label26.Visible = False Then
            Base.Label26.Visible = True
            Base.Label26.Enabled = True
            Base.Label26.Text = "Talk"
            Data1.Label26.Text = code
        ElseIf Base.Label27.Visible = False Then
            Base.Label27.Visible = True
            Base.Label27.Enabled = True
            Base.Label27.Text = "Talk"
            Data1.Label27.Text = code
        ElseIf Base.Label28.Visible = False Then
            Base.Label28.Visible = True
            Base.Label28.Enabled = True
            Base.Label28.Text = "Talk"
            Data1.Label28.Text = code
        ElseIf Base.Label29.Visible = False Then
            Base.Label29.Visible = True
            Base.Label29.Enabled = True
            Base.Label29.Text = "Talk"
            Data1.Label29.Text = code
        ElseIf Base.Label30.Visible = False Then
            Base.Label30.Visible = True
            Base.Label30.Enabled = True
            Base.Label30.Text = "Talk"
            Data1.Label30.Text = code
        ElseIf Base.Label31.Visible = False Then
            Base.Label31.Visible = True
            Base.Label31.Enabled = True
            Base.Label31.Text = "Talk"
            Data1.Label31.Text = code
        ElseIf Base.Label32.Visible = False Then
            Base.Label32.Visible = True
            Base.Label32.Enabled = True
            Base.Label32.Text = "Talk"
            Data1.Label32.Text = code
        ElseIf Base.Label33.Visible = False Then
            Base.Label33.Visible = True
            Base.Label33.Enabled = True
            Base.Label33.Text = "Talk"
            Data1.Label33.Text = code
        ElseIf Base.Label34.Visible = False Then
            Base.Label34.Visible = True
            Base.Label34.Enabled = True
            Base.Label34.Text = "Talk"
            Data1.Label34.Text = code
        ElseIf Base.Label35.Visible = False Then
            Base.Label35.Visible = True
            Base.Label35.Enabled = True
            Base.Label35.Text = "Talk"
            Data1.Label35.Text = code
        ElseIf Base.Label36.Visible = False Then
            Base.Label36.Visible = True
            Base.Label36.Enabled = True
            Base.Label36.Text = "Talk"
            Data1.Label36.Text = code
        ElseIf Base.Label37.Visible = False Then
            Base.Label37.Visible = True
            Base.Label37.Enabled = True
            Base.Label37.Text = "Talk"
            Data1.Label37.Text = code
        ElseIf Base.Label38.Visible = False Then
            Base.Label38.Visible = True
            Base.Label38.Enabled = True
            Base.Label38.Text = "Talk"
            Data1.Label38.Text = code
        ElseIf Base.Label39.Visible = False Then
            Base.Label39.Visible = True
            Base.Label39.Enabled = True
            Base.Label39.Text = "Talk"
            Data1.Label39.Text = code
        ElseIf Base.Label40.Visible = False Then
            Base.Label40.Visible = True
            Base.Label40.Enabled = True
            Base.Label40.Text = "Talk"
            Data1.Label40.Text = code
        ElseIf Base.Label41.Visible = False Then
            Base.Label41.Visible = True
            Base.Label41.Enabled = True
            Base.Label41.Text = "Talk"
            Data1.Label41.Text = code
        ElseIf Base.Label42.Visible = False Then
            Base.Label42.Visible = True
            Base.Label42.Enabled = True
            Base.Label42.Text = "Talk"
            Data1.Label42.Text = code
        ElseIf Base.Label43.Visible = False Then
            Base.Label43.Visible = True
            Base.Label43.Enabled = True
            Base.Label43.Text = "Talk"
            Data1.Label43.Text = code
        ElseIf Base.Label44.Visible = False Then
            Base.Label44.Visible = True
            Base.Label44.Enabled = True
            Base.Label44.Text = "Talk"
            Data1.Label44.Text = code
        ElseIf Base.Label45.Visible = False Then
            Base.Label45.Visible = True
            Base.Label45.Enabled = True
            Base.Label45.Text = "Talk"
            Data1.Label45.Text = code
        ElseIf Base.Label46.Visible = False Then
            Base.Label46.Visible = True
            Base.Label46.Enabled = True
            Base.Label46.Text = "Talk"
            Data1.Label46.Text = code
        ElseIf Base.Label47.Visible = False Then
            Base.Label47.Visible = True
            Base.Label47.Enabled = True
            Base.Label47.Text = "Talk"
            Data1.Label47.Text = code
        ElseIf Base.Label48.Visible = False Then
            Base.Label48.Visible = True
            Base.Label48.Enabled = True
            Base.Label48.Text = "Talk"
            Data1.Label48.Text = code
        ElseIf Base.Label49.Visible = False Then
            Base.Label49.Visible = True
            Base.Label49.Enabled = True
            Base.Label49.Text = "Talk"
            Data1.Label49.Text = code
        ElseIf Base.Label50.Visible = False Then
            Base.Label50.Visible = True
            Base.Label50.Enabled = True
            Base.Label50.Text = "Talk"
            Data1.Label50.Text = code
        ElseIf Base.Label51.Visible = False Then
            Base.Label51.Visible = True
            Base.Label51.Enabled = True
            Base.Label51.Text = "Talk"
            Data1.Label51.Text = code
        ElseIf Base.Label52.Visible = False Then
            Base.Label52.Visible = True
            Base.Label52.Enabled = True
            Base.Label52.Text = "Talk"
            Data1.Label52.Text = code
        ElseIf Base.Label53.Visible = False Then
            Base.Label53.Visible = True
            Base.Label53.Enabled = True
            Base.Label53.Text = "Talk"
            Data1.Label53.Text = code
        ElseIf Base.Label54.Visible = False Then
            Base.Label54.Visible = True
            Base.Label54.Enabled = True
            Base.Label54.Text = "Talk"
            Data1.Label54.Text = code
        ElseIf Base.Label55.Visible = False Then
            Base.Label55.Visible = True
            Base.Label55.Enabled = True
            Base.Label55.Text = "Talk"
            Data1.Label55.Text = code
        ElseIf Base.Label56.Visible = False Then
            Base.Label56.Visible = True
            Base.Label56.Enabled = True
            Base.Label56.Text = "Talk"
            Data1.Label56.Text = code
        ElseIf Base.Label57.Visible = False Then
            Base.Label57.Visible = True
            Base.Label57.Enabled = True
            Base.Label57.Text = "Talk"
            Data1.Label57.Text = code
        ElseIf Base.Label58.Visible = False Then
            Base.Label58.Visible = True
            Base.Label58.Enabled = True
            Base.Label58.Text = "Talk"
            Data1.Label58.Text = code
        ElseIf Base.Label59.Visible = False Then
            Base.Label59.Visible = True
            Base.Label59.Enabled = True
            Base.Label59.Text = "Talk"
            Data1.Label59.Text = code
        ElseIf Base.Label60.Visible = False Then
            Base.Label60.Visible = True
            Base.Label60.Enabled = True
            Base.Label60.Text = "Talk"
            Data1.Label60.Text = code
        ElseIf Base.Label61.Visible = False Then
            Base.Label61.Visible = True
            Base.Label61.Enabled = True
            Base.Label61.Text = "Talk"
            Data1.Label61.Text = code
        ElseIf Base.Label62.Visible = False Then
            Base.Label62.Visible = True
            Base.Label62.Enabled = True
            Base.Label62.Text = "Talk"
            Data1.Label62.Text = code
        ElseIf Base.Label63.Visible = False Then
            Base.Label63.Visible = True
            Base.Label63.Enabled = True
            Base.Label63.Text = "Talk"
            Data1.Label63.Text = code
        ElseIf Base.Label64.Visible = False Then
            Base.Label64.Visible = True
            Base.Label64.Enabled = True
            Base.Label64.Text = "Talk"
            Data1.Label64.Text = code
        ElseIf Base.Label65.Visible = False Then
            Base.Label65.Visible = True
            Base.Label65.Enabled = True
            Base.Label65.Text = "Talk"
            Data1.Label65.Text = code
        ElseIf Base.Label66.Visible = False Then
            Base.Label66.Visible = True
            Base.Label66.Enabled = True
            Base.Label66.Text = "Talk"
            Data1.Label66.Text = code
        ElseIf Base.Label67.Visible = False Then
            Base.Label67.Visible = True
            Base.Label67.Enabled = True
            Base.Label67.Text = "Talk"
            Data1.Label67.Text = code
        ElseIf Base.Label68.Visible = False Then
            Base.Label68.Visible = True
            Base.Label68.Enabled = True
            Base.Label68.Text = "Talk"
            Data1.Label68.Text = code
        ElseIf Base.Label69.Visible = False Then
            Base.Label69.Visible = True
            Base.Label69.Enabled = True
            Base.Label69.Text = "Talk"
            Data1.Label69.Text = code
        ElseIf Base.Label70.Visible = False Then
            Base.Label70.Visible = True
            Base.Label70.Enabled = True
            Base.Label70.Text = "Talk"
            Data1.Label70.Text = code
        ElseIf Base.Label71.Visible = False Then
            Base.Label71.Visible = True
            Base.Label71.Enabled = True
            Base.Label71.Text = "Talk"
            Data1.Label71.Text = code
        ElseIf Base.Label72.Visible = False Then
            Base.Label72.Visible = True
            Base.Label72.Enabled = True
            Base.Label72.Text = "Talk"
            Data1.Label72.Text = code
        ElseIf Base.Label73.Visible = False Then
            Base.Label73.Visible = True
            Base.Label73.Enabled = True
            Base.Label73.Text = "Talk"
            Data1.Label73.Text = code
        ElseIf Base.Label74.Visible = False Then
            Base.Label74.Visible = True
            Base.Label74.Enabled = True
            Base.Label74.Text = "Talk"
            Data1.Label74.Text = code
        ElseIf Base.Label75.Visible = False Then
            Base.Label75.Visible = True
            Base.Label75.Enabled = True
            Base.Label75.Text = "Talk"
            Data1.Label75.Text = code
        ElseIf Base.Label76.Visible = False Then
            Base.Label76.Visible = True
            Base.Label76.Enabled = True
            Base.Label76.Text = "Talk"
            Data1.Label76.Text = code
        ElseIf Base.Label77.Visible = False Then
            Base.Label77.Visible = True
            Base.Label77.Enabled = True
            Base.Label77.Text = "Talk"
            Data1.Label77.Text = code
        ElseIf Base.Label78.Visible = False Then
            Base.Label78.Visible = True
            Base.Label78.Enabled = True
            Base.Label78.Text = "Talk"
            Data1.Label78.Text = code
        ElseIf Base.Label79.Visible = False Then
            Base.Label79.Visible = True
            Base.Label79.Enabled = True
            Base.Label79.Text = "Talk"
            Data1.Label79.Text = code
        ElseIf Base.Label80.Visible = False Then
            Base.Label80.Visible = True
            Base.Label80.Enabled = True
            Base.Label80.Text = "Talk"
            Data1.Label80.Text = code
        ElseIf Base.Label81.Visible = False Then
            Base.Label81.Visible = True
            Base.Label81.Enabled = True
            Base.Label81.Text = "Talk"
            Data1.Label81.Text = code
        ElseIf Base.Label82.Visible = False Then
            Base.Label82.Visible = True
            Base.Label82.Enabled = True
            Base.Label82.Text = "Talk"
            Data1.Label82.Text = code
        ElseIf Base.Label83.Visible = False Then
            Base.Label83.Visible = True
            Base.Label83.Enabled = True
            Base.Label83.Text = "Talk"
            Data1.Label83.Text = code
        ElseIf Base.Label84.Visible = False Then
            ' Label84 is the last slot tested. Once Base.Label1 to Base.Label84 are all visible,
            ' control falls through to the Else branch.
            Base.Label84.Visible = True
            Base.Label84.Enabled = True
            Base.Label84.Text = "Talk"
            Data1.Label84.Text = code
        Else
            ' Shown only when all 84 slots are visible. In that case no label is changed and Data1
            ' is not written.
            MessageBox.Show("La place limite à été atteint pour l'interface graphique. Vous pouvez toujours utilisez le code.", "VBScreator", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            ' Leaving here skips the append and the close. Base.RichTextBox1 keeps its old text,
            ' the dialog stays open with the typed text still in the box, and this handler does
            ' not change Base.Enabled.
            Exit Sub
        End If
        ' The + operator concatenates the two strings here. Example: if Base.RichTextBox1 held X
        ' and the input was Hello, it now holds X, a line break, the Speak line for Hello and a
        ' final line break. The earlier text is always kept ahead of the new command.
        Base.RichTextBox1.Text = currentText + code
        ' Reached only after a slot was filled. The Close that follows raises FormClosing, which
        ' sets Base.Enabled to True again.
        Base.Enabled = True
        ' After closing, the typed text survives only inside the generated line stored in Data1
        ' and Base.RichTextBox1.
        Me.Close()
    End Sub
End Class
