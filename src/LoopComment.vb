''' <summary>
''' Dialog that turns one line of user text into a script comment for DoLoop: it marks a slot in
''' DoLoop's visible list, stores the generated line in the matching DataLoop label, and appends
''' that line to DoLoop's code box.
''' </summary>
Public Class LoopComment


    ''' <summary>
    ''' Cancel adds nothing to DoLoop and only hands control back to Choise; the FormClosing handler
    ''' below sets the same flag again when Close runs, which does no harm.
    ''' </summary>
    Private Sub Button2_Click(sender As System.Object, e As System.EventArgs) Handles Button2.Click
        Choise.Enabled = True
        Close()

    End Sub

    Private Sub LoopComment_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub

    ''' <summary>
    ''' Runs on every way the dialog closes, including the title-bar close box and the Close calls
    ''' in both button handlers, so Choise is never left disabled after this dialog goes away.
    ''' </summary>
    Private Sub LoopComment_FormClosing(sender As Object, e As FormClosingEventArgs) Handles MyBase.FormClosing
        Choise.Enabled = True
    End Sub

    ''' <summary>
    ''' Apply fills the first free slot, builds the comment line and adds it to the code; the code
    ''' box is changed only when a slot was found, so the visual list and the code stay in step.
    ''' </summary>
    Private Sub Button1_Click(sender As System.Object, e As System.EventArgs) Handles Button1.Click
        Dim AutreCode As String
        AutreCode = DoLoop.RichTextBox1.Text
        Dim CodeNom As String
        CodeNom = RichTextBox1.Text
        Dim Affiche As String
        ' vbNewLine is CR+LF, so typing "check counter" gives CRLF, "'check counter", CRLF; the
        ' leading apostrophe makes it a comment line in the generated script, and each further line
        ' gets its own. Empty input still produces a line holding only the apostrophe.
        Affiche = vbNewLine + "'" + Replace(CodeNom, vbLf, vbLf & "'") + vbNewLine
        ' The Visible flag is the only marker of a used slot, and slots are tried in order Label1
        ' to Label30. If Label1 and Label2 are visible and Label3 is hidden, the comment lands in
        ' Label3. The DoLoop label shows only the word "Comment", and the DataLoop label with the
        ' same number keeps the actual line, so the two are linked by number alone.
        If DoLoop.Label1.Visible = False Then
            DoLoop.Label1.Visible = True
            DoLoop.Label1.Enabled = True
            DoLoop.Label1.Text = "Comment"
            DataLoop.Label1.Text = Affiche
        ElseIf DoLoop.Label2.Visible = False Then
            DoLoop.Label2.Visible = True
            DoLoop.Label2.Enabled = True
            DoLoop.Label2.Text = "Comment"
            DataLoop.Label2.Text = Affiche
        ElseIf DoLoop.Label3.Visible = False Then
            DoLoop.Label3.Visible = True
            DoLoop.Label3.Enabled = True
            DoLoop.Label3.Text = "Comment"
            DataLoop.Label3.Text = Affiche
        ElseIf DoLoop.Label4.Visible = False Then
            DoLoop.Label4.Visible = True
            DoLoop.Label4.Enabled = True
            DoLoop.Label4.Text = "Comment"
            DataLoop.Label4.Text = Affiche
        ElseIf DoLoop.Label5.Visible = False Then
            DoLoop.Label5.Visible = True
            DoLoop.Label5.Enabled = True
            DoLoop.Label5.Text = "Comment"
            DataLoop.Label5.Text = Affiche
        ElseIf DoLoop.Label6.Visible = False Then
            DoLoop.Label6.Visible = True
            DoLoop.Label6.Enabled = True
            DoLoop.Label6.Text = "Comment"
            DataLoop.Label6.Text = Affiche
        ElseIf DoLoop.Label7.Visible = False Then
            DoLoop.Label7.Visible = True
            DoLoop.Label7.Enabled = True
            DoLoop.Label7.Text = "Comment"
            DataLoop.Label7.Text = Affiche
        ElseIf DoLoop.Label8.Visible = False Then
            DoLoop.Label8.Visible = True
            DoLoop.Label8.Enabled = True
            DoLoop.Label8.Text = "Comment"
            DataLoop.Label8.Text = Affiche
        ElseIf DoLoop.Label9.Visible = False Then
            DoLoop.Label9.Visible = True
            DoLoop.Label9.Enabled = True
            DoLoop.Label9.Text = "Comment"
            DataLoop.Label9.Text = Affiche
        ElseIf DoLoop.Label10.Visible = False Then
            DoLoop.Label10.Visible = True
            DoLoop.Label10.Enabled = True
            DoLoop.Label10.Text = "Comment"
            DataLoop.Label10.Text = Affiche
        ElseIf DoLoop.Label11.Visible = False Then
            DoLoop.Label11.Visible = True
            DoLoop.Label11.Enabled = True
            DoLoop.Label11.Text = "Comment"
            DataLoop.Label11.Text = Affiche
        ElseIf DoLoop.Label12.Visible = False Then
            DoLoop.Label12.Visible = True
            DoLoop.Label12.Enabled = True
            DoLoop.Label12.Text = "Comment"
            DataLoop.Label12.Text = Affiche
        ElseIf DoLoop.Label13.Visible = False Then
            DoLoop.Label13.Visible = True
            DoLoop.Label13.Enabled = True
            DoLoop.Label13.Text = "Comment"
            DataLoop.Label13.Text = Affiche
        ElseIf DoLoop.Label14.Visible = False Then
            DoLoop.Label14.Visible = True
            DoLoop.Label14.Enabled = True
            DoLoop.Label14.Text = "Comment"
            DataLoop.Label14.Text = Affiche
        ElseIf DoLoop.Label15.Visible = False Then
            DoLoop.Label15.Visible = True
            DoLoop.Label15.Enabled = True
            DoLoop.Label15.Text = "Comment"
            DataLoop.Label15.Text = Affiche
        ElseIf DoLoop.Label16.Visible = False Then
            DoLoop.Label16.Visible = True
            DoLoop.Label16.Enabled = True
            DoLoop.Label16.Text = "Comment"
            DataLoop.Label16.Text = Affiche
        ElseIf DoLoop.Label17.Visible = False Then
            DoLoop.Label17.Visible = True
            DoLoop.Label17.Enabled = True
            DoLoop.Label17.Text = "Comment"
            DataLoop.Label17.Text = Affiche
        ElseIf DoLoop.Label18.Visible = False Then
            DoLoop.Label18.Visible = True
            DoLoop.Label18.Enabled = True
            DoLoop.Label18.Text = "Comment"
            DataLoop.Label18.Text = Affiche
        ElseIf DoLoop.Label19.Visible = False Then
            DoLoop.Label19.Visible = True
            DoLoop.Label19.Enabled = True
            DoLoop.Label19.Text = "Comment"
            DataLoop.Label19.Text = Affiche
        ElseIf DoLoop.Label20.Visible = False Then
            DoLoop.Label20.Visible = True
            DoLoop.Label20.Enabled = True
            DoLoop.Label20.Text = "Comment"
            DataLoop.Label20.Text = Affiche
        ElseIf DoLoop.Label21.Visible = False Then
            DoLoop.Label21.Visible = True
            DoLoop.Label21.Enabled = True
            DoLoop.Label21.Text = "Comment"
            DataLoop.Label21.Text = Affiche
        ElseIf DoLoop.Label22.Visible = False Then
            DoLoop.Label22.Visible = True
            DoLoop.Label22.Enabled = True
            DoLoop.Label22.Text = "Comment"
            DataLoop.Label22.Text = Affiche
        ElseIf DoLoop.Label23.Visible = False Then
            DoLoop.Label23.Visible = True
            DoLoop.Label23.Enabled = True
            DoLoop.Label23.Text = "Comment"
            DataLoop.Label23.Text = Affiche
        ElseIf DoLoop.Label24.Visible = False Then
            DoLoop.Label24.Visible = True
            DoLoop.Label24.Enabled = True
            DoLoop.Label24.Text = "Comment"
            DataLoop.Label24.Text = Affiche
        ElseIf DoLoop.Label25.Visible = False Then
            DoLoop.Label25.Visible = True
            DoLoop.Label25.Enabled = True
            DoLoop.Label25.Text = "Comment"
            DataLoop.Label25.Text = Affiche
        ElseIf DoLoop.Label26.Visible = False Then
            DoLoop.Label26.Visible = True
            DoLoop.Label26.Enabled = True
            DoLoop.Label26.Text = "Comment"
            DataLoop.Label26.Text = Affiche
        ElseIf DoLoop.Label27.Visible = False Then
            DoLoop.Label27.Visible = True
            DoLoop.Label27.Enabled = True
            DoLoop.Label27.Text = "Comment"
            DataLoop.Label27.Text = Affiche
        ElseIf DoLoop.Label28.Visible = False Then
            DoLoop.Label28.Visible = True
            DoLoop.Label28.Enabled = True
            DoLoop.Label28.Text = "Comment"
            DataLoop.Label28.Text = Affiche
        ElseIf DoLoop.Label29.Visible = False Then
            DoLoop.Label29.Visible = True
            DoLoop.Label29.Enabled = True
            DoLoop.Label29.Text = "Comment"
            DataLoop.Label29.Text = Affiche
        ElseIf DoLoop.Label30.Visible = False Then
            DoLoop.Label30.Visible = True
            DoLoop.Label30.Enabled = True
            DoLoop.Label30.Text = "Comment"
            DataLoop.Label30.Text = Affiche
        Else
            ' Reached only when all 30 DoLoop labels are visible. Exit Sub skips the append, so
            ' the code box is unchanged and this dialog stays open with Choise still disabled
            ' until the user cancels or closes it.
            MessageBox.Show("La place limite à été atteint pour l'interface graphique. Vous pouvez toujours utilisez le code.", "VBScreator", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End If
        ' Example: if the code box holds "Do" and the input is "x", it becomes "Do", CRLF, "'x",
        ' CRLF, so each comment starts on its own line after the existing text.
        DoLoop.RichTextBox1.Text = AutreCode + Affiche
        ' DoLoop is set enabled again here so the loop builder accepts input once the comment is
        ' added.
        DoLoop.Enabled = True
        ' On success Choise is closed rather than re-enabled, and this happens before this
        ' dialog's own Close, which then runs the FormClosing handler.
        Choise.Close()
        Close()
    End Sub

    Public Sub Detect()
    End Sub
End Class
