''' <summary>
''' Builds a Do...Loop block: RichTextBox1 holds its code, starting as "Do"; Label1 to Label30 list
''' its steps, each step's code kept in DataLoop's label of the same number. Choise and the Loop
''' dialogs add the steps; Appliquer files the whole block on Base as one "Loop" step.
''' </summary>
Public Class DoLoop

    'Ajouter... : Choise gives DoLoop back when it closes.
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Me.Enabled = False
        Choise.Show()
    End Sub

    'Appliquer : the block goes into Base's first free slot, as the Base dialogs file their steps.
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Dim block As String = vbNewLine & RichTextBox1.Text & vbNewLine & "Loop" & vbNewLine
        For n = 1 To 84
            Dim slot As Control = Base.Panel1.Controls("Label" & n)
            If Not slot.Visible Then
                slot.Visible = True
                slot.Enabled = True
                slot.Text = "Loop"
                Data1.Controls("Label" & n).Text = block
                Base.RichTextBox1.Text = Base.RichTextBox1.Text & block
                Base.Enabled = True
                Me.Close()
                Return
            End If
        Next
        MessageBox.Show("La place limite à été atteint pour l'interface graphique. Vous pouvez toujours utilisez le code.", "VBScreator", MessageBoxButtons.OK, MessageBoxIcon.Warning)
    End Sub

    'Annuler
    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        Me.Close()
    End Sub

    Private Sub DoLoop_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        Base.Enabled = True
    End Sub

    Private Sub Step_Click(sender As Object, e As EventArgs) Handles Label1.Click, Label2.Click, Label3.Click, Label4.Click, Label5.Click, Label6.Click, Label7.Click, Label8.Click, Label9.Click, Label10.Click, Label11.Click, Label12.Click,
            Label13.Click, Label14.Click, Label15.Click, Label16.Click, Label17.Click, Label18.Click, Label19.Click, Label20.Click, Label21.Click, Label22.Click, Label23.Click, Label24.Click,
            Label25.Click, Label26.Click, Label27.Click, Label28.Click, Label29.Click, Label30.Click
        Base.RemoveStep(CType(sender, Label), CType(DataLoop.Controls(CType(sender, Label).Name), Label), RichTextBox1)
    End Sub
End Class
