Imports System.IO

''' <summary>
''' The main window. The script is RichTextBox1; Label1 to Label84 in Panel1 list its steps, and
''' the Data1 label with the same number holds each step's code. The dialogs write both; this
''' code opens them, removes a step on a click, keeps the project's .vbs file equal to the editor
''' (Gen) and decides what closing the window does.
''' </summary>
Public Class Base

    Private Sub Base_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Settings' "Debug" choice: the forms that only hold values open beside the main window.
        If File.Exists("debug.txt") AndAlso My.Computer.FileSystem.ReadAllText("debug.txt") = "yes" Then
            data2.Show()
            Data1.Show()
            DataLoop.Show()
        End If
    End Sub

    'Nouveau projet... : NewProj disables Base itself when it loads.
    Private Sub ToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem1.Click
        NewProj.Show()
    End Sub

    'Paramètres...
    Private Sub ToolStripMenuItem2_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem2.Click
        Me.Enabled = False
        Settings.Show()
    End Sub

    'Quitter
    Private Sub ToolStripMenuItem3_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem3.Click
        Application.Exit()
    End Sub

    'Each step dialog re-enables Base on every way it closes.
    Private Sub ToolStripMenuItem4_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem4.Click, ToolStripButton1.Click
        Me.Enabled = False
        MessageBoxText.Show()
    End Sub

    Private Sub ToolStripMenuItem5_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem5.Click, ToolStripButton3.Click
        Me.Enabled = False
        InputBoxText.Show()
    End Sub

    Private Sub ToolStripMenuItem6_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem6.Click, ToolStripButton4.Click
        Me.Enabled = False
        KeyboardKeys.Show()
    End Sub

    Private Sub ToolStripMenuItem7_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem7.Click, ToolStripButton5.Click
        Me.Enabled = False
        Shutdown.Show()
    End Sub

    Private Sub ToolStripMenuItem8_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem8.Click, ToolStripButton6.Click
        Me.Enabled = False
        StartProcess.Show()
    End Sub

    Private Sub ToolStripMenuItem9_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem9.Click, ToolStripButton9.Click
        Me.Enabled = False
        VoiceTalk.Show()
    End Sub

    Private Sub ToolStripMenuItem10_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem10.Click
        Me.Enabled = False
        EjectDVD.Show()
    End Sub

    Private Sub ToolStripMenuItem11_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem11.Click
        Me.Enabled = False
        CommentText.Show()
    End Sub

    'DoLoop gives Base back on every way it closes.
    Private Sub ToolStripMenuItem12_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem12.Click, ToolStripButton10.Click
        Me.Enabled = False
        DoLoop.Show()
    End Sub

    Private Sub Step_Click(sender As Object, e As EventArgs) Handles Label1.Click, Label2.Click, Label3.Click, Label4.Click, Label5.Click, Label6.Click, Label7.Click, Label8.Click, Label9.Click, Label10.Click, Label11.Click, Label12.Click,
            Label13.Click, Label14.Click, Label15.Click, Label16.Click, Label17.Click, Label18.Click, Label19.Click, Label20.Click, Label21.Click, Label22.Click, Label23.Click, Label24.Click,
            Label25.Click, Label26.Click, Label27.Click, Label28.Click, Label29.Click, Label30.Click, Label31.Click, Label32.Click, Label33.Click, Label34.Click, Label35.Click, Label36.Click,
            Label37.Click, Label38.Click, Label39.Click, Label40.Click, Label41.Click, Label42.Click, Label43.Click, Label44.Click, Label45.Click, Label46.Click, Label47.Click, Label48.Click,
            Label49.Click, Label50.Click, Label51.Click, Label52.Click, Label53.Click, Label54.Click, Label55.Click, Label56.Click, Label57.Click, Label58.Click, Label59.Click, Label60.Click,
            Label61.Click, Label62.Click, Label63.Click, Label64.Click, Label65.Click, Label66.Click, Label67.Click, Label68.Click, Label69.Click, Label70.Click, Label71.Click, Label72.Click,
            Label73.Click, Label74.Click, Label75.Click, Label76.Click, Label77.Click, Label78.Click, Label79.Click, Label80.Click, Label81.Click, Label82.Click, Label83.Click, Label84.Click
        RemoveStep(CType(sender, Label), CType(Data1.Controls(CType(sender, Label).Name), Label), RichTextBox1)
    End Sub

    ''' <summary>
    ''' A click on a step takes the first occurrence of its code out of the script and frees its
    ''' slot, so the next dialog that looks for a hidden label takes it again. DoLoop's steps use
    ''' it too.
    ''' </summary>
    Friend Shared Sub RemoveStep(stepLabel As Label, code As Label, script As RichTextBox)
        Dim at As Integer = script.Text.IndexOf(code.Text)
        If at >= 0 Then
            script.Text = script.Text.Remove(at, code.Text.Length)
        End If
        stepLabel.Visible = False
        stepLabel.Enabled = False
        stepLabel.Text = "Text"
        code.Text = "Non inscrit"
    End Sub

    'The project's file, data2.Label2\data2.Label3, follows the editor. A failed write is tried
    'again on the next tick.
    Private Sub Gen_Tick(sender As Object, e As EventArgs) Handles Gen.Tick
        Try
            If RichTextBox1.Text <> data2.Save.Text Then
                File.WriteAllText(data2.Label2.Text & "\" & data2.Label3.Text, RichTextBox1.Text)
                data2.Save.Text = RichTextBox1.Text
            End If
        Catch
        End Try
    End Sub

    'Clears NewProj's status message.
    Private Sub Timer2_Tick(sender As Object, e As EventArgs) Handles Timer2.Tick
        Status.Text = ""
        Timer2.Stop()
    End Sub

    ''' <summary>
    ''' Banniere, hidden, is the main form, so the program ends when this window closes. With
    ''' min.txt "yes" a user's close only hides it; NotifyIcon1 brings it back. Otherwise the
    ''' icon is hidden here, while the display is still there (Quitter closes through this too).
    ''' </summary>
    Private Sub Base_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        If e.CloseReason = CloseReason.UserClosing AndAlso File.Exists("min.txt") AndAlso My.Computer.FileSystem.ReadAllText("min.txt") = "yes" Then
            e.Cancel = True
            Me.Hide()
        Else
            NotifyIcon1.Visible = False
        End If
    End Sub

    Private Sub Base_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        Application.Exit()
    End Sub

    Private Sub NotifyIcon1_MouseDoubleClick(sender As Object, e As MouseEventArgs) Handles NotifyIcon1.MouseDoubleClick
        Me.Show()
    End Sub
End Class
