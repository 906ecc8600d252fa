''' <summary>
''' Exercises DoLoop and its eight Loop dialogs as a user would: press Ajouter..., pick a Choise
''' button, fill the dialog, then press its Appliquer (Button1) or its tester (Button3). Each added
''' step is checked in three places: the text appended to DoLoop's script, the caption in the new
''' DoLoop label, and the same text in DataLoop's label of that name. Other tests cover removal, the
''' 30-slot and 84-slot limits, input checks, which form gets re-enabled on each way of closing, and
''' what the testers actually do.
''' </summary>
Public Class LoopTests
    Private Shared Sub OpenLoop()
        ShowBase()
        Forms.Base.ToolStripButton10.PerformClick()
        Assert.True(Forms.DoLoop.Visible)
        Assert.False(Forms.Base.Enabled)
        Assert.Equal("Do", Forms.DoLoop.RichTextBox1.Text)
    End Sub

    ''' <summary>Ajouter..., one of Choise's buttons, fill the dialog, Appliquer.</summary>
    Private Shared Sub AddStep(choice As String, dialog As Func(Of Form), fill As Action, caption As String, line As String)
        Dim before = Forms.DoLoop.RichTextBox1.Text
        Forms.DoLoop.Button1.PerformClick()
        Assert.False(Forms.DoLoop.Enabled)
        ' Choise's buttons are found by their caption, and Single fails the test if no button or
        ' more than one carries it.
        Forms.Choise.Controls.OfType(Of Button)().Single(Function(b) b.Text = choice).PerformClick()
        Assert.True(dialog().Visible)
        fill()
        ' Button1 is each Loop dialog's Appliquer, which fills the slot, re-enables DoLoop and
        ' closes both itself and Choise.
        CType(dialog().Controls("Button1"), Button).PerformClick()
        Assert.Equal(before & line, Forms.DoLoop.RichTextBox1.Text)
        ' The new step is taken to be the lowest visible label, which holds while the filled slots
        ' run from Label1 downward with no gaps.
        Dim slot = Forms.DoLoop.Panel1.Controls.OfType(Of Label)().Where(Function(l) l.Visible).OrderBy(Function(l) l.Top).Last()
        Assert.Equal(caption, slot.Text)
        Assert.Equal(line, Forms.DataLoop.Controls(slot.Name).Text)
        Assert.True(Forms.DoLoop.Enabled)
        ' Base stays disabled through every step, and only DoLoop's own closing gives it back.
        Assert.False(Forms.Base.Enabled)
        Assert.False(Forms.Choise.Visible)
        Assert.False(dialog().Visible)
    End Sub

    Private Shared Sub AddOneStep(choice As String, dialog As Func(Of Form), fill As Action, caption As String, line As String)
        Run(Sub()
                OpenLoop()
                AddStep(choice, dialog, fill, caption, line)
                Forms.DoLoop.Close()
                Assert.True(Forms.Base.Enabled)
            End Sub)
    End Sub

    <Fact>
    Public Sub MessageBoxStep()
        ' The script gets "Encore" & vbCrLf & "un ""tour""?". The line break closes the string,
        ' joins vbCrLf and reopens it, each quote is doubled, OK et Cancel maps to vbOKCancel, and
        ' the title comes last.
        AddOneStep("MessageBox", Function() Forms.LoopMessageBox,
                   Sub()
                       Forms.LoopMessageBox.TextBox1.Text = "Titre"
                       Forms.LoopMessageBox.RichTextBox1.Text = "Encore" & vbLf & "un ""tour""?"
                       Forms.LoopMessageBox.ComboBox2.Text = "OK et Cancel"
                   End Sub, "MessageBox", vbCrLf & "MsgBox ""Encore"" & vbCrLf & ""un """"tour""""?"", vbOKCancel, ""Titre""" & vbCrLf)
    End Sub

    <Fact>
    Public Sub InputBoxStep()
        ' The prompt is escaped the same way, giving "Ton ""nom""" & vbCrLf & "?", and the title
        ' and the default answer Jean follow it.
        AddOneStep("InputBox", Function() Forms.LoopInputBox,
                   Sub()
                       Forms.LoopInputBox.TextBox1.Text = "Titre"
                       Forms.LoopInputBox.RichTextBox1.Text = "Ton ""nom""" & vbLf & "?"
                       Forms.LoopInputBox.TextBox2.Text = "Jean"
                   End Sub, "InputBox", vbNewLine & "InputBox ""Ton """"nom"""""" & vbCrLf & ""?"", ""Titre"", ""Jean""" & vbNewLine)
    End Sub

    <Fact>
    Public Sub StartStep()
        ' The program path is not escaped. It gets three quotes on each side, so Run receives
        ' "calc.exe" with its quotes.
        AddOneStep("Start", Function() Forms.LoopStart, Sub() Forms.LoopStart.TextBox1.Text = "calc.exe",
                   "Start", vbCrLf & "CreateObject(""WScript.shell"").Run(""""""calc.exe"""""")" & vbCrLf)
    End Sub

    <Fact>
    Public Sub KeysStep()
        AddOneStep("Keyboard keys", Function() Forms.LoopKeys, Sub() Forms.LoopKeys.ComboBox1.Text = "E", "Keyboard keys",
                   vbNewLine & "Set wshShell = wscript.CreateObject(""WScript.Shell"")" & vbNewLine & "wshshell.sendkeys ""E""" & vbNewLine)
    End Sub

    <Fact>
    Public Sub CommentStep()
        ' Comment text is not escaped: each line gets its own ' prefix and keeps the vbLf it was
        ' typed with.
        AddOneStep("Comment", Function() Forms.LoopComment, Sub() Forms.LoopComment.RichTextBox1.Text = "tour" & vbLf & "suite", "Comment", vbNewLine & "'tour" & vbLf & "'suite" & vbNewLine)
    End Sub

    <Fact>
    Public Sub TalkStep()
        AddOneStep("Talk", Function() Forms.LoopVoice, Sub() Forms.LoopVoice.RichTextBox1.Text = "Dit ""oui""" & vbLf & "non", "Talk",
                   vbCrLf & "CreateObject(""SAPI.SpVoice"").Speak(""Dit """"oui"""""" & vbCrLf & ""non"")" & vbCrLf)
    End Sub

    <Fact>
    Public Sub MusicStep()
        ' The music path goes in as typed, and the block waits in 100 ms steps until playState is
        ' 1 before closing the player.
        AddOneStep("Play music", Function() Forms.LoopMusic, Sub() Forms.LoopMusic.TextBox1.Text = "C:\a.mp3", "Play music",
                   vbNewLine & "Dim oPlayer" & vbNewLine & "Set oPlayer = CreateObject(""WMPlayer.OCX"")" & vbNewLine & "oPlayer.URL = ""C:\a.mp3""" & vbNewLine & "oPlayer.controls.play " & vbNewLine &
                   "While oPlayer.playState <> 1 ' 1 = Stopped" & vbNewLine & "  WScript.Sleep 100" & vbNewLine & "Wend" & vbNewLine & "oPlayer.close" & vbNewLine)
    End Sub

    <Fact>
    Public Sub EjectDvdStep()
        AddOneStep("Eject DVD", Function() Forms.LoopDVD, Sub() Return, "Eject DVD",
                   vbNewLine & "Set oWMP = CreateObject(""WMPlayer.OCX.7"")" & vbNewLine & "Set colCDROMs = oWMP.cdromCollection" & vbNewLine & "if colCDROMs.Count >= 1 then" & vbNewLine & "For i = 0 to colCDROMs.Count - 1" & vbNewLine & "colCDROMs.Item(i).Eject" & vbNewLine & "Next ' cdrom" & vbNewLine & "End If" & vbNewLine)
    End Sub

    <Fact>
    Public Sub AppliedLoopIsOneStepOnBaseThatRemovesTheWholeBlock()
        Run(Sub()
                OpenLoop()
                ' Base's script already holds Dim x, so the applied block must be appended after
                ' it.
                Forms.Base.RichTextBox1.Text = "Dim x"
                AddStep("Comment", Function() Forms.LoopComment, Sub() Forms.LoopComment.RichTextBox1.Text = "un", "Comment", vbNewLine & "'un" & vbNewLine)
                AddStep("Comment", Function() Forms.LoopComment, Sub() Forms.LoopComment.RichTextBox1.Text = "deux", "Comment", vbNewLine & "'deux" & vbNewLine)
                ' DoLoop's labels call Base.RemoveStep on DoLoop's own script, so the first 'un
                ' block leaves it and slot 1 is freed.
                Click(Forms.DoLoop.Label1)
                Assert.Equal("Do" & vbNewLine & "'deux" & vbNewLine, Forms.DoLoop.RichTextBox1.Text)
                Assert.False(Forms.DoLoop.Label1.Visible)
                Assert.Equal("Non inscrit", Forms.DataLoop.Label1.Text)
                Forms.DoLoop.Button2.PerformClick()
                ' Appliquer wraps the loop text as vbNewLine, loop text, vbNewLine, Loop,
                ' vbNewLine. The break is doubled before Loop because the loop text already ends
                ' in one.
                Dim block = vbNewLine & "Do" & vbNewLine & "'deux" & vbNewLine & vbNewLine & "Loop" & vbNewLine
                Assert.Equal("Dim x" & block, Forms.Base.RichTextBox1.Text)
                Assert.Equal("Loop", Forms.Base.Label1.Text)
                Assert.Equal(block, Forms.Data1.Label1.Text)
                Assert.True(Forms.Base.Enabled)
                Assert.False(Forms.DoLoop.Visible)
                ' Data1.Label1 holds the whole block, so one click on the Loop step takes all of
                ' it out of Base.
                Click(Forms.Base.Label1)
                Assert.Equal("Dim x", Forms.Base.RichTextBox1.Text)
            End Sub)
    End Sub

    <Fact>
    Public Sub CancelLeavesBaseAndWithAll84StepsShownApplyRefuses()
        Run(Sub()
                OpenLoop()
                Forms.Base.RichTextBox1.Text = "Dim x"
                Forms.DoLoop.Button3.PerformClick()
                Assert.True(Forms.Base.Enabled)
                ' Showing all 84 labels leaves Base no hidden slot, so Appliquer has nowhere to
                ' file the block.
                For n = 1 To 84
                    Forms.Base.Panel1.Controls("Label" & n).Visible = True
                Next
                Forms.Base.ToolStripMenuItem12.PerformClick()
                Assert.Equal("VBScreator: La place limite à été atteint pour l'interface graphique. Vous pouvez toujours utilisez le code.", Answer(Sub() Forms.DoLoop.Button2.PerformClick()))
                Assert.True(Forms.DoLoop.Visible)
                Forms.DoLoop.Close()
                Assert.Equal("Dim x", Forms.Base.RichTextBox1.Text)
                Assert.True(Forms.Base.Enabled)
            End Sub)
    End Sub

    ''' <summary>
    ''' Pairs each Choise button caption with a function that fetches its dialog, so the form is
    ''' read afresh each time it is used.
    ''' </summary>
    Private Shared Function Dialogs() As (Choice As String, Dialog As Func(Of Form))()
        Return {("MessageBox", CType(Function() Forms.LoopMessageBox, Func(Of Form))), ("InputBox", Function() Forms.LoopInputBox),
                ("Start", Function() Forms.LoopStart), ("Keyboard keys", Function() Forms.LoopKeys), ("Comment", Function() Forms.LoopComment),
                ("Talk", Function() Forms.LoopVoice), ("Play music", Function() Forms.LoopMusic), ("Eject DVD", Function() Forms.LoopDVD)}
    End Function

    Private Shared Sub Open(choice As String)
        Forms.DoLoop.Button1.PerformClick()
        Forms.Choise.Controls.OfType(Of Button)().Single(Function(b) b.Text = choice).PerformClick()
    End Sub

    <Fact>
    Public Sub EachLoopDialogGivesChoiseBackOnCancelAndCloseAndRefusesA31stStep()
        Run(Sub()
                OpenLoop()
                For Each entry In Dialogs()
                    Open(entry.Choice)
                    ' Choise is disabled by hand so each check shows that the dialog itself
                    ' re-enabled it, first through Annuler (Button2) and then through a plain
                    ' Close.
                    Forms.Choise.Enabled = False
                    CType(entry.Dialog().Controls("Button2"), Button).PerformClick()
                    Assert.True(Forms.Choise.Enabled, entry.Choice)
                    Open(entry.Choice)
                    Forms.Choise.Enabled = False
                    entry.Dialog().Close()
                    Assert.True(Forms.Choise.Enabled, entry.Choice)
                    Forms.Choise.Close()
                Next
                ' Showing all 30 labels leaves every Loop dialog without a slot.
                For n = 1 To 30
                    Forms.DoLoop.Panel1.Controls("Label" & n).Visible = True
                Next
                ' These inputs let every Appliquer get as far as the slot search.
                Forms.LoopStart.TextBox1.Text = "calc.exe"
                Forms.LoopKeys.ComboBox1.Text = "A"
                Forms.LoopMusic.TextBox1.Text = "C:\a.mp3"
                For Each entry In Dialogs()
                    Open(entry.Choice)
                    Assert.Equal("VBScreator: La place limite à été atteint pour l'interface graphique. Vous pouvez toujours utilisez le code.",
                                 Answer(Sub() CType(entry.Dialog().Controls("Button1"), Button).PerformClick()))
                    entry.Dialog().Close()
                    Forms.Choise.Close()
                Next
                Assert.Equal("Do", Forms.DoLoop.RichTextBox1.Text)
                Forms.DoLoop.Close()
            End Sub)
    End Sub

    <Fact>
    Public Sub InvalidChoicesAndEmptyFieldsAreRefused()
        Run(Sub()
                OpenLoop()
                Open("MessageBox")
                Forms.LoopMessageBox.ComboBox1.Text = "Un carré"
                ' Un carré is not one of the combo's options, so both Appliquer and the tester
                ' refuse it.
                Assert.Equal("VBScreator: Sélectionner une option valide.", Answer(Sub() Forms.LoopMessageBox.Button1.PerformClick()))
                Assert.Equal("VBScreator: Sélectionner une option valide.", Answer(Sub() Forms.LoopMessageBox.Button3.PerformClick()))
                Forms.LoopMessageBox.Close()
                Open("Keyboard keys")
                Assert.Equal("VBScreator: Sélectionner une option valide.", Answer(Sub() Forms.LoopKeys.Button1.PerformClick()))
                Forms.LoopKeys.Close()
                Open("Start")
                Assert.Equal("VBScreator: Insérez un programme/document/site web.", Answer(Sub() Forms.LoopStart.Button3.PerformClick()))
                Forms.LoopStart.Close()
                Open("Play music")
                Assert.Equal("VBScreator: Insérez une musique.", Answer(Sub() Forms.LoopMusic.Button3.PerformClick()))
                Assert.Equal("VBScreator: Insérez une musique.", Answer(Sub() Forms.LoopMusic.Button1.PerformClick()))
                Forms.LoopMusic.Close()
                Assert.Equal("Do", Forms.DoLoop.RichTextBox1.Text)
                Forms.DoLoop.Close()
            End Sub)
    End Sub

    <Fact>
    Public Sub TestersShowSendStartAndSpeak()
        Run(Sub()
                Dim folder = FreshFolder()
                OpenLoop()
                Open("MessageBox")
                Forms.LoopMessageBox.TextBox1.Text = "Titre"
                Forms.LoopMessageBox.RichTextBox1.Text = "Encore?"
                ' The tester shows the message itself, here with Titre as its caption and Encore?
                ' as its text.
                Assert.Equal("Titre: Encore?", Answer(Sub() Forms.LoopMessageBox.Button3.PerformClick()))
                Forms.LoopMessageBox.Close()
                Open("InputBox")
                Forms.LoopInputBox.TextBox1.Text = "Titre"
                Forms.LoopInputBox.RichTextBox1.Text = "Nom?"
                Assert.StartsWith("Titre: ", Answer(Sub() Forms.LoopInputBox.Button3.PerformClick()))
                Forms.LoopInputBox.Close()
                Open("Keyboard keys")
                Dim pressed = ""
                ' KeyPreview lets the form's KeyPress see the sent key, and waiting for LoopKeys
                ' to become the active form makes the key land there.
                Forms.LoopKeys.KeyPreview = True
                AddHandler Forms.LoopKeys.KeyPress, Sub(sender, e) pressed &= e.KeyChar
                Forms.LoopKeys.ComboBox1.Text = "Z"
                Pump(Function() Form.ActiveForm Is Forms.LoopKeys, 3)
                Forms.LoopKeys.Button3.PerformClick()
                Assert.True(Pump(Function() pressed = "Z", 5), pressed)
                Forms.LoopKeys.Close()
                Dim program = Path.Combine(folder, "lance.sh")
                ' A shell script that creates lancé in the test folder shows that the tester
                ' really started the program.
                File.WriteAllText(program, "#!/bin/sh" & vbLf & "touch '" & folder & "/lancé'" & vbLf)
                Process.Start("chmod", "+x '" & program & "'").WaitForExit()
                Open("Start")
                Forms.LoopStart.TextBox1.Text = program
                ' No message box came up, so Process.Start did not throw.
                Assert.Null(Answer(Sub() Forms.LoopStart.Button3.PerformClick()))
                Assert.True(Pump(Function() File.Exists(Path.Combine(folder, "lancé")), 5))
                Forms.LoopStart.Close()
                Dim spoken = FakeCommand("espeak-ng")
                Open("Talk")
                Forms.LoopVoice.RichTextBox1.Text = "Encore une fois"
                Forms.LoopVoice.Button3.PerformClick()
                Assert.Equal("--stdin" & vbLf & "Encore une fois", File.ReadAllText(spoken))
                Forms.LoopVoice.Close()
                Forms.DoLoop.Close()
            End Sub)
    End Sub

    <Fact>
    Public Sub MusicTesterPlaysAWaveAndReportsASoundThatCannotBeLoaded()
        Run(Sub()
                Dim folder = FreshFolder()
                Dim wave = Path.Combine(folder, "bip.wav")
                Using writer As New BinaryWriter(File.Create(wave))
                    ' A minimal WAV: RIFF size 36 + 800, then a 16-byte fmt chunk with format 1,
                    ' one channel, 8000 Hz, 8000 bytes per second, block align 1 and 8 bits. After
                    ' it come 800 data bytes of 128, the silent midpoint for 8-bit samples, which
                    ' is a tenth of a second.
                    writer.Write("RIFF".ToCharArray()) : writer.Write(36 + 800) : writer.Write("WAVEfmt ".ToCharArray())
                    writer.Write(16) : writer.Write(CShort(1)) : writer.Write(CShort(1)) : writer.Write(8000) : writer.Write(8000) : writer.Write(CShort(1)) : writer.Write(CShort(8))
                    writer.Write("data".ToCharArray()) : writer.Write(800) : writer.Write(Enumerable.Repeat(CByte(128), 800).ToArray())
                End Using
                OpenLoop()
                Open("Play music")
                Forms.LoopMusic.TextBox1.Text = wave
                Assert.Null(Answer(Sub() Forms.LoopMusic.Button3.PerformClick()))
                Forms.LoopMusic.TextBox1.Text = Path.Combine(folder, "absent.wav")
                ' A missing file fails in Audio's Load before playing, so the error reaches the
                ' tester's Try. That message box has no caption, hence the leading colon.
                Assert.StartsWith(": Une erreur est survenue pendant le test.", Answer(Sub() Forms.LoopMusic.Button3.PerformClick()))
                Forms.LoopMusic.Close()
                Forms.DoLoop.Close()
            End Sub)
    End Sub
End Class
