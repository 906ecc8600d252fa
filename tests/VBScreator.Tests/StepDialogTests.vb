''' <summary>
''' Checks the dialogs that add a step to Base's script. Each dialog opens from a menu item or
''' toolbar button and disables Base while it is shown. On Button1 it appends a VBScript fragment to
''' RichTextBox1, shows the step's caption in Label1, copies the fragment into Data1 and enables
''' Base again. Apply runs that whole path for one dialog and checks every effect. Dialogs lists one
''' opener per dialog, some different from those Apply uses, for the cancel, close and full-panel
''' tests, and the remaining tests cover invalid choices and the Button3 previews.
''' </summary>
Public Class StepDialogTests
    ''' <summary>
    ''' Expected text when a dialog refuses because all step labels are visible; Answer prefixes the
    ''' box caption, which is VBScreator.
    ''' </summary>
    Private Const Full As String = "VBScreator: La place limite à été atteint pour l'interface graphique. Vous pouvez toujours utilisez le code."
    Private Const Invalid As String = "VBScreator: Sélectionner une option valide."

    ''' <summary>Opens the dialog from Base's menu or toolbar, fills it, and presses Appliquer.</summary>
    Private Shared Sub Apply(opener As ToolStripItem, dialog As Func(Of Form), fill As Action, caption As String, line As String)
        ShowBase()
        ' A known prefix in the script lets the final check prove that the fragment is appended
        ' after it rather than replacing it.
        Forms.Base.RichTextBox1.Text = "Dim x"
        opener.PerformClick()
        ' dialog is a function so that each call reads the current default instance, which
        ' My.Forms creates anew after a form has been closed.
        Assert.True(dialog().Visible)
        Assert.False(Forms.Base.Enabled)
        fill()
        ' Button1 is looked up by name through Controls, so one helper serves every dialog type.
        CType(dialog().Controls("Button1"), Button).PerformClick()
        ' Every expected fragment begins and ends with a line break, so "Dim x" stays on its own
        ' line and the new statement sits on the next one.
        Assert.Equal("Dim x" & line, Forms.Base.RichTextBox1.Text)
        Assert.Equal(caption, Forms.Base.Label1.Text)
        Assert.True(Forms.Base.Label1.Visible)
        ' ShowBase set every Data1 label to "Non inscrit", so Label1 holding the fragment shows
        ' the step was recorded in the first one.
        Assert.Equal(line, Forms.Data1.Label1.Text)
        Assert.True(Forms.Base.Enabled)
    End Sub

    <Fact>
    Public Sub MessageBoxStep()
        Run(Sub() Apply(Forms.Base.ToolStripButton1, Function() Forms.MessageBoxText,
                        Sub()
                            ' Worked quoting example: every quote in the title and text is doubled
                            ' for VBScript, the LF in the text becomes " & vbCrLf & ", and the two
                            ' combo choices become vbYesNo+vbCritical.
                            Forms.MessageBoxText.TextBox1.Text = "Titre ""A"""
                            Forms.MessageBoxText.RichTextBox1.Text = "Il dit ""oui""" & vbLf & "fin"
                            Forms.MessageBoxText.ComboBox1.Text = "Un X (pour erreur fatale)"
                            Forms.MessageBoxText.ComboBox2.Text = "Yes et No"
                        End Sub, "MessageBox", vbNewLine & "MsgBox ""Il dit """"oui"""""" & vbCrLf & ""fin"", vbYesNo+vbCritical, ""Titre """"A""""""" & vbNewLine))
    End Sub

    <Fact>
    Public Sub InputBoxStep()
        Run(Sub() Apply(Forms.Base.ToolStripMenuItem5, Function() Forms.InputBoxText,
                        Sub()
                            Forms.InputBoxText.TextBox1.Text = "Titre"
                            ' The prompt is split at its LF into two quoted pieces joined by
                            ' vbCrLf, and the default answer Jean "J" comes out as "Jean ""J""".
                            Forms.InputBoxText.RichTextBox1.Text = "Nom" & vbLf & "complet?"
                            Forms.InputBoxText.TextBox2.Text = "Jean ""J"""
                        End Sub, "InputBox", vbNewLine & "InputBox ""Nom"" & vbCrLf & ""complet?"", ""Titre"", ""Jean """"J""""""" & vbNewLine))
    End Sub

    <Fact>
    Public Sub KeyboardKeysStep()
        Run(Sub() Apply(Forms.Base.ToolStripButton4, Function() Forms.KeyboardKeys,
                        Sub()
                            ' With RadioButton2 chosen, the key sent is taken from ComboBox2, and
                            ' the fragment first creates a WScript.Shell to send it.
                            Forms.KeyboardKeys.RadioButton2.Checked = True
                            Forms.KeyboardKeys.ComboBox2.Text = "7"
                        End Sub, "Keyboards keys", vbNewLine & "Set wshShell = wscript.CreateObject(""WScript.Shell"")" & vbNewLine & "wshshell.sendkeys ""7""" & vbNewLine))
    End Sub

    <Fact>
    Public Sub ShutdownStep()
        Run(Sub() Apply(Forms.Base.ToolStripMenuItem7, Function() Forms.Shutdown,
                        Sub()
                            ' Redémarrer with 30 gives /r /t 30, and CheckBox3 adds /c followed by
                            ' the message in quotes, with the message's own quotes doubled inside
                            ' the VBScript string.
                            Forms.Shutdown.ComboBox1.Text = "Redémarrer"
                            Forms.Shutdown.NumericUpDown1.Value = 30
                            Forms.Shutdown.CheckBox3.Checked = True
                            Forms.Shutdown.RichTextBox1.Text = "A ""bientot"" tous"
                        End Sub, "Shutdown", vbCrLf & "CreateObject(""WScript.shell"").Run(""shutdown.exe /r /t 30 /c """"A """"bientot"""" tous"""""")" & vbCrLf))
    End Sub

    <Fact>
    Public Sub StartStep()
        ' The program name reaches Run wrapped in its own quotes, so it appears tripled here once
        ' VB and VBScript quoting are both applied.
        Run(Sub() Apply(Forms.Base.ToolStripButton6, Function() Forms.StartProcess,
                        Sub() Forms.StartProcess.TextBox1.Text = "notepad.exe",
                        "Start", vbCrLf & "CreateObject(""WScript.shell"").Run(""""""notepad.exe"""""")" & vbCrLf))
    End Sub

    <Fact>
    Public Sub TalkStep()
        ' Quotes in the spoken text are doubled inside the Speak string, the same as in the other
        ' steps.
        Run(Sub() Apply(Forms.Base.ToolStripButton9, Function() Forms.VoiceTalk,
                        Sub() Forms.VoiceTalk.RichTextBox1.Text = "Hello ""you""",
                        "Talk", vbCrLf & "CreateObject(""SAPI.SpVoice"").Speak(""Hello """"you"""""")" & vbCrLf))
    End Sub

    <Fact>
    Public Sub EjectDvdStep()
        ' EjectDVD takes no input, so fill does nothing, and the fixed fragment ejects each drive
        ' in the media player's CD-ROM collection, if any.
        Run(Sub() Apply(Forms.Base.ToolStripMenuItem10, Function() Forms.EjectDVD, Sub() Return, "Eject DVD",
                        vbCrLf & "Set oWMP = CreateObject(""WMPlayer.OCX.7"")" & vbCrLf & "Set colCDROMs = oWMP.cdromCollection" & vbCrLf & "if colCDROMs.Count >= 1 then" & vbCrLf & "For i = 0 to colCDROMs.Count - 1" & vbCrLf & "colCDROMs.Item(i).Eject" & vbCrLf & "Next ' cdrom" & vbCrLf & "End If" & vbCrLf))
    End Sub

    <Fact>
    Public Sub CommentStep()
        ' Each comment line gets its own apostrophe, and the LF between the lines is kept as it
        ' is, not turned into vbCrLf.
        Run(Sub() Apply(Forms.Base.ToolStripMenuItem11, Function() Forms.CommentText,
                        Sub() Forms.CommentText.RichTextBox1.Text = "note" & vbLf & "suite", "Comment", vbNewLine & "'note" & vbLf & "'suite" & vbNewLine))
    End Sub

    ''' <summary>
    ''' Lists eight dialogs, each once. The first tuple is cast so that the array literal is typed
    ''' as ToolStripItem and Func(Of Form) rather than as the first item's concrete types.
    ''' </summary>
    Private Shared Function Dialogs() As (Opener As ToolStripItem, Dialog As Func(Of Form))()
        Return {(CType(Forms.Base.ToolStripMenuItem4, ToolStripItem), CType(Function() Forms.MessageBoxText, Func(Of Form))),
                (Forms.Base.ToolStripButton3, Function() Forms.InputBoxText),
                (Forms.Base.ToolStripMenuItem6, Function() Forms.KeyboardKeys),
                (Forms.Base.ToolStripButton5, Function() Forms.Shutdown),
                (Forms.Base.ToolStripMenuItem8, Function() Forms.StartProcess),
                (Forms.Base.ToolStripMenuItem9, Function() Forms.VoiceTalk),
                (Forms.Base.ToolStripMenuItem10, Function() Forms.EjectDVD),
                (Forms.Base.ToolStripMenuItem11, Function() Forms.CommentText)}
    End Function

    <Fact>
    Public Sub CancelAndEveryCloseLeaveTheScriptAndGiveBaseBack()
        Run(Sub()
                ShowBase()
                Forms.Base.RichTextBox1.Text = "Dim x"
                For Each entry In Dialogs()
                    entry.Opener.PerformClick()
                    ' Button2 cancels first; the dialog is then reopened and closed with Close, so
                    ' both ways out must enable Base again, and the dialog's name tells which one
                    ' failed.
                    CType(entry.Dialog().Controls("Button2"), Button).PerformClick()
                    Assert.True(Forms.Base.Enabled, entry.Dialog().Name)
                    entry.Opener.PerformClick()
                    Assert.False(Forms.Base.Enabled)
                    entry.Dialog().Close()
                    Assert.True(Forms.Base.Enabled, entry.Dialog().Name)
                Next
                ' Neither way out may touch the script or show a step caption.
                Assert.Equal("Dim x", Forms.Base.RichTextBox1.Text)
                Assert.False(Forms.Base.Label1.Visible)
            End Sub)
    End Sub

    <Fact>
    Public Sub WithAll84StepsShownEachDialogRefusesAndLeavesTheScript()
        Run(Sub()
                ShowBase()
                Forms.Base.RichTextBox1.Text = "Dim x"
                ' With every label up to Label84 visible, each dialog's Button1 must refuse with
                ' the Full box and stay open.
                For n = 1 To 84
                    Forms.Base.Panel1.Controls("Label" & n).Visible = True
                Next
                ' Valid input is given to StartProcess and KeyboardKeys so that neither can refuse
                ' for missing input and hide the Full check.
                Forms.StartProcess.TextBox1.Text = "notepad.exe"
                Forms.KeyboardKeys.ComboBox1.Text = "A"
                For Each entry In Dialogs()
                    entry.Opener.PerformClick()
                    Assert.Equal(Full, Answer(Sub() CType(entry.Dialog().Controls("Button1"), Button).PerformClick()))
                    Assert.True(entry.Dialog().Visible)
                    entry.Dialog().Close()
                Next
                Assert.Equal("Dim x", Forms.Base.RichTextBox1.Text)
            End Sub)
    End Sub

    <Fact>
    Public Sub InvalidChoicesAreRefused()
        Run(Sub()
                ShowBase()
                Forms.Base.RichTextBox1.Text = "Dim x"
                Forms.MessageBoxText.Show()
                ' Peut-être is refused both by Button1 and by the Button3 preview.
                Forms.MessageBoxText.ComboBox2.Text = "Peut-être"
                Assert.Equal(Invalid, Answer(Sub() Forms.MessageBoxText.Button1.PerformClick()))
                Assert.Equal(Invalid, Answer(Sub() Forms.MessageBoxText.Button3.PerformClick()))
                Forms.MessageBoxText.Close()
                Forms.KeyboardKeys.Show()
                ' KeyboardKeys, given no input in this test, is refused with the same box.
                Assert.Equal(Invalid, Answer(Sub() Forms.KeyboardKeys.Button1.PerformClick()))
                Forms.KeyboardKeys.Close()
                Forms.Shutdown.Show()
                ' Veille is refused as a shutdown choice.
                Forms.Shutdown.ComboBox1.Text = "Veille"
                Assert.Equal(Invalid, Answer(Sub() Forms.Shutdown.Button1.PerformClick()))
                Forms.Shutdown.Close()
                ' None of the refusals may change the script or show a step caption.
                Assert.Equal("Dim x", Forms.Base.RichTextBox1.Text)
                Assert.False(Forms.Base.Label1.Visible)
            End Sub)
    End Sub

    <Fact>
    Public Sub PreviewsShowTheBoxes()
        Run(Sub()
                Forms.MessageBoxText.Show()
                Forms.MessageBoxText.TextBox1.Text = "Titre"
                Forms.MessageBoxText.RichTextBox1.Text = "Bonjour"
                ' The preview box takes the title as its caption and the message as its text, so
                ' Answer reads "Titre: Bonjour".
                Assert.Equal("Titre: Bonjour", Answer(Sub() Forms.MessageBoxText.Button3.PerformClick()))
                Forms.MessageBoxText.Close()
                Forms.InputBoxText.Show()
                Forms.InputBoxText.TextBox1.Text = "Titre"
                Forms.InputBoxText.RichTextBox1.Text = "Nom?"
                Forms.InputBoxText.TextBox2.Text = "Jean"
                ' The InputBox preview is checked loosely: its caption is the title, and the
                ' prompt and default answer appear somewhere among its texts.
                Dim box = Answer(Sub() Forms.InputBoxText.Button3.PerformClick())
                Assert.StartsWith("Titre: ", box)
                Assert.Contains("Nom?", box)
                Assert.Contains("Jean", box)
                Forms.InputBoxText.Close()
            End Sub)
    End Sub

    <Fact>
    Public Sub KeyPreviewSendsTheKey()
        Run(Sub()
                Forms.KeyboardKeys.Show()
                Dim pressed = ""
                ' KeyPreview lets the form's KeyPress handler record whatever key reaches the
                ' form, so the test can see what Button3 sends.
                Forms.KeyboardKeys.KeyPreview = True
                AddHandler Forms.KeyboardKeys.KeyPress, Sub(sender, e) pressed &= e.KeyChar
                Forms.KeyboardKeys.ComboBox1.Text = "Q"
                ' Waits up to 3 seconds for some form to become active, since a sent key goes to
                ' the active window.
                Pump(Function() Form.ActiveForm IsNot Nothing, 3)
                Forms.KeyboardKeys.Button3.PerformClick()
                ' Pump gives the sent key time to arrive; on failure, the message shows what did
                ' arrive.
                Assert.True(Pump(Function() pressed = "Q", 5), pressed)
                Forms.KeyboardKeys.Close()
            End Sub)
    End Sub

    <Fact>
    Public Sub StartPreviewStartsTheProgramOrSaysWhy()
        Run(Sub()
                Dim folder = FreshFolder()
                Dim program = Path.Combine(folder, "lance.sh")
                ' A shell script whose only effect is to create a file named lancé lets the test
                ' see that Button3 started the program.
                File.WriteAllText(program, "#!/bin/sh" & vbLf & "touch '" & folder & "/lancé'" & vbLf)
                Process.Start("chmod", "+x '" & program & "'").WaitForExit()
                Forms.StartProcess.Show()
                ' With TextBox1 empty, Button3 asks for a program instead of starting one.
                Assert.Equal("VBScreator: Insérez un programme/document/site web.", Answer(Sub() Forms.StartProcess.Button3.PerformClick()))
                Forms.StartProcess.TextBox1.Text = program
                ' A program that starts opens no box at all, so Answer returns Nothing.
                Assert.Null(Answer(Sub() Forms.StartProcess.Button3.PerformClick()))
                Assert.True(Pump(Function() File.Exists(Path.Combine(folder, "lancé")), 5))
                Forms.StartProcess.TextBox1.Text = Path.Combine(folder, "absent")
                ' A missing file gives an error box, and only the start of its text is checked.
                Assert.StartsWith(": Une erreur est survenue pendant le test.", Answer(Sub() Forms.StartProcess.Button3.PerformClick()))
                Forms.StartProcess.Close()
            End Sub)
    End Sub

    <Fact>
    Public Sub TalkPreviewSpeaksTheText()
        Run(Sub()
                ' FakeCommand puts an espeak-ng first on PATH that writes its arguments and
                ' standard input to the returned file.
                Dim spoken = FakeCommand("espeak-ng")
                Forms.VoiceTalk.Show()
                Forms.VoiceTalk.RichTextBox1.Text = "Bonjour tout le monde"
                Forms.VoiceTalk.Button3.PerformClick()
                ' The preview must pass --stdin and feed the text on standard input: echo writes
                ' the arguments and a newline, then cat appends the text as it was read.
                Assert.Equal("--stdin" & vbLf & "Bonjour tout le monde", File.ReadAllText(spoken))
                Forms.VoiceTalk.Close()
            End Sub)
    End Sub
End Class
