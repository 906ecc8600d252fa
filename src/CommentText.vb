''' <summary>
''' Dialog that turns one typed line into a Visual Basic comment. It appends that comment to the
''' code held in Base.RichTextBox1 and claims the first free one of 84 label slots on Base. The same
''' text goes into the Data1 label with the same number. Base is expected to be disabled while this
''' dialog is open, and every path that closes the dialog sets Base.Enabled back to True.
''' </summary>
Public Class CommentText

    ''' <summary>
    ''' Load does no work; every control property comes from InitializeComponent in the designer
    ''' part of this class.
    ''' </summary>
    Private Sub CommentText_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub

    ''' <summary>
    ''' Annuler: leaves the code text and all slots untouched, re-enables Base and closes the
    ''' dialog.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        ' Base is enabled before Close so it can take input as soon as the dialog is gone; the
        ' FormClosing handler below sets the same value again, which changes nothing.
        Base.Enabled = True
        ' Close raises FormClosing, so the handler below runs before the form goes away.
        Me.Close()
    End Sub

    ''' <summary>
    ''' Runs on every close, whether from the title-bar close button or from the Close calls in both
    ''' button handlers, so Base is re-enabled however the dialog ends. It never sets e.Cancel, so
    ''' no close is refused.
    ''' </summary>
    Private Sub CommentText_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Base.Enabled = True
    End Sub

    ''' <summary>
    ''' Appliquer: builds one comment line, records it in the first free slot, appends it to Base's
    ''' code, then closes. Slots are tested in fixed order from 1 to 84, and the first free one
    ''' jumps to finish, so one click fills exactly one slot. If none is free, only the warning is
    ''' shown and nothing else changes.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim currentText As String
        Dim code As String
        ' The text is taken as typed, with no trimming and no check for an empty box; an empty box
        ' yields a line holding just the apostrophe.
        Dim txt As String = RichTextBox1.Text
        ' A leading apostrophe makes the line a Visual Basic comment, e.g. "loop start" becomes
        ' "'loop start"; each further line gets its own.
        txt = "'" & Replace(txt, vbLf, vbLf & "'")

        ' The current code is read once, before any slot is touched, and the new line is added to
        ' this copy at finish, so everything Base.RichTextBox1 held stays in front of the comment.
        currentText = Base.RichTextBox1.Text
        ' Wrapping in vbNewLine (carriage return plus line feed) puts the comment on its own line
        ' even when the existing code does not end with a line break. For example, "Dim a" plus
        ' "'note" gives "Dim a", CRLF, "'note", CRLF. The same string is stored in Data1, so the
        ' slot and the appended code hold identical text.
        code = vbNewLine & txt & vbNewLine

        ' A slot is free when its Base label is hidden. Control.Visible also reads False when Base
        ' itself is not shown, so the scan relies on Base being on screen. That holds while Base
        ' is only disabled.
        If Base.Label1.Visible = False Then
            ' Showing the label claims the slot; later clicks see it as taken and pass over it.
            Base.Label1.Visible = True
            ' Enabled is set too, so a slot that was disabled while hidden becomes usable again
            ' when claimed.
            Base.Label1.Enabled = True
            ' Every comment slot gets the same caption, "Comment"; the comment text itself is kept
            ' only in the Data1 label with the same number.
            Base.Label1.Text = "Comment"
            ' Data1.LabelN holds the code fragment for Base.LabelN. The number is the only link
            ' between the two, so both must always be written with the same N.
            Data1.Label1.Text = code
            ' Leaves the scan at the first free slot and skips the remaining tests and the
            ' warning.
            GoTo finish
        End If
        ' Reached only when Label1 is already visible. Each block that follows repeats the same
        ' four steps for the next number. For example, with Label1 to Label3 visible and Label4
        ' hidden, the block for Label4 is the one taken.
        If Base.Label2.Visible = False Then
            Base.Label2.Visible = True
            Base.Label2.Enabled = True
            Base.Label2.Text = "Comment"
            Data1.Label2.Text = code
            GoTo finish
        End If
        ' If a lower-numbered Base label is hidden again elsewhere, the scan reuses that gap
        ' before any higher slot. Slots therefore fill from the lowest free number, not in the
        ' order comments were added.
        If Base.Label3.Visible = False Then
            Base.Label3.Visible = True
            Base.Label3.Enabled = True
            Base.Label3.Text = "Comment"
            Data1.Label3.Text = code
            GoTo finish
        End If
        If Base.Label4.Visible = False Then
            Base.Label4.Visible = True
            Base.Label4.Enabled = True
            Base.Label4.Text = "Comment"
            Data1.Label4.Text = code
            GoTo finish
        End If
        If Base.Label5.Visible = False Then
            Base.Label5.Visible = True
            Base.Label5.Enabled = True
            Base.Label5.Text = "Comment"
            Data1.Label5.Text = code
            GoTo finish
        End If
        If Base.Label6.Visible = False Then
            Base.Label6.Visible = True
            Base.Label6.Enabled = True
            Base.Label6.Text = "Comment"
            Data1.Label6.Text = code
            GoTo finish
        End If
        If Base.Label7.Visible = False Then
            Base.Label7.Visible = True
            Base.Label7.Enabled = True
            Base.Label7.Text = "Comment"
            Data1.Label7.Text = code
            GoTo finish
        End If
        If Base.Label8.Visible = False Then
            Base.Label8.Visible = True
            Base.Label8.Enabled = True
            Base.Label8.Text = "Comment"
            Data1.Label8.Text = code
            GoTo finish
        End If
        If Base.Label9.Visible = False Then
            Base.Label9.Visible = True
            Base.Label9.Enabled = True
            Base.Label9.Text = "Comment"
            Data1.Label9.Text = code
            GoTo finish
        End If
        If Base.Label10.Visible = False Then
            Base.Label10.Visible = True
            Base.Label10.Enabled = True
            Base.Label10.Text = "Comment"
            Data1.Label10.Text = code
            GoTo finish
        End If
        If Base.Label11.Visible = False Then
            Base.Label11.Visible = True
            Base.Label11.Enabled = True
            Base.Label11.Text = "Comment"
            Data1.Label11.Text = code
            GoTo finish
        End If
        If Base.Label12.Visible = False Then
            Base.Label12.Visible = True
            Base.Label12.Enabled = True
            Base.Label12.Text = "Comment"
            Data1.Label12.Text = code
            GoTo finish
        End If
        If Base.Label13.Visible = False Then
            Base.Label13.Visible = True
            Base.Label13.Enabled = True
            Base.Label13.Text = "Comment"
            Data1.Label13.Text = code
            GoTo finish
        End If
        If Base.Label14.Visible = False Then
            Base.Label14.Visible = True
            Base.Label14.Enabled = True
            Base.Label14.Text = "Comment"
            Data1.Label14.Text = code
            GoTo finish
        End If
        If Base.Label15.Visible = False Then
            Base.Label15.Visible = True
            Base.Label15.Enabled = True
            Base.Label15.Text = "Comment"
            Data1.Label15.Text = code
            GoTo finish
        End If
        If Base.Label16.Visible = False Then
            Base.Label16.Visible = True
            Base.Label16.Enabled = True
            Base.Label16.Text = "Comment"
            Data1.Label16.Text = code
            GoTo finish
        End If
        If Base.Label17.Visible = False Then
            Base.Label17.Visible = True
            Base.Label17.Enabled = True
            Base.Label17.Text = "Comment"
            Data1.Label17.Text = code
            GoTo finish
        End If
        If Base.Label18.Visible = False Then
            Base.Label18.Visible = True
            Base.Label18.Enabled = True
            Base.Label18.Text = "Comment"
            Data1.Label18.Text = code
            GoTo finish
        End If
        If Base.Label19.Visible = False Then
            Base.Label19.Visible = True
            Base.Label19.Enabled = True
            Base.Label19.Text = "Comment"
            Data1.Label19.Text = code
            GoTo finish
        End If
        If Base.Label20.Visible = False Then
            Base.Label20.Visible = True
            Base.Label20.Enabled = True
            Base.Label20.Text = "Comment"
            Data1.Label20.Text = code
            GoTo finish
        End If
        If Base.Label21.Visible = False Then
            Base.Label21.Visible = True
            Base.Label21.Enabled = True
            Base.Label21.Text = "Comment"
            Data1.Label21.Text = code
            GoTo finish
        End If
        If Base.Label22.Visible = False Then
            Base.Label22.Visible = True
            Base.Label22.Enabled = True
            Base.Label22.Text = "Comment"
            Data1.Label22.Text = code
            GoTo finish
        End If
        If Base.Label23.Visible = False Then
            Base.Label23.Visible = True
            Base.Label23.Enabled = True
            Base.Label23.Text = "Comment"
            Data1.Label23.Text = code
            GoTo finish
        End If
        If Base.Label24.Visible = False Then
            Base.Label24.Visible = True
            Base.Label24.Enabled = True
            Base.Label24.Text = "Comment"
            Data1.Label24.Text = code
            GoTo finish
        End If
        If Base.Label25.Visible = False Then
            Base.Label25.Visible = True
            Base.Label25.Enabled = True
            Base.Label25.Text = "Comment"
            Data1.Label25.Text = code
            GoTo finish
        End If
        If Base.Label26.Visible = False Then
            Base.Label26.Visible = True
            Base.Label26.Enabled = True
            Base.Label26.Text = "Comment"
            Data1.Label26.Text = code
            GoTo finish
        End If
        If Base.Label27.Visible = False Then
            Base.Label27.Visible = True
            Base.Label27.Enabled = True
            Base.Label27.Text = "Comment"
            Data1.Label27.Text = code
            GoTo finish
        End If
        If Base.Label28.Visible = False Then
            Base.Label28.Visible = True
            Base.Label28.Enabled = True
            Base.Label28.Text = "Comment"
            Data1.Label28.Text = code
            GoTo finish
        End If
        If Base.Label29.Visible = False Then
            Base.Label29.Visible = True
            Base.Label29.Enabled = True
            Base.Label29.Text = "Comment"
            Data1.Label29.Text = code
            GoTo finish
        End If
        If Base.Label30.Visible = False Then
            Base.Label30.Visible = True
            Base.Label30.Enabled = True
            Base.Label30.Text = "Comment"
            Data1.Label30.Text = code
            GoTo finish
        End If
        If Base.Label31.Visible = False Then
            Base.Label31.Visible = True
            Base.Label31.Enabled = True
            Base.Label31.Text = "Comment"
            Data1.Label31.Text = code
            GoTo finish
        End If
        If Base.Label32.Visible = False Then
            Base.Label32.Visible = True
            Base.Label32.Enabled = True
            Base.Label32.Text = "Comment"
            Data1.Label32.Text = code
            GoTo finish
        End If
        If Base.Label33.Visible = False Then
            Base.Label33.Visible = True
            Base.Label33.Enabled = True
            Base.Label33.Text = "Comment"
            Data1.Label33.Text = code
            GoTo finish
        End If
        If Base.Label34.Visible = False Then
            Base.Label34.Visible = True
            Base.Label34.Enabled = True
            Base.Label34.Text = "Comment"
            Data1.Label34.Text = code
            GoTo finish
        End If
        If Base.Label35.Visible = False Then
            Base.Label35.Visible = True
            Base.Label35.Enabled = True
            Base.Label35.Text = "Comment"
            Data1.Label35.Text = code
            GoTo finish
        End If
        If Base.Label36.Visible = False Then
            Base.Label36.Visible = True
            Base.Label36.Enabled = True
            Base.Label36.Text = "Comment"
            Data1.Label36.Text = code
            GoTo finish
        End If
        If Base.Label37.Visible = False Then
            Base.Label37.Visible = True
            Base.Label37.Enabled = True
            Base.Label37.Text = "Comment"
            Data1.Label37.Text = code
            GoTo finish
        End If
        If Base.Label38.Visible = False Then
            Base.Label38.Visible = True
            Base.Label38.Enabled = True
            Base.Label38.Text = "Comment"
            Data1.Label38.Text = code
            GoTo finish
        End If
        If Base.Label39.Visible = False Then
            Base.Label39.Visible = True
            Base.Label39.Enabled = True
            Base.Label39.Text = "Comment"
            Data1.Label39.Text = code
            GoTo finish
        End If
        ' The order of these blocks alone decides which slot is chosen; label position on Base
        ' plays no part. A new slot needs its own block, with Base and Data1 labels of the same
        ' number, placed before the warning.
        If Base.Label40.Visible = False Then
            Base.Label40.Visible = True
            Base.Label40.Enabled = True
            Base.Label40.Text = "Comment"
            Data1.Label40.Text = code
            GoTo finish
        End If
        If Base.Label41.Visible = False Then
            Base.Label41.Visible = True
            Base.Label41.Enabled = True
            Base.Label41.Text = "Comment"
            Data1.Label41.Text = code
            GoTo finish
        End If
        If Base.Label42.Visible = False Then
            Base.Label42.Visible = True
            Base.Label42.Enabled = True
            Base.Label42.Text = "Comment"
            Data1.Label42.Text = code
            GoTo finish
        End If
        If Base.Label43.Visible = False Then
            Base.Label43.Visible = True
            Base.Label43.Enabled = True
            Base.Label43.Text = "Comment"
            Data1.Label43.Text = code
            GoTo finish
        End If
        If Base.Label44.Visible = False Then
            Base.Label44.Visible = True
            Base.Label44.Enabled = True
            Base.Label44.Text = "Comment"
            Data1.Label44.Text = code
            GoTo finish
        End If
        If Base.Label45.Visible = False Then
            Base.Label45.Visible = True
            Base.Label45.Enabled = True
            Base.Label45.Text = "Comment"
            Data1.Label45.Text = code
            GoTo finish
        End If
        If Base.Label46.Visible = False Then
            Base.Label46.Visible = True
            Base.Label46.Enabled = True
            Base.Label46.Text = "Comment"
            Data1.Label46.Text = code
            GoTo finish
        End If
        If Base.Label47.Visible = False Then
            Base.Label47.Visible = True
            Base.Label47.Enabled = True
            Base.Label47.Text = "Comment"
            Data1.Label47.Text = code
            GoTo finish
        End If
        If Base.Label48.Visible = False Then
            Base.Label48.Visible = True
            Base.Label48.Enabled = True
            Base.Label48.Text = "Comment"
            Data1.Label48.Text = code
            GoTo finish
        End If
        If Base.Label49.Visible = False Then
            Base.Label49.Visible = True
            Base.Label49.Enabled = True
            Base.Label49.Text = "Comment"
            Data1.Label49.Text = code
            GoTo finish
        End If
        If Base.Label50.Visible = False Then
            Base.Label50.Visible = True
            Base.Label50.Enabled = True
            Base.Label50.Text = "Comment"
            Data1.Label50.Text = code
            GoTo finish
        End If
        If Base.Label51.Visible = False Then
            Base.Label51.Visible = True
            Base.Label51.Enabled = True
            Base.Label51.Text = "Comment"
            Data1.Label51.Text = code
            GoTo finish
        End If
        If Base.Label52.Visible = False Then
            Base.Label52.Visible = True
            Base.Label52.Enabled = True
            Base.Label52.Text = "Comment"
            Data1.Label52.Text = code
            GoTo finish
        End If
        If Base.Label53.Visible = False Then
            Base.Label53.Visible = True
            Base.Label53.Enabled = True
            Base.Label53.Text = "Comment"
            Data1.Label53.Text = code
            GoTo finish
        End If
        If Base.Label54.Visible = False Then
            Base.Label54.Visible = True
            Base.Label54.Enabled = True
            Base.Label54.Text = "Comment"
            Data1.Label54.Text = code
            GoTo finish
        End If
        If Base.Label55.Visible = False Then
            Base.Label55.Visible = True
            Base.Label55.Enabled = True
            Base.Label55.Text = "Comment"
            Data1.Label55.Text = code
            GoTo finish
        End If
        If Base.Label56.Visible = False Then
            Base.Label56.Visible = True
            Base.Label56.Enabled = True
            Base.Label56.Text = "Comment"
            Data1.Label56.Text = code
            GoTo finish
        End If
        If Base.Label57.Visible = False Then
            Base.Label57.Visible = True
            Base.Label57.Enabled = True
            Base.Label57.Text = "Comment"
            Data1.Label57.Text = code
            GoTo finish
        End If
        If Base.Label58.Visible = False Then
            Base.Label58.Visible = True
            Base.Label58.Enabled = True
            Base.Label58.Text = "Comment"
            Data1.Label58.Text = code
            GoTo finish
        End If
        If Base.Label59.Visible = False Then
            Base.Label59.Visible = True
            Base.Label59.Enabled = True
            Base.Label59.Text = "Comment"
            Data1.Label59.Text = code
            GoTo finish
        End If
        If Base.Label60.Visible = False Then
            Base.Label60.Visible = True
            Base.Label60.Enabled = True
            Base.Label60.Text = "Comment"
            Data1.Label60.Text = code
            GoTo finish
        End If
        If Base.Label61.Visible = False Then
            Base.Label61.Visible = True
            Base.Label61.Enabled = True
            Base.Label61.Text = "Comment"
            Data1.Label61.Text = code
            GoTo finish
        End If
        If Base.Label62.Visible = False Then
            Base.Label62.Visible = True
            Base.Label62.Enabled = True
            Base.Label62.Text = "Comment"
            Data1.Label62.Text = code
            GoTo finish
        End If
        If Base.Label63.Visible = False Then
            Base.Label63.Visible = True
            Base.Label63.Enabled = True
            Base.Label63.Text = "Comment"
            Data1.Label63.Text = code
            GoTo finish
        End If
        If Base.Label64.Visible = False Then
            Base.Label64.Visible = True
            Base.Label64.Enabled = True
            Base.Label64.Text = "Comment"
            Data1.Label64.Text = code
            GoTo finish
        End If
        If Base.Label65.Visible = False Then
            Base.Label65.Visible = True
            Base.Label65.Enabled = True
            Base.Label65.Text = "Comment"
            Data1.Label65.Text = code
            GoTo finish
        End If
        If Base.Label66.Visible = False Then
            Base.Label66.Visible = True
            Base.Label66.Enabled = True
            Base.Label66.Text = "Comment"
            Data1.Label66.Text = code
            GoTo finish
        End If
        If Base.Label67.Visible = False Then
            Base.Label67.Visible = True
            Base.Label67.Enabled = True
            Base.Label67.Text = "Comment"
            Data1.Label67.Text = code
            GoTo finish
        End If
        If Base.Label68.Visible = False Then
            Base.Label68.Visible = True
            Base.Label68.Enabled = True
            Base.Label68.Text = "Comment"
            Data1.Label68.Text = code
            GoTo finish
        End If
        If Base.Label69.Visible = False Then
            Base.Label69.Visible = True
            Base.Label69.Enabled = True
            Base.Label69.Text = "Comment"
            Data1.Label69.Text = code
            GoTo finish
        End If
        If Base.Label70.Visible = False Then
            Base.Label70.Visible = True
            Base.Label70.Enabled = True
            Base.Label70.Text = "Comment"
            Data1.Label70.Text = code
            GoTo finish
        End If
        If Base.Label71.Visible = False Then
            Base.Label71.Visible = True
            Base.Label71.Enabled = True
            Base.Label71.Text = "Comment"
            Data1.Label71.Text = code
            GoTo finish
        End If
        If Base.Label72.Visible = False Then
            Base.Label72.Visible = True
            Base.Label72.Enabled = True
            Base.Label72.Text = "Comment"
            Data1.Label72.Text = code
            GoTo finish
        End If
        If Base.Label73.Visible = False Then
            Base.Label73.Visible = True
            Base.Label73.Enabled = True
            Base.Label73.Text = "Comment"
            Data1.Label73.Text = code
            GoTo finish
        End If
        If Base.Label74.Visible = False Then
            Base.Label74.Visible = True
            Base.Label74.Enabled = True
            Base.Label74.Text = "Comment"
            Data1.Label74.Text = code
            GoTo finish
        End If
        If Base.Label75.Visible = False Then
            Base.Label75.Visible = True
            Base.Label75.Enabled = True
            Base.Label75.Text = "Comment"
            Data1.Label75.Text = code
            GoTo finish
        End If
        If Base.Label76.Visible = False Then
            Base.Label76.Visible = True
            Base.Label76.Enabled = True
            Base.Label76.Text = "Comment"
            Data1.Label76.Text = code
            GoTo finish
        End If
        If Base.Label77.Visible = False Then
            Base.Label77.Visible = True
            Base.Label77.Enabled = True
            Base.Label77.Text = "Comment"
            Data1.Label77.Text = code
            GoTo finish
        End If
        If Base.Label78.Visible = False Then
            Base.Label78.Visible = True
            Base.Label78.Enabled = True
            Base.Label78.Text = "Comment"
            Data1.Label78.Text = code
            GoTo finish
        End If
        If Base.Label79.Visible = False Then
            Base.Label79.Visible = True
            Base.Label79.Enabled = True
            Base.Label79.Text = "Comment"
            Data1.Label79.Text = code
            GoTo finish
        End If
        If Base.Label80.Visible = False Then
            Base.Label80.Visible = True
            Base.Label80.Enabled = True
            Base.Label80.Text = "Comment"
            Data1.Label80.Text = code
            GoTo finish
        End If
        If Base.Label81.Visible = False Then
            Base.Label81.Visible = True
            Base.Label81.Enabled = True
            Base.Label81.Text = "Comment"
            Data1.Label81.Text = code
            GoTo finish
        End If
        If Base.Label82.Visible = False Then
            Base.Label82.Visible = True
            Base.Label82.Enabled = True
            Base.Label82.Text = "Comment"
            Data1.Label82.Text = code
            GoTo finish
        End If
        If Base.Label83.Visible = False Then
            Base.Label83.Visible = True
            Base.Label83.Enabled = True
            Base.Label83.Text = "Comment"
            Data1.Label83.Text = code
            GoTo finish
        End If
        ' Label84 is the last slot tested; when it is visible as well, control falls through to
        ' the warning.
        If Base.Label84.Visible = False Then
            Base.Label84.Visible = True
            Base.Label84.Enabled = True
            Base.Label84.Text = "Comment"
            Data1.Label84.Text = code
            GoTo finish
        End If
        ' Reached only when all 84 Base labels are visible. In this case the comment is not added
        ' to Base.RichTextBox1, Data1 is not written, and the typed text stays in the box.
        MessageBox.Show("La place limite à été atteint pour l'interface graphique. Vous pouvez toujours utilisez le code.", "VBScreator", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        ' Exiting here skips finish, so the dialog stays open and Base stays disabled until
        ' Annuler or the close button runs the re-enabling code.
        Exit Sub

' Every successful slot test jumps here, so the code text is appended once per click, and only
' after a slot has been claimed.
finish:
        ' Joins the copy taken before the scan with the new line. For example, an empty code box
        ' plus "'note" gives CRLF, "'note", CRLF, which is text that starts with a line break.
        Base.RichTextBox1.Text = currentText + code
        ' Enabling Base before Close lets it take focus back when the dialog goes away;
        ' FormClosing sets the same value again.
        Base.Enabled = True
        ' Closing ends the dialog after a successful add; the FormClosing handler above runs as
        ' part of this call.
        Me.Close()
    End Sub
End Class
