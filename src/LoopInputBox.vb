''' <summary>
''' Dialog that collects a title, a question and a pre-filled answer, then either previews them as a
''' live prompt or writes them into the loop block on DoLoop. DataLoop holds the generated code for
''' each visual entry.
''' </summary>
Public Class LoopInputBox

    ''' <summary>
    ''' Preview only: shows a real prompt built from the current fields so the user can check the
    ''' wording. The answer typed into it is returned by InputBox but discarded, and nothing is
    ''' written to DoLoop or DataLoop.
    ''' </summary>
    Private Sub Button3_Click(sender As System.Object, e As System.EventArgs) Handles Button3.Click
        Dim titre As String = TextBox1.Text
        Dim msg As String = RichTextBox1.Text
        ' Values are read in title, question, default order, but InputBox takes the prompt first
        ' and the title second, so msg and titre swap places in the call below.
        Dim contenu As String = TextBox2.Text
        'Insère les valeurs dans la boîte de dialogue.
        InputBox(msg, titre, contenu)
    End Sub

    ''' <summary>
    ''' Cancel: hands control back to Choise by re-enabling it, then closes without touching the
    ''' loop block.
    ''' </summary>
    Private Sub Button2_Click(sender As System.Object, e As System.EventArgs) Handles Button2.Click
        Choise.Enabled = True
        Close()
    End Sub

    Private Sub LoopInputBox_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub

    ''' <summary>
    ''' Runs on every close path, including the title-bar close box and the Close calls in both
    ''' button handlers, so Choise is re-enabled whenever this dialog goes away, not only on Cancel.
    ''' </summary>
    Private Sub LoopInputBox_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        Choise.Enabled = True
    End Sub

    ''' <summary>
    ''' Apply: turns the three fields into one line of script, stores it in the first free step
    ''' slot, appends it to the loop's code view, and returns to DoLoop.
    ''' </summary>
    Private Sub Button1_Click(sender As System.Object, e As System.EventArgs) Handles Button1.Click
        ' Snapshot of the loop's existing code, taken before any slot changes; the new line is
        ' appended to it only after a free slot is found.
        Dim actuel As String = DoLoop.RichTextBox1.Text
        'Récupère valeurs
        Dim titre As String = ScriptString.Escape(TextBox1.Text)
        Dim msg As String = ScriptString.Escape(RichTextBox1.Text)
        ' The script line is wrapped in line breaks and each value in double quotes, its quotes
        ' doubled and its line breaks joined as vbCrLf, in prompt, title, default order. For
        ' example, title Nom, question Votre nom ? and default Bob give InputBox "Votre nom ?",
        ' "Nom", "Bob" between two line breaks.
        Dim contenu As String = ScriptString.Escape(TextBox2.Text)
        'Ajoute du texte
        Dim cinputbox As String = vbNewLine & "InputBox """ & msg & """, """ & titre & """, """ & contenu & """" & vbNewLine
        'Ajoute du texte dans le RTB. Cette fonction recup. graphiquement la zone d'instruction
        If DoLoop.Label1.Visible = False Then
            ' Slots are tried in order 1 to 30, and a hidden label counts as free. The first one
            ' found is made visible, enabled and captioned "InputBox". The DataLoop label with the
            ' same number receives the script line, so the visual step and its code stay paired by
            ' index. For example, with Label1 to Label3 already visible, the entry lands in
            ' DoLoop.Label4 and DataLoop.Label4.
            DoLoop.Label1.Visible = True
            DoLoop.Label1.Enabled = True
            DoLoop.Label1.Text = "InputBox"
            ' DataLoop.Label1 keeps exactly the text that is appended to the code view, line
            ' breaks included.
            DataLoop.Label1.Text = cinputbox
        ElseIf DoLoop.Label2.Visible = False Then
            ' Each branch repeats the same four steps on the next numbered pair, so a slot needs
            ' both a DoLoop label and a DataLoop label with a matching number.
            DoLoop.Label2.Visible = True
            DoLoop.Label2.Enabled = True
            DoLoop.Label2.Text = "InputBox"
            DataLoop.Label2.Text = cinputbox
        ElseIf DoLoop.Label3.Visible = False Then
            DoLoop.Label3.Visible = True
            DoLoop.Label3.Enabled = True
            DoLoop.Label3.Text = "InputBox"
            DataLoop.Label3.Text = cinputbox
        ElseIf DoLoop.Label4.Visible = False Then
            DoLoop.Label4.Visible = True
            DoLoop.Label4.Enabled = True
            DoLoop.Label4.Text = "InputBox"
            DataLoop.Label4.Text = cinputbox
        ElseIf DoLoop.Label5.Visible = False Then
            DoLoop.Label5.Visible = True
            DoLoop.Label5.Enabled = True
            DoLoop.Label5.Text = "InputBox"
            DataLoop.Label5.Text = cinputbox
        ElseIf DoLoop.Label6.Visible = False Then
            DoLoop.Label6.Visible = True
            DoLoop.Label6.Enabled = True
            DoLoop.Label6.Text = "InputBox"
            DataLoop.Label6.Text = cinputbox
        ElseIf DoLoop.Label7.Visible = False Then
            DoLoop.Label7.Visible = True
            DoLoop.Label7.Enabled = True
            DoLoop.Label7.Text = "InputBox"
            DataLoop.Label7.Text = cinputbox
        ElseIf DoLoop.Label8.Visible = False Then
            DoLoop.Label8.Visible = True
            DoLoop.Label8.Enabled = True
            DoLoop.Label8.Text = "InputBox"
            DataLoop.Label8.Text = cinputbox
        ElseIf DoLoop.Label9.Visible = False Then
            DoLoop.Label9.Visible = True
            DoLoop.Label9.Enabled = True
            DoLoop.Label9.Text = "InputBox"
            DataLoop.Label9.Text = cinputbox
        ElseIf DoLoop.Label10.Visible = False Then
            DoLoop.Label10.Visible = True
            DoLoop.Label10.Enabled = True
            DoLoop.Label10.Text = "InputBox"
            DataLoop.Label10.Text = cinputbox
        ElseIf DoLoop.Label11.Visible = False Then
            DoLoop.Label11.Visible = True
            DoLoop.Label11.Enabled = True
            DoLoop.Label11.Text = "InputBox"
            DataLoop.Label11.Text = cinputbox
        ElseIf DoLoop.Label12.Visible = False Then
            DoLoop.Label12.Visible = True
            DoLoop.Label12.Enabled = True
            DoLoop.Label12.Text = "InputBox"
            DataLoop.Label12.Text = cinputbox
        ElseIf DoLoop.Label13.Visible = False Then
            DoLoop.Label13.Visible = True
            DoLoop.Label13.Enabled = True
            DoLoop.Label13.Text = "InputBox"
            DataLoop.Label13.Text = cinputbox
        ElseIf DoLoop.Label14.Visible = False Then
            DoLoop.Label14.Visible = True
            DoLoop.Label14.Enabled = True
            DoLoop.Label14.Text = "InputBox"
            DataLoop.Label14.Text = cinputbox
        ElseIf DoLoop.Label15.Visible = False Then
            DoLoop.Label15.Visible = True
            DoLoop.Label15.Enabled = True
            DoLoop.Label15.Text = "InputBox"
            DataLoop.Label15.Text = cinputbox
        ElseIf DoLoop.Label16.Visible = False Then
            DoLoop.Label16.Visible = True
            DoLoop.Label16.Enabled = True
            DoLoop.Label16.Text = "InputBox"
            DataLoop.Label16.Text = cinputbox
        ElseIf DoLoop.Label17.Visible = False Then
            DoLoop.Label17.Visible = True
            DoLoop.Label17.Enabled = True
            DoLoop.Label17.Text = "InputBox"
            DataLoop.Label17.Text = cinputbox
        ElseIf DoLoop.Label18.Visible = False Then
            DoLoop.Label18.Visible = True
            DoLoop.Label18.Enabled = True
            DoLoop.Label18.Text = "InputBox"
            DataLoop.Label18.Text = cinputbox
        ElseIf DoLoop.Label19.Visible = False Then
            DoLoop.Label19.Visible = True
            DoLoop.Label19.Enabled = True
            DoLoop.Label19.Text = "InputBox"
            DataLoop.Label19.Text = cinputbox
        ElseIf DoLoop.Label20.Visible = False Then
            DoLoop.Label20.Visible = True
            DoLoop.Label20.Enabled = True
            DoLoop.Label20.Text = "InputBox"
            DataLoop.Label20.Text = cinputbox
        ElseIf DoLoop.Label21.Visible = False Then
            DoLoop.Label21.Visible = True
            DoLoop.Label21.Enabled = True
            DoLoop.Label21.Text = "InputBox"
            DataLoop.Label21.Text = cinputbox
        ElseIf DoLoop.Label22.Visible = False Then
            DoLoop.Label22.Visible = True
            DoLoop.Label22.Enabled = True
            DoLoop.Label22.Text = "InputBox"
            DataLoop.Label22.Text = cinputbox
        ElseIf DoLoop.Label23.Visible = False Then
            DoLoop.Label23.Visible = True
            DoLoop.Label23.Enabled = True
            DoLoop.Label23.Text = "InputBox"
            DataLoop.Label23.Text = cinputbox
        ElseIf DoLoop.Label24.Visible = False Then
            DoLoop.Label24.Visible = True
            DoLoop.Label24.Enabled = True
            DoLoop.Label24.Text = "InputBox"
            DataLoop.Label24.Text = cinputbox
        ElseIf DoLoop.Label25.Visible = False Then
            DoLoop.Label25.Visible = True
            DoLoop.Label25.Enabled = True
            DoLoop.Label25.Text = "InputBox"
            DataLoop.Label25.Text = cinputbox
        ElseIf DoLoop.Label26.Visible = False Then
            DoLoop.Label26.Visible = True
            DoLoop.Label26.Enabled = True
            DoLoop.Label26.Text = "InputBox"
            DataLoop.Label26.Text = cinputbox
        ElseIf DoLoop.Label27.Visible = False Then
            DoLoop.Label27.Visible = True
            DoLoop.Label27.Enabled = True
            DoLoop.Label27.Text = "InputBox"
            DataLoop.Label27.Text = cinputbox
        ElseIf DoLoop.Label28.Visible = False Then
            DoLoop.Label28.Visible = True
            DoLoop.Label28.Enabled = True
            DoLoop.Label28.Text = "InputBox"
            DataLoop.Label28.Text = cinputbox
        ElseIf DoLoop.Label29.Visible = False Then
            DoLoop.Label29.Visible = True
            DoLoop.Label29.Enabled = True
            DoLoop.Label29.Text = "InputBox"
            DataLoop.Label29.Text = cinputbox
        ElseIf DoLoop.Label30.Visible = False Then
            DoLoop.Label30.Visible = True
            DoLoop.Label30.Enabled = True
            DoLoop.Label30.Text = "InputBox"
            ' Label30 is the last slot; once all thirty DoLoop labels are visible, no further
            ' entry can be placed.
            DataLoop.Label30.Text = cinputbox
        Else
            ' With every slot taken, the warning is shown and Exit Sub leaves before the code view
            ' is updated. No label or code changes, and both this dialog and Choise stay open.
            MessageBox.Show("La place limite à été atteint pour l'interface graphique. Vous pouvez toujours utilisez le code.", "VBScreator", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End If
        ' Reached only after a slot was filled; replaces the code view with the snapshot plus the
        ' new line, so each apply adds exactly one InputBox statement at the end.
        DoLoop.RichTextBox1.Text = actuel & cinputbox
        ' Returns control to the loop editor; Choise is closed before this dialog, and closing
        ' this one still fires the FormClosing handler above.
        DoLoop.Enabled = True
        Choise.Close()
        Me.Close()
    End Sub
End Class
