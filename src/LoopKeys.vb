Public Class LoopKeys

    ''' <summary>
    ''' Test button handler. It presses the selected key on this machine at once, through
    ''' My.Computer.Keyboard.SendKeys, so the user can check the choice before it goes into the
    ''' script. It does not touch DoLoop or DataLoop. The form stays open afterwards, so the user
    ''' can test again or apply. The three radio branches mirror the combo boxes that the
    ''' CheckedChanged handlers enable, so only the list that belongs to the checked radio is read.
    ''' </summary>
    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        ' Any exception from SendKeys is caught below and shown as a message, so a failed test
        ' never takes down the form or the program that opened it.
        Try
            ' The branches are chained with ElseIf and the radios share one container, so exactly
            ' one list is consulted. RadioButton1 starts checked in the designer, which means a
            ' fresh form tests the letter list first.
            If RadioButton1.Checked Then
                ' The match is on the combo's Text, not its index. The combos keep the default
                ' editable style, so a typed value works only if it equals an item exactly. The
                ' first item, "Sélectionner une lettre...", is only a prompt: it matches no branch
                ' and ends in the Else warning.
                If ComboBox1.Text = "A" Then
                    ' SendKeys puts the keystroke into the input queue of whichever window is
                    ' active when the call runs. A bare letter in the string is typed as that
                    ' character and needs no braces.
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
                    My.Computer.Keyboard.SendKeys("Z")
                Else
                    ' This is reached when the prompt item is still shown or the typed text is not
                    ' one of A to Z. Nothing is sent, and the user is asked to pick a valid entry.
                    MessageBox.Show("Sélectionner une option valide.", "VBScreator", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                End If
            ElseIf RadioButton2.Checked Then
                ' The digit list follows the same exact-text rule as the letter list.
                ' "Sélectionner un chiffre..." falls through to the warning below.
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
                    MessageBox.Show("Sélectionner une option valide.", "VBScreator", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                End If
            ElseIf RadioButton3.Checked Then
                ' The special-key list holds names without braces, and each branch wraps the name
                ' in braces for SendKeys. For example, the item "F1" becomes "{F1}".
                If ComboBox3.Text = "F1" Then
                    ' Braces mark a named key in SendKeys syntax. "{F1}" presses the F1 key,
                    ' whereas a bare "F1" would type the two characters F and 1.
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
                    ' CAPSLOCK, NUMLOCK and SCROLLLOCK toggle a lock state. A test press therefore
                    ' leaves that lock switched on the user's keyboard until it is pressed again.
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
                    ' This also catches "Sélectionner une touche...", the prompt text of
                    ' ComboBox3, as well as any typed name that is not in the list.
                    MessageBox.Show("Sélectionner une option valide.", "VBScreator", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                End If
            End If
        Catch ex As Exception
            ' The message is shown without a caption or icon, unlike the warnings above. It
            ' includes the full ex.ToString() text with the stack trace. The form stays open after
            ' the message is closed.
            MessageBox.Show("Une erreur est survenue pendant le test. Cela pourrais vous arriver aussi pendant l'exécution finale. Erreur: " & ex.ToString())
        End Try
    End Sub

    ''' <summary>
    ''' Cancel button. It adds nothing to the loop and leaves DoLoop.RichTextBox1 and every label
    ''' untouched.
    ''' </summary>
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        ' Choise is enabled again before this form closes so that it accepts input afterwards. The
        ' FormClosing handler below repeats this step, so the value ends up True either way.
        Choise.Enabled = True
        ' Close raises FormClosing on this form, which sets Choise.Enabled a second time.
        Me.Close()
    End Sub

    ''' <summary>
    ''' The Load handler is empty. The first layout, with RadioButton1 checked and only ComboBox1
    ''' enabled, comes entirely from the designer.
    ''' </summary>
    Private Sub LoopKeys_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub

    ''' <summary>
    ''' FormClosing runs on every way out: the title-bar close box, Cancel, and the Me.Close call
    ''' in Apply. Because of that, Choise is never left disabled by this form closing.
    ''' </summary>
    Private Sub LoopKeys_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        ' Re-enabling Choise here covers the close box, which has no handler of its own.
        Choise.Enabled = True
    End Sub

    ''' <summary>
    ''' All three CheckedChanged handlers have identical bodies. Each reads the state of all three
    ''' radios instead of its own sender, so whichever handler fires last produces the same result.
    ''' Checking one radio unchecks its sibling, which fires two handlers, and both enable the same
    ''' single combo.
    ''' </summary>
    Private Sub RadioButton2_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButton2.CheckedChanged
        ' Only the combo that matches the checked radio is enabled. The click handlers read only
        ' that combo, so an unrelated list can't be edited while its value is ignored.
        If RadioButton1.Checked Then
            ComboBox1.Enabled = True
            ComboBox2.Enabled = False
            ComboBox3.Enabled = False
        ElseIf RadioButton2.Checked Then
            ComboBox1.Enabled = False
            ComboBox2.Enabled = True
            ComboBox3.Enabled = False
        ElseIf RadioButton3.Checked Then
            ComboBox1.Enabled = False
            ComboBox2.Enabled = False
            ComboBox3.Enabled = True
        Else
            ' The Else branch runs only when none of the three radios is checked. It shows the
            ' same warning as the click handlers and leaves the Enabled states as they were.
            MessageBox.Show("Sélectionner une option valide.", "VBScreator", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End If
    End Sub


    ''' <summary>
    ''' This handler repeats the logic of RadioButton2_CheckedChanged exactly. Keeping all three
    ''' bodies identical is what makes the firing order irrelevant, so a change to one must be
    ''' copied to the others.
    ''' </summary>
    Private Sub RadioButton3_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButton3.CheckedChanged
        If RadioButton1.Checked Then
            ComboBox1.Enabled = True
            ComboBox2.Enabled = False
            ComboBox3.Enabled = False
        ElseIf RadioButton2.Checked Then
            ComboBox1.Enabled = False
            ComboBox2.Enabled = True
            ComboBox3.Enabled = False
        ElseIf RadioButton3.Checked Then
            ComboBox1.Enabled = False
            ComboBox2.Enabled = False
            ComboBox3.Enabled = True
        Else
            ' The warning appears only if no radio is checked when this handler runs.
            MessageBox.Show("Sélectionner une option valide.", "VBScreator", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End If
    End Sub


    ''' <summary>
    ''' RadioButton1 is checked at start-up. This handler is the one that restores ComboBox1 as the
    ''' only enabled list when the user returns to letters.
    ''' </summary>
    Private Sub RadioButton1_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButton1.CheckedChanged
        If RadioButton1.Checked Then
            ComboBox1.Enabled = True
            ComboBox2.Enabled = False
            ComboBox3.Enabled = False
        ElseIf RadioButton2.Checked Then
            ComboBox1.Enabled = False
            ComboBox2.Enabled = True
            ComboBox3.Enabled = False
        ElseIf RadioButton3.Checked Then
            ComboBox1.Enabled = False
            ComboBox2.Enabled = False
            ComboBox3.Enabled = True
        Else
            ' The warning appears only if no radio is checked when this handler runs, as in the
            ' two handlers above.
            MessageBox.Show("Sélectionner une option valide.", "VBScreator", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End If
    End Sub

    ''' <summary>
    ''' Apply button. It first builds a VBScript snippet that presses the chosen key. It then claims
    ''' the first free step slot on DoLoop, shows it as "Keyboard keys" and stores the snippet in
    ''' the DataLoop label with the same number. Finally it appends the snippet to
    ''' DoLoop.RichTextBox1 and closes this form and Choise. Every invalid-input path returns before
    ''' any of these forms is changed.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        ' Any exception, including one from the default form instances DoLoop, DataLoop or Choise,
        ' is caught at the bottom. The form then stays open.
        Try
            ' codeText and code are declared without a type, so they are Object and late-bound.
            ' codeText holds the loop text read before the change, and code holds only the new
            ' snippet. The two are joined only once all checks have passed.
            Dim codeText
            ' code is assigned only in a branch that matches a list item. Every non-matching
            ' branch returns, so the slot and append steps below never run with an unset snippet.
            Dim code
            ' The three radio checks below are separate If blocks rather than ElseIf. Because only
            ' one radio can be checked, only one block assigns codeText and code, and the other
            ' two are skipped.
            If RadioButton1.Checked Then
                ' The exact-text matching is the same as in the test handler. The prompt item
                ' leads to the warning and Return at the end of this block.
                If ComboBox1.Text = "A" Then
                    ' DoLoop is reached through the VB default form instance. Its current text is
                    ' captured here and later becomes the head of the new text, so the snippet is
                    ' always appended at the end of the loop body.
                    codeText = DoLoop.RichTextBox1.Text
                    ' The """" pieces each produce one double-quote character. For "A" the snippet
                    ' reads: a line break, Set wshShell = wscript.CreateObject("WScript.Shell"), a
                    ' line break, wshshell.sendkeys "A", and a final line break. VBScript names
                    ' are not case-sensitive, so wshShell and wshshell are the same variable.
                    code =
                        vbNewLine & _
                        "Set wshShell = wscript.CreateObject(" & """" & "WScript.Shell" & """" & ")" & _
                        vbNewLine & _
                        "wshshell.sendkeys " & """" & "A" & """" & _
                        vbNewLine

                ElseIf ComboBox1.Text = "B" Then
                    codeText = DoLoop.RichTextBox1.Text
                    ' Each letter branch differs only in the character inside the sendkeys quotes.
                    ' The leading line break keeps the Set line apart from whatever the loop text
                    ' ended with.
                    code =
                        vbNewLine & _
                        "Set wshShell = wscript.CreateObject(" & """" & "WScript.Shell" & """" & ")" & _
                        vbNewLine & _
                        "wshshell.sendkeys " & """" & "B" & """" & _
                        vbNewLine

                ElseIf ComboBox1.Text = "C" Then
                    codeText = DoLoop.RichTextBox1.Text
                    code =
                        vbNewLine & _
                        "Set wshShell = wscript.CreateObject(" & """" & "WScript.Shell" & """" & ")" & _
                        vbNewLine & _
                        "wshshell.sendkeys " & """" & "C" & """" & _
                        vbNewLine

                ElseIf ComboBox1.Text = "D" Then
                    codeText = DoLoop.RichTextBox1.Text
                    code =
                        vbNewLine & _
                        "Set wshShell = wscript.CreateObject(" & """" & "WScript.Shell" & """" & ")" & _
                        vbNewLine & _
                        "wshshell.sendkeys " & """" & "D" & """" & _
                        vbNewLine

                ElseIf ComboBox1.Text = "E" Then
                    codeText = DoLoop.RichTextBox1.Text
                    code =
                        vbNewLine & _
                        "Set wshShell = wscript.CreateObject(" & """" & "WScript.Shell" & """" & ")" & _
                        vbNewLine & _
                        "wshshell.sendkeys " & """" & "E" & """" & _
                        vbNewLine

                ElseIf ComboBox1.Text = "F" Then
                    codeText = DoLoop.RichTextBox1.Text
                    code =
                        vbNewLine & _
                        "Set wshShell = wscript.CreateObject(" & """" & "WScript.Shell" & """" & ")" & _
                        vbNewLine & _
                        "wshshell.sendkeys " & """" & "F" & """" & _
                        vbNewLine

                ElseIf ComboBox1.Text = "G" Then
                    codeText = DoLoop.RichTextBox1.Text
                    code =
                        vbNewLine & _
                        "Set wshShell = wscript.CreateObject(" & """" & "WScript.Shell" & """" & ")" & _
                        vbNewLine & _
                        "wshshell.sendkeys " & """" & "G" & """" & _
                        vbNewLine

                ElseIf ComboBox1.Text = "H" Then
                    codeText = DoLoop.RichTextBox1.Text
                    code =
                        vbNewLine & _
                        "Set wshShell = wscript.CreateObject(" & """" & "WScript.Shell" & """" & ")" & _
                        vbNewLine & _
                        "wshshell.sendkeys " & """" & "H" & """" & _
                        vbNewLine

                ElseIf ComboBox1.Text = "I" Then
                    codeText = DoLoop.RichTextBox1.Text
                    code =
                        vbNewLine & _
                        "Set wshShell = wscript.CreateObject(" & """" & "WScript.Shell" & """" & ")" & _
                        vbNewLine & _
                        "wshshell.sendkeys " & """" & "I" & """" & _
                        vbNewLine

                ElseIf ComboBox1.Text = "J" Then
                    codeText = DoLoop.RichTextBox1.Text
                    code =
                        vbNewLine & _
                        "Set wshShell = wscript.CreateObject(" & """" & "WScript.Shell" & """" & ")" & _
                        vbNewLine & _
                        "wshshell.sendkeys " & """" & "J" & """" & _
                        vbNewLine

                ElseIf ComboBox1.Text = "K" Then
                    codeText = DoLoop.RichTextBox1.Text
                    code =
                        vbNewLine & _
                        "Set wshShell = wscript.CreateObject(" & """" & "WScript.Shell" & """" & ")" & _
                        vbNewLine & _
                        "wshshell.sendkeys " & """" & "K" & """" & _
                        vbNewLine

                ElseIf ComboBox1.Text = "L" Then
                    codeText = DoLoop.RichTextBox1.Text
                    code =
                        vbNewLine & _
                        "Set wshShell = wscript.CreateObject(" & """" & "WScript.Shell" & """" & ")" & _
                        vbNewLine & _
                        "wshshell.sendkeys " & """" & "L" & """" & _
                        vbNewLine

                ElseIf ComboBox1.Text = "M" Then
                    codeText = DoLoop.RichTextBox1.Text
                    code =
                        vbNewLine & _
                        "Set wshShell = wscript.CreateObject(" & """" & "WScript.Shell" & """" & ")" & _
                        vbNewLine & _
                        "wshshell.sendkeys " & """" & "M" & """" & _
                        vbNewLine

                ElseIf ComboBox1.Text = "N" Then
                    codeText = DoLoop.RichTextBox1.Text
                    code =
                        vbNewLine & _
                        "Set wshShell = wscript.CreateObject(" & """" & "WScript.Shell" & """" & ")" & _
                        vbNewLine & _
                        "wshshell.sendkeys " & """" & "N" & """" & _
                        vbNewLine

                ElseIf ComboBox1.Text = "O" Then
                    codeText = DoLoop.RichTextBox1.Text
                    code =
                        vbNewLine & _
                        "Set wshShell = wscript.CreateObject(" & """" & "WScript.Shell" & """" & ")" & _
                        vbNewLine & _
                        "wshshell.sendkeys " & """" & "O" & """" & _
                        vbNewLine

                ElseIf ComboBox1.Text = "P" Then
                    codeText = DoLoop.RichTextBox1.Text
                    code =
                        vbNewLine & _
                        "Set wshShell = wscript.CreateObject(" & """" & "WScript.Shell" & """" & ")" & _
                        vbNewLine & _
                        "wshshell.sendkeys " & """" & "P" & """" & _
                        vbNewLine

                ElseIf ComboBox1.Text = "Q" Then
                    codeText = DoLoop.RichTextBox1.Text
                    code =
                        vbNewLine & _
                        "Set wshShell = wscript.CreateObject(" & """" & "WScript.Shell" & """" & ")" & _
                        vbNewLine & _
                        "wshshell.sendkeys " & """" & "Q" & """" & _
                        vbNewLine

                ElseIf ComboBox1.Text = "R" Then
                    codeText = DoLoop.RichTextBox1.Text
                    code =
                        vbNewLine & _
                        "Set wshShell = wscript.CreateObject(" & """" & "WScript.Shell" & """" & ")" & _
                        vbNewLine & _
                        "wshshell.sendkeys " & """" & "R" & """" & _
                        vbNewLine

                ElseIf ComboBox1.Text = "S" Then
                    codeText = DoLoop.RichTextBox1.Text
                    code =
                        vbNewLine & _
                        "Set wshShell = wscript.CreateObject(" & """" & "WScript.Shell" & """" & ")" & _
                        vbNewLine & _
                        "wshshell.sendkeys " & """" & "S" & """" & _
                        vbNewLine

                ElseIf ComboBox1.Text = "T" Then
                    codeText = DoLoop.RichTextBox1.Text
                    code =
                        vbNewLine & _
                        "Set wshShell = wscript.CreateObject(" & """" & "WScript.Shell" & """" & ")" & _
                        vbNewLine & _
                        "wshshell.sendkeys " & """" & "T" & """" & _
                        vbNewLine

                ElseIf ComboBox1.Text = "U" Then
                    codeText = DoLoop.RichTextBox1.Text
                    code =
                        vbNewLine & _
                        "Set wshShell = wscript.CreateObject(" & """" & "WScript.Shell" & """" & ")" & _
                        vbNewLine & _
                        "wshshell.sendkeys " & """" & "U" & """" & _
                        vbNewLine

                ElseIf ComboBox1.Text = "V" Then
                    codeText = DoLoop.RichTextBox1.Text
                    code =
                        vbNewLine & _
                        "Set wshShell = wscript.CreateObject(" & """" & "WScript.Shell" & """" & ")" & _
                        vbNewLine & _
                        "wshshell.sendkeys " & """" & "V" & """" & _
                        vbNewLine

                ElseIf ComboBox1.Text = "W" Then
                    codeText = DoLoop.RichTextBox1.Text
                    code =
                        vbNewLine & _
                        "Set wshShell = wscript.CreateObject(" & """" & "WScript.Shell" & """" & ")" & _
                        vbNewLine & _
                        "wshshell.sendkeys " & """" & "W" & """" & _
                        vbNewLine

                ElseIf ComboBox1.Text = "X" Then
                    codeText = DoLoop.RichTextBox1.Text
                    code =
                        vbNewLine & _
                        "Set wshShell = wscript.CreateObject(" & """" & "WScript.Shell" & """" & ")" & _
                        vbNewLine & _
                        "wshshell.sendkeys " & """" & "X" & """" & _
                        vbNewLine

                ElseIf ComboBox1.Text = "Y" Then
                    codeText = DoLoop.RichTextBox1.Text
                    code =
                        vbNewLine & _
                        "Set wshShell = wscript.CreateObject(" & """" & "WScript.Shell" & """" & ")" & _
                        vbNewLine & _
                        "wshshell.sendkeys " & """" & "Y" & """" & _
                        vbNewLine

                ElseIf ComboBox1.Text = "Z" Then
                    codeText = DoLoop.RichTextBox1.Text
                    code =
                        vbNewLine & _
                        "Set wshShell = wscript.CreateObject(" & """" & "WScript.Shell" & """" & ")" & _
                        vbNewLine & _
                        "wshshell.sendkeys " & """" & "Z" & """" & _
                        vbNewLine

                Else
                    ' This is reached when the letter combo shows its prompt or text outside A to
                    ' Z. The user is warned and this form stays open.
                    MessageBox.Show("Sélectionner une option valide.", "VBScreator", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    ' Return leaves before the label slots and RichTextBox1 are touched, so a
                    ' rejected choice changes no other form.
                    Return
                End If
            End If

            ' The digit snippets have the same layout as the letter ones, with the digit inside
            ' the sendkeys quotes. For example, "7" yields wshshell.sendkeys "7".
            If RadioButton2.Checked Then
                ' The prompt "Sélectionner un chiffre..." matches no branch and returns with the
                ' warning below.
                If ComboBox2.Text = "0" Then
                    codeText = DoLoop.RichTextBox1.Text
                    ' The snippet is rebuilt in full, including the CreateObject line, for every
                    ' key. Each appended step is therefore self-contained in the generated script.
                    code =
                        vbNewLine & _
                        "Set wshShell = wscript.CreateObject(" & """" & "WScript.Shell" & """" & ")" & _
                        vbNewLine & _
                        "wshshell.sendkeys " & """" & "0" & """" & _
                        vbNewLine

                ElseIf ComboBox2.Text = "1" Then
                    codeText = DoLoop.RichTextBox1.Text
                    code =
                        vbNewLine & _
                        "Set wshShell = wscript.CreateObject(" & """" & "WScript.Shell" & """" & ")" & _
                        vbNewLine & _
                        "wshshell.sendkeys " & """" & "1" & """" & _
                        vbNewLine

                ElseIf ComboBox2.Text = "2" Then
                    codeText = DoLoop.RichTextBox1.Text
                    code =
                        vbNewLine & _
                        "Set wshShell = wscript.CreateObject(" & """" & "WScript.Shell" & """" & ")" & _
                        vbNewLine & _
                        "wshshell.sendkeys " & """" & "2" & """" & _
                        vbNewLine

                ElseIf ComboBox2.Text = "3" Then
                    codeText = DoLoop.RichTextBox1.Text
                    code =
                        vbNewLine & _
                        "Set wshShell = wscript.CreateObject(" & """" & "WScript.Shell" & """" & ")" & _
                        vbNewLine & _
                        "wshshell.sendkeys " & """" & "3" & """" & _
                        vbNewLine

                ElseIf ComboBox2.Text = "4" Then
                    codeText = DoLoop.RichTextBox1.Text
                    code =
                        vbNewLine & _
                        "Set wshShell = wscript.CreateObject(" & """" & "WScript.Shell" & """" & ")" & _
                        vbNewLine & _
                        "wshshell.sendkeys " & """" & "4" & """" & _
                        vbNewLine

                ElseIf ComboBox2.Text = "5" Then
                    codeText = DoLoop.RichTextBox1.Text
                    code =
                        vbNewLine & _
                        "Set wshShell = wscript.CreateObject(" & """" & "WScript.Shell" & """" & ")" & _
                        vbNewLine & _
                        "wshshell.sendkeys " & """" & "5" & """" & _
                        vbNewLine

                ElseIf ComboBox2.Text = "6" Then
                    codeText = DoLoop.RichTextBox1.Text
                    code =
                        vbNewLine & _
                        "Set wshShell = wscript.CreateObject(" & """" & "WScript.Shell" & """" & ")" & _
                        vbNewLine & _
                        "wshshell.sendkeys " & """" & "6" & """" & _
                        vbNewLine

                ElseIf ComboBox2.Text = "7" Then
                    codeText = DoLoop.RichTextBox1.Text
                    code =
                        vbNewLine & _
                        "Set wshShell = wscript.CreateObject(" & """" & "WScript.Shell" & """" & ")" & _
                        vbNewLine & _
                        "wshshell.sendkeys " & """" & "7" & """" & _
                        vbNewLine

                ElseIf ComboBox2.Text = "8" Then
                    codeText = DoLoop.RichTextBox1.Text
                    code =
                        vbNewLine & _
                        "Set wshShell = wscript.CreateObject(" & """" & "WScript.Shell" & """" & ")" & _
                        vbNewLine & _
                        "wshshell.sendkeys " & """" & "8" & """" & _
                        vbNewLine

                ElseIf ComboBox2.Text = "9" Then
                    codeText = DoLoop.RichTextBox1.Text
                    code =
                        vbNewLine & _
                        "Set wshShell = wscript.CreateObject(" & """" & "WScript.Shell" & """" & ")" & _
                        vbNewLine & _
                        "wshshell.sendkeys " & """" & "9" & """" & _
                        vbNewLine

                Else
                    ' The warning is shown for the digit list, and nothing is appended.
                    MessageBox.Show("Sélectionner une option valide.", "VBScreator", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    ' Return exits before the slot search, so DoLoop and DataLoop stay unchanged.
                    Return
                End If
            End If

            ' Special keys are written into the script in brace form, the same notation the test
            ' handler passes to SendKeys.
            If RadioButton3.Checked Then
                ' Each list name is wrapped in braces here. For example, "ENTER" produces
                ' wshshell.sendkeys "{ENTER}" in the generated script.
                If ComboBox3.Text = "F1" Then
                    codeText = DoLoop.RichTextBox1.Text
                    ' Only the text inside the sendkeys quotes changes between these branches. The
                    ' CreateObject line and the line breaks stay identical.
                    code =
                        vbNewLine & _
                        "Set wshShell = wscript.CreateObject(" & """" & "WScript.Shell" & """" & ")" & _
                        vbNewLine & _
                        "wshshell.sendkeys " & """" & "{F1}" & """" & _
                        vbNewLine

                ElseIf ComboBox3.Text = "F2" Then
                    codeText = DoLoop.RichTextBox1.Text
                    code =
                        vbNewLine & _
                        "Set wshShell = wscript.CreateObject(" & """" & "WScript.Shell" & """" & ")" & _
                        vbNewLine & _
                        "wshshell.sendkeys " & """" & "{F2}" & """" & _
                        vbNewLine

                ElseIf ComboBox3.Text = "F3" Then
                    codeText = DoLoop.RichTextBox1.Text
                    code =
                        vbNewLine & _
                        "Set wshShell = wscript.CreateObject(" & """" & "WScript.Shell" & """" & ")" & _
                        vbNewLine & _
                        "wshshell.sendkeys " & """" & "{F3}" & """" & _
                        vbNewLine

                ElseIf ComboBox3.Text = "F4" Then
                    codeText = DoLoop.RichTextBox1.Text
                    code =
                        vbNewLine & _
                        "Set wshShell = wscript.CreateObject(" & """" & "WScript.Shell" & """" & ")" & _
                        vbNewLine & _
                        "wshshell.sendkeys " & """" & "{F4}" & """" & _
                        vbNewLine

                ElseIf ComboBox3.Text = "F5" Then
                    codeText = DoLoop.RichTextBox1.Text
                    code =
                        vbNewLine & _
                        "Set wshShell = wscript.CreateObject(" & """" & "WScript.Shell" & """" & ")" & _
                        vbNewLine & _
                        "wshshell.sendkeys " & """" & "{F5}" & """" & _
                        vbNewLine

                ElseIf ComboBox3.Text = "F6" Then
                    codeText = DoLoop.RichTextBox1.Text
                    code =
                        vbNewLine & _
                        "Set wshShell = wscript.CreateObject(" & """" & "WScript.Shell" & """" & ")" & _
                        vbNewLine & _
                        "wshshell.sendkeys " & """" & "{F6}" & """" & _
                        vbNewLine

                ElseIf ComboBox3.Text = "F7" Then
                    codeText = DoLoop.RichTextBox1.Text
                    code =
                        vbNewLine & _
                        "Set wshShell = wscript.CreateObject(" & """" & "WScript.Shell" & """" & ")" & _
                        vbNewLine & _
                        "wshshell.sendkeys " & """" & "{F7}" & """" & _
                        vbNewLine

                ElseIf ComboBox3.Text = "F8" Then
                    codeText = DoLoop.RichTextBox1.Text
                    code =
                        vbNewLine & _
                        "Set wshShell = wscript.CreateObject(" & """" & "WScript.Shell" & """" & ")" & _
                        vbNewLine & _
                        "wshshell.sendkeys " & """" & "{F8}" & """" & _
                        vbNewLine

                ElseIf ComboBox3.Text = "F9" Then
                    codeText = DoLoop.RichTextBox1.Text
                    code =
                        vbNewLine & _
                        "Set wshShell = wscript.CreateObject(" & """" & "WScript.Shell" & """" & ")" & _
                        vbNewLine & _
                        "wshshell.sendkeys " & """" & "{F9}" & """" & _
                        vbNewLine

                ElseIf ComboBox3.Text = "F10" Then
                    codeText = DoLoop.RichTextBox1.Text
                    code =
                        vbNewLine & _
                        "Set wshShell = wscript.CreateObject(" & """" & "WScript.Shell" & """" & ")" & _
                        vbNewLine & _
                        "wshshell.sendkeys " & """" & "{F10}" & """" & _
                        vbNewLine

                ElseIf ComboBox3.Text = "F11" Then
                    codeText = DoLoop.RichTextBox1.Text
                    code =
                        vbNewLine & _
                        "Set wshShell = wscript.CreateObject(" & """" & "WScript.Shell" & """" & ")" & _
                        vbNewLine & _
                        "wshshell.sendkeys " & """" & "{F11}" & """" & _
                        vbNewLine

                ElseIf ComboBox3.Text = "F12" Then
                    codeText = DoLoop.RichTextBox1.Text
                    code =
                        vbNewLine & _
                        "Set wshShell = wscript.CreateObject(" & """" & "WScript.Shell" & """" & ")" & _
                        vbNewLine & _
                        "wshshell.sendkeys " & """" & "{F12}" & """" & _
                        vbNewLine

                ElseIf ComboBox3.Text = "CAPSLOCK" Then
                    codeText = DoLoop.RichTextBox1.Text
                    code =
                        vbNewLine & _
                        "Set wshShell = wscript.CreateObject(" & """" & "WScript.Shell" & """" & ")" & _
                        vbNewLine & _
                        "wshshell.sendkeys " & """" & "{CAPSLOCK}" & """" & _
                        vbNewLine

                ElseIf ComboBox3.Text = "NUMLOCK" Then
                    codeText = DoLoop.RichTextBox1.Text
                    code =
                        vbNewLine & _
                        "Set wshShell = wscript.CreateObject(" & """" & "WScript.Shell" & """" & ")" & _
                        vbNewLine & _
                        "wshshell.sendkeys " & """" & "{NUMLOCK}" & """" & _
                        vbNewLine

                ElseIf ComboBox3.Text = "SCROLLLOCK" Then
                    codeText = DoLoop.RichTextBox1.Text
                    code =
                        vbNewLine & _
                        "Set wshShell = wscript.CreateObject(" & """" & "WScript.Shell" & """" & ")" & _
                        vbNewLine & _
                        "wshshell.sendkeys " & """" & "{SCROLLLOCK}" & """" & _
                        vbNewLine

                ElseIf ComboBox3.Text = "PGUP" Then
                    codeText = DoLoop.RichTextBox1.Text
                    code =
                        vbNewLine & _
                        "Set wshShell = wscript.CreateObject(" & """" & "WScript.Shell" & """" & ")" & _
                        vbNewLine & _
                        "wshshell.sendkeys " & """" & "{PGUP}" & """" & _
                        vbNewLine

                ElseIf ComboBox3.Text = "PGDN" Then
                    codeText = DoLoop.RichTextBox1.Text
                    code =
                        vbNewLine & _
                        "Set wshShell = wscript.CreateObject(" & """" & "WScript.Shell" & """" & ")" & _
                        vbNewLine & _
                        "wshshell.sendkeys " & """" & "{PGDN}" & """" & _
                        vbNewLine

                ElseIf ComboBox3.Text = "LEFT" Then
                    codeText = DoLoop.RichTextBox1.Text
                    code =
                        vbNewLine & _
                        "Set wshShell = wscript.CreateObject(" & """" & "WScript.Shell" & """" & ")" & _
                        vbNewLine & _
                        "wshshell.sendkeys " & """" & "{LEFT}" & """" & _
                        vbNewLine

                ElseIf ComboBox3.Text = "RIGHT" Then
                    codeText = DoLoop.RichTextBox1.Text
                    code =
                        vbNewLine & _
                        "Set wshShell = wscript.CreateObject(" & """" & "WScript.Shell" & """" & ")" & _
                        vbNewLine & _
                        "wshshell.sendkeys " & """" & "{RIGHT}" & """" & _
                        vbNewLine

                ElseIf ComboBox3.Text = "HOME" Then
                    codeText = DoLoop.RichTextBox1.Text
                    code =
                        vbNewLine & _
                        "Set wshShell = wscript.CreateObject(" & """" & "WScript.Shell" & """" & ")" & _
                        vbNewLine & _
                        "wshshell.sendkeys " & """" & "{HOME}" & """" & _
                        vbNewLine

                ElseIf ComboBox3.Text = "HELP" Then
                    codeText = DoLoop.RichTextBox1.Text
                    code =
                        vbNewLine & _
                        "Set wshShell = wscript.CreateObject(" & """" & "WScript.Shell" & """" & ")" & _
                        vbNewLine & _
                        "wshshell.sendkeys " & """" & "{HELP}" & """" & _
                        vbNewLine

                ElseIf ComboBox3.Text = "ENTER" Then
                    codeText = DoLoop.RichTextBox1.Text
                    code =
                        vbNewLine & _
                        "Set wshShell = wscript.CreateObject(" & """" & "WScript.Shell" & """" & ")" & _
                        vbNewLine & _
                        "wshshell.sendkeys " & """" & "{ENTER}" & """" & _
                        vbNewLine

                ElseIf ComboBox3.Text = "BACKSPACE" Then
                    codeText = DoLoop.RichTextBox1.Text
                    code =
                        vbNewLine & _
                        "Set wshShell = wscript.CreateObject(" & """" & "WScript.Shell" & """" & ")" & _
                        vbNewLine & _
                        "wshshell.sendkeys " & """" & "{BACKSPACE}" & """" & _
                        vbNewLine

                ElseIf ComboBox3.Text = "CLEAR" Then
                    codeText = DoLoop.RichTextBox1.Text
                    code =
                        vbNewLine & _
                        "Set wshShell = wscript.CreateObject(" & """" & "WScript.Shell" & """" & ")" & _
                        vbNewLine & _
                        "wshshell.sendkeys " & """" & "{CLEAR}" & """" & _
                        vbNewLine

                ElseIf ComboBox3.Text = "TAB" Then
                    codeText = DoLoop.RichTextBox1.Text
                    code =
                        vbNewLine & _
                        "Set wshShell = wscript.CreateObject(" & """" & "WScript.Shell" & """" & ")" & _
                        vbNewLine & _
                        "wshshell.sendkeys " & """" & "{TAB}" & """" & _
                        vbNewLine

                ElseIf ComboBox3.Text = "ESC" Then
                    codeText = DoLoop.RichTextBox1.Text
                    code =
                        vbNewLine & _
                        "Set wshShell = wscript.CreateObject(" & """" & "WScript.Shell" & """" & ")" & _
                        vbNewLine & _
                        "wshshell.sendkeys " & """" & "{ESC}" & """" & _
                        vbNewLine

                Else
                    ' The prompt "Sélectionner une touche..." or any typed name not in the list
                    ' ends here.
                    MessageBox.Show("Sélectionner une option valide.", "VBScreator", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    ' Return skips the slot assignment and the append, as in the letter and digit
                    ' blocks.
                    Return
                End If

            End If
            ' The finished snippet goes into one DataLoop label and is also appended to
            ' RichTextBox1 below.

            ' DoLoop.Label1 to Label30 are the visible step list, and DataLoop.Label1 to Label30
            ' hold the code for each step with the same numbers. The ElseIf chain takes the
            ' lowest-numbered hidden DoLoop label. For example, if Label1 to Label3 are visible
            ' and Label4 is hidden, step 4 becomes Label4, and DataLoop.Label4 receives the
            ' snippet.
            If DoLoop.Label1.Visible = False Then
                DoLoop.Label1.Visible = True
                DoLoop.Label1.Enabled = True
                ' The visible label always gets the fixed title "Keyboard keys", whatever key was
                ' chosen. The key itself can be read only from the snippet stored in DataLoop.
                DoLoop.Label1.Text = "Keyboard keys"
                ' The DataLoop label with the same number as the DoLoop label keeps that step's
                ' code. A change to the numbering on one form must be matched on the other.
                DataLoop.Label1.Text = code
            ElseIf DoLoop.Label2.Visible = False Then
                ' Slot 2 is taken only when Label1 is already visible. Slots therefore fill in
                ' order, and a hidden label in the middle is reused before any later one.
                DoLoop.Label2.Visible = True
                DoLoop.Label2.Enabled = True
                DoLoop.Label2.Text = "Keyboard keys"
                DataLoop.Label2.Text = code
            ElseIf DoLoop.Label3.Visible = False Then
                DoLoop.Label3.Visible = True
                DoLoop.Label3.Enabled = True
                DoLoop.Label3.Text = "Keyboard keys"
                DataLoop.Label3.Text = code
            ElseIf DoLoop.Label4.Visible = False Then
                DoLoop.Label4.Visible = True
                DoLoop.Label4.Enabled = True
                DoLoop.Label4.Text = "Keyboard keys"
                DataLoop.Label4.Text = code
            ElseIf DoLoop.Label5.Visible = False Then
                DoLoop.Label5.Visible = True
                DoLoop.Label5.Enabled = True
                DoLoop.Label5.Text = "Keyboard keys"
                DataLoop.Label5.Text = code
            ElseIf DoLoop.Label6.Visible = False Then
                DoLoop.Label6.Visible = True
                DoLoop.Label6.Enabled = True
                DoLoop.Label6.Text = "Keyboard keys"
                DataLoop.Label6.Text = code
            ElseIf DoLoop.Label7.Visible = False Then
                DoLoop.Label7.Visible = True
                DoLoop.Label7.Enabled = True
                DoLoop.Label7.Text = "Keyboard keys"
                DataLoop.Label7.Text = code
            ElseIf DoLoop.Label8.Visible = False Then
                DoLoop.Label8.Visible = True
                DoLoop.Label8.Enabled = True
                DoLoop.Label8.Text = "Keyboard keys"
                DataLoop.Label8.Text = code
            ElseIf DoLoop.Label9.Visible = False Then
                DoLoop.Label9.Visible = True
                DoLoop.Label9.Enabled = True
                DoLoop.Label9.Text = "Keyboard keys"
                DataLoop.Label9.Text = code
            ElseIf DoLoop.Label10.Visible = False Then
                DoLoop.Label10.Visible = True
                DoLoop.Label10.Enabled = True
                DoLoop.Label10.Text = "Keyboard keys"
                DataLoop.Label10.Text = code
            ElseIf DoLoop.Label11.Visible = False Then
                DoLoop.Label11.Visible = True
                DoLoop.Label11.Enabled = True
                DoLoop.Label11.Text = "Keyboard keys"
                DataLoop.Label11.Text = code
            ElseIf DoLoop.Label12.Visible = False Then
                DoLoop.Label12.Visible = True
                DoLoop.Label12.Enabled = True
                DoLoop.Label12.Text = "Keyboard keys"
                DataLoop.Label12.Text = code
            ElseIf DoLoop.Label13.Visible = False Then
                DoLoop.Label13.Visible = True
                DoLoop.Label13.Enabled = True
                DoLoop.Label13.Text = "Keyboard keys"
                DataLoop.Label13.Text = code
            ElseIf DoLoop.Label14.Visible = False Then
                DoLoop.Label14.Visible = True
                DoLoop.Label14.Enabled = True
                DoLoop.Label14.Text = "Keyboard keys"
                DataLoop.Label14.Text = code
            ElseIf DoLoop.Label15.Visible = False Then
                DoLoop.Label15.Visible = True
                DoLoop.Label15.Enabled = True
                DoLoop.Label15.Text = "Keyboard keys"
                DataLoop.Label15.Text = code
            ElseIf DoLoop.Label16.Visible = False Then
                DoLoop.Label16.Visible = True
                DoLoop.Label16.Enabled = True
                DoLoop.Label16.Text = "Keyboard keys"
                DataLoop.Label16.Text = code
            ElseIf DoLoop.Label17.Visible = False Then
                DoLoop.Label17.Visible = True
                DoLoop.Label17.Enabled = True
                DoLoop.Label17.Text = "Keyboard keys"
                DataLoop.Label17.Text = code
            ElseIf DoLoop.Label18.Visible = False Then
                DoLoop.Label18.Visible = True
                DoLoop.Label18.Enabled = True
                DoLoop.Label18.Text = "Keyboard keys"
                DataLoop.Label18.Text = code
            ElseIf DoLoop.Label19.Visible = False Then
                DoLoop.Label19.Visible = True
                DoLoop.Label19.Enabled = True
                DoLoop.Label19.Text = "Keyboard keys"
                DataLoop.Label19.Text = code
            ElseIf DoLoop.Label20.Visible = False Then
                DoLoop.Label20.Visible = True
                DoLoop.Label20.Enabled = True
                DoLoop.Label20.Text = "Keyboard keys"
                DataLoop.Label20.Text = code
            ElseIf DoLoop.Label21.Visible = False Then
                DoLoop.Label21.Visible = True
                DoLoop.Label21.Enabled = True
                DoLoop.Label21.Text = "Keyboard keys"
                DataLoop.Label21.Text = code
            ElseIf DoLoop.Label22.Visible = False Then
                DoLoop.Label22.Visible = True
                DoLoop.Label22.Enabled = True
                DoLoop.Label22.Text = "Keyboard keys"
                DataLoop.Label22.Text = code
            ElseIf DoLoop.Label23.Visible = False Then
                DoLoop.Label23.Visible = True
                DoLoop.Label23.Enabled = True
                DoLoop.Label23.Text = "Keyboard keys"
                DataLoop.Label23.Text = code
            ElseIf DoLoop.Label24.Visible = False Then
                DoLoop.Label24.Visible = True
                DoLoop.Label24.Enabled = True
                DoLoop.Label24.Text = "Keyboard keys"
                DataLoop.Label24.Text = code
            ElseIf DoLoop.Label25.Visible = False Then
                DoLoop.Label25.Visible = True
                DoLoop.Label25.Enabled = True
                DoLoop.Label25.Text = "Keyboard keys"
                DataLoop.Label25.Text = code
            ElseIf DoLoop.Label26.Visible = False Then
                DoLoop.Label26.Visible = True
                DoLoop.Label26.Enabled = True
                DoLoop.Label26.Text = "Keyboard keys"
                DataLoop.Label26.Text = code
            ElseIf DoLoop.Label27.Visible = False Then
                DoLoop.Label27.Visible = True
                DoLoop.Label27.Enabled = True
                DoLoop.Label27.Text = "Keyboard keys"
                DataLoop.Label27.Text = code
            ElseIf DoLoop.Label28.Visible = False Then
                DoLoop.Label28.Visible = True
                DoLoop.Label28.Enabled = True
                DoLoop.Label28.Text = "Keyboard keys"
                DataLoop.Label28.Text = code
            ElseIf DoLoop.Label29.Visible = False Then
                DoLoop.Label29.Visible = True
                DoLoop.Label29.Enabled = True
                DoLoop.Label29.Text = "Keyboard keys"
                DataLoop.Label29.Text = code
            ElseIf DoLoop.Label30.Visible = False Then
                DoLoop.Label30.Visible = True
                DoLoop.Label30.Enabled = True
                DoLoop.Label30.Text = "Keyboard keys"
                DataLoop.Label30.Text = code
            Else
                ' All 30 DoLoop labels are already visible. The message says the code can still be
                ' used.
                MessageBox.Show("La place limite à été atteint pour l'interface graphique. Vous pouvez toujours utilisez le code.", "VBScreator", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                ' Return runs before the RichTextBox1 assignment. When every slot is full, neither
                ' a label nor the snippet is added, and this form and Choise stay open.
                Return
            End If

            ' The new loop text is the text captured before the branches with the snippet
            ' concatenated at the end. For example, a loop body "X" followed by key A becomes "X",
            ' a line break, the Set line, a line break, wshshell.sendkeys "A", and a final line
            ' break.
            DoLoop.RichTextBox1.Text = codeText & code
            ' DoLoop is enabled again so that it accepts input once this form is gone.
            DoLoop.Enabled = True
            ' Choise is enabled before it is closed here.
            Choise.Enabled = True
            ' Choise is closed along with this form, so applying a key ends both dialogs at once.
            ' Only Cancel or the close box keep Choise open.
            Choise.Close()
            ' Closing raises FormClosing, which sets Choise.Enabled = True again after Choise has
            ' already been closed.
            Me.Close()
        Catch ex As Exception
            ' The message covers failures anywhere in Apply, for example in the default form
            ' instances or in the label updates. It is shown without a caption or icon, and this
            ' form remains open so the user can retry.
            MessageBox.Show("Une erreur est survenue pendant l'opération. Cela pourrais vous arriver aussi pendant l'exécution finale. Erreur: " & ex.ToString())
        End Try
    End Sub
End Class
