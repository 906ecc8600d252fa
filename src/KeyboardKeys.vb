''' <summary>
''' KeyboardKeys offers three key lists, one per radio button. Button3 sends the chosen key to the
''' active window as a test. Button1 turns the same choice into a VBScript snippet, registers it
''' with Base and Data1, and closes. Button2 or any other close re-enables Base. The choice is read
''' from the ComboBox Text at click time only; no handler caches it, so the two buttons always act
''' on what is on screen when they are pressed.
''' </summary>
Public Class KeyboardKeys
    ''' <summary>
    ''' Keeps exactly one ComboBox enabled, the one that matches the checked radio button. The
    ''' designer starts with RadioButton1 checked, ComboBox1 enabled and the other two boxes
    ''' disabled, so this handler only has to react to later changes. The same body is repeated in
    ''' RadioButton2_CheckedChanged and RadioButton3_CheckedChanged. A change to the rule must be
    ''' made in all three, or the enabled box can disagree with the checked button depending on
    ''' which event fired last.
    ''' </summary>
    Private Sub RadioButton1_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButton1.CheckedChanged
        ' The buttons are tested in the order 1, 2, 3, using their live Checked values rather than
        ' sender, so the result is the same whichever button raised the event. CheckedChanged
        ' fires on both the button losing the check and the one gaining it, so the handler can run
        ' twice per switch. Each run sets all three Enabled flags, which makes the repeat
        ' harmless.
        If RadioButton1.Checked = True Then
            ComboBox1.Enabled = True
            ComboBox2.Enabled = False
            ComboBox3.Enabled = False
        ElseIf RadioButton2.Checked = True Then
            ' For example, clicking "Chiffre" leaves ComboBox2 as the only enabled box. ComboBox1
            ' keeps its selected letter but is greyed out. Button1 and Button3 ignore the disabled
            ' boxes only because they branch on the radio buttons, not on Enabled.
            ComboBox1.Enabled = False
            ComboBox2.Enabled = True
            ComboBox3.Enabled = False
        ElseIf RadioButton3.Checked = True Then
            ComboBox1.Enabled = False
            ComboBox2.Enabled = False
            ComboBox3.Enabled = True
        Else
            ' Reached only when none of the three radio buttons is checked. The user sees a
            ' warning, and all three boxes keep whatever Enabled state they had before.
            MessageBox.Show("Sélectionner une option valide.", "VBScreator", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End If
    End Sub

    ''' <summary>
    ''' Cancel writes nothing to Base or Data1; the dialog simply closes.
    ''' </summary>
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        ' Base is re-enabled here, and KeyboardKeys_FormClosing sets it again during Close.
        ' Removing either line alone still leaves Base enabled on this path.
        Base.Enabled = True
        ' Close raises FormClosing, which runs KeyboardKeys_FormClosing before the form goes away.
        Me.Close()
    End Sub

    ''' <summary>
    ''' Load does no work. The starting state (RadioButton1 checked, placeholder text in every box,
    ''' only ComboBox1 enabled) comes entirely from the property values in InitializeComponent.
    ''' </summary>
    Private Sub KeyboardKeys_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub

    ''' <summary>
    ''' Runs on every way the dialog closes: Cancel, a successful Apply, and closes that bypass both
    ''' buttons, such as the title-bar close button. As a result, Base always ends up enabled when
    ''' the dialog is dismissed.
    ''' </summary>
    Private Sub KeyboardKeys_FormClosing(sender As Object, e As FormClosingEventArgs) Handles MyBase.FormClosing
        ' Setting Enabled to True when Base is already enabled has no further effect, so the
        ' repeated assignment on the Cancel and Apply paths changes nothing.
        Base.Enabled = True
    End Sub

    ''' <summary>
    ''' Same logic as RadioButton1_CheckedChanged, wired to RadioButton2, so switching to or from
    ''' "Chiffre" refreshes which box is enabled.
    ''' </summary>
    Private Sub RadioButton2_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButton2.CheckedChanged
        If RadioButton1.Checked = True Then
            ComboBox1.Enabled = True
            ComboBox2.Enabled = False
            ComboBox3.Enabled = False
        ElseIf RadioButton2.Checked = True Then
            ComboBox1.Enabled = False
            ComboBox2.Enabled = True
            ComboBox3.Enabled = False
        ElseIf RadioButton3.Checked = True Then
            ComboBox1.Enabled = False
            ComboBox2.Enabled = False
            ComboBox3.Enabled = True
        Else
            MessageBox.Show("Sélectionner une option valide.", "VBScreator", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End If
    End Sub

    ''' <summary>
    ''' Same logic again, for RadioButton3 ("Touche"). Together, the three handlers make sure the
    ''' refresh runs whichever button changed.
    ''' </summary>
    Private Sub RadioButton3_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButton3.CheckedChanged
        If RadioButton1.Checked = True Then
            ComboBox1.Enabled = True
            ComboBox2.Enabled = False
            ComboBox3.Enabled = False
        ElseIf RadioButton2.Checked = True Then
            ComboBox1.Enabled = False
            ComboBox2.Enabled = True
            ComboBox3.Enabled = False
        ElseIf RadioButton3.Checked = True Then
            ComboBox1.Enabled = False
            ComboBox2.Enabled = False
            ComboBox3.Enabled = True
        Else
            MessageBox.Show("Sélectionner une option valide.", "VBScreator", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End If
    End Sub

    ''' <summary>
    ''' The test button sends the chosen key at once through My.Computer.Keyboard.SendKeys, so the
    ''' user can see what the generated step will press. Nothing is written to Base, Data1 or the
    ''' script text, and the dialog stays open for further tests or for Apply.
    ''' </summary>
    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        ' Any exception raised by SendKeys is caught below and shown with its full text, instead
        ' of ending the program.
        Try
            ' Only the list that matches the checked radio button is read. A value picked earlier
            ' in one of the other two boxes is ignored.
            If RadioButton1.Checked = True Then
                ' Matching is an exact string comparison of ComboBox1.Text against each of the 26
                ' letters. The placeholder "Sélectionner une lettre..." and any typed text that is
                ' not one of the entries fall through to the warning. The boxes use the default
                ' drop-down style, so the user can type in them as well as pick from the list.
                If ComboBox1.Text = "A" Then
                    ' A letter is passed to SendKeys unchanged. The keystroke goes to whichever
                    ' window is active at the moment it is sent.
                    My.Computer.Keyboard.SendKeys("A")
                ElseIf ComboBox1.Text = "B" Then
                    My.Computer.Keyboard.SendKeys("B")
                ElseIf ComboBox1.Text = "C" Then
                    My.Computer.Keyboard.SendKeys("C")
                ElseIf ComboBox1.Text = "D" Then
                    My.Computer.Keyboard.SendKeys("D")
                ElseIf ComboBox1.Text = "E" Then
                    My.Computer.Keyboard.SendKeys("E")
                ElseIf ComboBox1.Text = "F" Then
                    My.Computer.Keyboard.SendKeys("F")
                ElseIf ComboBox1.Text = "G" Then
                    My.Computer.Keyboard.SendKeys("G")
                ElseIf ComboBox1.Text = "H" Then
                    My.Computer.Keyboard.SendKeys("H")
                ElseIf ComboBox1.Text = "I" Then
                    My.Computer.Keyboard.SendKeys("I")
                ElseIf ComboBox1.Text = "J" Then
                    My.Computer.Keyboard.SendKeys("J")
                ElseIf ComboBox1.Text = "K" Then
                    My.Computer.Keyboard.SendKeys("K")
                ElseIf ComboBox1.Text = "L" Then
                    My.Computer.Keyboard.SendKeys("L")
                ElseIf ComboBox1.Text = "M" Then
                    My.Computer.Keyboard.SendKeys("M")
                ElseIf ComboBox1.Text = "N" Then
                    My.Computer.Keyboard.SendKeys("N")
                ElseIf ComboBox1.Text = "O" Then
                    My.Computer.Keyboard.SendKeys("O")
                ElseIf ComboBox1.Text = "P" Then
                    My.Computer.Keyboard.SendKeys("P")
                ElseIf ComboBox1.Text = "Q" Then
                    My.Computer.Keyboard.SendKeys("Q")
                ElseIf ComboBox1.Text = "R" Then
                    My.Computer.Keyboard.SendKeys("R")
                ElseIf ComboBox1.Text = "S" Then
                    My.Computer.Keyboard.SendKeys("S")
                ElseIf ComboBox1.Text = "T" Then
                    My.Computer.Keyboard.SendKeys("T")
                ElseIf ComboBox1.Text = "U" Then
                    My.Computer.Keyboard.SendKeys("U")
                ElseIf ComboBox1.Text = "V" Then
                    My.Computer.Keyboard.SendKeys("V")
                ElseIf ComboBox1.Text = "W" Then
                    My.Computer.Keyboard.SendKeys("W")
                ElseIf ComboBox1.Text = "X" Then
                    My.Computer.Keyboard.SendKeys("X")
                ElseIf ComboBox1.Text = "Y" Then
                    My.Computer.Keyboard.SendKeys("Y")
                ElseIf ComboBox1.Text = "Z" Then
                    ' Z is the last letter branch; anything else reaching this chain is rejected
                    ' by the Else below.
                    My.Computer.Keyboard.SendKeys("Z")
                Else
                    ' Shown for the placeholder or any unmatched text; no key is sent in that
                    ' case.
                    MessageBox.Show("Sélectionner une option valide.", "VBScreator", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                End If
            ElseIf RadioButton2.Checked = True Then
                ' Digits work like letters: ComboBox2.Text "7" sends the string "7".
                If ComboBox2.Text = "0" Then
                    My.Computer.Keyboard.SendKeys("0")
                ElseIf ComboBox2.Text = "1" Then
                    My.Computer.Keyboard.SendKeys("1")
                ElseIf ComboBox2.Text = "2" Then
                    My.Computer.Keyboard.SendKeys("2")
                ElseIf ComboBox2.Text = "3" Then
                    My.Computer.Keyboard.SendKeys("3")
                ElseIf ComboBox2.Text = "4" Then
                    My.Computer.Keyboard.SendKeys("4")
                ElseIf ComboBox2.Text = "5" Then
                    My.Computer.Keyboard.SendKeys("5")
                ElseIf ComboBox2.Text = "6" Then
                    My.Computer.Keyboard.SendKeys("6")
                ElseIf ComboBox2.Text = "7" Then
                    My.Computer.Keyboard.SendKeys("7")
                ElseIf ComboBox2.Text = "8" Then
                    My.Computer.Keyboard.SendKeys("8")
                ElseIf ComboBox2.Text = "9" Then
                    My.Computer.Keyboard.SendKeys("9")
                Else
                    ' Warning for the "Sélectionner un chiffre..." placeholder or any text that is
                    ' not one of the ten digits.
                    MessageBox.Show("Sélectionner une option valide.", "VBScreator", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                End If
            ElseIf RadioButton3.Checked = True Then
                ' Named keys are wrapped in braces because SendKeys would treat a bare word as
                ' separate characters. For example, "ENTER" without braces would type E, N, T, E,
                ' R; the entry "ENTER" is sent as "{ENTER}" and presses the Enter key once.
                If ComboBox3.Text = "F1" Then
                    ' Each ComboBox3 entry maps to the same word inside braces. A key added to the
                    ' designer list needs a matching branch here and in Button1_Click; otherwise
                    ' it only triggers the warning.
                    My.Computer.Keyboard.SendKeys("{F1}")
                ElseIf ComboBox3.Text = "F2" Then
                    My.Computer.Keyboard.SendKeys("{F2}")
                ElseIf ComboBox3.Text = "F3" Then
                    My.Computer.Keyboard.SendKeys("{F3}")
                ElseIf ComboBox3.Text = "F4" Then
                    My.Computer.Keyboard.SendKeys("{F4}")
                ElseIf ComboBox3.Text = "F5" Then
                    My.Computer.Keyboard.SendKeys("{F5}")
                ElseIf ComboBox3.Text = "F6" Then
                    My.Computer.Keyboard.SendKeys("{F6}")
                ElseIf ComboBox3.Text = "F7" Then
                    My.Computer.Keyboard.SendKeys("{F7}")
                ElseIf ComboBox3.Text = "F8" Then
                    My.Computer.Keyboard.SendKeys("{F8}")
                ElseIf ComboBox3.Text = "F9" Then
                    My.Computer.Keyboard.SendKeys("{F9}")
                ElseIf ComboBox3.Text = "F10" Then
                    My.Computer.Keyboard.SendKeys("{F10}")
                ElseIf ComboBox3.Text = "F11" Then
                    My.Computer.Keyboard.SendKeys("{F11}")
                ElseIf ComboBox3.Text = "F12" Then
                    My.Computer.Keyboard.SendKeys("{F12}")
                ElseIf ComboBox3.Text = "CAPSLOCK" Then
                    ' Lock keys such as CAPSLOCK toggle their state, so testing one changes the
                    ' keyboard's lock state until it is pressed again.
                    My.Computer.Keyboard.SendKeys("{CAPSLOCK}")
                ElseIf ComboBox3.Text = "NUMLOCK" Then
                    My.Computer.Keyboard.SendKeys("{NUMLOCK}")
                ElseIf ComboBox3.Text = "SCROLLLOCK" Then
                    My.Computer.Keyboard.SendKeys("{SCROLLLOCK}")
                ElseIf ComboBox3.Text = "PGUP" Then
                    My.Computer.Keyboard.SendKeys("{PGUP}")
                ElseIf ComboBox3.Text = "PGDN" Then
                    My.Computer.Keyboard.SendKeys("{PGDN}")
                ElseIf ComboBox3.Text = "LEFT" Then
                    My.Computer.Keyboard.SendKeys("{LEFT}")
                ElseIf ComboBox3.Text = "RIGHT" Then
                    My.Computer.Keyboard.SendKeys("{RIGHT}")
                ElseIf ComboBox3.Text = "HOME" Then
                    My.Computer.Keyboard.SendKeys("{HOME}")
                ElseIf ComboBox3.Text = "HELP" Then
                    My.Computer.Keyboard.SendKeys("{HELP}")
                ElseIf ComboBox3.Text = "ENTER" Then
                    My.Computer.Keyboard.SendKeys("{ENTER}")
                ElseIf ComboBox3.Text = "BACKSPACE" Then
                    My.Computer.Keyboard.SendKeys("{BACKSPACE}")
                ElseIf ComboBox3.Text = "CLEAR" Then
                    My.Computer.Keyboard.SendKeys("{CLEAR}")
                ElseIf ComboBox3.Text = "TAB" Then
                    My.Computer.Keyboard.SendKeys("{TAB}")
                ElseIf ComboBox3.Text = "ESC" Then
                    My.Computer.Keyboard.SendKeys("{ESC}")
                Else
                    ' Reached for "Sélectionner une touche..." or any text that none of the
                    ' branches above match.
                    MessageBox.Show("Sélectionner une option valide.", "VBScreator", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                End If
            End If
        Catch ex As Exception
            ' ex.ToString includes the exception type, message and stack trace. The message warns
            ' that the same failure can happen when the generated script runs.
            MessageBox.Show("Une erreur est survenue pendant le test. Cela pourrais vous arriver aussi pendant l'exécution finale. Erreur: " + ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Apply builds a snippet for the chosen key, claims the first free step slot on Base, stores
    ''' the snippet in the Data1 label with the same number, appends it to Base.RichTextBox1 and
    ''' closes. The order is validation first, slot allocation second, text append last. An invalid
    ''' choice therefore leaves every label and the RichTextBox untouched, and a full slot list
    ''' leaves the RichTextBox untouched.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Try
            ' text holds a snapshot of the script taken before any branching.
            Dim text As String
            ' The current script is read here and written back only at the end, concatenated with
            ' the new snippet. Nothing in between changes Base.RichTextBox1.
            text = Base.RichTextBox1.Text
            ' Declared without a type, so textadd is an Object. It stays Nothing until one of the
            ' key branches assigns the snippet string.
            Dim textadd
            ' The three radio blocks below are separate If statements rather than one ElseIf
            ' chain. All three radio buttons sit directly on the same form, so only one can be
            ' checked, and at most one block assigns textadd.
            If RadioButton1.Checked = True Then
                If ComboBox1.Text = "A" Then
                    ' ChrW(34) is the double-quote character, used to quote strings inside the
                    ' generated VBScript. For "A", the snippet is: a line break, Set wshShell =
                    ' wscript.CreateObject("WScript.Shell"), a line break, wshshell.sendkeys "A",
                    ' and a final line break. Each step therefore sits on its own lines and
                    ' creates its own shell object.
                    textadd = vbNewLine + "Set wshShell = wscript.CreateObject(" + ChrW(34) + "WScript.Shell" + ChrW(34) + ")" + vbNewLine + "wshshell.sendkeys " + ChrW(34) + "A" + ChrW(34) + vbNewLine
                ElseIf ComboBox1.Text = "B" Then
                    ' VBScript names are case-insensitive, so wshShell on the Set line and
                    ' wshshell on the sendkeys line refer to the same variable in every generated
                    ' snippet.
                    textadd = vbNewLine + "Set wshShell = wscript.CreateObject(" + ChrW(34) + "WScript.Shell" + ChrW(34) + ")" + vbNewLine + "wshshell.sendkeys " + ChrW(34) + "B" + ChrW(34) + vbNewLine
                ElseIf ComboBox1.Text = "C" Then
                    textadd = vbNewLine + "Set wshShell = wscript.CreateObject(" + ChrW(34) + "WScript.Shell" + ChrW(34) + ")" + vbNewLine + "wshshell.sendkeys " + ChrW(34) + "C" + ChrW(34) + vbNewLine
                ElseIf ComboBox1.Text = "D" Then
                    textadd = vbNewLine + "Set wshShell = wscript.CreateObject(" + ChrW(34) + "WScript.Shell" + ChrW(34) + ")" + vbNewLine + "wshshell.sendkeys " + ChrW(34) + "D" + ChrW(34) + vbNewLine
                ElseIf ComboBox1.Text = "E" Then
                    textadd = vbNewLine + "Set wshShell = wscript.CreateObject(" + ChrW(34) + "WScript.Shell" + ChrW(34) + ")" + vbNewLine + "wshshell.sendkeys " + ChrW(34) + "E" + ChrW(34) + vbNewLine
                ElseIf ComboBox1.Text = "F" Then
                    textadd = vbNewLine + "Set wshShell = wscript.CreateObject(" + ChrW(34) + "WScript.Shell" + ChrW(34) + ")" + vbNewLine + "wshshell.sendkeys " + ChrW(34) + "F" + ChrW(34) + vbNewLine
                ElseIf ComboBox1.Text = "G" Then
                    textadd = vbNewLine + "Set wshShell = wscript.CreateObject(" + ChrW(34) + "WScript.Shell" + ChrW(34) + ")" + vbNewLine + "wshshell.sendkeys " + ChrW(34) + "G" + ChrW(34) + vbNewLine
                ElseIf ComboBox1.Text = "H" Then
                    textadd = vbNewLine + "Set wshShell = wscript.CreateObject(" + ChrW(34) + "WScript.Shell" + ChrW(34) + ")" + vbNewLine + "wshshell.sendkeys " + ChrW(34) + "H" + ChrW(34) + vbNewLine
                ElseIf ComboBox1.Text = "I" Then
                    textadd = vbNewLine + "Set wshShell = wscript.CreateObject(" + ChrW(34) + "WScript.Shell" + ChrW(34) + ")" + vbNewLine + "wshshell.sendkeys " + ChrW(34) + "I" + ChrW(34) + vbNewLine
                ElseIf ComboBox1.Text = "J" Then
                    textadd = vbNewLine + "Set wshShell = wscript.CreateObject(" + ChrW(34) + "WScript.Shell" + ChrW(34) + ")" + vbNewLine + "wshshell.sendkeys " + ChrW(34) + "J" + ChrW(34) + vbNewLine
                ElseIf ComboBox1.Text = "K" Then
                    textadd = vbNewLine + "Set wshShell = wscript.CreateObject(" + ChrW(34) + "WScript.Shell" + ChrW(34) + ")" + vbNewLine + "wshshell.sendkeys " + ChrW(34) + "K" + ChrW(34) + vbNewLine
                ElseIf ComboBox1.Text = "L" Then
                    textadd = vbNewLine + "Set wshShell = wscript.CreateObject(" + ChrW(34) + "WScript.Shell" + ChrW(34) + ")" + vbNewLine + "wshshell.sendkeys " + ChrW(34) + "L" + ChrW(34) + vbNewLine
                ElseIf ComboBox1.Text = "M" Then
                    textadd = vbNewLine + "Set wshShell = wscript.CreateObject(" + ChrW(34) + "WScript.Shell" + ChrW(34) + ")" + vbNewLine + "wshshell.sendkeys " + ChrW(34) + "M" + ChrW(34) + vbNewLine
                ElseIf ComboBox1.Text = "N" Then
                    textadd = vbNewLine + "Set wshShell = wscript.CreateObject(" + ChrW(34) + "WScript.Shell" + ChrW(34) + ")" + vbNewLine + "wshshell.sendkeys " + ChrW(34) + "N" + ChrW(34) + vbNewLine
                ElseIf ComboBox1.Text = "O" Then
                    textadd = vbNewLine + "Set wshShell = wscript.CreateObject(" + ChrW(34) + "WScript.Shell" + ChrW(34) + ")" + vbNewLine + "wshshell.sendkeys " + ChrW(34) + "O" + ChrW(34) + vbNewLine
                ElseIf ComboBox1.Text = "P" Then
                    textadd = vbNewLine + "Set wshShell = wscript.CreateObject(" + ChrW(34) + "WScript.Shell" + ChrW(34) + ")" + vbNewLine + "wshshell.sendkeys " + ChrW(34) + "P" + ChrW(34) + vbNewLine
                ElseIf ComboBox1.Text = "Q" Then
                    textadd = vbNewLine + "Set wshShell = wscript.CreateObject(" + ChrW(34) + "WScript.Shell" + ChrW(34) + ")" + vbNewLine + "wshshell.sendkeys " + ChrW(34) + "Q" + ChrW(34) + vbNewLine
                ElseIf ComboBox1.Text = "R" Then
                    textadd = vbNewLine + "Set wshShell = wscript.CreateObject(" + ChrW(34) + "WScript.Shell" + ChrW(34) + ")" + vbNewLine + "wshshell.sendkeys " + ChrW(34) + "R" + ChrW(34) + vbNewLine
                ElseIf ComboBox1.Text = "S" Then
                    textadd = vbNewLine + "Set wshShell = wscript.CreateObject(" + ChrW(34) + "WScript.Shell" + ChrW(34) + ")" + vbNewLine + "wshshell.sendkeys " + ChrW(34) + "S" + ChrW(34) + vbNewLine
                ElseIf ComboBox1.Text = "T" Then
                    textadd = vbNewLine + "Set wshShell = wscript.CreateObject(" + ChrW(34) + "WScript.Shell" + ChrW(34) + ")" + vbNewLine + "wshshell.sendkeys " + ChrW(34) + "T" + ChrW(34) + vbNewLine
                ElseIf ComboBox1.Text = "U" Then
                    textadd = vbNewLine + "Set wshShell = wscript.CreateObject(" + ChrW(34) + "WScript.Shell" + ChrW(34) + ")" + vbNewLine + "wshshell.sendkeys " + ChrW(34) + "U" + ChrW(34) + vbNewLine
                ElseIf ComboBox1.Text = "V" Then
                    textadd = vbNewLine + "Set wshShell = wscript.CreateObject(" + ChrW(34) + "WScript.Shell" + ChrW(34) + ")" + vbNewLine + "wshshell.sendkeys " + ChrW(34) + "V" + ChrW(34) + vbNewLine
                ElseIf ComboBox1.Text = "W" Then
                    textadd = vbNewLine + "Set wshShell = wscript.CreateObject(" + ChrW(34) + "WScript.Shell" + ChrW(34) + ")" + vbNewLine + "wshshell.sendkeys " + ChrW(34) + "W" + ChrW(34) + vbNewLine
                ElseIf ComboBox1.Text = "X" Then
                    textadd = vbNewLine + "Set wshShell = wscript.CreateObject(" + ChrW(34) + "WScript.Shell" + ChrW(34) + ")" + vbNewLine + "wshshell.sendkeys " + ChrW(34) + "X" + ChrW(34) + vbNewLine
                ElseIf ComboBox1.Text = "Y" Then
                    textadd = vbNewLine + "Set wshShell = wscript.CreateObject(" + ChrW(34) + "WScript.Shell" + ChrW(34) + ")" + vbNewLine + "wshshell.sendkeys " + ChrW(34) + "Y" + ChrW(34) + vbNewLine
                ElseIf ComboBox1.Text = "Z" Then
                    textadd = vbNewLine + "Set wshShell = wscript.CreateObject(" + ChrW(34) + "WScript.Shell" + ChrW(34) + ")" + vbNewLine + "wshshell.sendkeys " + ChrW(34) + "Z" + ChrW(34) + vbNewLine
                Else
                    ' The placeholder or unmatched text shows the warning instead of building a
                    ' snippet.
                    MessageBox.Show("Sélectionner une option valide.", "VBScreator", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    ' Exit Sub leaves before any label or the RichTextBox is touched, so the
                    ' dialog stays open and the user can correct the choice.
                    Exit Sub
                End If
            End If
            ' Digits use the same template. For example, ComboBox2.Text "3" produces a snippet
            ' ending with wshshell.sendkeys "3" and a line break.
            If RadioButton2.Checked = True Then
                If ComboBox2.Text = "0" Then
                    textadd = vbNewLine + "Set wshShell = wscript.CreateObject(" + ChrW(34) + "WScript.Shell" + ChrW(34) + ")" + vbNewLine + "wshshell.sendkeys " + ChrW(34) + "0" + ChrW(34) + vbNewLine
                ElseIf ComboBox2.Text = "1" Then
                    textadd = vbNewLine + "Set wshShell = wscript.CreateObject(" + ChrW(34) + "WScript.Shell" + ChrW(34) + ")" + vbNewLine + "wshshell.sendkeys " + ChrW(34) + "1" + ChrW(34) + vbNewLine
                ElseIf ComboBox2.Text = "2" Then
                    textadd = vbNewLine + "Set wshShell = wscript.CreateObject(" + ChrW(34) + "WScript.Shell" + ChrW(34) + ")" + vbNewLine + "wshshell.sendkeys " + ChrW(34) + "2" + ChrW(34) + vbNewLine
                ElseIf ComboBox2.Text = "3" Then
                    textadd = vbNewLine + "Set wshShell = wscript.CreateObject(" + ChrW(34) + "WScript.Shell" + ChrW(34) + ")" + vbNewLine + "wshshell.sendkeys " + ChrW(34) + "3" + ChrW(34) + vbNewLine
                ElseIf ComboBox2.Text = "4" Then
                    textadd = vbNewLine + "Set wshShell = wscript.CreateObject(" + ChrW(34) + "WScript.Shell" + ChrW(34) + ")" + vbNewLine + "wshshell.sendkeys " + ChrW(34) + "4" + ChrW(34) + vbNewLine
                ElseIf ComboBox2.Text = "5" Then
                    textadd = vbNewLine + "Set wshShell = wscript.CreateObject(" + ChrW(34) + "WScript.Shell" + ChrW(34) + ")" + vbNewLine + "wshshell.sendkeys " + ChrW(34) + "5" + ChrW(34) + vbNewLine
                ElseIf ComboBox2.Text = "6" Then
                    textadd = vbNewLine + "Set wshShell = wscript.CreateObject(" + ChrW(34) + "WScript.Shell" + ChrW(34) + ")" + vbNewLine + "wshshell.sendkeys " + ChrW(34) + "6" + ChrW(34) + vbNewLine
                ElseIf ComboBox2.Text = "7" Then
                    textadd = vbNewLine + "Set wshShell = wscript.CreateObject(" + ChrW(34) + "WScript.Shell" + ChrW(34) + ")" + vbNewLine + "wshshell.sendkeys " + ChrW(34) + "7" + ChrW(34) + vbNewLine
                ElseIf ComboBox2.Text = "8" Then
                    textadd = vbNewLine + "Set wshShell = wscript.CreateObject(" + ChrW(34) + "WScript.Shell" + ChrW(34) + ")" + vbNewLine + "wshshell.sendkeys " + ChrW(34) + "8" + ChrW(34) + vbNewLine
                ElseIf ComboBox2.Text = "9" Then
                    textadd = vbNewLine + "Set wshShell = wscript.CreateObject(" + ChrW(34) + "WScript.Shell" + ChrW(34) + ")" + vbNewLine + "wshshell.sendkeys " + ChrW(34) + "9" + ChrW(34) + vbNewLine
                Else
                    ' Warning for the digit placeholder or any text outside 0 to 9.
                    MessageBox.Show("Sélectionner une option valide.", "VBScreator", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    ' Leaves before slot allocation, exactly as in the letter block.
                    Exit Sub
                End If
            End If
            ' Named keys keep their braces in the generated script, because the sendkeys method of
            ' WScript.Shell uses the same brace syntax. For example, "TAB" produces
            ' wshshell.sendkeys "{TAB}".
            If RadioButton3.Checked = True Then
                If ComboBox3.Text = "F1" Then
                    ' Each branch differs from the others only in the braced key name between the
                    ' two ChrW(34) quotes.
                    textadd = vbNewLine + "Set wshShell = wscript.CreateObject(" + ChrW(34) + "WScript.Shell" + ChrW(34) + ")" + vbNewLine + "wshshell.sendkeys " + ChrW(34) + "{F1}" + ChrW(34) + vbNewLine
                ElseIf ComboBox3.Text = "F2" Then
                    textadd = vbNewLine + "Set wshShell = wscript.CreateObject(" + ChrW(34) + "WScript.Shell" + ChrW(34) + ")" + vbNewLine + "wshshell.sendkeys " + ChrW(34) + "{F2}" + ChrW(34) + vbNewLine
                ElseIf ComboBox3.Text = "F3" Then
                    textadd = vbNewLine + "Set wshShell = wscript.CreateObject(" + ChrW(34) + "WScript.Shell" + ChrW(34) + ")" + vbNewLine + "wshshell.sendkeys " + ChrW(34) + "{F3}" + ChrW(34) + vbNewLine
                ElseIf ComboBox3.Text = "F4" Then
                    textadd = vbNewLine + "Set wshShell = wscript.CreateObject(" + ChrW(34) + "WScript.Shell" + ChrW(34) + ")" + vbNewLine + "wshshell.sendkeys " + ChrW(34) + "{F4}" + ChrW(34) + vbNewLine
                ElseIf ComboBox3.Text = "F5" Then
                    textadd = vbNewLine + "Set wshShell = wscript.CreateObject(" + ChrW(34) + "WScript.Shell" + ChrW(34) + ")" + vbNewLine + "wshshell.sendkeys " + ChrW(34) + "{F5}" + ChrW(34) + vbNewLine
                ElseIf ComboBox3.Text = "F6" Then
                    textadd = vbNewLine + "Set wshShell = wscript.CreateObject(" + ChrW(34) + "WScript.Shell" + ChrW(34) + ")" + vbNewLine + "wshshell.sendkeys " + ChrW(34) + "{F6}" + ChrW(34) + vbNewLine
                ElseIf ComboBox3.Text = "F7" Then
                    textadd = vbNewLine + "Set wshShell = wscript.CreateObject(" + ChrW(34) + "WScript.Shell" + ChrW(34) + ")" + vbNewLine + "wshshell.sendkeys " + ChrW(34) + "{F7}" + ChrW(34) + vbNewLine
                ElseIf ComboBox3.Text = "F8" Then
                    textadd = vbNewLine + "Set wshShell = wscript.CreateObject(" + ChrW(34) + "WScript.Shell" + ChrW(34) + ")" + vbNewLine + "wshshell.sendkeys " + ChrW(34) + "{F8}" + ChrW(34) + vbNewLine
                ElseIf ComboBox3.Text = "F9" Then
                    textadd = vbNewLine + "Set wshShell = wscript.CreateObject(" + ChrW(34) + "WScript.Shell" + ChrW(34) + ")" + vbNewLine + "wshshell.sendkeys " + ChrW(34) + "{F9}" + ChrW(34) + vbNewLine
                ElseIf ComboBox3.Text = "F10" Then
                    textadd = vbNewLine + "Set wshShell = wscript.CreateObject(" + ChrW(34) + "WScript.Shell" + ChrW(34) + ")" + vbNewLine + "wshshell.sendkeys " + ChrW(34) + "{F10}" + ChrW(34) + vbNewLine
                ElseIf ComboBox3.Text = "F11" Then
                    textadd = vbNewLine + "Set wshShell = wscript.CreateObject(" + ChrW(34) + "WScript.Shell" + ChrW(34) + ")" + vbNewLine + "wshshell.sendkeys " + ChrW(34) + "{F11}" + ChrW(34) + vbNewLine
                ElseIf ComboBox3.Text = "F12" Then
                    textadd = vbNewLine + "Set wshShell = wscript.CreateObject(" + ChrW(34) + "WScript.Shell" + ChrW(34) + ")" + vbNewLine + "wshshell.sendkeys " + ChrW(34) + "{F12}" + ChrW(34) + vbNewLine
                ElseIf ComboBox3.Text = "CAPSLOCK" Then
                    ' CAPSLOCK, NUMLOCK and SCROLLLOCK toggle their lock state each time the
                    ' generated step runs.
                    textadd = vbNewLine + "Set wshShell = wscript.CreateObject(" + ChrW(34) + "WScript.Shell" + ChrW(34) + ")" + vbNewLine + "wshshell.sendkeys " + ChrW(34) + "{CAPSLOCK}" + ChrW(34) + vbNewLine
                ElseIf ComboBox3.Text = "NUMLOCK" Then
                    textadd = vbNewLine + "Set wshShell = wscript.CreateObject(" + ChrW(34) + "WScript.Shell" + ChrW(34) + ")" + vbNewLine + "wshshell.sendkeys " + ChrW(34) + "{NUMLOCK}" + ChrW(34) + vbNewLine
                ElseIf ComboBox3.Text = "SCROLLLOCK" Then
                    textadd = vbNewLine + "Set wshShell = wscript.CreateObject(" + ChrW(34) + "WScript.Shell" + ChrW(34) + ")" + vbNewLine + "wshshell.sendkeys " + ChrW(34) + "{SCROLLLOCK}" + ChrW(34) + vbNewLine
                ElseIf ComboBox3.Text = "PGUP" Then
                    textadd = vbNewLine + "Set wshShell = wscript.CreateObject(" + ChrW(34) + "WScript.Shell" + ChrW(34) + ")" + vbNewLine + "wshshell.sendkeys " + ChrW(34) + "{PGUP}" + ChrW(34) + vbNewLine
                ElseIf ComboBox3.Text = "PGDN" Then
                    textadd = vbNewLine + "Set wshShell = wscript.CreateObject(" + ChrW(34) + "WScript.Shell" + ChrW(34) + ")" + vbNewLine + "wshshell.sendkeys " + ChrW(34) + "{PGDN}" + ChrW(34) + vbNewLine
                ElseIf ComboBox3.Text = "LEFT" Then
                    textadd = vbNewLine + "Set wshShell = wscript.CreateObject(" + ChrW(34) + "WScript.Shell" + ChrW(34) + ")" + vbNewLine + "wshshell.sendkeys " + ChrW(34) + "{LEFT}" + ChrW(34) + vbNewLine
                ElseIf ComboBox3.Text = "RIGHT" Then
                    textadd = vbNewLine + "Set wshShell = wscript.CreateObject(" + ChrW(34) + "WScript.Shell" + ChrW(34) + ")" + vbNewLine + "wshshell.sendkeys " + ChrW(34) + "{RIGHT}" + ChrW(34) + vbNewLine
                ElseIf ComboBox3.Text = "HOME" Then
                    textadd = vbNewLine + "Set wshShell = wscript.CreateObject(" + ChrW(34) + "WScript.Shell" + ChrW(34) + ")" + vbNewLine + "wshshell.sendkeys " + ChrW(34) + "{HOME}" + ChrW(34) + vbNewLine
                ElseIf ComboBox3.Text = "HELP" Then
                    textadd = vbNewLine + "Set wshShell = wscript.CreateObject(" + ChrW(34) + "WScript.Shell" + ChrW(34) + ")" + vbNewLine + "wshshell.sendkeys " + ChrW(34) + "{HELP}" + ChrW(34) + vbNewLine
                ElseIf ComboBox3.Text = "ENTER" Then
                    textadd = vbNewLine + "Set wshShell = wscript.CreateObject(" + ChrW(34) + "WScript.Shell" + ChrW(34) + ")" + vbNewLine + "wshshell.sendkeys " + ChrW(34) + "{ENTER}" + ChrW(34) + vbNewLine
                ElseIf ComboBox3.Text = "BACKSPACE" Then
                    textadd = vbNewLine + "Set wshShell = wscript.CreateObject(" + ChrW(34) + "WScript.Shell" + ChrW(34) + ")" + vbNewLine + "wshshell.sendkeys " + ChrW(34) + "{BACKSPACE}" + ChrW(34) + vbNewLine
                ElseIf ComboBox3.Text = "CLEAR" Then
                    textadd = vbNewLine + "Set wshShell = wscript.CreateObject(" + ChrW(34) + "WScript.Shell" + ChrW(34) + ")" + vbNewLine + "wshshell.sendkeys " + ChrW(34) + "{CLEAR}" + ChrW(34) + vbNewLine
                ElseIf ComboBox3.Text = "TAB" Then
                    textadd = vbNewLine + "Set wshShell = wscript.CreateObject(" + ChrW(34) + "WScript.Shell" + ChrW(34) + ")" + vbNewLine + "wshshell.sendkeys " + ChrW(34) + "{TAB}" + ChrW(34) + vbNewLine
                ElseIf ComboBox3.Text = "ESC" Then
                    textadd = vbNewLine + "Set wshShell = wscript.CreateObject(" + ChrW(34) + "WScript.Shell" + ChrW(34) + ")" + vbNewLine + "wshshell.sendkeys " + ChrW(34) + "{ESC}" + ChrW(34) + vbNewLine
                Else
                    ' Warning for "Sélectionner une touche..." or any text not listed in the
                    ' branches above.
                    MessageBox.Show("Sélectionner une option valide.", "VBScreator", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    ' Leaves before slot allocation, so no Base label is claimed for an invalid
                    ' key.
                    Exit Sub
                End If
            End If
            ' Finds the first hidden label among Base.Label1 to Base.Label84, in numeric order,
            ' and uses it as the visible step entry. The Data1 label with the same number receives
            ' the snippet, so the two are paired only by their index. For example, if Label1 to
            ' Label3 are already visible, Label4 is shown as "Keyboards keys" and
            ' Data1.Label4.Text holds the snippet.
            If Base.Label1.Visible = False Then
                ' Setting Visible marks the slot as taken for every later search, so the next
                ' Apply moves on to the next number.
                Base.Label1.Visible = True
                ' The slot is both shown and enabled. Only Visible is tested when searching, so
                ' Enabled plays no part in choosing a slot.
                Base.Label1.Enabled = True
                ' The entry always shows the fixed title "Keyboards keys", the same text as this
                ' dialog's heading. Which key the step presses is recorded only in the matching
                ' Data1 label.
                Base.Label1.Text = "Keyboards keys"
                ' textadd is an Object holding a String, so it is converted late when assigned to
                ' Text. The Data1 label keeps the snippet exactly as it is appended to the script,
                ' including its line breaks.
                Data1.Label1.Text = textadd
            ElseIf Base.Label2.Visible = False Then
                ' Each ElseIf repeats the same four steps for the next number. Changing what a
                ' slot receives means editing all 84 branches the same way.
                Base.Label2.Visible = True
                Base.Label2.Enabled = True
                Base.Label2.Text = "Keyboards keys"
                Data1.Label2.Text = textadd
            ElseIf Base.Label3.Visible = False Then
                Base.Label3.Visible = True
                Base.Label3.Enabled = True
                Base.Label3.Text = "Keyboards keys"
                Data1.Label3.Text = textadd
            ElseIf Base.Label4.Visible = False Then
                Base.Label4.Visible = True
                Base.Label4.Enabled = True
                Base.Label4.Text = "Keyboards keys"
                Data1.Label4.Text = textadd
            ElseIf Base.Label5.Visible = False Then
                Base.Label5.Visible = True
                Base.Label5.Enabled = True
                Base.Label5.Text = "Keyboards keys"
                Data1.Label5.Text = textadd
            ElseIf Base.Label6.Visible = False Then
                Base.Label6.Visible = True
                Base.Label6.Enabled = True
                Base.Label6.Text = "Keyboards keys"
                Data1.Label6.Text = textadd
            ElseIf Base.Label7.Visible = False Then
                Base.Label7.Visible = True
                Base.Label7.Enabled = True
                Base.Label7.Text = "Keyboards keys"
                Data1.Label7.Text = textadd
            ElseIf Base.Label8.Visible = False Then
                Base.Label8.Visible = True
                Base.Label8.Enabled = True
                Base.Label8.Text = "Keyboards keys"
                Data1.Label8.Text = textadd
            ElseIf Base.Label9.Visible = False Then
                Base.Label9.Visible = True
                Base.Label9.Enabled = True
                Base.Label9.Text = "Keyboards keys"
                ' Slots are never freed here, so numbering only grows with each successful Apply.
                Data1.Label9.Text = textadd
            ElseIf Base.Label10.Visible = False Then
                Base.Label10.Visible = True
                Base.Label10.Enabled = True
                Base.Label10.Text = "Keyboards keys"
                Data1.Label10.Text = textadd
            ElseIf Base.Label11.Visible = False Then
                Base.Label11.Visible = True
                Base.Label11.Enabled = True
                Base.Label11.Text = "Keyboards keys"
                Data1.Label11.Text = textadd
            ElseIf Base.Label12.Visible = False Then
                Base.Label12.Visible = True
                Base.Label12.Enabled = True
                Base.Label12.Text = "Keyboards keys"
                Data1.Label12.Text = textadd
            ElseIf Base.Label13.Visible = False Then
                Base.Label13.Visible = True
                Base.Label13.Enabled = True
                Base.Label13.Text = "Keyboards keys"
                Data1.Label13.Text = textadd
            ElseIf Base.Label14.Visible = False Then
                Base.Label14.Visible = True
                Base.Label14.Enabled = True
                Base.Label14.Text = "Keyboards keys"
                Data1.Label14.Text = textadd
            ElseIf Base.Label15.Visible = False Then
                Base.Label15.Visible = True
                Base.Label15.Enabled = True
                Base.Label15.Text = "Keyboards keys"
                Data1.Label15.Text = textadd
            ElseIf Base.Label16.Visible = False Then
                Base.Label16.Visible = True
                Base.Label16.Enabled = True
                Base.Label16.Text = "Keyboards keys"
                Data1.Label16.Text = textadd
            ElseIf Base.Label17.Visible = False Then
                Base.Label17.Visible = True
                Base.Label17.Enabled = True
                Base.Label17.Text = "Keyboards keys"
                Data1.Label17.Text = textadd
            ElseIf Base.Label18.Visible = False Then
                Base.Label18.Visible = True
                Base.Label18.Enabled = True
                Base.Label18.Text = "Keyboards keys"
                Data1.Label18.Text = textadd
            ElseIf Base.Label19.Visible = False Then
                Base.Label19.Visible = True
                Base.Label19.Enabled = True
                Base.Label19.Text = "Keyboards keys"
                Data1.Label19.Text = textadd
            ElseIf Base.Label20.Visible = False Then
                Base.Label20.Visible = True
                Base.Label20.Enabled = True
                Base.Label20.Text = "Keyboards keys"
                Data1.Label20.Text = textadd
            ElseIf Base.Label21.Visible = False Then
                Base.Label21.Visible = True
                Base.Label21.Enabled = True
                Base.Label21.Text = "Keyboards keys"
                Data1.Label21.Text = textadd
            ElseIf Base.Label22.Visible = False Then
                Base.Label22.Visible = True
                Base.Label22.Enabled = True
                Base.Label22.Text = "Keyboards keys"
                Data1.Label22.Text = textadd
            ElseIf Base.Label23.Visible = False Then
                Base.Label23.Visible = True
                Base.Label23.Enabled = True
                Base.Label23.Text = "Keyboards keys"
                Data1.Label23.Text = textadd
            ElseIf Base.Label24.Visible = False Then
                Base.Label24.Visible = True
                Base.Label24.Enabled = True
                Base.Label24.Text = "Keyboards keys"
                Data1.Label24.Text = textadd
            ElseIf Base.Label25.Visible = False Then
                Base.Label25.Visible = True
                Base.Label25.Enabled = True
                Base.Label25.Text = "Keyboards keys"
                Data1.Label25.Text = textadd
            ElseIf Base.Label26.Visible = False Then
                Base.Label26.Visible = True
                Base.Label26.Enabled = True
                Base.Label26.Text = "Keyboards keys"
                Data1.Label26.Text = textadd
            ElseIf Base.Label27.Visible = False Then
                Base.Label27.Visible = True
                Base.Label27.Enabled = True
                Base.Label27.Text = "Keyboards keys"
                Data1.Label27.Text = textadd
            ElseIf Base.Label28.Visible = False Then
                Base.Label28.Visible = True
                Base.Label28.Enabled = True
                Base.Label28.Text = "Keyboards keys"
                Data1.Label28.Text = textadd
            ElseIf Base.Label29.Visible = False Then
                Base.Label29.Visible = True
                Base.Label29.Enabled = True
                Base.Label29.Text = "Keyboards keys"
                Data1.Label29.Text = textadd
            ElseIf Base.Label30.Visible = False Then
                Base.Label30.Visible = True
                Base.Label30.Enabled = True
                Base.Label30.Text = "Keyboards keys"
                Data1.Label30.Text = textadd
            ElseIf Base.Label31.Visible = False Then
                Base.Label31.Visible = True
                Base.Label31.Enabled = True
                Base.Label31.Text = "Keyboards keys"
                Data1.Label31.Text = textadd
            ElseIf Base.Label32.Visible = False Then
                Base.Label32.Visible = True
                Base.Label32.Enabled = True
                Base.Label32.Text = "Keyboards keys"
                Data1.Label32.Text = textadd
            ElseIf Base.Label33.Visible = False Then
                Base.Label33.Visible = True
                Base.Label33.Enabled = True
                Base.Label33.Text = "Keyboards keys"
                Data1.Label33.Text = textadd
            ElseIf Base.Label34.Visible = False Then
                Base.Label34.Visible = True
                Base.Label34.Enabled = True
                Base.Label34.Text = "Keyboards keys"
                Data1.Label34.Text = textadd
            ElseIf Base.Label35.Visible = False Then
                Base.Label35.Visible = True
                Base.Label35.Enabled = True
                Base.Label35.Text = "Keyboards keys"
                Data1.Label35.Text = textadd
            ElseIf Base.Label36.Visible = False Then
                Base.Label36.Visible = True
                Base.Label36.Enabled = True
                Base.Label36.Text = "Keyboards keys"
                Data1.Label36.Text = textadd
            ElseIf Base.Label37.Visible = False Then
                Base.Label37.Visible = True
                Base.Label37.Enabled = True
                Base.Label37.Text = "Keyboards keys"
                Data1.Label37.Text = textadd
            ElseIf Base.Label38.Visible = False Then
                Base.Label38.Visible = True
                Base.Label38.Enabled = True
                Base.Label38.Text = "Keyboards keys"
                Data1.Label38.Text = textadd
            ElseIf Base.Label39.Visible = False Then
                Base.Label39.Visible = True
                Base.Label39.Enabled = True
                Base.Label39.Text = "Keyboards keys"
                Data1.Label39.Text = textadd
            ElseIf Base.Label40.Visible = False Then
                Base.Label40.Visible = True
                Base.Label40.Enabled = True
                Base.Label40.Text = "Keyboards keys"
                Data1.Label40.Text = textadd
            ElseIf Base.Label41.Visible = False Then
                Base.Label41.Visible = True
                Base.Label41.Enabled = True
                Base.Label41.Text = "Keyboards keys"
                Data1.Label41.Text = textadd
            ElseIf Base.Label42.Visible = False Then
                Base.Label42.Visible = True
                Base.Label42.Enabled = True
                Base.Label42.Text = "Keyboards keys"
                Data1.Label42.Text = textadd
            ElseIf Base.Label43.Visible = False Then
                Base.Label43.Visible = True
                Base.Label43.Enabled = True
                Base.Label43.Text = "Keyboards keys"
                Data1.Label43.Text = textadd
            ElseIf Base.Label44.Visible = False Then
                Base.Label44.Visible = True
                Base.Label44.Enabled = True
                Base.Label44.Text = "Keyboards keys"
                Data1.Label44.Text = textadd
            ElseIf Base.Label45.Visible = False Then
                Base.Label45.Visible = True
                Base.Label45.Enabled = True
                Base.Label45.Text = "Keyboards keys"
                Data1.Label45.Text = textadd
            ElseIf Base.Label46.Visible = False Then
                Base.Label46.Visible = True
                Base.Label46.Enabled = True
                Base.Label46.Text = "Keyboards keys"
                Data1.Label46.Text = textadd
            ElseIf Base.Label47.Visible = False Then
                Base.Label47.Visible = True
                Base.Label47.Enabled = True
                Base.Label47.Text = "Keyboards keys"
                Data1.Label47.Text = textadd
            ElseIf Base.Label48.Visible = False Then
                Base.Label48.Visible = True
                Base.Label48.Enabled = True
                Base.Label48.Text = "Keyboards keys"
                Data1.Label48.Text = textadd
            ElseIf Base.Label49.Visible = False Then
                Base.Label49.Visible = True
                Base.Label49.Enabled = True
                Base.Label49.Text = "Keyboards keys"
                Data1.Label49.Text = textadd
            ElseIf Base.Label50.Visible = False Then
                Base.Label50.Visible = True
                Base.Label50.Enabled = True
                Base.Label50.Text = "Keyboards keys"
                Data1.Label50.Text = textadd
            ElseIf Base.Label51.Visible = False Then
                Base.Label51.Visible = True
                Base.Label51.Enabled = True
                Base.Label51.Text = "Keyboards keys"
                Data1.Label51.Text = textadd
            ElseIf Base.Label52.Visible = False Then
                Base.Label52.Visible = True
                Base.Label52.Enabled = True
                Base.Label52.Text = "Keyboards keys"
                Data1.Label52.Text = textadd
            ElseIf Base.Label53.Visible = False Then
                Base.Label53.Visible = True
                Base.Label53.Enabled = True
                Base.Label53.Text = "Keyboards keys"
                Data1.Label53.Text = textadd
            ElseIf Base.Label54.Visible = False Then
                Base.Label54.Visible = True
                Base.Label54.Enabled = True
                Base.Label54.Text = "Keyboards keys"
                Data1.Label54.Text = textadd
            ElseIf Base.Label55.Visible = False Then
                Base.Label55.Visible = True
                Base.Label55.Enabled = True
                Base.Label55.Text = "Keyboards keys"
                Data1.Label55.Text = textadd
            ElseIf Base.Label56.Visible = False Then
                Base.Label56.Visible = True
                Base.Label56.Enabled = True
                Base.Label56.Text = "Keyboards keys"
                Data1.Label56.Text = textadd
            ElseIf Base.Label57.Visible = False Then
                Base.Label57.Visible = True
                Base.Label57.Enabled = True
                Base.Label57.Text = "Keyboards keys"
                Data1.Label57.Text = textadd
            ElseIf Base.Label58.Visible = False Then
                Base.Label58.Visible = True
                Base.Label58.Enabled = True
                Base.Label58.Text = "Keyboards keys"
                Data1.Label58.Text = textadd
            ElseIf Base.Label59.Visible = False Then
                Base.Label59.Visible = True
                Base.Label59.Enabled = True
                Base.Label59.Text = "Keyboards keys"
                Data1.Label59.Text = textadd
            ElseIf Base.Label60.Visible = False Then
                Base.Label60.Visible = True
                Base.Label60.Enabled = True
                Base.Label60.Text = "Keyboards keys"
                Data1.Label60.Text = textadd
            ElseIf Base.Label61.Visible = False Then
                Base.Label61.Visible = True
                Base.Label61.Enabled = True
                Base.Label61.Text = "Keyboards keys"
                Data1.Label61.Text = textadd
            ElseIf Base.Label62.Visible = False Then
                Base.Label62.Visible = True
                Base.Label62.Enabled = True
                Base.Label62.Text = "Keyboards keys"
                Data1.Label62.Text = textadd
            ElseIf Base.Label63.Visible = False Then
                Base.Label63.Visible = True
                Base.Label63.Enabled = True
                Base.Label63.Text = "Keyboards keys"
                Data1.Label63.Text = textadd
            ElseIf Base.Label64.Visible = False Then
                Base.Label64.Visible = True
                Base.Label64.Enabled = True
                Base.Label64.Text = "Keyboards keys"
                Data1.Label64.Text = textadd
            ElseIf Base.Label65.Visible = False Then
                Base.Label65.Visible = True
                Base.Label65.Enabled = True
                Base.Label65.Text = "Keyboards keys"
                Data1.Label65.Text = textadd
            ElseIf Base.Label66.Visible = False Then
                Base.Label66.Visible = True
                Base.Label66.Enabled = True
                Base.Label66.Text = "Keyboards keys"
                Data1.Label66.Text = textadd
            ElseIf Base.Label67.Visible = False Then
                Base.Label67.Visible = True
                Base.Label67.Enabled = True
                Base.Label67.Text = "Keyboards keys"
                Data1.Label67.Text = textadd
            ElseIf Base.Label68.Visible = False Then
                Base.Label68.Visible = True
                Base.Label68.Enabled = True
                Base.Label68.Text = "Keyboards keys"
                Data1.Label68.Text = textadd
            ElseIf Base.Label69.Visible = False Then
                Base.Label69.Visible = True
                Base.Label69.Enabled = True
                Base.Label69.Text = "Keyboards keys"
                Data1.Label69.Text = textadd
            ElseIf Base.Label70.Visible = False Then
                Base.Label70.Visible = True
                Base.Label70.Enabled = True
                Base.Label70.Text = "Keyboards keys"
                Data1.Label70.Text = textadd
            ElseIf Base.Label71.Visible = False Then
                Base.Label71.Visible = True
                Base.Label71.Enabled = True
                Base.Label71.Text = "Keyboards keys"
                Data1.Label71.Text = textadd
            ElseIf Base.Label72.Visible = False Then
                Base.Label72.Visible = True
                Base.Label72.Enabled = True
                Base.Label72.Text = "Keyboards keys"
                Data1.Label72.Text = textadd
            ElseIf Base.Label73.Visible = False Then
                Base.Label73.Visible = True
                Base.Label73.Enabled = True
                Base.Label73.Text = "Keyboards keys"
                Data1.Label73.Text = textadd
            ElseIf Base.Label74.Visible = False Then
                Base.Label74.Visible = True
                Base.Label74.Enabled = True
                Base.Label74.Text = "Keyboards keys"
                Data1.Label74.Text = textadd
            ElseIf Base.Label75.Visible = False Then
                Base.Label75.Visible = True
                Base.Label75.Enabled = True
                Base.Label75.Text = "Keyboards keys"
                Data1.Label75.Text = textadd
            ElseIf Base.Label76.Visible = False Then
                Base.Label76.Visible = True
                Base.Label76.Enabled = True
                Base.Label76.Text = "Keyboards keys"
                Data1.Label76.Text = textadd
            ElseIf Base.Label77.Visible = False Then
                Base.Label77.Visible = True
                Base.Label77.Enabled = True
                Base.Label77.Text = "Keyboards keys"
                Data1.Label77.Text = textadd
            ElseIf Base.Label78.Visible = False Then
                Base.Label78.Visible = True
                Base.Label78.Enabled = True
                Base.Label78.Text = "Keyboards keys"
                Data1.Label78.Text = textadd
            ElseIf Base.Label79.Visible = False Then
                Base.Label79.Visible = True
                Base.Label79.Enabled = True
                Base.Label79.Text = "Keyboards keys"
                Data1.Label79.Text = textadd
            ElseIf Base.Label80.Visible = False Then
                Base.Label80.Visible = True
                Base.Label80.Enabled = True
                Base.Label80.Text = "Keyboards keys"
                Data1.Label80.Text = textadd
            ElseIf Base.Label81.Visible = False Then
                Base.Label81.Visible = True
                Base.Label81.Enabled = True
                Base.Label81.Text = "Keyboards keys"
                Data1.Label81.Text = textadd
            ElseIf Base.Label82.Visible = False Then
                Base.Label82.Visible = True
                Base.Label82.Enabled = True
                Base.Label82.Text = "Keyboards keys"
                Data1.Label82.Text = textadd
            ElseIf Base.Label83.Visible = False Then
                Base.Label83.Visible = True
                Base.Label83.Enabled = True
                Base.Label83.Text = "Keyboards keys"
                Data1.Label83.Text = textadd
            ElseIf Base.Label84.Visible = False Then
                Base.Label84.Visible = True
                Base.Label84.Enabled = True
                Base.Label84.Text = "Keyboards keys"
                ' Label84 is the last slot. When every label from 1 to 84 is visible, the Else
                ' below runs.
                Data1.Label84.Text = textadd
            Else
                ' Reached when Label1 to Label84 are all visible; no label on Base or Data1 is
                ' changed.
                MessageBox.Show("La place limite à été atteint pour l'interface graphique. Vous pouvez toujours utilisez le code.", "VBScreator", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                ' Leaves before the RichTextBox is updated, so with a full list the snippet is not
                ' appended and the dialog stays open.
                Exit Sub
            End If
            ' The snippet begins with a line break, so it starts on a new line even when the
            ' existing script does not end with one. Starting from an empty script with "A"
            ' chosen, the result is a blank first line followed by the Set line and the sendkeys
            ' line.
            Base.RichTextBox1.Text = text & textadd
            ' Base is re-enabled before closing; Me.Close then raises FormClosing, which sets it
            ' again.
            Base.Enabled = True
            ' Closing after a successful Apply means each Apply adds exactly one step; pressing
            ' another key needs the dialog to be opened again.
            Me.Close()
        Catch ex As Exception
            ' Catches failures while reading or writing the Base and Data1 controls. Steps already
            ' done before the exception, such as showing a slot label, stay as they are, and the
            ' dialog remains open.
            MessageBox.Show("Une erreur est survenue pendant l'opération. Cela pourrais vous arriver aussi pendant l'exécution finale. Erreur: " + ex.ToString)
        End Try
    End Sub
End Class
