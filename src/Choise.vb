''' <summary>
''' Each button opens one setup window with Show, which does not block, so this window stays usable
''' while a setup window is open.
''' </summary>
Public Class Choise

    Private Sub Choise_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub

    ''' <summary>
    ''' Runs on every close, including the title-bar button, so DoLoop is enabled again however this
    ''' window is dismissed.
    ''' </summary>
    Private Sub Choise_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        DoLoop.Enabled = True
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        ' This window is left enabled rather than disabled, so the user can open several setup
        ' windows side by side.
        Me.Enabled = True
        LoopMessageBox.Show()

    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Me.Enabled = True
        LoopInputBox.Show()

    End Sub

    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        Me.Enabled = True
        LoopStart.Show()

    End Sub

    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        Me.Enabled = True
        LoopKeys.Show()

    End Sub

    Private Sub Button8_Click(sender As Object, e As EventArgs) Handles Button8.Click
        ' The checks run in order and the first one found in OSFullName shows its error and exits,
        ' so LoopDVD opens only when none of "2000", "2003" or "XP" appears. Contains compares
        ' case-sensitively, so only that exact casing matches.
        If My.Computer.Info.OSFullName.Contains("2000") Then
            MessageBox.Show("Windows 2000 n'est pas compatible avec Eject DVD.", "VBScreator", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If

        If My.Computer.Info.OSFullName.Contains("2003") Then
            MessageBox.Show("Windows Server 2003 n'est pas compatible avec Eject DVD.", "VBScreator", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub

        End If

        If My.Computer.Info.OSFullName.Contains("XP") Then
            MessageBox.Show("Windows XP n'est pas compatible avec Eject DVD.", "VBScreator", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub

        End If

        Me.Enabled = True
        LoopDVD.Show()

    End Sub

    Private Sub Button7_Click(sender As Object, e As EventArgs) Handles Button7.Click
        Me.Enabled = True
        LoopMusic.Show()

    End Sub

    Private Sub Button6_Click(sender As Object, e As EventArgs) Handles Button6.Click
        ' Only "2000" and "2003" are refused here, so a name containing "XP" still reaches
        ' LoopVoice, unlike in the eject handler.
        If My.Computer.Info.OSFullName.Contains("2000") Then
            MessageBox.Show("Windows 2000 n'est pas compatible avec Talk.", "VBScreator", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub

        End If

        If My.Computer.Info.OSFullName.Contains("2003") Then
            MessageBox.Show("Windows Server 2003 n'est pas compatible avec Talk.", "VBScreator", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub

        End If

        Me.Enabled = True
        LoopVoice.Show()

    End Sub

    Private Sub Button5_Click(sender As Object, e As EventArgs) Handles Button5.Click
        Me.Enabled = True
        LoopComment.Show()

    End Sub
End Class
