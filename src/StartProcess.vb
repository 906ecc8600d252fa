''' <summary>
''' Holds no state of its own: the only input is TextBox1, and every result is written straight into
''' controls on Base and Data1, reached by name. Test, Cancel and Apply are independent, so Apply
''' works whether or not the user tested first. Every way of closing the dialog goes through
''' StartProcess_FormClosing, which sets Base.Enabled back to True.
''' </summary>
Public Class StartProcess
    ''' <summary>
    ''' Tests the launch now, on this machine, so the user can see whether the entry opens before
    ''' committing it to the script. Nothing is added to the script or to the step list here, and
    ''' the dialog stays open after a test, whether it succeeds or fails.
    ''' </summary>
    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        Try
            ' Only an exactly empty box is refused here. Text made only of spaces passes this
            ' check, goes to Process.Start, and any exception it raises ends up in the Catch below
            ' instead of this warning.
            If TextBox1.Text = "" Then
                MessageBox.Show("Insérez un programme/document/site web.", "VBScreator", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                ' Leaving early keeps the dialog open so the user can type an entry and try again.
                Return
            Else
                ' With a single string, Process.Start on .NET Framework uses the shell, so a
                ' program name, a document path or a web address each opens with whatever the
                ' system associates with it. The same three kinds are shown as examples on the
                ' form. The returned Process is not kept, so the dialog neither waits for the
                ' launched item nor closes it.
                Process.Start(TextBox1.Text)

            End If
        Catch ex As Exception
            ' Any failure, such as a missing file or an unknown program, is shown with
            ' ex.ToString, so the user sees the exception type, message and stack trace. The
            ' message warns that the same failure may occur when the finished script runs, since
            ' the script launches the same text.
            MessageBox.Show("Une erreur est survenue pendant le test. Cela pourrais vous arriver aussi pendant l'exécution finale. Erreur: " & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Cancel adds nothing to the script or the step list. It re-enables Base and closes; Close
    ''' then raises FormClosing, which sets Base.Enabled to True again, so the order of these two
    ''' lines does not matter.
    ''' </summary>
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Base.Enabled = True
        Me.Close()
    End Sub

    Private Sub StartProcess_Load(sender As Object, e As EventArgs) Handles MyBase.Load
    End Sub

    ''' <summary>
    ''' Runs on every close path, including the title-bar close button, which has no handler of its
    ''' own. Because this line is here, Base never stays disabled after this dialog closes.
    ''' </summary>
    Private Sub StartProcess_FormClosing(sender As Object, e As FormClosingEventArgs) Handles MyBase.FormClosing
        Base.Enabled = True
    End Sub

    ''' <summary>
    ''' Apply builds one launch command from the box, records it in the first free step slot,
    ''' appends it to Base.RichTextBox1, then re-enables Base and closes. The slot search must
    ''' succeed before anything is written: when all 84 slots are taken, the method returns with the
    ''' script and the step list unchanged.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        ' The script text is read before the slot search and written back at the end as
        ' currentText & exec. Nothing in between touches RichTextBox1, so the net effect is an
        ' append of exec to whatever the script already held.
        Dim currentText As String = Base.RichTextBox1.Text
        ' Unlike the test button, Apply does not check for an empty box; whatever text is present,
        ' including none, is put into the command as it stands.
        Dim processtext As String = TextBox1.Text
        ' Builds one line of VBScript. The literal """" is a single quote mark, and """""""" is
        ' three quote marks. For C:\Dossier\Document.txt the result is CRLF, then
        ' CreateObject("WScript.shell").Run("""C:\Dossier\Document.txt"""), then CRLF. In VBScript
        ' the tripled quotes make Run receive the path wrapped in quote marks, so a path
        ' containing spaces reaches the shell as one item.
        Dim exec As String = vbCrLf & "CreateObject(" & """" & "WScript.shell" & """" & ").Run(" & """""""" & processtext & """""""" & ")" & vbCrLf

        ' Label1 to Label84 on Base are the step slots, and Visible is the only thing that marks a
        ' slot as used. The chain stops at the first hidden label, so the lowest-numbered free
        ' slot is always taken. A slot hidden again elsewhere is reused before any higher number.
        ' Each slot N on Base is paired with Label N on Data1; both sides must keep the same
        ' numbering, or a step would show beside another step's code.
        If Base.Label1.Visible = False Then
            ' Making the slot visible also claims it, so the next Apply, from this dialog or any
            ' other that runs the same search, moves on to the next number.
            Base.Label1.Visible = True
            Base.Label1.Enabled = True
            ' Base only shows the caption "Start" for the step. The command itself goes into the
            ' matching label on Data1.
            Base.Label1.Text = "Start"
            ' Data1.Label1 keeps the exact string that is appended to the script, with its
            ' surrounding CRLFs. The step shown on Base can therefore be tied back to its
            ' generated code through the shared number.
            Data1.Label1.Text = exec
        ElseIf Base.Label2.Visible = False Then
            Base.Label2.Visible = True
            Base.Label2.Enabled = True
            Base.Label2.Text = "Start"
            Data1.Label2.Text = exec
        ElseIf Base.Label3.Visible = False Then
            Base.Label3.Visible = True
            Base.Label3.Enabled = True
            Base.Label3.Text = "Start"
            Data1.Label3.Text = exec
        ElseIf Base.Label4.Visible = False Then
            Base.Label4.Visible = True
            Base.Label4.Enabled = True
            Base.Label4.Text = "Start"
            Data1.Label4.Text = exec
        ElseIf Base.Label5.Visible = False Then
            Base.Label5.Visible = True
            Base.Label5.Enabled = True
            Base.Label5.Text = "Start"
            Data1.Label5.Text = exec
        ElseIf Base.Label6.Visible = False Then
            Base.Label6.Visible = True
            Base.Label6.Enabled = True
            Base.Label6.Text = "Start"
            Data1.Label6.Text = exec
        ElseIf Base.Label7.Visible = False Then
            Base.Label7.Visible = True
            Base.Label7.Enabled = True
            Base.Label7.Text = "Start"
            Data1.Label7.Text = exec
        ElseIf Base.Label8.Visible = False Then
            Base.Label8.Visible = True
            Base.Label8.Enabled = True
            Base.Label8.Text = "Start"
            Data1.Label8.Text = exec
        ElseIf Base.Label9.Visible = False Then
            Base.Label9.Visible = True
            Base.Label9.Enabled = True
            Base.Label9.Text = "Start"
            Data1.Label9.Text = exec
        ElseIf Base.Label10.Visible = False Then
            Base.Label10.Visible = True
            Base.Label10.Enabled = True
            Base.Label10.Text = "Start"
            Data1.Label10.Text = exec
        ElseIf Base.Label11.Visible = False Then
            Base.Label11.Visible = True
            Base.Label11.Enabled = True
            Base.Label11.Text = "Start"
            Data1.Label11.Text = exec
        ElseIf Base.Label12.Visible = False Then
            Base.Label12.Visible = True
            Base.Label12.Enabled = True
            Base.Label12.Text = "Start"
            Data1.Label12.Text = exec
        ElseIf Base.Label13.Visible = False Then
            Base.Label13.Visible = True
            Base.Label13.Enabled = True
            Base.Label13.Text = "Start"
            Data1.Label13.Text = exec
        ElseIf Base.Label14.Visible = False Then
            Base.Label14.Visible = True
            Base.Label14.Enabled = True
            Base.Label14.Text = "Start"
            Data1.Label14.Text = exec
        ElseIf Base.Label15.Visible = False Then
            Base.Label15.Visible = True
            Base.Label15.Enabled = True
            Base.Label15.Text = "Start"
            Data1.Label15.Text = exec
        ElseIf Base.Label16.Visible = False Then
            Base.Label16.Visible = True
            Base.Label16.Enabled = True
            Base.Label16.Text = "Start"
            Data1.Label16.Text = exec
        ElseIf Base.Label17.Visible = False Then
            Base.Label17.Visible = True
            Base.Label17.Enabled = True
            Base.Label17.Text = "Start"
            Data1.Label17.Text = exec
        ElseIf Base.Label18.Visible = False Then
            Base.Label18.Visible = True
            Base.Label18.Enabled = True
            Base.Label18.Text = "Start"
            Data1.Label18.Text = exec
        ElseIf Base.Label19.Visible = False Then
            Base.Label19.Visible = True
            Base.Label19.Enabled = True
            Base.Label19.Text = "Start"
            Data1.Label19.Text = exec
        ElseIf Base.Label20.Visible = False Then
            Base.Label20.Visible = True
            Base.Label20.Enabled = True
            Base.Label20.Text = "Start"
            Data1.Label20.Text = exec
        ElseIf Base.Label21.Visible = False Then
            Base.Label21.Visible = True
            Base.Label21.Enabled = True
            Base.Label21.Text = "Start"
            Data1.Label21.Text = exec
        ElseIf Base.Label22.Visible = False Then
            Base.Label22.Visible = True
            Base.Label22.Enabled = True
            Base.Label22.Text = "Start"
            Data1.Label22.Text = exec
        ElseIf Base.Label23.Visible = False Then
            Base.Label23.Visible = True
            Base.Label23.Enabled = True
            Base.Label23.Text = "Start"
            Data1.Label23.Text = exec
        ElseIf Base.Label24.Visible = False Then
            Base.Label24.Visible = True
            Base.Label24.Enabled = True
            Base.Label24.Text = "Start"
            Data1.Label24.Text = exec
        ElseIf Base.Label25.Visible = False Then
            Base.Label25.Visible = True
            Base.Label25.Enabled = True
            Base.Label25.Text = "Start"
            Data1.Label25.Text = exec
        ElseIf Base.Label26.Visible = False Then
            Base.Label26.Visible = True
            Base.Label26.Enabled = True
            Base.Label26.Text = "Start"
            Data1.Label26.Text = exec
        ElseIf Base.Label27.Visible = False Then
            Base.Label27.Visible = True
            Base.Label27.Enabled = True
            Base.Label27.Text = "Start"
            Data1.Label27.Text = exec
        ElseIf Base.Label28.Visible = False Then
            Base.Label28.Visible = True
            Base.Label28.Enabled = True
            Base.Label28.Text = "Start"
            Data1.Label28.Text = exec
        ElseIf Base.Label29.Visible = False Then
            Base.Label29.Visible = True
            Base.Label29.Enabled = True
            Base.Label29.Text = "Start"
            Data1.Label29.Text = exec
        ElseIf Base.Label30.Visible = False Then
            Base.Label30.Visible = True
            Base.Label30.Enabled = True
            Base.Label30.Text = "Start"
            Data1.Label30.Text = exec
        ElseIf Base.Label31.Visible = False Then
            Base.Label31.Visible = True
            Base.Label31.Enabled = True
            Base.Label31.Text = "Start"
            Data1.Label31.Text = exec
        ElseIf Base.Label32.Visible = False Then
            Base.Label32.Visible = True
            Base.Label32.Enabled = True
            Base.Label32.Text = "Start"
            Data1.Label32.Text = exec
        ElseIf Base.Label33.Visible = False Then
            Base.Label33.Visible = True
            Base.Label33.Enabled = True
            Base.Label33.Text = "Start"
            Data1.Label33.Text = exec
        ElseIf Base.Label34.Visible = False Then
            Base.Label34.Visible = True
            Base.Label34.Enabled = True
            Base.Label34.Text = "Start"
            Data1.Label34.Text = exec
        ElseIf Base.Label35.Visible = False Then
            Base.Label35.Visible = True
            Base.Label35.Enabled = True
            Base.Label35.Text = "Start"
            Data1.Label35.Text = exec
        ElseIf Base.Label36.Visible = False Then
            Base.Label36.Visible = True
            Base.Label36.Enabled = True
            Base.Label36.Text = "Start"
            Data1.Label36.Text = exec
        ElseIf Base.Label37.Visible = False Then
            Base.Label37.Visible = True
            Base.Label37.Enabled = True
            Base.Label37.Text = "Start"
            Data1.Label37.Text = exec
        ElseIf Base.Label38.Visible = False Then
            Base.Label38.Visible = True
            Base.Label38.Enabled = True
            Base.Label38.Text = "Start"
            Data1.Label38.Text = exec
        ElseIf Base.Label39.Visible = False Then
            Base.Label39.Visible = True
            Base.Label39.Enabled = True
            Base.Label39.Text = "Start"
            Data1.Label39.Text = exec
        ElseIf Base.Label40.Visible = False Then
            Base.Label40.Visible = True
            Base.Label40.Enabled = True
            Base.Label40.Text = "Start"
            Data1.Label40.Text = exec
        ElseIf Base.Label41.Visible = False Then
            Base.Label41.Visible = True
            Base.Label41.Enabled = True
            Base.Label41.Text = "Start"
            Data1.Label41.Text = exec
        ElseIf Base.Label42.Visible = False Then
            Base.Label42.Visible = True
            Base.Label42.Enabled = True
            Base.Label42.Text = "Start"
            Data1.Label42.Text = exec
        ElseIf Base.Label43.Visible = False Then
            Base.Label43.Visible = True
            Base.Label43.Enabled = True
            Base.Label43.Text = "Start"
            Data1.Label43.Text = exec
        ElseIf Base.Label44.Visible = False Then
            Base.Label44.Visible = True
            Base.Label44.Enabled = True
            Base.Label44.Text = "Start"
            Data1.Label44.Text = exec
        ElseIf Base.Label45.Visible = False Then
            Base.Label45.Visible = True
            Base.Label45.Enabled = True
            Base.Label45.Text = "Start"
            Data1.Label45.Text = exec
        ElseIf Base.Label46.Visible = False Then
            Base.Label46.Visible = True
            Base.Label46.Enabled = True
            Base.Label46.Text = "Start"
            Data1.Label46.Text = exec
        ElseIf Base.Label47.Visible = False Then
            Base.Label47.Visible = True
            Base.Label47.Enabled = True
            Base.Label47.Text = "Start"
            Data1.Label47.Text = exec
        ElseIf Base.Label48.Visible = False Then
            Base.Label48.Visible = True
            Base.Label48.Enabled = True
            Base.Label48.Text = "Start"
            Data1.Label48.Text = exec
        ElseIf Base.Label49.Visible = False Then
            Base.Label49.Visible = True
            Base.Label49.Enabled = True
            Base.Label49.Text = "Start"
            Data1.Label49.Text = exec
        ElseIf Base.Label50.Visible = False Then
            Base.Label50.Visible = True
            Base.Label50.Enabled = True
            Base.Label50.Text = "Start"
            Data1.Label50.Text = exec
        ElseIf Base.Label51.Visible = False Then
            Base.Label51.Visible = True
            Base.Label51.Enabled = True
            Base.Label51.Text = "Start"
            Data1.Label51.Text = exec
        ElseIf Base.Label52.Visible = False Then
            Base.Label52.Visible = True
            Base.Label52.Enabled = True
            Base.Label52.Text = "Start"
            Data1.Label52.Text = exec
        ElseIf Base.Label53.Visible = False Then
            Base.Label53.Visible = True
            Base.Label53.Enabled = True
            Base.Label53.Text = "Start"
            Data1.Label53.Text = exec
        ElseIf Base.Label54.Visible = False Then
            Base.Label54.Visible = True
            Base.Label54.Enabled = True
            Base.Label54.Text = "Start"
            Data1.Label54.Text = exec
        ElseIf Base.Label55.Visible = False Then
            Base.Label55.Visible = True
            Base.Label55.Enabled = True
            Base.Label55.Text = "Start"
            Data1.Label55.Text = exec
        ElseIf Base.Label56.Visible = False Then
            Base.Label56.Visible = True
            Base.Label56.Enabled = True
            Base.Label56.Text = "Start"
            Data1.Label56.Text = exec
        ElseIf Base.Label57.Visible = False Then
            Base.Label57.Visible = True
            Base.Label57.Enabled = True
            Base.Label57.Text = "Start"
            Data1.Label57.Text = exec
        ElseIf Base.Label58.Visible = False Then
            Base.Label58.Visible = True
            Base.Label58.Enabled = True
            Base.Label58.Text = "Start"
            Data1.Label58.Text = exec
        ElseIf Base.Label59.Visible = False Then
            Base.Label59.Visible = True
            Base.Label59.Enabled = True
            Base.Label59.Text = "Start"
            Data1.Label59.Text = exec
        ElseIf Base.Label60.Visible = False Then
            Base.Label60.Visible = True
            Base.Label60.Enabled = True
            Base.Label60.Text = "Start"
            Data1.Label60.Text = exec
        ElseIf Base.Label61.Visible = False Then
            Base.Label61.Visible = True
            Base.Label61.Enabled = True
            Base.Label61.Text = "Start"
            Data1.Label61.Text = exec
        ElseIf Base.Label62.Visible = False Then
            Base.Label62.Visible = True
            Base.Label62.Enabled = True
            Base.Label62.Text = "Start"
            Data1.Label62.Text = exec
        ElseIf Base.Label63.Visible = False Then
            Base.Label63.Visible = True
            Base.Label63.Enabled = True
            Base.Label63.Text = "Start"
            Data1.Label63.Text = exec
        ElseIf Base.Label64.Visible = False Then
            Base.Label64.Visible = True
            Base.Label64.Enabled = True
            Base.Label64.Text = "Start"
            Data1.Label64.Text = exec
        ElseIf Base.Label65.Visible = False Then
            Base.Label65.Visible = True
            Base.Label65.Enabled = True
            Base.Label65.Text = "Start"
            Data1.Label65.Text = exec
        ElseIf Base.Label66.Visible = False Then
            Base.Label66.Visible = True
            Base.Label66.Enabled = True
            Base.Label66.Text = "Start"
            Data1.Label66.Text = exec
        ElseIf Base.Label67.Visible = False Then
            Base.Label67.Visible = True
            Base.Label67.Enabled = True
            Base.Label67.Text = "Start"
            Data1.Label67.Text = exec
        ElseIf Base.Label68.Visible = False Then
            Base.Label68.Visible = True
            Base.Label68.Enabled = True
            Base.Label68.Text = "Start"
            Data1.Label68.Text = exec
        ElseIf Base.Label69.Visible = False Then
            Base.Label69.Visible = True
            Base.Label69.Enabled = True
            Base.Label69.Text = "Start"
            Data1.Label69.Text = exec
        ElseIf Base.Label70.Visible = False Then
            Base.Label70.Visible = True
            Base.Label70.Enabled = True
            Base.Label70.Text = "Start"
            Data1.Label70.Text = exec
        ElseIf Base.Label71.Visible = False Then
            Base.Label71.Visible = True
            Base.Label71.Enabled = True
            Base.Label71.Text = "Start"
            Data1.Label71.Text = exec
        ElseIf Base.Label72.Visible = False Then
            Base.Label72.Visible = True
            Base.Label72.Enabled = True
            Base.Label72.Text = "Start"
            Data1.Label72.Text = exec
        ElseIf Base.Label73.Visible = False Then
            Base.Label73.Visible = True
            Base.Label73.Enabled = True
            Base.Label73.Text = "Start"
            Data1.Label73.Text = exec
        ElseIf Base.Label74.Visible = False Then
            Base.Label74.Visible = True
            Base.Label74.Enabled = True
            Base.Label74.Text = "Start"
            Data1.Label74.Text = exec
        ElseIf Base.Label75.Visible = False Then
            Base.Label75.Visible = True
            Base.Label75.Enabled = True
            Base.Label75.Text = "Start"
            Data1.Label75.Text = exec
        ElseIf Base.Label76.Visible = False Then
            Base.Label76.Visible = True
            Base.Label76.Enabled = True
            Base.Label76.Text = "Start"
            Data1.Label76.Text = exec
        ElseIf Base.Label77.Visible = False Then
            Base.Label77.Visible = True
            Base.Label77.Enabled = True
            Base.Label77.Text = "Start"
            Data1.Label77.Text = exec
        ElseIf Base.Label78.Visible = False Then
            Base.Label78.Visible = True
            Base.Label78.Enabled = True
            Base.Label78.Text = "Start"
            Data1.Label78.Text = exec
        ElseIf Base.Label79.Visible = False Then
            Base.Label79.Visible = True
            Base.Label79.Enabled = True
            Base.Label79.Text = "Start"
            Data1.Label79.Text = exec
        ElseIf Base.Label80.Visible = False Then
            Base.Label80.Visible = True
            Base.Label80.Enabled = True
            Base.Label80.Text = "Start"
            Data1.Label80.Text = exec
        ElseIf Base.Label81.Visible = False Then
            Base.Label81.Visible = True
            Base.Label81.Enabled = True
            Base.Label81.Text = "Start"
            Data1.Label81.Text = exec
        ElseIf Base.Label82.Visible = False Then
            Base.Label82.Visible = True
            Base.Label82.Enabled = True
            Base.Label82.Text = "Start"
            Data1.Label82.Text = exec
        ElseIf Base.Label83.Visible = False Then
            Base.Label83.Visible = True
            Base.Label83.Enabled = True
            Base.Label83.Text = "Start"
            Data1.Label83.Text = exec
        ElseIf Base.Label84.Visible = False Then
            ' Label84 is the last slot searched. Adding a slot means adding another ElseIf here
            ' with the next label on both Base and Data1.
            Base.Label84.Visible = True
            Base.Label84.Enabled = True
            Base.Label84.Text = "Start"
            Data1.Label84.Text = exec
        Else
            ' Reached only when all 84 labels on Base are visible. Return skips both the append
            ' and the close, so the script text is unchanged, the dialog stays open, and
            ' Base.Enabled is not touched on this path.
            MessageBox.Show("La place limite à été atteint pour l'interface graphique. Vous pouvez toujours utilisez le code.", "VBScreator", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Return

        End If
        ' Done only after a slot was claimed, so every command appended by this dialog has a
        ' matching visible step on Base and a copy in Data1.
        Base.RichTextBox1.Text = currentText & exec

        ' Base is re-enabled before closing. Close then raises FormClosing, which sets the same
        ' flag again, so Base ends up enabled on every successful Apply.
        Base.Enabled = True
        Me.Close()

    End Sub
End Class
