Imports System.IO

''' <summary>
''' Splash form that runs startup as a chain of timers. Each TimerN_Tick shows a progress step, does
''' one piece of setup, then starts the next timer and stops its own. The Catch blocks start the
''' next timer too, so a failing step never halts the chain. Timer7 ends it by showing Base and
''' hiding this form.
''' </summary>
Public Class Banniere
    ''' <summary>
    ''' Returns True only when a request to URL gets a response. Any exception, such as a malformed
    ''' address, name lookup failure, timeout or an HTTP error status, is turned into False.
    ''' </summary>
    Function CheckAdress(ByVal URL As String) As Boolean
        Try
            Dim req As Net.WebRequest = Net.WebRequest.Create(URL)
            Dim resp As Net.WebResponse = req.GetResponse()
            ' Closing the response releases the connection it holds. Repeated checks would
            ' otherwise keep connections open.
            resp.Close()
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Writes default setting files when they are absent, then may start an update. The empty outer
    ''' Catch swallows every failure, so the form still loads.
    ''' </summary>
    Private Sub Banniere_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try


            ' These are relative paths, so they resolve against the process's current directory.
            ' Disposing the stream from Create closes the handle before WriteAllText reopens the
            ' file. An existing file is never overwritten.
            If Not System.IO.File.Exists("lang.txt") Then
                System.IO.File.Create("lang.txt").Dispose()
                System.IO.File.WriteAllText("lang.txt", "French (Français)")
            End If

            If Not System.IO.File.Exists("debug.txt") Then
                System.IO.File.Create("debug.txt").Dispose()
                System.IO.File.WriteAllText("debug.txt", "no")
            End If

            If Not System.IO.File.Exists("temp.txt") Then
                System.IO.File.Create("temp.txt").Dispose()
                System.IO.File.WriteAllText("temp.txt", "no")
            End If
            ' AndAlso skips the second request when the first fails. If the first address answers
            ' and the second does not, the update runs. If both answer, nothing happens. If the
            ' first does not answer, nothing is downloaded and the second request is never sent.
            If CheckAdress("https://www.google.com/") AndAlso Not CheckAdress("https://version-check.example/") Then
                ' Disabling the form blocks input while the download runs. It is re-enabled only
                ' in the Catch below, because success launches the downloaded program.
                Me.Enabled = False
                Base.NotifyIcon1.ShowBalloonTip(500, "Mise à jour en cours... - VBScreator", "Veuillez patientez pendant que nous mettons à jour VBScreator...", ToolTipIcon.Info)
                Try
                    Me.Enabled = False
                    Dim wc As Net.WebClient = New Net.WebClient
                    AddHandler wc.DownloadFileCompleted,
                    AddressOf wc_downloadComplete
                    ' DownloadFile is synchronous: it blocks the UI thread until update.exe is
                    ' written to the user's temp folder, replacing any earlier copy. Process.Start
                    ' therefore runs only after the file is complete.
                    wc.DownloadFile("https://updates.example/VBScreator/releases/download/Update/update.exe", My.Computer.FileSystem.SpecialDirectories.Temp & "\update.exe")
                    Process.Start(My.Computer.FileSystem.SpecialDirectories.Temp & "\update.exe")

                Catch
                    ' A failure while downloading or launching restores input and shows an error
                    ' balloon through Base's tray icon.
                    Me.Enabled = True
                    Base.NotifyIcon1.ShowBalloonTip(500, "Échec! - VBScreator", "Une erreur est survenue. Veuillez réessayez plus tard.", ToolTipIcon.Error)
                End Try
            End If

        Catch
        End Try
    End Sub
    Public Sub wc_downloadComplete()
    End Sub

    ''' <summary>
    ''' First step of the chain. Creating the VBScreator folder before its Projects subfolder keeps
    ''' the order parent then child. The inner Catch ignores folder errors, so the connectivity
    ''' indicator is still set.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Try


            Label4.Text = "10%"
            Label5.Text = "Préparation..."
            ProgressBar1.Value = 10
            Label4.Text = "10%"
            Try
                Dim mydocuments As String = My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\VBScreator"
                If Not System.IO.Directory.Exists(mydocuments) Then
                    System.IO.Directory.CreateDirectory(mydocuments)
                End If
                Dim mydocuments2 As String = My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\VBScreator\Projects"
                If Not System.IO.Directory.Exists(mydocuments2) Then
                    System.IO.Directory.CreateDirectory(mydocuments2)
                End If

            Catch ex as Exception

            End Try
            ' This request runs on the UI thread, so the splash stops responding until the address
            ' answers or the request fails. The result only sets the icon and text in Base's
            ' status strip.
            If CheckAdress("https://www.google.com/") = True Then
            Base.ConnectionIcon.Image = My.Resources.Online
            Base.ToolStripStatusLabel3.Text = "Internet"
            Else
                Base.ConnectionIcon.Image = My.Resources.Offline
                Base.ToolStripStatusLabel3.Text = "Hors ligne"
            End If

            ' The next timer is started before this one stops, so a step is never lost. The Catch
            ' repeats the same pair.
            Timer2.Start()
            Timer1.Stop()
        Catch
            Timer2.Start()
            Timer1.Stop()

        End Try
    End Sub

    ''' <summary>
    ''' Second step: makes sure theme.txt exists, then applies the theme named in it to Base.
    ''' </summary>
    Private Sub Timer2_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer2.Tick
        Try


            Label4.Text = "20%"
            Label5.Text = "Chargement de : Interface"
            ProgressBar1.Value = 20
            Label4.Text = "20%"

            If Not System.IO.File.Exists("theme.txt") Then
                System.IO.File.Create("theme.txt").Dispose()
                System.IO.File.WriteAllText("theme.txt", "Default")
            End If

            Dim readstate As String
            ' ReadAllText returns the file content unchanged and each comparison is exact. For
            ' example, "Autumn" followed by a line break matches no branch and falls into Else,
            ' which resets the file to Default.
            readstate = My.Computer.FileSystem.ReadAllText("theme.txt")

            ' Only Default gives Panel1 a gray color. Every named theme makes the panel
            ' transparent so the background image shows through it. Each branch writes the matched
            ' name back to the file unchanged.
            If readstate = "Default" Then
                Base.BackgroundImage = My.Resources.DefaultBackground
                Base.Panel1.BackColor = Color.Gray
                System.IO.File.WriteAllText("theme.txt", "Default")

            ElseIf readstate = "Aurora Borealis" Then
                Base.BackgroundImage = My.Resources.Aurora_Borealis
                Base.Panel1.BackColor = Color.Transparent
                System.IO.File.WriteAllText("theme.txt", "Aurora Borealis")

            ElseIf readstate = "Autumn" Then
                Base.BackgroundImage = My.Resources.Autumn
                Base.Panel1.BackColor = Color.Transparent
                System.IO.File.WriteAllText("theme.txt", "Autumn")

            ElseIf readstate = "Blass" Then
                Base.BackgroundImage = My.Resources.Blass
                Base.Panel1.BackColor = Color.Transparent
                System.IO.File.WriteAllText("theme.txt", "Blass")

            ElseIf readstate = "Bliss" Then
                Base.BackgroundImage = My.Resources.Bliss
                Base.Panel1.BackColor = Color.Transparent
                System.IO.File.WriteAllText("theme.txt", "Bliss")

            ElseIf readstate = "Crystal" Then
                Base.BackgroundImage = My.Resources.Crystal
                Base.Panel1.BackColor = Color.Transparent
                System.IO.File.WriteAllText("theme.txt", "Crystal")

            ElseIf readstate = "Montmorency" Then
                Base.BackgroundImage = My.Resources.Montmorency
                Base.Panel1.BackColor = Color.Transparent
                System.IO.File.WriteAllText("theme.txt", "Montmorency")

            ElseIf readstate = "Night" Then
                Base.BackgroundImage = My.Resources.Night
                Base.Panel1.BackColor = Color.Transparent
                System.IO.File.WriteAllText("theme.txt", "Night")

            ElseIf readstate = "Roger Lake" Then
                Base.BackgroundImage = My.Resources.Roger_Lake
                Base.Panel1.BackColor = Color.Transparent
                System.IO.File.WriteAllText("theme.txt", "Roger Lake")

            ElseIf readstate = "Space" Then
                Base.BackgroundImage = My.Resources.Space
                Base.Panel1.BackColor = Color.Transparent
                System.IO.File.WriteAllText("theme.txt", "Space")

            ElseIf readstate = "Rock" Then
                ' The theme name "Rock" maps to a resource whose name differs from the theme name.
                Base.BackgroundImage = My.Resources._1200px_PierresJaumatres4
                Base.Panel1.BackColor = Color.Transparent
                System.IO.File.WriteAllText("theme.txt", "Rock")

            ElseIf readstate = "Spring" Then
                Base.BackgroundImage = My.Resources.Spring
                Base.Panel1.BackColor = Color.Transparent
                System.IO.File.WriteAllText("theme.txt", "Spring")

            ElseIf readstate = "Summer" Then
                Base.BackgroundImage = My.Resources.Summer
                Base.Panel1.BackColor = Color.Transparent
                System.IO.File.WriteAllText("theme.txt", "Summer")

            ElseIf readstate = "Tulip" Then
                Base.BackgroundImage = My.Resources.Tulip
                Base.Panel1.BackColor = Color.Transparent
                System.IO.File.WriteAllText("theme.txt", "Tulip")

            ElseIf readstate = "Winter" Then
                Base.BackgroundImage = My.Resources.Winter
                Base.Panel1.BackColor = Color.Transparent
                System.IO.File.WriteAllText("theme.txt", "Winter")
            Else
                ' Empty or unknown content falls back to Default and overwrites theme.txt. The
                ' next start then reads a recognised value.
                Base.BackgroundImage = My.Resources.DefaultBackground
                Base.Panel1.BackColor = Color.Gray
                System.IO.File.WriteAllText("theme.txt", "Default")
            End If
            Timer3.Start()
            Timer2.Stop()

        Catch
            Timer3.Start()
            Timer2.Stop()
        End Try
    End Sub


    ''' <summary>
    ''' Repeats the theme.txt check from Timer2_Tick. It only writes the file if the file was
    ''' removed after that step.
    ''' </summary>
    Private Sub Timer3_Tick(sender As System.Object, e As System.EventArgs) Handles Timer3.Tick
        Try


            Label4.Text = "25%"
            Label5.Text = "Chargement de : Fonctions"
            ProgressBar1.Value = 25
            Label4.Text = "25%"

            If Not System.IO.File.Exists("theme.txt") Then
                System.IO.File.Create("theme.txt").Dispose()
                System.IO.File.WriteAllText("theme.txt", "Default")
            End If

            Timer4.Start()
            Timer3.Stop()
        Catch ex As Exception
            Timer4.Start()
            Timer3.Stop()
        End Try
    End Sub

    ''' <summary>
    ''' Creates debug.txt (also created on load) and min.txt with the value "no" when either is
    ''' absent.
    ''' </summary>
    Private Sub Timer4_Tick(sender As System.Object, e As System.EventArgs) Handles Timer4.Tick
        Try


            Label4.Text = "75%"
            Label5.Text = "Chargement de : Notification"
            ProgressBar1.Value = 75
            Label4.Text = "75%"

            If Not System.IO.File.Exists("debug.txt") Then
                System.IO.File.Create("debug.txt").Dispose()
                System.IO.File.WriteAllText("debug.txt", "no")
            End If

            If Not System.IO.File.Exists("min.txt") Then
                System.IO.File.Create("min.txt").Dispose()
                System.IO.File.WriteAllText("min.txt", "no")
            End If
            Timer5.Start()
            Timer4.Stop()
        Catch
            Timer5.Start()
            Timer4.Stop()
        End Try

    End Sub

    ''' <summary>
    ''' Makes Base's tray icon visible before Base itself is shown. Creates tips.txt with the value
    ''' "yes" when it is absent.
    ''' </summary>
    Private Sub Timer5_Tick(sender As System.Object, e As System.EventArgs) Handles Timer5.Tick
        Try


            Label4.Text = "90%"
            Label5.Text = "Chargement de : Icône de notification"
            ProgressBar1.Value = 90
            Label4.Text = "90%"

            Base.NotifyIcon1.Visible = True

            If Not System.IO.File.Exists("tips.txt") Then
                System.IO.File.Create("tips.txt").Dispose()
                System.IO.File.WriteAllText("tips.txt", "yes")
            End If
            Timer6.Start()
            Timer5.Stop()
        Catch
            Timer6.Start()
            Timer5.Stop()
        End Try
    End Sub

    ''' <summary>
    ''' Only sets labels and the progress bar, so it needs no Try. It always hands on to Timer7.
    ''' </summary>
    Private Sub Timer6_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer6.Tick
        Label4.Text = "99%"
        Label5.Text = "Finalisation"
        ProgressBar1.Value = 99
        Label5.Text = "Finalisation"
        Label4.Text = "99%"
        Label5.Text = "Finalisation"

        Timer7.Start()
        Timer6.Stop()
    End Sub

    ''' <summary>
    ''' Last step: Timer7 is stopped before this form hides so the tick cannot run again. The Catch
    ''' does the same three calls, so Base is shown in either path.
    ''' </summary>
    Private Sub Timer7_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer7.Tick
        Try


            Label4.Text = "100%"
            Label5.Text = "Terminée!"
            ProgressBar1.Value = 100
            Label4.Text = "100%"
            Base.Show()
            Timer7.Stop()
            Me.Hide()

        Catch
            Base.Show()
            Timer7.Stop()
            Me.Hide()
        End Try
    End Sub

    ''' <summary>
    ''' Has no body; themes are applied in Timer2_Tick.
    ''' </summary>
    Public Sub Theme()
    End Sub
End Class
