''' <summary>
''' Code-behind for the prompt dialog laid out in the designer part. TextBox1 holds the title,
''' RichTextBox1 the question and TextBox2 the default answer. Button3 previews the prompt, Button2
''' cancels and Button1 writes the script line. Every handler reads the three fields fresh from the
''' controls, so nothing is kept between clicks and a preview never has to come before an apply.
''' </summary>
Public Class InputBoxText

    ''' <summary>
    ''' Preview only: shows the real Microsoft.VisualBasic InputBox built from the current fields
    ''' and throws away whatever the user types, so neither Base nor Data1 changes and the dialog
    ''' stays open for more edits.
    ''' </summary>
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        Dim titr As String = TextBox1.Text
        Dim Mesg As String = RichTextBox1.Text
        Dim defa As String = TextBox2.Text
        ' The call is modal, so this handler returns only after the preview box is dismissed. The
        ' argument order is prompt, title, default, the same order Button1 writes into the script
        ' line, so the preview matches what the generated line will show.
        InputBox(Mesg, titr, defa)
    End Sub

    Private Sub InputBoxText_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load

    End Sub

    ''' <summary>
    ''' Runs on every way this form closes: the Me.Close() calls in Button1 and Button2, and the
    ''' title-bar close button. This guarantees Base is enabled again once the dialog is gone, even
    ''' when the user leaves without using either button.
    ''' </summary>
    Private Sub InputBoxText_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Base.Enabled = True
    End Sub

    ''' <summary>
    ''' Cancel: drops the entered fields without touching Base.RichTextBox1 or any slot label.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        ' Also done by FormClosing when Me.Close() runs next, so setting it here as well has no
        ' further effect.
        Base.Enabled = True
        Me.Close()
    End Sub

    ''' <summary>
    ''' Apply: builds one InputBox script line from the fields, claims the first free slot on Base,
    ''' stores the line in Data1 under the same slot number, appends it to Base.RichTextBox1 and
    ''' closes. If all 84 slots are taken, it only warns, and nothing is written.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' Snapshot of the script text before this entry. No branch below changes
        ' Base.RichTextBox1, so reading it here gives the same value as reading it just before the
        ' append at the end.
        Dim currentText As String = Base.RichTextBox1.Text
        Dim titr As String = ScriptString.Escape(TextBox1.Text)
        Dim Mesg As String = ScriptString.Escape(RichTextBox1.Text)
        Dim defa As String = ScriptString.Escape(TextBox2.Text)
        ' Each field is wrapped in double quotes and the three are joined by ", ". Example: title
        ' "Name", question "Who?", default "Bob" gives a newline, then InputBox "Who?", "Name",
        ' "Bob", then another newline. Quotes in the fields are doubled and line breaks joined as
        ' vbCrLf.
        Dim ibms = vbnewline & "InputBox " & """" & Mesg & """" & ", " & """" & titr & """" & ", " & """" & defa & """" & vbnewline

        ' A Base label that is hidden counts as a free slot. Slots are tested in order 1 to 84,
        ' and the first hidden one wins. Example: if Label1 and Label2 are visible and Label3 is
        ' hidden, the Label3 branch runs and Data1.Label3 receives the line.
        If Base.Label1.Visible = False Then
            ' Making the label visible marks the slot as taken, so the next Apply from any dialog
            ' that tests Visible this way skips it and moves on to the following number.
            Base.Label1.Visible = True
            Base.Label1.Enabled = True
            ' The fixed caption "InputBox" is what the main window shows for this slot. The
            ' generated script line itself is not shown on Base; it is kept only in Data1.
            Base.Label1.Text = "InputBox"

            ' Data1.LabelN holds the script line for slot N. Every branch pairs Base.LabelN with
            ' Data1.LabelN of the same number, and that pairing is what ties a caption on Base to
            ' its stored line.
            Data1.Label1.Text = ibms
        ElseIf Base.Label2.Visible = False Then
            ' Every branch repeats the same four steps with its own index. Because the chain uses
            ' ElseIf, exactly one branch runs per click, even when several labels are hidden.
            Base.Label2.Visible = True
            Base.Label2.Enabled = True
            Base.Label2.Text = "InputBox"

            Data1.Label2.Text = ibms
        ElseIf Base.Label3.Visible = False Then
            Base.Label3.Visible = True
            Base.Label3.Enabled = True
            Base.Label3.Text = "InputBox"

            Data1.Label3.Text = ibms
        ElseIf Base.Label4.Visible = False Then
            Base.Label4.Visible = True
            Base.Label4.Enabled = True
            Base.Label4.Text = "InputBox"

            Data1.Label4.Text = ibms
        ElseIf Base.Label5.Visible = False Then
            Base.Label5.Visible = True
            Base.Label5.Enabled = True
            Base.Label5.Text = "InputBox"

            Data1.Label5.Text = ibms
        ElseIf Base.Label6.Visible = False Then
            Base.Label6.Visible = True
            Base.Label6.Enabled = True
            Base.Label6.Text = "InputBox"

            Data1.Label6.Text = ibms
        ElseIf Base.Label7.Visible = False Then
            Base.Label7.Visible = True
            Base.Label7.Enabled = True
            Base.Label7.Text = "InputBox"

            Data1.Label7.Text = ibms
        ElseIf Base.Label8.Visible = False Then
            Base.Label8.Visible = True
            Base.Label8.Enabled = True
            Base.Label8.Text = "InputBox"

            Data1.Label8.Text = ibms
        ElseIf Base.Label9.Visible = False Then
            Base.Label9.Visible = True
            Base.Label9.Enabled = True
            Base.Label9.Text = "InputBox"

            Data1.Label9.Text = ibms
        ElseIf Base.Label10.Visible = False Then
            Base.Label10.Visible = True
            Base.Label10.Enabled = True
            Base.Label10.Text = "InputBox"

            Data1.Label10.Text = ibms
        ElseIf Base.Label11.Visible = False Then
            Base.Label11.Visible = True
            Base.Label11.Enabled = True
            Base.Label11.Text = "InputBox"

            Data1.Label11.Text = ibms
        ElseIf Base.Label12.Visible = False Then
            Base.Label12.Visible = True
            Base.Label12.Enabled = True
            Base.Label12.Text = "InputBox"

            Data1.Label12.Text = ibms
        ElseIf Base.Label13.Visible = False Then
            Base.Label13.Visible = True
            Base.Label13.Enabled = True
            Base.Label13.Text = "InputBox"

            Data1.Label13.Text = ibms
        ElseIf Base.Label14.Visible = False Then
            Base.Label14.Visible = True
            Base.Label14.Enabled = True
            Base.Label14.Text = "InputBox"

            Data1.Label14.Text = ibms
        ElseIf Base.Label15.Visible = False Then
            ' The test looks at Visible alone. A slot whose Base label has been hidden again
            ' counts as free, and the Data1 text stored there is overwritten.
            Base.Label15.Visible = True
            Base.Label15.Enabled = True
            Base.Label15.Text = "InputBox"

            Data1.Label15.Text = ibms
        ElseIf Base.Label16.Visible = False Then
            Base.Label16.Visible = True
            Base.Label16.Enabled = True
            Base.Label16.Text = "InputBox"

            Data1.Label16.Text = ibms
        ElseIf Base.Label17.Visible = False Then
            Base.Label17.Visible = True
            Base.Label17.Enabled = True
            Base.Label17.Text = "InputBox"

            Data1.Label17.Text = ibms
        ElseIf Base.Label18.Visible = False Then
            Base.Label18.Visible = True
            Base.Label18.Enabled = True
            Base.Label18.Text = "InputBox"

            Data1.Label18.Text = ibms
        ElseIf Base.Label19.Visible = False Then
            Base.Label19.Visible = True
            Base.Label19.Enabled = True
            Base.Label19.Text = "InputBox"

            Data1.Label19.Text = ibms
        ElseIf Base.Label20.Visible = False Then
            Base.Label20.Visible = True
            Base.Label20.Enabled = True
            Base.Label20.Text = "InputBox"

            Data1.Label20.Text = ibms
        ElseIf Base.Label21.Visible = False Then
            Base.Label21.Visible = True
            Base.Label21.Enabled = True
            Base.Label21.Text = "InputBox"

            Data1.Label21.Text = ibms
        ElseIf Base.Label22.Visible = False Then
            Base.Label22.Visible = True
            Base.Label22.Enabled = True
            Base.Label22.Text = "InputBox"

            Data1.Label22.Text = ibms
        ElseIf Base.Label23.Visible = False Then
            Base.Label23.Visible = True
            Base.Label23.Enabled = True
            Base.Label23.Text = "InputBox"

            Data1.Label23.Text = ibms
        ElseIf Base.Label24.Visible = False Then
            Base.Label24.Visible = True
            Base.Label24.Enabled = True
            Base.Label24.Text = "InputBox"

            Data1.Label24.Text = ibms
        ElseIf Base.Label25.Visible = False Then
            Base.Label25.Visible = True
            Base.Label25.Enabled = True
            Base.Label25.Text = "InputBox"

            Data1.Label25.Text = ibms
        ElseIf Base.Label26.Visible = False Then
            Base.Label26.Visible = True
            Base.Label26.Enabled = True
            Base.Label26.Text = "InputBox"

            Data1.Label26.Text = ibms
        ElseIf Base.Label27.Visible = False Then
            Base.Label27.Visible = True
            Base.Label27.Enabled = True
            Base.Label27.Text = "InputBox"

            Data1.Label27.Text = ibms
        ElseIf Base.Label28.Visible = False Then
            Base.Label28.Visible = True
            Base.Label28.Enabled = True
            Base.Label28.Text = "InputBox"

            Data1.Label28.Text = ibms
        ElseIf Base.Label29.Visible = False Then
            Base.Label29.Visible = True
            Base.Label29.Enabled = True
            Base.Label29.Text = "InputBox"

            Data1.Label29.Text = ibms
        ElseIf Base.Label30.Visible = False Then
            Base.Label30.Visible = True
            Base.Label30.Enabled = True
            Base.Label30.Text = "InputBox"

            Data1.Label30.Text = ibms
        ElseIf Base.Label31.Visible = False Then
            Base.Label31.Visible = True
            Base.Label31.Enabled = True
            Base.Label31.Text = "InputBox"

            Data1.Label31.Text = ibms
        ElseIf Base.Label32.Visible = False Then
            Base.Label32.Visible = True
            Base.Label32.Enabled = True
            Base.Label32.Text = "InputBox"

            Data1.Label32.Text = ibms
        ElseIf Base.Label33.Visible = False Then
            ' Higher slots are reached only when every lower-numbered Base label is visible. A gap
            ' left lower down is always filled before any slot above it.
            Base.Label33.Visible = True
            Base.Label33.Enabled = True
            Base.Label33.Text = "InputBox"

            Data1.Label33.Text = ibms
        ElseIf Base.Label34.Visible = False Then
            Base.Label34.Visible = True
            Base.Label34.Enabled = True
            Base.Label34.Text = "InputBox"

            Data1.Label34.Text = ibms
        ElseIf Base.Label35.Visible = False Then
            Base.Label35.Visible = True
            Base.Label35.Enabled = True
            Base.Label35.Text = "InputBox"

            Data1.Label35.Text = ibms
        ElseIf Base.Label36.Visible = False Then
            Base.Label36.Visible = True
            Base.Label36.Enabled = True
            Base.Label36.Text = "InputBox"

            Data1.Label36.Text = ibms
        ElseIf Base.Label37.Visible = False Then
            Base.Label37.Visible = True
            Base.Label37.Enabled = True
            Base.Label37.Text = "InputBox"

            Data1.Label37.Text = ibms
        ElseIf Base.Label38.Visible = False Then
            Base.Label38.Visible = True
            Base.Label38.Enabled = True
            Base.Label38.Text = "InputBox"

            Data1.Label38.Text = ibms
        ElseIf Base.Label39.Visible = False Then
            Base.Label39.Visible = True
            Base.Label39.Enabled = True
            Base.Label39.Text = "InputBox"

            Data1.Label39.Text = ibms
        ElseIf Base.Label40.Visible = False Then
            Base.Label40.Visible = True
            Base.Label40.Enabled = True
            Base.Label40.Text = "InputBox"

            Data1.Label40.Text = ibms
        ElseIf Base.Label41.Visible = False Then
            Base.Label41.Visible = True
            Base.Label41.Enabled = True
            Base.Label41.Text = "InputBox"

            Data1.Label41.Text = ibms
        ElseIf Base.Label42.Visible = False Then
            Base.Label42.Visible = True
            Base.Label42.Enabled = True
            Base.Label42.Text = "InputBox"

            Data1.Label42.Text = ibms
        ElseIf Base.Label43.Visible = False Then
            Base.Label43.Visible = True
            Base.Label43.Enabled = True
            Base.Label43.Text = "InputBox"

            Data1.Label43.Text = ibms
        ElseIf Base.Label44.Visible = False Then
            Base.Label44.Visible = True
            Base.Label44.Enabled = True
            Base.Label44.Text = "InputBox"

            Data1.Label44.Text = ibms
        ElseIf Base.Label45.Visible = False Then
            Base.Label45.Visible = True
            Base.Label45.Enabled = True
            Base.Label45.Text = "InputBox"

            Data1.Label45.Text = ibms
        ElseIf Base.Label46.Visible = False Then
            Base.Label46.Visible = True
            Base.Label46.Enabled = True
            Base.Label46.Text = "InputBox"

            Data1.Label46.Text = ibms
        ElseIf Base.Label47.Visible = False Then
            Base.Label47.Visible = True
            Base.Label47.Enabled = True
            Base.Label47.Text = "InputBox"

            Data1.Label47.Text = ibms
        ElseIf Base.Label48.Visible = False Then
            Base.Label48.Visible = True
            Base.Label48.Enabled = True
            Base.Label48.Text = "InputBox"

            Data1.Label48.Text = ibms
        ElseIf Base.Label49.Visible = False Then
            Base.Label49.Visible = True
            Base.Label49.Enabled = True
            Base.Label49.Text = "InputBox"

            Data1.Label49.Text = ibms
        ElseIf Base.Label50.Visible = False Then
            Base.Label50.Visible = True
            Base.Label50.Enabled = True
            Base.Label50.Text = "InputBox"

            Data1.Label50.Text = ibms
        ElseIf Base.Label51.Visible = False Then
            Base.Label51.Visible = True
            Base.Label51.Enabled = True
            Base.Label51.Text = "InputBox"

            Data1.Label51.Text = ibms
        ElseIf Base.Label52.Visible = False Then
            Base.Label52.Visible = True
            Base.Label52.Enabled = True
            Base.Label52.Text = "InputBox"

            Data1.Label52.Text = ibms
        ElseIf Base.Label53.Visible = False Then
            Base.Label53.Visible = True
            Base.Label53.Enabled = True
            Base.Label53.Text = "InputBox"

            Data1.Label53.Text = ibms
        ElseIf Base.Label54.Visible = False Then
            Base.Label54.Visible = True
            Base.Label54.Enabled = True
            Base.Label54.Text = "InputBox"

            Data1.Label54.Text = ibms
        ElseIf Base.Label55.Visible = False Then
            Base.Label55.Visible = True
            Base.Label55.Enabled = True
            Base.Label55.Text = "InputBox"

            Data1.Label55.Text = ibms
        ElseIf Base.Label56.Visible = False Then
            Base.Label56.Visible = True
            Base.Label56.Enabled = True
            Base.Label56.Text = "InputBox"

            Data1.Label56.Text = ibms
        ElseIf Base.Label57.Visible = False Then
            Base.Label57.Visible = True
            Base.Label57.Enabled = True
            Base.Label57.Text = "InputBox"

            Data1.Label57.Text = ibms
        ElseIf Base.Label58.Visible = False Then
            Base.Label58.Visible = True
            Base.Label58.Enabled = True
            Base.Label58.Text = "InputBox"

            Data1.Label58.Text = ibms
        ElseIf Base.Label59.Visible = False Then
            Base.Label59.Visible = True
            Base.Label59.Enabled = True
            Base.Label59.Text = "InputBox"

            Data1.Label59.Text = ibms
        ElseIf Base.Label60.Visible = False Then
            Base.Label60.Visible = True
            Base.Label60.Enabled = True
            Base.Label60.Text = "InputBox"

            Data1.Label60.Text = ibms
        ElseIf Base.Label61.Visible = False Then
            Base.Label61.Visible = True
            Base.Label61.Enabled = True
            Base.Label61.Text = "InputBox"

            Data1.Label61.Text = ibms
        ElseIf Base.Label62.Visible = False Then
            Base.Label62.Visible = True
            Base.Label62.Enabled = True
            Base.Label62.Text = "InputBox"

            Data1.Label62.Text = ibms
        ElseIf Base.Label63.Visible = False Then
            Base.Label63.Visible = True
            Base.Label63.Enabled = True
            Base.Label63.Text = "InputBox"

            Data1.Label63.Text = ibms
        ElseIf Base.Label64.Visible = False Then
            Base.Label64.Visible = True
            Base.Label64.Enabled = True
            Base.Label64.Text = "InputBox"

            Data1.Label64.Text = ibms
        ElseIf Base.Label65.Visible = False Then
            Base.Label65.Visible = True
            Base.Label65.Enabled = True
            Base.Label65.Text = "InputBox"

            Data1.Label65.Text = ibms
        ElseIf Base.Label66.Visible = False Then
            Base.Label66.Visible = True
            Base.Label66.Enabled = True
            Base.Label66.Text = "InputBox"

            Data1.Label66.Text = ibms
        ElseIf Base.Label67.Visible = False Then
            Base.Label67.Visible = True
            Base.Label67.Enabled = True
            Base.Label67.Text = "InputBox"

            Data1.Label67.Text = ibms
        ElseIf Base.Label68.Visible = False Then
            Base.Label68.Visible = True
            Base.Label68.Enabled = True
            Base.Label68.Text = "InputBox"

            Data1.Label68.Text = ibms
        ElseIf Base.Label69.Visible = False Then
            Base.Label69.Visible = True
            Base.Label69.Enabled = True
            Base.Label69.Text = "InputBox"

            Data1.Label69.Text = ibms
        ElseIf Base.Label70.Visible = False Then
            Base.Label70.Visible = True
            Base.Label70.Enabled = True
            Base.Label70.Text = "InputBox"

            Data1.Label70.Text = ibms
        ElseIf Base.Label71.Visible = False Then
            Base.Label71.Visible = True
            Base.Label71.Enabled = True
            Base.Label71.Text = "InputBox"

            Data1.Label71.Text = ibms
        ElseIf Base.Label72.Visible = False Then
            Base.Label72.Visible = True
            Base.Label72.Enabled = True
            Base.Label72.Text = "InputBox"

            Data1.Label72.Text = ibms
        ElseIf Base.Label73.Visible = False Then
            Base.Label73.Visible = True
            Base.Label73.Enabled = True
            Base.Label73.Text = "InputBox"

            Data1.Label73.Text = ibms
        ElseIf Base.Label74.Visible = False Then
            Base.Label74.Visible = True
            Base.Label74.Enabled = True
            Base.Label74.Text = "InputBox"

            Data1.Label74.Text = ibms
        ElseIf Base.Label75.Visible = False Then
            Base.Label75.Visible = True
            Base.Label75.Enabled = True
            Base.Label75.Text = "InputBox"

            Data1.Label75.Text = ibms
        ElseIf Base.Label76.Visible = False Then
            Base.Label76.Visible = True
            Base.Label76.Enabled = True
            Base.Label76.Text = "InputBox"

            Data1.Label76.Text = ibms
        ElseIf Base.Label77.Visible = False Then
            Base.Label77.Visible = True
            Base.Label77.Enabled = True
            Base.Label77.Text = "InputBox"

            Data1.Label77.Text = ibms
        ElseIf Base.Label78.Visible = False Then
            Base.Label78.Visible = True
            Base.Label78.Enabled = True
            Base.Label78.Text = "InputBox"

            Data1.Label78.Text = ibms
        ElseIf Base.Label79.Visible = False Then
            Base.Label79.Visible = True
            Base.Label79.Enabled = True
            Base.Label79.Text = "InputBox"

            Data1.Label79.Text = ibms
        ElseIf Base.Label80.Visible = False Then
            Base.Label80.Visible = True
            Base.Label80.Enabled = True
            Base.Label80.Text = "InputBox"

            Data1.Label80.Text = ibms
        ElseIf Base.Label81.Visible = False Then
            Base.Label81.Visible = True
            Base.Label81.Enabled = True
            Base.Label81.Text = "InputBox"

            Data1.Label81.Text = ibms
        ElseIf Base.Label82.Visible = False Then
            Base.Label82.Visible = True
            Base.Label82.Enabled = True
            Base.Label82.Text = "InputBox"

            Data1.Label82.Text = ibms
        ElseIf Base.Label83.Visible = False Then
            Base.Label83.Visible = True
            Base.Label83.Enabled = True
            Base.Label83.Text = "InputBox"

            Data1.Label83.Text = ibms
        ElseIf Base.Label84.Visible = False Then
            ' Label84 is the last slot this method knows about. Supporting more slots needs a
            ' matching Base and Data1 label pair and a new ElseIf branch placed before the Else.
            Base.Label84.Visible = True
            Base.Label84.Enabled = True
            Base.Label84.Text = "InputBox"

            Data1.Label84.Text = ibms
        Else
            ' Reached only when all 84 Base labels are visible. The message warns that the layout
            ' limit has been reached and that the code can still be used.
            MessageBox.Show("La place limite à été atteint pour l'interface graphique. Vous pouvez toujours utilisez le code.", "VBScreator", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            ' Leaves before the append and the close. The script text is not extended, and the
            ' dialog stays open with its fields intact. Base is enabled again only when the dialog
            ' is later closed through FormClosing.
            Exit Sub
        End If
        ' Runs only after a slot was claimed, so the script text and the slot labels always grow
        ' together. The line starts and ends with a newline, so two consecutive entries come out
        ' separated by one blank line. Example: "A" followed by X and then Y gives A, X, an empty
        ' line, Y.
        Base.RichTextBox1.Text = currentText & ibms
        ' Set before Close so the main window is usable as soon as this form goes away.
        ' FormClosing repeats the same assignment.
        Base.Enabled = True
        Me.Close()
    End Sub
End Class
