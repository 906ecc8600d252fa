Imports System.IO

Public Class Settings
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        ' Show a Yes/No prompt about restarting. Nothing is applied until the user answers Yes.
        Dim dig As DialogResult = MessageBox.Show("Certain paramètres nécessite le redémarrage de VBScreator pour applique les modifications. Continuer?", "VBScreator", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
        ' On No this branch is empty. No file is written, and the Settings window stays open and
        ' modal-like because Base stays disabled.
        If dig = DialogResult.No Then
        ElseIf dig = DialogResult.Yes Then
            ' Theme runs first and writes theme.txt. No handler surrounds these steps, so if any
            ' write throws, the exception leaves this handler. Any files not yet written keep
            ' their old content, and the form does not close.
            Theme()
            If CheckBox4.Checked = True Then
                ' The relative path resolves against the process's current directory, not
                ' necessarily the executable's folder. WriteAllText replaces the whole file, so it
                ' always holds exactly "yes" or "no".
                File.WriteAllText("debug.txt", "yes")
            Else
                File.WriteAllText("debug.txt", "no")
            End If

            ' The minimise-instead-of-quit choice is stored the same way as the debug flag, in its
            ' own file.
            If CheckBox7.Checked = True Then
                File.WriteAllText("min.txt", "yes")
            Else
                File.WriteAllText("min.txt", "no")
            End If

            ' Base is re-enabled here and again in FormClosing. The closing handler runs on every
            ' close, so this line matters only for the order in which Base becomes usable.
            Base.Enabled = True
            ' Close raises FormClosing. That handler restores the state of Base's menu items.
            Me.Close()
        End If
    End Sub

    ''' <summary>
    ''' Applies the theme named in ComboBox1.Text to Base and records that name in theme.txt. The
    ''' combo box is editable, so Text may hold typed text that is not in the list. The first branch
    ''' whose string equals Text wins.
    ''' </summary>
    Sub Theme()
        If ComboBox1.Text = "Default" Then
            ' Default gives Panel1 a gray fill. Every picture theme uses Transparent instead, so
            ' the form's background image shows behind the panel.
            Base.BackgroundImage = My.Resources.DefaultBackground
            Base.Panel1.BackColor = Color.Gray
            File.WriteAllText("theme.txt", "Default")
        ElseIf ComboBox1.Text = "Aurora Borealis" Then
            Base.BackgroundImage = My.Resources.Aurora_Borealis
            Base.Panel1.BackColor = Color.Transparent
            File.WriteAllText("theme.txt", "Aurora Borealis")
        ElseIf ComboBox1.Text = "Autumn" Then
            Base.BackgroundImage = My.Resources.Autumn
            Base.Panel1.BackColor = Color.Transparent
            File.WriteAllText("theme.txt", "Autumn")
        ElseIf ComboBox1.Text = "Blass" Then
            Base.BackgroundImage = My.Resources.Blass
            Base.Panel1.BackColor = Color.Transparent
            File.WriteAllText("theme.txt", "Blass")
        ElseIf ComboBox1.Text = "Bliss" Then
            Base.BackgroundImage = My.Resources.Bliss
            Base.Panel1.BackColor = Color.Transparent
            File.WriteAllText("theme.txt", "Bliss")
        ElseIf ComboBox1.Text = "Crystal" Then
            Base.BackgroundImage = My.Resources.Crystal
            Base.Panel1.BackColor = Color.Transparent
            File.WriteAllText("theme.txt", "Crystal")
        ElseIf ComboBox1.Text = "Montmorency" Then
            Base.BackgroundImage = My.Resources.Montmorency
            Base.Panel1.BackColor = Color.Transparent
            File.WriteAllText("theme.txt", "Montmorency")
        ElseIf ComboBox1.Text = "Night" Then
            Base.BackgroundImage = My.Resources.Night
            Base.Panel1.BackColor = Color.Transparent
            File.WriteAllText("theme.txt", "Night")
        ElseIf ComboBox1.Text = "Roger Lake" Then
            Base.BackgroundImage = My.Resources.Roger_Lake
            Base.Panel1.BackColor = Color.Transparent
            File.WriteAllText("theme.txt", "Roger Lake")
        ElseIf ComboBox1.Text = "Space" Then
            Base.BackgroundImage = My.Resources.Space
            Base.Panel1.BackColor = Color.Transparent
            File.WriteAllText("theme.txt", "Space")
        ElseIf ComboBox1.Text = "Rock" Then
            ' The display name and the resource name differ here. Choosing "Rock" loads the
            ' _1200px_PierresJaumatres4 resource but stores "Rock" in theme.txt.
            Base.BackgroundImage = My.Resources._1200px_PierresJaumatres4
            Base.Panel1.BackColor = Color.Transparent
            File.WriteAllText("theme.txt", "Rock")
        ElseIf ComboBox1.Text = "Spring" Then
            Base.BackgroundImage = My.Resources.Spring
            Base.Panel1.BackColor = Color.Transparent
            File.WriteAllText("theme.txt", "Spring")
        ElseIf ComboBox1.Text = "Summer" Then
            Base.BackgroundImage = My.Resources.Summer
            Base.Panel1.BackColor = Color.Transparent
            File.WriteAllText("theme.txt", "Summer")
        ElseIf ComboBox1.Text = "Tulip" Then
            Base.BackgroundImage = My.Resources.Tulip
            Base.Panel1.BackColor = Color.Transparent
            File.WriteAllText("theme.txt", "Tulip")
        ElseIf ComboBox1.Text = "Winter" Then
            Base.BackgroundImage = My.Resources.Winter
            Base.Panel1.BackColor = Color.Transparent
            File.WriteAllText("theme.txt", "Winter")
        Else
            Base.BackgroundImage = My.Resources.DefaultBackground
            Base.Panel1.BackColor = Color.Gray
            File.WriteAllText("theme.txt", "Default")
        End If
    End Sub

    Private Sub Settings_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub

    ''' <summary>
    ''' Runs for every way the window closes: the OK path and the title-bar close button. It
    ''' re-enables Base and sets its menu items to a fixed pattern. Items 4 and 5 end up disabled
    ''' and all others enabled, whatever their earlier state.
    ''' </summary>
    Private Sub Settings_FormClosing(sender As Object, e As FormClosingEventArgs) Handles MyBase.FormClosing
        Base.Enabled = True
        Base.ToolStripMenuItem1.Enabled = True
        Base.ToolStripMenuItem2.Enabled = True
        Base.ToolStripMenuItem3.Enabled = True
        Base.ToolStripMenuItem4.Enabled = False
        Base.ToolStripMenuItem5.Enabled = False
        Base.ToolStripMenuItem6.Enabled = True
        Base.ToolStripMenuItem7.Enabled = True
        Base.ToolStripMenuItem8.Enabled = True
        Base.ToolStripMenuItem9.Enabled = True
        Base.ToolStripMenuItem10.Enabled = True
        Base.ToolStripMenuItem11.Enabled = True
        Base.ToolStripMenuItem12.Enabled = True
    End Sub

    ''' <summary>
    ''' Copies the picture file of the selected theme from the Background folder to the user's
    ''' desktop, keeping the same file name.
    ''' </summary>
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Try
            ' Default has no picture file under Background, so it is rejected before any copy is
            ' tried.
            If ComboBox1.Text = "Default" Then
                MessageBox.Show("Impossible de sauvegarder le fond Default.")
                Exit Sub
            End If

            If ComboBox1.Text = "Aurora Borealis" Then
                ' For example, "Winter" gives a source of Background\Winter.jpg, relative to the
                ' current directory, and a destination of the desktop path followed by
                ' \Winter.jpg.
                ' A missing source file, a missing Background folder or a write failure on the
                ' desktop all throw. They land in the Catch below, and the success message is
                ' skipped.
                FileCopy("Background\Aurora Borealis.jpg", My.Computer.FileSystem.SpecialDirectories.Desktop & "\Aurora Borealis.jpg")
                MessageBox.Show("Sauvegarde effectuée avec succès.")
            ElseIf ComboBox1.Text = "Autumn" Then
                FileCopy("Background\Autumn.jpg", My.Computer.FileSystem.SpecialDirectories.Desktop & "\Autumn.jpg")
                MessageBox.Show("Sauvegarde effectuée avec succès.")
            ElseIf ComboBox1.Text = "Blass" Then
                FileCopy("Background\Blass.jpg", My.Computer.FileSystem.SpecialDirectories.Desktop & "\Blass.jpg")
                MessageBox.Show("Sauvegarde effectuée avec succès.")
            ElseIf ComboBox1.Text = "Bliss" Then
                FileCopy("Background\Bliss.jpg", My.Computer.FileSystem.SpecialDirectories.Desktop & "\Bliss.jpg")
                MessageBox.Show("Sauvegarde effectuée avec succès.")
            ElseIf ComboBox1.Text = "Crystal" Then
                FileCopy("Background\Crystal.jpg", My.Computer.FileSystem.SpecialDirectories.Desktop & "\Crystal.jpg")
                MessageBox.Show("Sauvegarde effectuée avec succès.")
            ElseIf ComboBox1.Text = "Montmorency" Then
                FileCopy("Background\Montmorency.jpg", My.Computer.FileSystem.SpecialDirectories.Desktop & "\Montmorency.jpg")
                MessageBox.Show("Sauvegarde effectuée avec succès.")
            ElseIf ComboBox1.Text = "Night" Then
                FileCopy("Background\Night.jpg", My.Computer.FileSystem.SpecialDirectories.Desktop & "\Night.jpg")
                MessageBox.Show("Sauvegarde effectuée avec succès.")
            ElseIf ComboBox1.Text = "Roger Lake" Then
                FileCopy("Background\Roger Lake.jpg", My.Computer.FileSystem.SpecialDirectories.Desktop & "\Roger Lake.jpg")
                MessageBox.Show("Sauvegarde effectuée avec succès.")
            ElseIf ComboBox1.Text = "Space" Then
                FileCopy("Background\Space.jpg", My.Computer.FileSystem.SpecialDirectories.Desktop & "\Space.jpg")
                MessageBox.Show("Sauvegarde effectuée avec succès.")
            ElseIf ComboBox1.Text = "Rock" Then
                ' The file name follows the display name "Rock", not the resource name that Theme
                ' uses for this theme.
                FileCopy("Background\Rock.jpg", My.Computer.FileSystem.SpecialDirectories.Desktop & "\Rock.jpg")
                MessageBox.Show("Sauvegarde effectuée avec succès.")
            ElseIf ComboBox1.Text = "Spring" Then
                FileCopy("Background\Spring.jpg", My.Computer.FileSystem.SpecialDirectories.Desktop & "\Spring.jpg")
                MessageBox.Show("Sauvegarde effectuée avec succès.")
            ElseIf ComboBox1.Text = "Summer" Then
                FileCopy("Background\Summer.jpg", My.Computer.FileSystem.SpecialDirectories.Desktop & "\Summer.jpg")
                MessageBox.Show("Sauvegarde effectuée avec succès.")
            ElseIf ComboBox1.Text = "Tulip" Then
                FileCopy("Background\Tulip.jpg", My.Computer.FileSystem.SpecialDirectories.Desktop & "\Tulip.jpg")
                MessageBox.Show("Sauvegarde effectuée avec succès.")
            ElseIf ComboBox1.Text = "Winter" Then
                FileCopy("Background\Winter.jpg", My.Computer.FileSystem.SpecialDirectories.Desktop & "\Winter.jpg")
                MessageBox.Show("Sauvegarde effectuée avec succès.")
            Else
                ' Unmatched typed text reaches here and gets the same message as Default, although
                ' no copy was tried.
                MessageBox.Show("Impossible de sauvegarder le fond Default.")
            End If
        Catch ex As Exception
            ' ex.ToString includes the exception type, message and stack trace, so the user sees
            ' the full detail in the box.
            MessageBox.Show("Impossible de sauvegarder le fond. Erreur: " & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Opens the selected theme's picture file in whatever program the shell associates with .jpg
    ''' files. It uses the same relative Background paths as the copy handler.
    ''' </summary>
    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        Try
            ' Default is refused first, as in Button2_Click, because it has no file under
            ' Background.
            If ComboBox1.Text = "Default" Then
                MessageBox.Show("Impossible d'ouvrir le fond Default.")
                Exit Sub
            End If

            If ComboBox1.Text = "Aurora Borealis" Then
                ' With the .NET Framework default of UseShellExecute = True, Process.Start given a
                ' document path launches the associated viewer rather than running the file. A
                ' missing file or a missing association throws into the Catch.
                System.Diagnostics.Process.Start("Background\Aurora Borealis.jpg")
            ElseIf ComboBox1.Text = "Autumn" Then
                System.Diagnostics.Process.Start("Background\Autumn.jpg")
            ElseIf ComboBox1.Text = "Blass" Then
                System.Diagnostics.Process.Start("Background\Blass.jpg")
            ElseIf ComboBox1.Text = "Bliss" Then
                System.Diagnostics.Process.Start("Background\Bliss.jpg")
            ElseIf ComboBox1.Text = "Crystal" Then
                System.Diagnostics.Process.Start("Background\Crystal.jpg")
            ElseIf ComboBox1.Text = "Montmorency" Then
                System.Diagnostics.Process.Start("Background\Montmorency.jpg")
            ElseIf ComboBox1.Text = "Night" Then
                System.Diagnostics.Process.Start("Background\Night.jpg")
            ElseIf ComboBox1.Text = "Roger Lake" Then
                System.Diagnostics.Process.Start("Background\Roger Lake.jpg")
            ElseIf ComboBox1.Text = "Space" Then
                System.Diagnostics.Process.Start("Background\Space.jpg")
            ElseIf ComboBox1.Text = "Rock" Then
                System.Diagnostics.Process.Start("Background\Rock.jpg")
            ElseIf ComboBox1.Text = "Spring" Then
                System.Diagnostics.Process.Start("Background\Spring.jpg")
            ElseIf ComboBox1.Text = "Summer" Then
                System.Diagnostics.Process.Start("Background\Summer.jpg")
            ElseIf ComboBox1.Text = "Tulip" Then
                System.Diagnostics.Process.Start("Background\Tulip.jpg")
            ElseIf ComboBox1.Text = "Winter" Then
                System.Diagnostics.Process.Start("Background\Winter.jpg")
            Else
                ' Reached by typed text that matches no theme name. The message names Default even
                ' though the text was something else.
                MessageBox.Show("Impossible d'ouvrir le fond Default.")
            End If
        Catch ex As Exception
            ' Any failure from Process.Start is reported here with its full exception text. The
            ' Settings window stays open.
            MessageBox.Show("Impossible d'ouvrir le fond. Erreur: " & ex.ToString)
        End Try
    End Sub

    Private Sub CheckBox5_CheckedChanged(sender As Object, e As EventArgs)

    End Sub

End Class
