''' <summary>
''' The form's code reads four inputs: TextBox1 as the title, RichTextBox1 as the message, ComboBox1
''' as the icon and ComboBox2 as the button set. Apply and Test decode the two combo boxes through
''' the same nested checks on exact item text, so a new choice has to be added to the designer item
''' list and to both trees, or it will fall through to the "Sélectionner une option valide" warning.
''' Apply writes to two other forms, Base and Data1. Every closing path re-enables Base.
''' </summary>
Public Class MessageBoxText

    'Bouton annuler
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click

        ' Cancel writes nothing to Base or Data1, and the typed title and message are discarded
        ' with the window. Base is re-enabled here and again by the FormClosing handler that Close
        ' raises, so Base ends up enabled whichever of the two runs.
        Base.Enabled = True
        ' Close raises FormClosing before the window goes away, so the closing handler below runs
        ' on this path as well.
        Me.Close()
    End Sub

    'Bouton appliquer
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click

        'Variables
        Dim Title As String = ScriptString.Escape(TextBox1.Text)
        ' The message is placed between double quotes in the generated VBScript, its quotes
        ' doubled and its line breaks joined as vbCrLf. An empty box gives an empty literal, for
        ' example MsgBox "", vbOKCancel, "Titre".
        Dim Message As String = ScriptString.Escape(RichTextBox1.Text)
        ' The editor text is captured before any branch runs and written back only at the end of
        ' this handler, as this snapshot followed by the new line. Every early Exit Sub (an
        ' invalid choice, or all 84 list positions in use) therefore leaves the editor text as it
        ' was.
        Dim CodeActual As String = Base.RichTextBox1.Text
        ' Declared with no type and no initializer, so this is an Object. Every branch of the
        ' decoding tree either assigns a String to it or leaves the method, so by the time the
        ' list search begins it always holds a complete generated line.
        Dim CodeMsgBox

        ' The icon choice is tested first, and the button choice is tested inside each icon
        ' branch. That gives 5 icons × 6 button sets = 30 possible lines. Each test compares the
        ' whole text against the item strings set in the designer. ComboBox1 keeps the default
        ' DropDown style, which lets the user type freely, so text that matches no item ends in
        ' the warning at the bottom of the icon chain.
        If ComboBox1.Text = "Rien (par défaut)" Then

            ' With no icon, only the button constant is written and no icon term is added, so the
            ' VBScript buttons argument carries an icon value of 0.
            If ComboBox2.Text = "OK seulement (par défaut)" Then

                ' Example with message Bonjour and title Test: CRLF, then MsgBox
                ' "Bonjour",vbOKOnly, "Test", then CRLF. Only this branch writes the first comma
                ' without a following space. VBScript reads both spellings the same. The arguments
                ' follow MsgBox's prompt, buttons, title order, and vbOKOnly is 0.
                CodeMsgBox = vbNewLine & "MsgBox " & """" & Message & """" & "," & "vbOKOnly" & ", " & """" & Title & """" & vbNewLine

            Else

                ' vbOKCancel is 1 in VBScript, so with no icon the script's buttons argument
                ' evaluates to 1.
                If ComboBox2.Text = "OK et Cancel" Then

                    ' The whole line is built in one expression. With an escaped message M and
                    ' escaped title T, it yields CRLF, then MsgBox "M", vbOKCancel, "T", then
                    ' CRLF. A space follows the comma after the message here, as it does in every
                    ' branch except the vbOKOnly one just above.
                    CodeMsgBox = vbNewLine & "MsgBox " & """" & Message & """" & ", " & "vbOKCancel" & ", " & """" & Title & """" & vbNewLine

                Else

                    ' vbAbortRetryIgnore is 2. The running script receives 2 with no icon bits
                    ' added.
                    If ComboBox2.Text = "Abort, Retry et Ignore" Then

                        ' This line has the same layout as the other no-icon lines. The constant
                        ' name vbAbortRetryIgnore is inserted as plain text between the two quoted
                        ' literals. The VB.NET side never evaluates the constant; only its
                        ' spelling reaches the editor and Data1.
                        CodeMsgBox = vbNewLine & "MsgBox " & """" & Message & """" & ", " & "vbAbortRetryIgnore" & ", " & """" & Title & """" & vbNewLine

                    Else

                        ' vbYesNoCancel is 3, which gives a three-button dialog with no icon.
                        If ComboBox2.Text = "Yes, No et Cancel" Then

                            ' Each """" in the expression adds one double-quote character to the
                            ' output. So the escaped message and the escaped title each end up
                            ' inside exactly one pair of quotes, for example MsgBox "M",
                            ' vbYesNoCancel, "T" between the two CRLFs.
                            CodeMsgBox = vbNewLine & "MsgBox " & """" & Message & """" & ", " & "vbYesNoCancel" & ", " & """" & Title & """" & vbNewLine

                        Else

                            ' vbYesNo is 4. It is written as the constant's name, and VBScript
                            ' resolves it when the script runs.
                            If ComboBox2.Text = "Yes et No" Then

                                ' The name vbYesNo is copied here as text. Renaming the combo item
                                ' does not change this string, and changing this string does not
                                ' change what the combo offers, so the two must be edited
                                ' together.
                                CodeMsgBox = vbNewLine & "MsgBox " & """" & Message & """" & ", " & "vbYesNo" & ", " & """" & Title & """" & vbNewLine

                            Else

                                ' vbRetryCancel is 5, the last button set the combo offers.
                                If ComboBox2.Text = "Retry et Cancel" Then

                                    ' This is the last assignment in the no-icon group. When it
                                    ' runs, control skips every remaining Else in the icon tree
                                    ' and reaches the label search with CodeMsgBox holding this
                                    ' line.
                                    CodeMsgBox = vbNewLine & "MsgBox " & """" & Message & """" & ", " & "vbRetryCancel" & ", " & """" & Title & """" & vbNewLine

                                Else

                                    ' Reached when ComboBox2 holds text that matches none of its
                                    ' six items, for example a value the user typed or edited. The
                                    ' warning is shown and the method returns before anything is
                                    ' written to Base, Data1 or the editor. This window stays open
                                    ' with the user's input intact.
                                    System.Windows.Forms.MessageBox.Show("Sélectionner une option valide.", "VBScreator", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                                    ' Leaving here means CodeMsgBox is never assigned. Nothing
                                    ' after this point runs, so it is never written anywhere, and
                                    ' the editor snapshot in CodeActual is simply dropped.
                                    Exit Sub

                                End If

                            End If

                        End If

                    End If

                End If

            End If

        Else

            ' The X choice adds vbCritical, which is 16 in VBScript. The two constants are joined
            ' with a plus sign inside the generated text, and VBScript does the addition when the
            ' script runs.
            If ComboBox1.Text = "Un X (pour erreur fatale)" Then

                ' This is the button test inside the X branch. Reaching it took two comparisons on
                ' ComboBox1: one miss against the no-icon text, then the X match. The six button
                ' strings here are separate copies of the no-icon ones, so an item text has to
                ' match in all five icon groups to work with every icon.
                If ComboBox2.Text = "OK seulement (par défaut)" Then

                    ' vbOKOnly+vbCritical evaluates to 0 + 16 = 16 in the running script.
                    CodeMsgBox = vbNewLine & "MsgBox " & """" & Message & """" & ", " & "vbOKOnly+vbCritical" & ", " & """" & Title & """" & vbNewLine

                Else

                    ' This test is reached only when the icon is the X and the buttons are not OK
                    ' only. A match here leads to a line whose second argument is the text
                    ' vbOKCancel+vbCritical, with no spaces around the plus sign.
                    If ComboBox2.Text = "OK et Cancel" Then

                        ' vbOKCancel+vbCritical evaluates to 1 + 16 = 17.
                        CodeMsgBox = vbNewLine & "MsgBox " & """" & Message & """" & ", " & "vbOKCancel+vbCritical" & ", " & """" & Title & """" & vbNewLine

                    Else

                        ' This is the third of the six button tests for the X icon. The comparison
                        ' is against the whole ComboBox2 text, so a trailing space typed after an
                        ' item fails this test and every later one.
                        If ComboBox2.Text = "Abort, Retry et Ignore" Then

                            ' vbAbortRetryIgnore+vbCritical evaluates to 2 + 16 = 18.
                            CodeMsgBox = vbNewLine & "MsgBox " & """" & Message & """" & ", " & "vbAbortRetryIgnore+vbCritical" & ", " & """" & Title & """" & vbNewLine

                        Else

                            ' This is the fourth X test. The six item strings all differ, so the
                            ' order of the tests changes only how many comparisons run, not which
                            ' branch is chosen.
                            If ComboBox2.Text = "Yes, No et Cancel" Then

                                ' vbYesNoCancel+vbCritical evaluates to 3 + 16 = 19.
                                CodeMsgBox = vbNewLine & "MsgBox " & """" & Message & """" & ", " & "vbYesNoCancel+vbCritical" & ", " & """" & Title & """" & vbNewLine

                            Else

                                ' This is the fifth X test. A Yes et No match writes the two
                                ' constant names joined by a plus sign, so the editor shows
                                ' vbYesNo+vbCritical as text, not the sum.
                                If ComboBox2.Text = "Yes et No" Then

                                    ' vbYesNo+vbCritical evaluates to 4 + 16 = 20.
                                    CodeMsgBox = vbNewLine & "MsgBox " & """" & Message & """" & ", " & "vbYesNo+vbCritical" & ", " & """" & Title & """" & vbNewLine

                                Else

                                    ' This is the last X button test. If it fails, ComboBox2's
                                    ' text is none of the six items, and the warning below
                                    ' follows.
                                    If ComboBox2.Text = "Retry et Cancel" Then

                                        ' vbRetryCancel+vbCritical evaluates to 5 + 16 = 21, the
                                        ' highest value in the X group.
                                        CodeMsgBox = vbNewLine & "MsgBox " & """" & Message & """" & ", " & "vbRetryCancel+vbCritical" & ", " & """" & Title & """" & vbNewLine

                                    Else

                                        ' This is the same invalid-button exit as in the no-icon
                                        ' group. It is repeated because each icon branch has its
                                        ' own copy of the six button tests.
                                        System.Windows.Forms.MessageBox.Show("Sélectionner une option valide.", "VBScreator", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                                        ' The handler returns before the label search. No label on
                                        ' Base becomes visible, and Data1 is untouched by this
                                        ' attempt.
                                        Exit Sub

                                    End If

                                End If

                            End If

                        End If

                    End If

                End If

            Else

                ' The question-mark choice adds vbQuestion, which is 32, so this group's buttons
                ' argument runs from 32 to 37.
                If ComboBox1.Text = "Un point d'interrogation (pour une question)" Then

                    ' This is the first button test in the question-mark group, reached after
                    ' three comparisons on ComboBox1. This group shares no code with the others,
                    ' so changing one of its strings leaves the matching string in the other four
                    ' groups as it was.
                    If ComboBox2.Text = "OK seulement (par défaut)" Then

                        ' vbOKOnly+vbQuestion evaluates to 0 + 32 = 32.
                        CodeMsgBox = vbNewLine & "MsgBox " & """" & Message & """" & ", " & "vbOKOnly+vbQuestion" & ", " & """" & Title & """" & vbNewLine

                    Else

                        ' A match here means both combos matched exactly, and only one assignment
                        ' in the whole tree runs for this Apply. CodeMsgBox is therefore written
                        ' once, here.
                        If ComboBox2.Text = "OK et Cancel" Then

                            ' vbOKCancel+vbQuestion evaluates to 1 + 32 = 33.
                            CodeMsgBox = vbNewLine & "MsgBox " & """" & Message & """" & ", " & "vbOKCancel+vbQuestion" & ", " & """" & Title & """" & vbNewLine

                        Else

                            ' This is the third question-mark button test. A user who types Abort
                            ' Retry Ignore without the commas fails it, because the item text must
                            ' match exactly.
                            If ComboBox2.Text = "Abort, Retry et Ignore" Then

                                ' vbAbortRetryIgnore+vbQuestion evaluates to 2 + 32 = 34.
                                CodeMsgBox = vbNewLine & "MsgBox " & """" & Message & """" & ", " & "vbAbortRetryIgnore+vbQuestion" & ", " & """" & Title & """" & vbNewLine

                            Else

                                ' This is the fourth question-mark test. The assignment below is
                                ' the only place where the vbYesNoCancel+vbQuestion text is
                                ' spelled out.
                                If ComboBox2.Text = "Yes, No et Cancel" Then

                                    ' vbYesNoCancel+vbQuestion evaluates to 3 + 32 = 35.
                                    CodeMsgBox = vbNewLine & "MsgBox " & """" & Message & """" & ", " & "vbYesNoCancel+vbQuestion" & ", " & """" & Title & """" & vbNewLine

                                Else

                                    ' This is the fifth question-mark test. If it fails, one
                                    ' comparison remains before the invalid-choice warning for
                                    ' this icon.
                                    If ComboBox2.Text = "Yes et No" Then

                                        ' vbYesNo+vbQuestion evaluates to 4 + 32 = 36, the usual
                                        ' value for a yes/no question dialog.
                                        CodeMsgBox = vbNewLine & "MsgBox " & """" & Message & """" & ", " & "vbYesNo+vbQuestion" & ", " & """" & Title & """" & vbNewLine

                                    Else

                                        ' This is the last question-mark button test. Any
                                        ' ComboBox2 text not caught by the five tests above and
                                        ' this one ends in the warning below.
                                        If ComboBox2.Text = "Retry et Cancel" Then

                                            ' vbRetryCancel+vbQuestion evaluates to 5 + 32 = 37.
                                            CodeMsgBox = vbNewLine & "MsgBox " & """" & Message & """" & ", " & "vbRetryCancel+vbQuestion" & ", " & """" & Title & """" & vbNewLine

                                        Else

                                            ' Invalid button text under the question-mark icon.
                                            ' The method leaves before the editor snapshot is
                                            ' written back.
                                            System.Windows.Forms.MessageBox.Show("Sélectionner une option valide.", "VBScreator", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                                            ' CodeActual was captured from the editor at the top
                                            ' of the handler. Returning here discards that
                                            ' snapshot without writing it back, so the editor text
                                            ' is exactly as it was before the click.
                                            Exit Sub

                                        End If

                                    End If

                                End If

                            End If

                        End If

                    End If

                Else

                    ' The exclamation-mark choice adds vbExclamation, which is 48, so this group's
                    ' buttons argument runs from 48 to 53.
                    If ComboBox1.Text = "Un point d'exclamation (pour une remarque)" Then

                        ' This is the first button test under the exclamation icon. To get here,
                        ' ComboBox1 was compared four times: three misses and the exclamation
                        ' match.
                        If ComboBox2.Text = "OK seulement (par défaut)" Then

                            ' vbOKOnly+vbExclamation evaluates to 0 + 48 = 48.
                            CodeMsgBox = vbNewLine & "MsgBox " & """" & Message & """" & ", " & "vbOKOnly+vbExclamation" & ", " & """" & Title & """" & vbNewLine

                        Else

                            ' This is the second exclamation test. The generated argument
                            ' vbOKCancel+vbExclamation is written as two names, and VBScript adds
                            ' them only when the script runs.
                            If ComboBox2.Text = "OK et Cancel" Then

                                ' vbOKCancel+vbExclamation evaluates to 1 + 48 = 49.
                                CodeMsgBox = vbNewLine & "MsgBox " & """" & Message & """" & ", " & "vbOKCancel+vbExclamation" & ", " & """" & Title & """" & vbNewLine

                            Else

                                ' This is the third exclamation test. Like every test in this
                                ' group, it compares the full ComboBox2 text with the designer
                                ' item.
                                If ComboBox2.Text = "Abort, Retry et Ignore" Then

                                    ' vbAbortRetryIgnore+vbExclamation evaluates to 2 + 48 = 50.
                                    CodeMsgBox = vbNewLine & "MsgBox " & """" & Message & """" & ", " & "vbAbortRetryIgnore+vbExclamation" & ", " & """" & Title & """" & vbNewLine

                                Else

                                    ' This is the fourth exclamation test. Only the constant names
                                    ' differ between this branch and its counterparts in the other
                                    ' icon groups; the quoting and the CRLF framing are the same.
                                    If ComboBox2.Text = "Yes, No et Cancel" Then

                                        ' vbYesNoCancel+vbExclamation evaluates to 3 + 48 = 51.
                                        CodeMsgBox = vbNewLine & "MsgBox " & """" & Message & """" & ", " & "vbYesNoCancel+vbExclamation" & ", " & """" & Title & """" & vbNewLine

                                    Else

                                        ' This is the fifth exclamation test. If it fails, only
                                        ' the Retry et Cancel text can still give a line for this
                                        ' icon.
                                        If ComboBox2.Text = "Yes et No" Then

                                            ' vbYesNo+vbExclamation evaluates to 4 + 48 = 52.
                                            CodeMsgBox = vbNewLine & "MsgBox " & """" & Message & """" & ", " & "vbYesNo+vbExclamation" & ", " & """" & Title & """" & vbNewLine

                                        Else

                                            ' This is the last exclamation button test. Reaching
                                            ' the Else below means the button text matched
                                            ' nothing, even though the icon text did.
                                            If ComboBox2.Text = "Retry et Cancel" Then

                                                ' vbRetryCancel+vbExclamation evaluates to 5 + 48 =
                                                ' 53.
                                                CodeMsgBox = vbNewLine & "MsgBox " & """" & Message & """" & ", " & "vbRetryCancel+vbExclamation" & ", " & """" & Title & """" & vbNewLine

                                            Else

                                                ' Invalid button text under the exclamation icon. It
                                                ' exits the same way as the other groups.
                                                System.Windows.Forms.MessageBox.Show("Sélectionner une option valide.", "VBScreator", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                                                ' The handler returns without reaching the label
                                                ' search or the editor write. Base stays disabled,
                                                ' because only the close paths enable it again.
                                                Exit Sub

                                            End If

                                        End If

                                    End If

                                End If

                            End If

                        End If

                    Else

                        ' The information choice adds vbInformation, which is 64, so this group's
                        ' buttons argument runs from 64 to 69. It is the last icon tested.
                        ' Anything that fails this test falls to the icon warning below.
                        If ComboBox1.Text = "Un I (pour une information)" Then

                            ' Information is the fifth and last icon test. Reaching here took five
                            ' comparisons on ComboBox1: four misses and this match.
                            If ComboBox2.Text = "OK seulement (par défaut)" Then

                                ' vbOKOnly+vbInformation evaluates to 0 + 64 = 64.
                                CodeMsgBox = vbNewLine & "MsgBox " & """" & Message & """" & ", " & "vbOKOnly+vbInformation" & ", " & """" & Title & """" & vbNewLine

                            Else

                                ' This is the second information test. With OK et Cancel, the
                                ' generated text carries vbOKCancel+vbInformation as its buttons
                                ' argument.
                                If ComboBox2.Text = "OK et Cancel" Then

                                    ' vbOKCancel+vbInformation evaluates to 1 + 64 = 65.
                                    CodeMsgBox = vbNewLine & "MsgBox " & """" & Message & """" & ", " & "vbOKCancel+vbInformation" & ", " & """" & Title & """" & vbNewLine

                                Else

                                    ' This is the third information test. In this group, as in the
                                    ' others, the button order runs OK, OK et Cancel,
                                    ' Abort/Retry/Ignore, Yes/No/Cancel, Yes/No, Retry/Cancel,
                                    ' which is also the order of the VBScript values 0 to 5.
                                    If ComboBox2.Text = "Abort, Retry et Ignore" Then

                                        ' vbAbortRetryIgnore+vbInformation evaluates to 2 + 64 =
                                        ' 66.
                                        CodeMsgBox = vbNewLine & "MsgBox " & """" & Message & """" & ", " & "vbAbortRetryIgnore+vbInformation" & ", " & """" & Title & """" & vbNewLine

                                    Else

                                        ' This is the fourth information test. The line assigned
                                        ' below differs from the other icon groups only in the
                                        ' suffix +vbInformation.
                                        If ComboBox2.Text = "Yes, No et Cancel" Then

                                            ' vbYesNoCancel+vbInformation evaluates to 3 + 64 =
                                            ' 67.
                                            CodeMsgBox = vbNewLine & "MsgBox " & """" & Message & """" & ", " & "vbYesNoCancel+vbInformation" & ", " & """" & Title & """" & vbNewLine

                                        Else

                                            ' This is the fifth information test. Both combo texts
                                            ' must match for any line to be produced; a valid icon
                                            ' alone is not enough.
                                            If ComboBox2.Text = "Yes et No" Then

                                                ' vbYesNo+vbInformation evaluates to 4 + 64 = 68.
                                                CodeMsgBox = vbNewLine & "MsgBox " & """" & Message & """" & ", " & "vbYesNo+vbInformation" & ", " & """" & Title & """" & vbNewLine

                                            Else

                                                ' This is the last button test of the last icon
                                                ' group. This branch is the final place in the whole
                                                ' tree where CodeMsgBox can be assigned.
                                                If ComboBox2.Text = "Retry et Cancel" Then

                                                    ' vbRetryCancel+vbInformation evaluates to 5 + 64 =
                                                    ' 69, the highest buttons value this form can
                                                    ' generate.
                                                    CodeMsgBox = vbNewLine & "MsgBox " & """" & Message & """" & ", " & "vbRetryCancel+vbInformation" & ", " & """" & Title & """" & vbNewLine

                                                Else

                                                    ' Invalid button text under the information icon,
                                                    ' the last of the five button-level exits.
                                                    System.Windows.Forms.MessageBox.Show("Sélectionner une option valide.", "VBScreator", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                                                    ' The handler leaves with nothing written. The form
                                                    ' stays open, so the user can fix ComboBox2 and
                                                    ' press Apply again.
                                                    Exit Sub

                                                End If

                                            End If

                                        End If

                                    End If

                                End If

                            End If

                        Else

                            ' Reached when ComboBox1's text matches none of its five items. The
                            ' icon is checked before the buttons, so a bad icon is reported even
                            ' when the button choice is valid, and nothing is generated.
                            System.Windows.Forms.MessageBox.Show("Sélectionner une option valide.", "VBScreator", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                            ' The icon warning is shown before any button test. With an invalid
                            ' icon and an invalid button choice together, the user sees this one
                            ' warning and never learns that the buttons were wrong as well.
                            Exit Sub

                        End If

                    End If

                End If

            End If

        End If

        ' The entry is recorded in the first free position of a fixed list of 84 on Base. A label
        ' counts as free when it is hidden. The search always starts at Label1, so a hidden label
        ' earlier in the list is reused before any later one. For example, if Label1 and Label3
        ' are visible and Label2 is hidden, Label2 is taken. The generated code goes into Data1's
        ' label with the same number.
        If Base.Label1.Visible = False Then

            ' Showing the label is what marks the position as used. The next search skips it
            ' because only Visible is tested.
            Base.Label1.Visible = True
            ' Enabled is set as well, but the search never looks at it, so it has no part in
            ' choosing a free position.
            Base.Label1.Enabled = True
            ' Every message-box entry on Base gets this same caption, so two entries can be told
            ' apart only by their label number. The actual line lives in Data1.
            Base.Label1.Text = "MessageBox"
            ' Data1.Label1 holds the whole generated line, including its leading and trailing
            ' CRLF, which pairs it with Base.Label1. Code that reads an entry back must use the
            ' same number on both forms.
            Data1.Label1.Text = CodeMsgBox

        Else
            ' Position 2 of 84. It is tested only when Base.Label1 is visible.
            If Base.Label2.Visible = False Then

                ' This marks position 2 as taken. With Label1 and Label2 now visible, the next
                ' Apply moves on to Label3, unless one of the first two is hidden by then.
                Base.Label2.Visible = True
                ' The search does not read Enabled. A label that is visible but disabled still
                ' counts as taken.
                Base.Label2.Enabled = True
                ' Any caption this label had is overwritten. So a label that showed other text
                ' before it was hidden reads MessageBox after it is reused.
                Base.Label2.Text = "MessageBox"
                ' As in every position, the caption on Base and the code on Data1 share a number,
                ' here 2. Renumbering the labels on one form without the other would break the
                ' pairing.
                Data1.Label2.Text = CodeMsgBox

            Else
                ' Position 3. It is tested only when Label1 and Label2 are both visible.
                If Base.Label3.Visible = False Then

                    ' Position 3 is now taken. Starting from all 84 labels hidden, the third
                    ' successful Apply lands here.
                    Base.Label3.Visible = True
                    Base.Label3.Enabled = True
                    Base.Label3.Text = "MessageBox"
                    ' Data1.Label3 gets the same String that the editor receives at the end of
                    ' this handler. From then on they are separate copies, so later edits to the
                    ' editor text leave this label's text unchanged.
                    Data1.Label3.Text = CodeMsgBox

                Else
                    ' Position 4. It is reached once Label1 through Label3 are visible.
                    If Base.Label4.Visible = False Then

                        ' The search gets longer as the position number grows. Taking Label4
                        ' needed four Visible checks on Base, and taking Label84 needs
                        ' eighty-four.
                        Base.Label4.Visible = True
                        Base.Label4.Enabled = True
                        Base.Label4.Text = "MessageBox"
                        ' CodeMsgBox is declared as Object, so this assignment to the String Text
                        ' property converts the value at run time, which compiles only with Option
                        ' Strict Off. The value is always the String built in the decoding tree,
                        ' because every branch there either assigns one or exits.
                        Data1.Label4.Text = CodeMsgBox

                    Else
                        ' Position 5. Label1 through Label4 must already be visible.
                        If Base.Label5.Visible = False Then

                            ' If Label5 is hidden while Label1 through Label4 and Label6 onward
                            ' stay visible, this is the slot that gets reused. The later visible
                            ' labels are left as they are.
                            Base.Label5.Visible = True
                            Base.Label5.Enabled = True
                            Base.Label5.Text = "MessageBox"
                            ' Any code that Data1.Label5 held from an earlier entry at this
                            ' position is replaced outright, not appended to.
                            Data1.Label5.Text = CodeMsgBox

                        Else
                            ' Position 6. It is taken only if the five positions before it are in
                            ' use.
                            If Base.Label6.Visible = False Then

                                ' The search reads only Visible, so setting it here is the step
                                ' that reserves Label6 against the next Apply. Without it, the
                                ' next Apply would find Label6 still free and overwrite this
                                ' entry.
                                Base.Label6.Visible = True
                                Base.Label6.Enabled = True
                                Base.Label6.Text = "MessageBox"
                                ' Position 6 pairs Base.Label6 with Data1.Label6. No index
                                ' variable links them; only the matching names written out here
                                ' do.
                                Data1.Label6.Text = CodeMsgBox

                            Else
                                ' Position 7. It is tested after Label1 through Label6 are found
                                ' visible.
                                If Base.Label7.Visible = False Then

                                    ' Taking position 7 leaves Label8 through Label84 untouched. A
                                    ' successful Apply changes exactly one numbered label on each
                                    ' of the two forms.
                                    Base.Label7.Visible = True
                                    ' Enabled is written at every taken position. A label that was
                                    ' hidden and is now reused gets it set again here, whatever it
                                    ' was before.
                                    Base.Label7.Enabled = True
                                    Base.Label7.Text = "MessageBox"
                                    ' With the question icon and Yes et No, Data1.Label7 would
                                    ' hold the line whose second argument is vbYesNo+vbQuestion,
                                    ' wrapped in the leading and trailing CRLF.
                                    Data1.Label7.Text = CodeMsgBox

                                Else
                                    ' Position 8. It is reached with seven earlier positions in
                                    ' use.
                                    If Base.Label8.Visible = False Then

                                        ' Two Applies with identical inputs fill two positions,
                                        ' for example Label8 and Label9, with identical Data1
                                        ' text. Nothing here checks for duplicates.
                                        Base.Label8.Visible = True
                                        Base.Label8.Enabled = True
                                        Base.Label8.Text = "MessageBox"
                                        ' This write comes before the editor update at the end of
                                        ' the handler, and both use the same CodeMsgBox. A
                                        ' completed Apply therefore leaves Data1.Label8 equal to
                                        ' the tail just added to the editor.
                                        Data1.Label8.Text = CodeMsgBox

                                    Else
                                        ' Position 9. Label1 through Label8 must be visible for
                                        ' the search to get here.
                                        If Base.Label9.Visible = False Then

                                            ' Once Label9 is visible, nine of the 84 positions are
                                            ' in use if none were hidden along the way, leaving
                                            ' 75.
                                            Base.Label9.Visible = True
                                            Base.Label9.Enabled = True
                                            Base.Label9.Text = "MessageBox"
                                            ' The stored text starts and ends with CRLF, so its
                                            ' first and last lines are empty and the MsgBox call
                                            ' sits on the middle line.
                                            Data1.Label9.Text = CodeMsgBox

                                        Else
                                            ' Position 10. It is reached after nine visible
                                            ' labels. Positions after this one may already be in
                                            ' use if earlier ones were hidden later.
                                            If Base.Label10.Visible = False Then

                                                ' Label10 is the first two-digit name. The search
                                                ' follows the nesting written here, not name
                                                ' sorting, so Label10 is tested right after Label9.
                                                Base.Label10.Visible = True
                                                Base.Label10.Enabled = True
                                                Base.Label10.Text = "MessageBox"
                                                ' For the X icon with Retry et Cancel, the line
                                                ' stored here has the middle argument
                                                ' vbRetryCancel+vbCritical.
                                                Data1.Label10.Text = CodeMsgBox

                                            Else
                                                ' Position 11. It is tested only when Label1 through
                                                ' Label10 are all visible.
                                                If Base.Label11.Visible = False Then

                                                    ' Worked example: with Label1 through Label10
                                                    ' visible and Label11 and Label12 hidden, this Apply
                                                    ' takes Label11 and the next Apply takes Label12.
                                                    Base.Label11.Visible = True
                                                    Base.Label11.Enabled = True
                                                    Base.Label11.Text = "MessageBox"
                                                    ' Every position writes the same variable, so the
                                                    ' number of the Data1 label is the only record of
                                                    ' which entry this is. The CodeMsgBox text itself
                                                    ' carries no index.
                                                    Data1.Label11.Text = CodeMsgBox

                                                Else
                                                    ' Position 12. It is reached with eleven earlier
                                                    ' positions in use.
                                                    If Base.Label12.Visible = False Then

                                                        ' With twelve positions in use and none hidden
                                                        ' below, 72 remain free. Each further Apply reduces
                                                        ' that by one until the warning at the end of the
                                                        ' chain.
                                                        Base.Label12.Visible = True
                                                        Base.Label12.Enabled = True
                                                        Base.Label12.Text = "MessageBox"
                                                        ' If this Apply used the information icon with OK
                                                        ' only, Data1.Label12 gets a line whose buttons
                                                        ' argument reads vbOKOnly+vbInformation.
                                                        Data1.Label12.Text = CodeMsgBox

                                                    Else
                                                        ' Position 13. Label1 through Label12 must all be
                                                        ' visible.
                                                        If Base.Label13.Visible = False Then

                                                            ' Label13 is reached only through this nested test.
                                                            ' There is no loop or array, so changing the number
                                                            ' of positions means editing this nesting by hand.
                                                            Base.Label13.Visible = True
                                                            Base.Label13.Enabled = True
                                                            ' Base gives every entry the same caption. Reading
                                                            ' the entry back by caption alone cannot tell
                                                            ' Label13 apart from any other message-box position.
                                                            Base.Label13.Text = "MessageBox"
                                                            ' No check stops an empty message or title: the
                                                            ' empty strings become "" literals in the line
                                                            ' stored here, as the note on Message above the tree
                                                            ' shows.
                                                            Data1.Label13.Text = CodeMsgBox

                                                        Else
                                                            ' Position 14. It is tested after thirteen visible
                                                            ' labels.
                                                            If Base.Label14.Visible = False Then

                                                                ' Fourteen Visible tests run before this label is
                                                                ' marked. 70 positions remain after it if none below
                                                                ' were hidden.
                                                                Base.Label14.Visible = True
                                                                Base.Label14.Enabled = True
                                                                Base.Label14.Text = "MessageBox"
                                                                ' The no-icon Abort, Retry et Ignore choice would
                                                                ' store here a line whose second argument is just
                                                                ' vbAbortRetryIgnore, with no plus term.
                                                                Data1.Label14.Text = CodeMsgBox

                                                            Else
                                                                ' Position 15. It is reached only when Label1
                                                                ' through Label14 are in use.
                                                                If Base.Label15.Visible = False Then

                                                                    ' Position 15 is taken only if Label15 is hidden.
                                                                    ' Hiding a label is the only way the shown code
                                                                    ' recognises a free slot, so a hidden label with
                                                                    ' stale Data1 text still counts as free.
                                                                    Base.Label15.Visible = True
                                                                    Base.Label15.Enabled = True
                                                                    Base.Label15.Text = "MessageBox"
                                                                    ' The earlier content of Data1.Label15, if any, is
                                                                    ' lost here. The only other copy of a line is the
                                                                    ' one already in the editor text.
                                                                    Data1.Label15.Text = CodeMsgBox

                                                                Else
                                                                    ' Position 16. Fifteen earlier labels must be
                                                                    ' visible.
                                                                    If Base.Label16.Visible = False Then

                                                                        ' With sixteen positions filled in order, 68 remain.
                                                                        ' The next Apply tests Label1 through Label16 again
                                                                        ' before reaching Label17.
                                                                        Base.Label16.Visible = True
                                                                        Base.Label16.Enabled = True
                                                                        Base.Label16.Text = "MessageBox"
                                                                        ' For the exclamation icon with Yes, No et Cancel,
                                                                        ' the line stored here carries
                                                                        ' vbYesNoCancel+vbExclamation as its buttons
                                                                        ' argument.
                                                                        Data1.Label16.Text = CodeMsgBox

                                                                    Else
                                                                        ' Position 17. It is tested once Label1 through
                                                                        ' Label16 are visible.
                                                                        If Base.Label17.Visible = False Then

                                                                            ' The search restarts from Label1 on each Apply
                                                                            ' rather than remembering where it stopped. Taking
                                                                            ' Label17 therefore re-checks all sixteen earlier
                                                                            ' labels.
                                                                            Base.Label17.Visible = True
                                                                            Base.Label17.Enabled = True
                                                                            Base.Label17.Text = "MessageBox"
                                                                            ' This line, like every position's Data1 write,
                                                                            ' stores CodeMsgBox unchanged. No extra separator or
                                                                            ' index is added, so the stored text equals the
                                                                            ' editor tail exactly.
                                                                            Data1.Label17.Text = CodeMsgBox

                                                                        Else
                                                                            ' Position 18. It is reached after seventeen visible
                                                                            ' labels.
                                                                            If Base.Label18.Visible = False Then

                                                                                ' Eighteen checks lead here, and 66 positions remain
                                                                                ' afterwards if none below were hidden.
                                                                                Base.Label18.Visible = True
                                                                                Base.Label18.Enabled = True
                                                                                Base.Label18.Text = "MessageBox"
                                                                                ' With the no-icon Yes et No choice, Data1.Label18
                                                                                ' gets a line whose second argument is vbYesNo on
                                                                                ' its own.
                                                                                Data1.Label18.Text = CodeMsgBox

                                                                            Else
                                                                                ' Position 19. Label1 through Label18 must be in
                                                                                ' use.
                                                                                If Base.Label19.Visible = False Then

                                                                                    ' Worked example: if Label4 is hidden later, the
                                                                                    ' next Apply takes Label4 even when Label19 was the
                                                                                    ' most recently filled position.
                                                                                    Base.Label19.Visible = True
                                                                                    Base.Label19.Enabled = True
                                                                                    Base.Label19.Text = "MessageBox"
                                                                                    ' The Data1 label number matches the Base label
                                                                                    ' number exactly. Code that reads Base.Label19 has
                                                                                    ' to look in Data1.Label19 for the line.
                                                                                    Data1.Label19.Text = CodeMsgBox

                                                                                Else
                                                                                    ' Position 20. It is reached with nineteen earlier
                                                                                    ' positions visible.
                                                                                    If Base.Label20.Visible = False Then

                                                                                        ' Twenty positions are in use after this, with 64
                                                                                        ' free if none were hidden in between.
                                                                                        Base.Label20.Visible = True
                                                                                        Base.Label20.Enabled = True
                                                                                        Base.Label20.Text = "MessageBox"
                                                                                        ' For the X icon with OK only, this stores the line
                                                                                        ' whose buttons argument is vbOKOnly+vbCritical.
                                                                                        Data1.Label20.Text = CodeMsgBox

                                                                                    Else
                                                                                        ' Position 21, a quarter of the way through the 84.
                                                                                        ' Label1 through Label20 must be visible.
                                                                                        If Base.Label21.Visible = False Then

                                                                                            ' This marks Label21. If Label21 is later hidden
                                                                                            ' again, the next Apply whose earlier positions are
                                                                                            ' all visible lands here once more and overwrites
                                                                                            ' both the caption and Data1.Label21.
                                                                                            Base.Label21.Visible = True
                                                                                            Base.Label21.Enabled = True
                                                                                            Base.Label21.Text = "MessageBox"
                                                                                            ' The text written here is not read back anywhere in
                                                                                            ' this handler. The editor update below uses
                                                                                            ' CodeActual and CodeMsgBox, not the Data1 labels.
                                                                                            Data1.Label21.Text = CodeMsgBox

                                                                                        Else
                                                                                            ' Position 22. It is tested only after twenty-one
                                                                                            ' visible labels.
                                                                                            If Base.Label22.Visible = False Then

                                                                                                ' After this label, 62 positions are left if all
                                                                                                ' earlier ones were filled in order.
                                                                                                Base.Label22.Visible = True
                                                                                                Base.Label22.Enabled = True
                                                                                                Base.Label22.Text = "MessageBox"
                                                                                                ' With the question icon and OK et Cancel,
                                                                                                ' Data1.Label22 holds a line with
                                                                                                ' vbOKCancel+vbQuestion as its second argument.
                                                                                                Data1.Label22.Text = CodeMsgBox

                                                                                            Else
                                                                                                ' Position 23. Label1 through Label22 must all be in
                                                                                                ' use.
                                                                                                If Base.Label23.Visible = False Then

                                                                                                    ' The Visible check is the condition for each level
                                                                                                    ' of this nesting. A position that is already
                                                                                                    ' visible sends control to its Else, which holds the
                                                                                                    ' test for the next number.
                                                                                                    Base.Label23.Visible = True
                                                                                                    Base.Label23.Enabled = True
                                                                                                    Base.Label23.Text = "MessageBox"
                                                                                                    ' Data1.Label23 is written even though Data1 may not
                                                                                                    ' be on screen. Setting Text on one of its labels
                                                                                                    ' needs no focus or display.
                                                                                                    Data1.Label23.Text = CodeMsgBox

                                                                                                Else
                                                                                                    ' Position 24. It is reached once twenty-three
                                                                                                    ' earlier labels are visible.
                                                                                                    If Base.Label24.Visible = False Then

                                                                                                        ' Taking Label24 needed twenty-four Visible tests.
                                                                                                        ' 60 positions remain after it in the in-order case.
                                                                                                        Base.Label24.Visible = True
                                                                                                        Base.Label24.Enabled = True
                                                                                                        Base.Label24.Text = "MessageBox"
                                                                                                        ' For the information icon with Abort, Retry et
                                                                                                        ' Ignore, the line stored here has
                                                                                                        ' vbAbortRetryIgnore+vbInformation in the middle.
                                                                                                        Data1.Label24.Text = CodeMsgBox

                                                                                                    Else
                                                                                                        ' Position 25. Label1 through Label24 must be
                                                                                                        ' visible.
                                                                                                        If Base.Label25.Visible = False Then

                                                                                                            ' Label25 is reused only when it is hidden and every
                                                                                                            ' label from 1 to 24 is visible. A hidden Label25
                                                                                                            ' behind a hidden Label3 waits until Label3 is
                                                                                                            ' taken.
                                                                                                            Base.Label25.Visible = True
                                                                                                            Base.Label25.Enabled = True
                                                                                                            Base.Label25.Text = "MessageBox"
                                                                                                            ' As at every position, the stored line carries the
                                                                                                            ' message and title already escaped by
                                                                                                            ' ScriptString.Escape, because CodeMsgBox was built
                                                                                                            ' from Title and Message.
                                                                                                            Data1.Label25.Text = CodeMsgBox

                                                                                                        Else
                                                                                                            ' Position 26. It is tested after twenty-five
                                                                                                            ' positions are found in use.
                                                                                                            If Base.Label26.Visible = False Then

                                                                                                                ' Twenty-six positions filled in order leave 58.
                                                                                                                Base.Label26.Visible = True
                                                                                                                Base.Label26.Enabled = True
                                                                                                                Base.Label26.Text = "MessageBox"
                                                                                                                ' With the exclamation icon and Retry et Cancel,
                                                                                                                ' Data1.Label26 holds vbRetryCancel+vbExclamation as
                                                                                                                ' the buttons argument.
                                                                                                                Data1.Label26.Text = CodeMsgBox

                                                                                                            Else
                                                                                                                ' Position 27. It is reached only when Label1
                                                                                                                ' through Label26 are visible.
                                                                                                                If Base.Label27.Visible = False Then

                                                                                                                    ' Each Apply takes the lowest-numbered hidden label,
                                                                                                                    ' so the visible labels need not form a run. Label27
                                                                                                                    ' can be visible while Label5 is hidden, if Label5
                                                                                                                    ' was hidden after Label27 was taken.
                                                                                                                    Base.Label27.Visible = True
                                                                                                                    Base.Label27.Enabled = True
                                                                                                                    Base.Label27.Text = "MessageBox"
                                                                                                                    ' For the no-icon Retry et Cancel choice, the line
                                                                                                                    ' stored here has vbRetryCancel alone as its second
                                                                                                                    ' argument.
                                                                                                                    Data1.Label27.Text = CodeMsgBox

                                                                                                                Else
                                                                                                                    ' Position 28, one third of the 84. Twenty-seven
                                                                                                                    ' earlier labels must be visible.
                                                                                                                    If Base.Label28.Visible = False Then

                                                                                                                        ' After Label28, 56 positions remain in the in-order
                                                                                                                        ' case. That is two thirds of the list still free.
                                                                                                                        Base.Label28.Visible = True
                                                                                                                        Base.Label28.Enabled = True
                                                                                                                        ' The same fixed caption is used here as at every
                                                                                                                        ' other position. It names the kind of entry, not
                                                                                                                        ' its content, which lives in Data1.Label28.
                                                                                                                        Base.Label28.Text = "MessageBox"
                                                                                                                        ' With the X icon and Yes, No et Cancel, the line
                                                                                                                        ' written here reads vbYesNoCancel+vbCritical
                                                                                                                        ' between its quoted message and title.
                                                                                                                        Data1.Label28.Text = CodeMsgBox

                                                                                                                    Else
                                                                                                                        ' Position 29. It is tested once Label1 through
                                                                                                                        ' Label28 are in use.
                                                                                                                        If Base.Label29.Visible = False Then

                                                                                                                            ' Twenty-nine Visible tests come before this
                                                                                                                            ' assignment. 55 positions stay free after it if
                                                                                                                            ' none were hidden.
                                                                                                                            Base.Label29.Visible = True
                                                                                                                            Base.Label29.Enabled = True
                                                                                                                            Base.Label29.Text = "MessageBox"
                                                                                                                            ' Data1.Label29 and the editor text are written from
                                                                                                                            ' one value in one click. Later Applies change
                                                                                                                            ' neither of them, except that a later Apply appends
                                                                                                                            ' after the editor text as a whole.
                                                                                                                            Data1.Label29.Text = CodeMsgBox

                                                                                                                        Else
                                                                                                                            ' Position 30. It is reached after twenty-nine
                                                                                                                            ' visible labels.
                                                                                                                            If Base.Label30.Visible = False Then

                                                                                                                                ' Thirty positions are filled in order once this
                                                                                                                                ' runs, and 54 remain.
                                                                                                                                Base.Label30.Visible = True
                                                                                                                                Base.Label30.Enabled = True
                                                                                                                                Base.Label30.Text = "MessageBox"
                                                                                                                                ' For the question icon with Abort, Retry et Ignore,
                                                                                                                                ' Data1.Label30 gets vbAbortRetryIgnore+vbQuestion
                                                                                                                                ' as its buttons argument.
                                                                                                                                Data1.Label30.Text = CodeMsgBox

                                                                                                                            Else
                                                                                                                                ' Position 31. Label1 through Label30 must all be
                                                                                                                                ' visible.
                                                                                                                                If Base.Label31.Visible = False Then

                                                                                                                                    ' If Label31 is hidden later, the stored
                                                                                                                                    ' Data1.Label31 text stays until the next Apply that
                                                                                                                                    ' reaches this position overwrites it.
                                                                                                                                    Base.Label31.Visible = True
                                                                                                                                    Base.Label31.Enabled = True
                                                                                                                                    Base.Label31.Text = "MessageBox"
                                                                                                                                    ' The value assigned here is exactly what the
                                                                                                                                    ' decoding tree produced. With the information icon
                                                                                                                                    ' and Yes et No, the middle argument is
                                                                                                                                    ' vbYesNo+vbInformation.
                                                                                                                                    Data1.Label31.Text = CodeMsgBox

                                                                                                                                Else
                                                                                                                                    ' Position 32. It is tested with thirty-one earlier
                                                                                                                                    ' positions in use.
                                                                                                                                    If Base.Label32.Visible = False Then

                                                                                                                                        ' Marking Label32 leaves 52 positions free in the
                                                                                                                                        ' in-order case.
                                                                                                                                        Base.Label32.Visible = True
                                                                                                                                        Base.Label32.Enabled = True
                                                                                                                                        Base.Label32.Text = "MessageBox"
                                                                                                                                        ' With the exclamation icon and OK only,
                                                                                                                                        ' Data1.Label32 holds the line whose buttons
                                                                                                                                        ' argument reads vbOKOnly+vbExclamation.
                                                                                                                                        Data1.Label32.Text = CodeMsgBox

                                                                                                                                    Else
                                                                                                                                        ' Position 33. It is reached only when Label1
                                                                                                                                        ' through Label32 are visible.
                                                                                                                                        If Base.Label33.Visible = False Then

                                                                                                                                            ' Thirty-three Visible checks were needed to reach
                                                                                                                                            ' this label. Each Apply pays that cost again,
                                                                                                                                            ' because the search has no memory between clicks.
                                                                                                                                            Base.Label33.Visible = True
                                                                                                                                            Base.Label33.Enabled = True
                                                                                                                                            Base.Label33.Text = "MessageBox"
                                                                                                                                            ' The line stored here ends with CRLF. Placed
                                                                                                                                            ' directly after the editor's previous text, its
                                                                                                                                            ' leading CRLF starts a new line even when the old
                                                                                                                                            ' text did not end with one.
                                                                                                                                            Data1.Label33.Text = CodeMsgBox

                                                                                                                                        Else
                                                                                                                                            ' Position 34. Thirty-three earlier labels must be
                                                                                                                                            ' visible.
                                                                                                                                            If Base.Label34.Visible = False Then

                                                                                                                                                ' After Label34, 50 positions remain if none were
                                                                                                                                                ' hidden.
                                                                                                                                                Base.Label34.Visible = True
                                                                                                                                                Base.Label34.Enabled = True
                                                                                                                                                Base.Label34.Text = "MessageBox"
                                                                                                                                                ' For the no-icon OK et Cancel choice, this stores a
                                                                                                                                                ' line whose second argument is just vbOKCancel.
                                                                                                                                                Data1.Label34.Text = CodeMsgBox

                                                                                                                                            Else
                                                                                                                                                ' Position 35. It is tested after Label1 through
                                                                                                                                                ' Label34 are found in use.
                                                                                                                                                If Base.Label35.Visible = False Then

                                                                                                                                                    ' Label35 is marked visible here. From now on the
                                                                                                                                                    ' search treats it as taken until something sets its
                                                                                                                                                    ' Visible back to False.
                                                                                                                                                    Base.Label35.Visible = True
                                                                                                                                                    Base.Label35.Enabled = True
                                                                                                                                                    Base.Label35.Text = "MessageBox"
                                                                                                                                                    ' With the X icon and Abort, Retry et Ignore,
                                                                                                                                                    ' Data1.Label35 gets vbAbortRetryIgnore+vbCritical
                                                                                                                                                    ' as its middle argument.
                                                                                                                                                    Data1.Label35.Text = CodeMsgBox

                                                                                                                                                Else
                                                                                                                                                    ' Position 36. It is reached once thirty-five labels
                                                                                                                                                    ' are visible.
                                                                                                                                                    If Base.Label36.Visible = False Then

                                                                                                                                                        ' Thirty-six positions filled in order leave 48,
                                                                                                                                                        ' which is four sevenths of the list.
                                                                                                                                                        Base.Label36.Visible = True
                                                                                                                                                        Base.Label36.Enabled = True
                                                                                                                                                        Base.Label36.Text = "MessageBox"
                                                                                                                                                        ' For the question icon with Yes, No et Cancel, the
                                                                                                                                                        ' line here reads vbYesNoCancel+vbQuestion between
                                                                                                                                                        ' the two quoted literals.
                                                                                                                                                        Data1.Label36.Text = CodeMsgBox

                                                                                                                                                    Else
                                                                                                                                                        ' Position 37. Label1 through Label36 must all be in
                                                                                                                                                        ' use.
                                                                                                                                                        If Base.Label37.Visible = False Then

                                                                                                                                                            ' Taking Label37 does not look at Label38 or beyond.
                                                                                                                                                            ' Whether later labels are visible affects only
                                                                                                                                                            ' later Applies.
                                                                                                                                                            Base.Label37.Visible = True
                                                                                                                                                            Base.Label37.Enabled = True
                                                                                                                                                            Base.Label37.Text = "MessageBox"
                                                                                                                                                            ' For the information icon with Retry et Cancel,
                                                                                                                                                            ' this stores vbRetryCancel+vbInformation, the
                                                                                                                                                            ' highest buttons value the form produces.
                                                                                                                                                            Data1.Label37.Text = CodeMsgBox

                                                                                                                                                        Else
                                                                                                                                                            ' Position 38. It is tested only after thirty-seven
                                                                                                                                                            ' visible labels.
                                                                                                                                                            If Base.Label38.Visible = False Then

                                                                                                                                                                ' After this label, 46 positions remain when none
                                                                                                                                                                ' below are hidden.
                                                                                                                                                                Base.Label38.Visible = True
                                                                                                                                                                Base.Label38.Enabled = True
                                                                                                                                                                Base.Label38.Text = "MessageBox"
                                                                                                                                                                ' With the exclamation icon and Yes et No,
                                                                                                                                                                ' Data1.Label38 holds a line carrying
                                                                                                                                                                ' vbYesNo+vbExclamation.
                                                                                                                                                                Data1.Label38.Text = CodeMsgBox

                                                                                                                                                            Else
                                                                                                                                                                ' Position 39. It is reached when Label1 through
                                                                                                                                                                ' Label38 are visible.
                                                                                                                                                                If Base.Label39.Visible = False Then

                                                                                                                                                                    ' Thirty-nine tests lead here. If Label39 is
                                                                                                                                                                    ' visible, its Else goes on to test Label40.
                                                                                                                                                                    Base.Label39.Visible = True
                                                                                                                                                                    Base.Label39.Enabled = True
                                                                                                                                                                    Base.Label39.Text = "MessageBox"
                                                                                                                                                                    ' This Data1 label stores a whole line, not just the
                                                                                                                                                                    ' two combo choices. Rebuilding an entry from Data1
                                                                                                                                                                    ' means reading the MsgBox text itself.
                                                                                                                                                                    Data1.Label39.Text = CodeMsgBox

                                                                                                                                                                Else
                                                                                                                                                                    ' Position 40. Thirty-nine earlier positions must be
                                                                                                                                                                    ' in use.
                                                                                                                                                                    If Base.Label40.Visible = False Then

                                                                                                                                                                        ' Forty positions filled in order leave 44 free.
                                                                                                                                                                        Base.Label40.Visible = True
                                                                                                                                                                        Base.Label40.Enabled = True
                                                                                                                                                                        Base.Label40.Text = "MessageBox"
                                                                                                                                                                        ' For the no-icon Abort, Retry et Ignore choice,
                                                                                                                                                                        ' Data1.Label40 holds a line with vbAbortRetryIgnore
                                                                                                                                                                        ' alone as its second argument.
                                                                                                                                                                        Data1.Label40.Text = CodeMsgBox

                                                                                                                                                                    Else
                                                                                                                                                                        ' Position 41. It is tested once Label1 through
                                                                                                                                                                        ' Label40 are visible.
                                                                                                                                                                        If Base.Label41.Visible = False Then

                                                                                                                                                                            ' Worked example: with Label1 through Label40
                                                                                                                                                                            ' visible and Label41 hidden, this branch runs and
                                                                                                                                                                            ' the position count in use goes from 40 to 41.
                                                                                                                                                                            Base.Label41.Visible = True
                                                                                                                                                                            Base.Label41.Enabled = True
                                                                                                                                                                            Base.Label41.Text = "MessageBox"
                                                                                                                                                                            ' With the X icon and Yes et No, the stored line's
                                                                                                                                                                            ' middle argument reads vbYesNo+vbCritical.
                                                                                                                                                                            Data1.Label41.Text = CodeMsgBox

                                                                                                                                                                        Else
                                                                                                                                                                            ' Position 42, exactly half of the 84. It is reached
                                                                                                                                                                            ' only when Label1 through Label41 are all visible.
                                                                                                                                                                            If Base.Label42.Visible = False Then

                                                                                                                                                                                ' Half of the 84 positions are in use once Label42
                                                                                                                                                                                ' is marked, if they were filled in order.
                                                                                                                                                                                Base.Label42.Visible = True
                                                                                                                                                                                Base.Label42.Enabled = True
                                                                                                                                                                                Base.Label42.Text = "MessageBox"
                                                                                                                                                                                ' For the question icon with Retry et Cancel, the
                                                                                                                                                                                ' line stored here carries vbRetryCancel+vbQuestion.
                                                                                                                                                                                Data1.Label42.Text = CodeMsgBox

                                                                                                                                                                            Else
                                                                                                                                                                                ' Position 43, the first in the second half.
                                                                                                                                                                                ' Forty-two earlier labels must be visible.
                                                                                                                                                                                If Base.Label43.Visible = False Then

                                                                                                                                                                                    ' Forty-three Visible tests precede this one. 41
                                                                                                                                                                                    ' positions remain afterwards in the in-order case.
                                                                                                                                                                                    Base.Label43.Visible = True
                                                                                                                                                                                    Base.Label43.Enabled = True
                                                                                                                                                                                    Base.Label43.Text = "MessageBox"
                                                                                                                                                                                    ' With the information icon and OK et Cancel,
                                                                                                                                                                                    ' Data1.Label43 gets vbOKCancel+vbInformation as its
                                                                                                                                                                                    ' buttons argument.
                                                                                                                                                                                    Data1.Label43.Text = CodeMsgBox

                                                                                                                                                                                Else
                                                                                                                                                                                    ' Position 44. It is tested after Label1 through
                                                                                                                                                                                    ' Label43 are in use.
                                                                                                                                                                                    If Base.Label44.Visible = False Then

                                                                                                                                                                                        ' After Label44, 40 positions stay free when none
                                                                                                                                                                                        ' below were hidden.
                                                                                                                                                                                        Base.Label44.Visible = True
                                                                                                                                                                                        Base.Label44.Enabled = True
                                                                                                                                                                                        Base.Label44.Text = "MessageBox"
                                                                                                                                                                                        ' For the exclamation icon with Abort, Retry et
                                                                                                                                                                                        ' Ignore, this stores
                                                                                                                                                                                        ' vbAbortRetryIgnore+vbExclamation.
                                                                                                                                                                                        Data1.Label44.Text = CodeMsgBox

                                                                                                                                                                                    Else
                                                                                                                                                                                        ' Position 45. It is reached once forty-four labels
                                                                                                                                                                                        ' are visible.
                                                                                                                                                                                        If Base.Label45.Visible = False Then

                                                                                                                                                                                            ' Label45 is reserved here. Only its Visible flag
                                                                                                                                                                                            ' tells later searches it is taken; its caption and
                                                                                                                                                                                            ' its Data1 text play no part.
                                                                                                                                                                                            Base.Label45.Visible = True
                                                                                                                                                                                            Base.Label45.Enabled = True
                                                                                                                                                                                            Base.Label45.Text = "MessageBox"
                                                                                                                                                                                            ' With the no-icon Yes, No et Cancel choice,
                                                                                                                                                                                            ' Data1.Label45 holds a line whose second argument
                                                                                                                                                                                            ' is vbYesNoCancel.
                                                                                                                                                                                            Data1.Label45.Text = CodeMsgBox

                                                                                                                                                                                        Else
                                                                                                                                                                                            ' Position 46. Label1 through Label45 must all be
                                                                                                                                                                                            ' visible.
                                                                                                                                                                                            If Base.Label46.Visible = False Then

                                                                                                                                                                                                ' Forty-six positions in use leaves 38 free,
                                                                                                                                                                                                ' assuming they were filled in order.
                                                                                                                                                                                                Base.Label46.Visible = True
                                                                                                                                                                                                Base.Label46.Enabled = True
                                                                                                                                                                                                Base.Label46.Text = "MessageBox"
                                                                                                                                                                                                ' For the X icon with OK et Cancel, the stored line
                                                                                                                                                                                                ' reads vbOKCancel+vbCritical between its quoted
                                                                                                                                                                                                ' message and title.
                                                                                                                                                                                                Data1.Label46.Text = CodeMsgBox

                                                                                                                                                                                            Else
                                                                                                                                                                                                ' Position 47. It is tested only with forty-six
                                                                                                                                                                                                ' earlier positions in use.
                                                                                                                                                                                                If Base.Label47.Visible = False Then

                                                                                                                                                                                                    ' Forty-seven Visible checks were made to reach this
                                                                                                                                                                                                    ' point, and the Else below leads to Label48.
                                                                                                                                                                                                    Base.Label47.Visible = True
                                                                                                                                                                                                    Base.Label47.Enabled = True
                                                                                                                                                                                                    Base.Label47.Text = "MessageBox"
                                                                                                                                                                                                    ' With the question icon and OK only, Data1.Label47
                                                                                                                                                                                                    ' gets vbOKOnly+vbQuestion as its buttons argument.
                                                                                                                                                                                                    Data1.Label47.Text = CodeMsgBox

                                                                                                                                                                                                Else
                                                                                                                                                                                                    ' Position 48. It is reached when Label1 through
                                                                                                                                                                                                    ' Label47 are visible.
                                                                                                                                                                                                    If Base.Label48.Visible = False Then

                                                                                                                                                                                                        ' After Label48, 36 positions remain when filled in
                                                                                                                                                                                                        ' order.
                                                                                                                                                                                                        Base.Label48.Visible = True
                                                                                                                                                                                                        Base.Label48.Enabled = True
                                                                                                                                                                                                        Base.Label48.Text = "MessageBox"
                                                                                                                                                                                                        ' For the information icon with Yes, No et Cancel,
                                                                                                                                                                                                        ' the line stored here carries
                                                                                                                                                                                                        ' vbYesNoCancel+vbInformation.
                                                                                                                                                                                                        Data1.Label48.Text = CodeMsgBox

                                                                                                                                                                                                    Else
                                                                                                                                                                                                        ' Position 49. Forty-eight earlier labels must be in
                                                                                                                                                                                                        ' use.
                                                                                                                                                                                                        If Base.Label49.Visible = False Then

                                                                                                                                                                                                            ' If Label49 is later hidden while all earlier
                                                                                                                                                                                                            ' labels stay visible, the next Apply comes back
                                                                                                                                                                                                            ' here and replaces this entry.
                                                                                                                                                                                                            Base.Label49.Visible = True
                                                                                                                                                                                                            Base.Label49.Enabled = True
                                                                                                                                                                                                            Base.Label49.Text = "MessageBox"
                                                                                                                                                                                                            ' With the exclamation icon and OK et Cancel,
                                                                                                                                                                                                            ' Data1.Label49 holds vbOKCancel+vbExclamation as
                                                                                                                                                                                                            ' its middle argument.
                                                                                                                                                                                                            Data1.Label49.Text = CodeMsgBox

                                                                                                                                                                                                        Else
                                                                                                                                                                                                            ' Position 50. It is tested once Label1 through
                                                                                                                                                                                                            ' Label49 are visible.
                                                                                                                                                                                                            If Base.Label50.Visible = False Then

                                                                                                                                                                                                                ' Fifty positions filled in order leave 34.
                                                                                                                                                                                                                Base.Label50.Visible = True
                                                                                                                                                                                                                Base.Label50.Enabled = True
                                                                                                                                                                                                                Base.Label50.Text = "MessageBox"
                                                                                                                                                                                                                ' For the no-icon OK only choice, this stores the
                                                                                                                                                                                                                ' one form whose first comma has no space after it,
                                                                                                                                                                                                                ' followed by vbOKOnly.
                                                                                                                                                                                                                Data1.Label50.Text = CodeMsgBox

                                                                                                                                                                                                            Else
                                                                                                                                                                                                                ' Position 51. It is reached after fifty visible
                                                                                                                                                                                                                ' labels.
                                                                                                                                                                                                                If Base.Label51.Visible = False Then

                                                                                                                                                                                                                    ' Fifty-one tests lead here. The search has now
                                                                                                                                                                                                                    ' passed the midpoint by nine positions.
                                                                                                                                                                                                                    Base.Label51.Visible = True
                                                                                                                                                                                                                    Base.Label51.Enabled = True
                                                                                                                                                                                                                    Base.Label51.Text = "MessageBox"
                                                                                                                                                                                                                    ' With the X icon and Retry et Cancel, Data1.Label51
                                                                                                                                                                                                                    ' carries vbRetryCancel+vbCritical.
                                                                                                                                                                                                                    Data1.Label51.Text = CodeMsgBox

                                                                                                                                                                                                                Else
                                                                                                                                                                                                                    ' Position 52. Label1 through Label51 must all be in
                                                                                                                                                                                                                    ' use.
                                                                                                                                                                                                                    If Base.Label52.Visible = False Then

                                                                                                                                                                                                                        ' After Label52, 32 positions remain if none were
                                                                                                                                                                                                                        ' hidden.
                                                                                                                                                                                                                        Base.Label52.Visible = True
                                                                                                                                                                                                                        Base.Label52.Enabled = True
                                                                                                                                                                                                                        Base.Label52.Text = "MessageBox"
                                                                                                                                                                                                                        ' For the question icon with Yes et No, the line
                                                                                                                                                                                                                        ' stored here reads vbYesNo+vbQuestion in its
                                                                                                                                                                                                                        ' buttons argument.
                                                                                                                                                                                                                        Data1.Label52.Text = CodeMsgBox

                                                                                                                                                                                                                    Else
                                                                                                                                                                                                                        ' Position 53. It is tested only after fifty-two
                                                                                                                                                                                                                        ' visible labels.
                                                                                                                                                                                                                        If Base.Label53.Visible = False Then

                                                                                                                                                                                                                            ' Label53 is marked here. An earlier hidden label
                                                                                                                                                                                                                            ' would have been chosen first, so reaching this
                                                                                                                                                                                                                            ' line means Label1 through Label52 are all visible.
                                                                                                                                                                                                                            Base.Label53.Visible = True
                                                                                                                                                                                                                            Base.Label53.Enabled = True
                                                                                                                                                                                                                            Base.Label53.Text = "MessageBox"
                                                                                                                                                                                                                            ' With the information icon and Abort, Retry et
                                                                                                                                                                                                                            ' Ignore, Data1.Label53 holds
                                                                                                                                                                                                                            ' vbAbortRetryIgnore+vbInformation.
                                                                                                                                                                                                                            Data1.Label53.Text = CodeMsgBox

                                                                                                                                                                                                                        Else
                                                                                                                                                                                                                            ' Position 54. It is reached when Label1 through
                                                                                                                                                                                                                            ' Label53 are visible.
                                                                                                                                                                                                                            If Base.Label54.Visible = False Then

                                                                                                                                                                                                                                ' Fifty-four positions in use leave 30 in the
                                                                                                                                                                                                                                ' in-order case.
                                                                                                                                                                                                                                Base.Label54.Visible = True
                                                                                                                                                                                                                                Base.Label54.Enabled = True
                                                                                                                                                                                                                                Base.Label54.Text = "MessageBox"
                                                                                                                                                                                                                                ' For the exclamation icon with Yes, No et Cancel,
                                                                                                                                                                                                                                ' the stored line carries
                                                                                                                                                                                                                                ' vbYesNoCancel+vbExclamation.
                                                                                                                                                                                                                                Data1.Label54.Text = CodeMsgBox

                                                                                                                                                                                                                            Else
                                                                                                                                                                                                                                ' Position 55. Fifty-four earlier positions must be
                                                                                                                                                                                                                                ' in use.
                                                                                                                                                                                                                                If Base.Label55.Visible = False Then

                                                                                                                                                                                                                                    ' Fifty-five Visible tests precede this assignment.
                                                                                                                                                                                                                                    ' Each additional filled position adds one more test
                                                                                                                                                                                                                                    ' to every later Apply.
                                                                                                                                                                                                                                    Base.Label55.Visible = True
                                                                                                                                                                                                                                    Base.Label55.Enabled = True
                                                                                                                                                                                                                                    Base.Label55.Text = "MessageBox"
                                                                                                                                                                                                                                    ' With the no-icon Yes et No choice, Data1.Label55
                                                                                                                                                                                                                                    ' holds a line whose second argument is vbYesNo
                                                                                                                                                                                                                                    ' alone.
                                                                                                                                                                                                                                    Data1.Label55.Text = CodeMsgBox

                                                                                                                                                                                                                                Else
                                                                                                                                                                                                                                    ' Position 56, two thirds of the 84. It is tested
                                                                                                                                                                                                                                    ' once Label1 through Label55 are visible.
                                                                                                                                                                                                                                    If Base.Label56.Visible = False Then

                                                                                                                                                                                                                                        ' After Label56, 28 positions are left, one third of
                                                                                                                                                                                                                                        ' the list, when filled in order.
                                                                                                                                                                                                                                        Base.Label56.Visible = True
                                                                                                                                                                                                                                        Base.Label56.Enabled = True
                                                                                                                                                                                                                                        Base.Label56.Text = "MessageBox"
                                                                                                                                                                                                                                        ' For the X icon with Abort, Retry et Ignore, this
                                                                                                                                                                                                                                        ' stores vbAbortRetryIgnore+vbCritical in the middle
                                                                                                                                                                                                                                        ' argument.
                                                                                                                                                                                                                                        Data1.Label56.Text = CodeMsgBox

                                                                                                                                                                                                                                    Else
                                                                                                                                                                                                                                        ' Position 57. It is reached after fifty-six visible
                                                                                                                                                                                                                                        ' labels.
                                                                                                                                                                                                                                        If Base.Label57.Visible = False Then

                                                                                                                                                                                                                                            ' If Label57 is hidden and later retaken, its Data1
                                                                                                                                                                                                                                            ' text changes but its number does not, so
                                                                                                                                                                                                                                            ' Base.Label57 and Data1.Label57 stay paired.
                                                                                                                                                                                                                                            Base.Label57.Visible = True
                                                                                                                                                                                                                                            Base.Label57.Enabled = True
                                                                                                                                                                                                                                            Base.Label57.Text = "MessageBox"
                                                                                                                                                                                                                                            ' With the question icon and OK et Cancel,
                                                                                                                                                                                                                                            ' Data1.Label57 gets vbOKCancel+vbQuestion as the
                                                                                                                                                                                                                                            ' buttons argument.
                                                                                                                                                                                                                                            Data1.Label57.Text = CodeMsgBox

                                                                                                                                                                                                                                        Else
                                                                                                                                                                                                                                            ' Position 58. Label1 through Label57 must all be
                                                                                                                                                                                                                                            ' visible.
                                                                                                                                                                                                                                            If Base.Label58.Visible = False Then

                                                                                                                                                                                                                                                ' Fifty-eight positions filled in order leave 26
                                                                                                                                                                                                                                                ' free.
                                                                                                                                                                                                                                                Base.Label58.Visible = True
                                                                                                                                                                                                                                                Base.Label58.Enabled = True
                                                                                                                                                                                                                                                Base.Label58.Text = "MessageBox"
                                                                                                                                                                                                                                                ' For the information icon with OK only, the line
                                                                                                                                                                                                                                                ' stored here carries vbOKOnly+vbInformation.
                                                                                                                                                                                                                                                Data1.Label58.Text = CodeMsgBox

                                                                                                                                                                                                                                            Else
                                                                                                                                                                                                                                                ' Position 59. It is tested with fifty-eight earlier
                                                                                                                                                                                                                                                ' positions in use.
                                                                                                                                                                                                                                                If Base.Label59.Visible = False Then

                                                                                                                                                                                                                                                    ' Reaching Label59 took fifty-nine comparisons on
                                                                                                                                                                                                                                                    ' Visible. The Else below goes on to Label60.
                                                                                                                                                                                                                                                    Base.Label59.Visible = True
                                                                                                                                                                                                                                                    Base.Label59.Enabled = True
                                                                                                                                                                                                                                                    Base.Label59.Text = "MessageBox"
                                                                                                                                                                                                                                                    ' With the exclamation icon and Retry et Cancel,
                                                                                                                                                                                                                                                    ' Data1.Label59 holds vbRetryCancel+vbExclamation.
                                                                                                                                                                                                                                                    Data1.Label59.Text = CodeMsgBox

                                                                                                                                                                                                                                                Else
                                                                                                                                                                                                                                                    ' Position 60. It is reached only when Label1
                                                                                                                                                                                                                                                    ' through Label59 are visible.
                                                                                                                                                                                                                                                    If Base.Label60.Visible = False Then

                                                                                                                                                                                                                                                        ' After Label60, 24 positions remain if none were
                                                                                                                                                                                                                                                        ' hidden below.
                                                                                                                                                                                                                                                        Base.Label60.Visible = True
                                                                                                                                                                                                                                                        Base.Label60.Enabled = True
                                                                                                                                                                                                                                                        Base.Label60.Text = "MessageBox"
                                                                                                                                                                                                                                                        ' For the no-icon Retry et Cancel choice, the line
                                                                                                                                                                                                                                                        ' stored here has vbRetryCancel as its second
                                                                                                                                                                                                                                                        ' argument, with no icon term.
                                                                                                                                                                                                                                                        Data1.Label60.Text = CodeMsgBox

                                                                                                                                                                                                                                                    Else
                                                                                                                                                                                                                                                        ' Position 61. Sixty earlier labels must be in use.
                                                                                                                                                                                                                                                        If Base.Label61.Visible = False Then

                                                                                                                                                                                                                                                            ' Sixty-one positions in use leaves 23 in the
                                                                                                                                                                                                                                                            ' in-order case.
                                                                                                                                                                                                                                                            Base.Label61.Visible = True
                                                                                                                                                                                                                                                            Base.Label61.Enabled = True
                                                                                                                                                                                                                                                            Base.Label61.Text = "MessageBox"
                                                                                                                                                                                                                                                            ' With the X icon and Yes, No et Cancel,
                                                                                                                                                                                                                                                            ' Data1.Label61 gets vbYesNoCancel+vbCritical.
                                                                                                                                                                                                                                                            Data1.Label61.Text = CodeMsgBox

                                                                                                                                                                                                                                                        Else
                                                                                                                                                                                                                                                            ' Position 62. It is tested once Label1 through
                                                                                                                                                                                                                                                            ' Label61 are visible.
                                                                                                                                                                                                                                                            If Base.Label62.Visible = False Then

                                                                                                                                                                                                                                                                ' Label62 is taken here. Any hidden label from 1 to
                                                                                                                                                                                                                                                                ' 61 would have been chosen instead, so all of those
                                                                                                                                                                                                                                                                ' are visible at this point.
                                                                                                                                                                                                                                                                Base.Label62.Visible = True
                                                                                                                                                                                                                                                                Base.Label62.Enabled = True
                                                                                                                                                                                                                                                                Base.Label62.Text = "MessageBox"
                                                                                                                                                                                                                                                                ' For the question icon with Abort, Retry et Ignore,
                                                                                                                                                                                                                                                                ' the stored line carries
                                                                                                                                                                                                                                                                ' vbAbortRetryIgnore+vbQuestion.
                                                                                                                                                                                                                                                                Data1.Label62.Text = CodeMsgBox

                                                                                                                                                                                                                                                            Else
                                                                                                                                                                                                                                                                ' Position 63, three quarters of the 84. It is
                                                                                                                                                                                                                                                                ' reached after sixty-two visible labels.
                                                                                                                                                                                                                                                                If Base.Label63.Visible = False Then

                                                                                                                                                                                                                                                                    ' After Label63, 21 positions remain when filled in
                                                                                                                                                                                                                                                                    ' order, one quarter of the 84.
                                                                                                                                                                                                                                                                    Base.Label63.Visible = True
                                                                                                                                                                                                                                                                    Base.Label63.Enabled = True
                                                                                                                                                                                                                                                                    Base.Label63.Text = "MessageBox"
                                                                                                                                                                                                                                                                    ' With the information icon and Yes et No,
                                                                                                                                                                                                                                                                    ' Data1.Label63 holds vbYesNo+vbInformation as the
                                                                                                                                                                                                                                                                    ' buttons argument.
                                                                                                                                                                                                                                                                    Data1.Label63.Text = CodeMsgBox

                                                                                                                                                                                                                                                                Else
                                                                                                                                                                                                                                                                    ' Position 64. Label1 through Label63 must all be in
                                                                                                                                                                                                                                                                    ' use.
                                                                                                                                                                                                                                                                    If Base.Label64.Visible = False Then

                                                                                                                                                                                                                                                                        ' Sixty-four Visible tests lead to this assignment,
                                                                                                                                                                                                                                                                        ' and 20 positions remain after it in the in-order
                                                                                                                                                                                                                                                                        ' case.
                                                                                                                                                                                                                                                                        Base.Label64.Visible = True
                                                                                                                                                                                                                                                                        Base.Label64.Enabled = True
                                                                                                                                                                                                                                                                        Base.Label64.Text = "MessageBox"
                                                                                                                                                                                                                                                                        ' For the exclamation icon with OK only, this stores
                                                                                                                                                                                                                                                                        ' vbOKOnly+vbExclamation in the middle argument.
                                                                                                                                                                                                                                                                        Data1.Label64.Text = CodeMsgBox

                                                                                                                                                                                                                                                                    Else
                                                                                                                                                                                                                                                                        ' Position 65. It is tested only after sixty-four
                                                                                                                                                                                                                                                                        ' visible labels.
                                                                                                                                                                                                                                                                        If Base.Label65.Visible = False Then

                                                                                                                                                                                                                                                                            ' Label65 is the first position with fewer than
                                                                                                                                                                                                                                                                            ' twenty left after it: 19 remain when the list
                                                                                                                                                                                                                                                                            ' fills in order.
                                                                                                                                                                                                                                                                            Base.Label65.Visible = True
                                                                                                                                                                                                                                                                            Base.Label65.Enabled = True
                                                                                                                                                                                                                                                                            Base.Label65.Text = "MessageBox"
                                                                                                                                                                                                                                                                            ' With the no-icon OK et Cancel choice,
                                                                                                                                                                                                                                                                            ' Data1.Label65 gets a line whose second argument is
                                                                                                                                                                                                                                                                            ' vbOKCancel alone.
                                                                                                                                                                                                                                                                            Data1.Label65.Text = CodeMsgBox

                                                                                                                                                                                                                                                                        Else
                                                                                                                                                                                                                                                                            ' Position 66. It is reached when Label1 through
                                                                                                                                                                                                                                                                            ' Label65 are visible.
                                                                                                                                                                                                                                                                            If Base.Label66.Visible = False Then

                                                                                                                                                                                                                                                                                ' After Label66, 18 positions remain if none were
                                                                                                                                                                                                                                                                                ' hidden.
                                                                                                                                                                                                                                                                                Base.Label66.Visible = True
                                                                                                                                                                                                                                                                                Base.Label66.Enabled = True
                                                                                                                                                                                                                                                                                Base.Label66.Text = "MessageBox"
                                                                                                                                                                                                                                                                                ' For the X icon with Yes et No, the line stored
                                                                                                                                                                                                                                                                                ' here carries vbYesNo+vbCritical.
                                                                                                                                                                                                                                                                                Data1.Label66.Text = CodeMsgBox

                                                                                                                                                                                                                                                                            Else
                                                                                                                                                                                                                                                                                ' Position 67. Sixty-six earlier positions must be
                                                                                                                                                                                                                                                                                ' in use.
                                                                                                                                                                                                                                                                                If Base.Label67.Visible = False Then

                                                                                                                                                                                                                                                                                    ' Sixty-seven checks precede this label. Hidden
                                                                                                                                                                                                                                                                                    ' labels anywhere earlier would each have stopped
                                                                                                                                                                                                                                                                                    ' the search sooner.
                                                                                                                                                                                                                                                                                    Base.Label67.Visible = True
                                                                                                                                                                                                                                                                                    Base.Label67.Enabled = True
                                                                                                                                                                                                                                                                                    Base.Label67.Text = "MessageBox"
                                                                                                                                                                                                                                                                                    ' With the question icon and Retry et Cancel,
                                                                                                                                                                                                                                                                                    ' Data1.Label67 holds vbRetryCancel+vbQuestion as
                                                                                                                                                                                                                                                                                    ' the buttons argument.
                                                                                                                                                                                                                                                                                    Data1.Label67.Text = CodeMsgBox

                                                                                                                                                                                                                                                                                Else
                                                                                                                                                                                                                                                                                    ' Position 68. It is tested once Label1 through
                                                                                                                                                                                                                                                                                    ' Label67 are visible.
                                                                                                                                                                                                                                                                                    If Base.Label68.Visible = False Then

                                                                                                                                                                                                                                                                                        ' Sixty-eight positions in use leaves 16 in the
                                                                                                                                                                                                                                                                                        ' in-order case.
                                                                                                                                                                                                                                                                                        Base.Label68.Visible = True
                                                                                                                                                                                                                                                                                        Base.Label68.Enabled = True
                                                                                                                                                                                                                                                                                        Base.Label68.Text = "MessageBox"
                                                                                                                                                                                                                                                                                        ' For the information icon with OK et Cancel, this
                                                                                                                                                                                                                                                                                        ' stores vbOKCancel+vbInformation.
                                                                                                                                                                                                                                                                                        Data1.Label68.Text = CodeMsgBox

                                                                                                                                                                                                                                                                                    Else
                                                                                                                                                                                                                                                                                        ' Position 69. It is reached after sixty-eight
                                                                                                                                                                                                                                                                                        ' visible labels.
                                                                                                                                                                                                                                                                                        If Base.Label69.Visible = False Then

                                                                                                                                                                                                                                                                                            ' After Label69, 15 positions remain when filled in
                                                                                                                                                                                                                                                                                            ' order.
                                                                                                                                                                                                                                                                                            Base.Label69.Visible = True
                                                                                                                                                                                                                                                                                            Base.Label69.Enabled = True
                                                                                                                                                                                                                                                                                            Base.Label69.Text = "MessageBox"
                                                                                                                                                                                                                                                                                            ' With the exclamation icon and Abort, Retry et
                                                                                                                                                                                                                                                                                            ' Ignore, Data1.Label69 gets
                                                                                                                                                                                                                                                                                            ' vbAbortRetryIgnore+vbExclamation.
                                                                                                                                                                                                                                                                                            Data1.Label69.Text = CodeMsgBox

                                                                                                                                                                                                                                                                                        Else
                                                                                                                                                                                                                                                                                            ' Position 70. Label1 through Label69 must all be
                                                                                                                                                                                                                                                                                            ' visible.
                                                                                                                                                                                                                                                                                            If Base.Label70.Visible = False Then

                                                                                                                                                                                                                                                                                                ' Seventy Visible tests lead here. If Label70 is
                                                                                                                                                                                                                                                                                                ' visible, the Else below tests Label71.
                                                                                                                                                                                                                                                                                                Base.Label70.Visible = True
                                                                                                                                                                                                                                                                                                Base.Label70.Enabled = True
                                                                                                                                                                                                                                                                                                Base.Label70.Text = "MessageBox"
                                                                                                                                                                                                                                                                                                ' For the no-icon Abort, Retry et Ignore choice, the
                                                                                                                                                                                                                                                                                                ' stored line carries vbAbortRetryIgnore with no
                                                                                                                                                                                                                                                                                                ' plus term.
                                                                                                                                                                                                                                                                                                Data1.Label70.Text = CodeMsgBox

                                                                                                                                                                                                                                                                                            Else
                                                                                                                                                                                                                                                                                                ' Position 71. It is tested with seventy earlier
                                                                                                                                                                                                                                                                                                ' positions in use.
                                                                                                                                                                                                                                                                                                If Base.Label71.Visible = False Then

                                                                                                                                                                                                                                                                                                    ' After Label71, 13 positions are left in the
                                                                                                                                                                                                                                                                                                    ' in-order case.
                                                                                                                                                                                                                                                                                                    Base.Label71.Visible = True
                                                                                                                                                                                                                                                                                                    Base.Label71.Enabled = True
                                                                                                                                                                                                                                                                                                    Base.Label71.Text = "MessageBox"
                                                                                                                                                                                                                                                                                                    ' With the X icon and OK only, Data1.Label71 holds
                                                                                                                                                                                                                                                                                                    ' vbOKOnly+vbCritical as its buttons argument.
                                                                                                                                                                                                                                                                                                    Data1.Label71.Text = CodeMsgBox

                                                                                                                                                                                                                                                                                                Else
                                                                                                                                                                                                                                                                                                    ' Position 72. It is reached only when Label1
                                                                                                                                                                                                                                                                                                    ' through Label71 are visible.
                                                                                                                                                                                                                                                                                                    If Base.Label72.Visible = False Then

                                                                                                                                                                                                                                                                                                        ' Label72 is taken only after seventy-one labels are
                                                                                                                                                                                                                                                                                                        ' found visible. From here, twelve more successful
                                                                                                                                                                                                                                                                                                        ' Applies fill the list if nothing is hidden.
                                                                                                                                                                                                                                                                                                        Base.Label72.Visible = True
                                                                                                                                                                                                                                                                                                        Base.Label72.Enabled = True
                                                                                                                                                                                                                                                                                                        Base.Label72.Text = "MessageBox"
                                                                                                                                                                                                                                                                                                        ' For the question icon with Yes, No et Cancel, this
                                                                                                                                                                                                                                                                                                        ' stores vbYesNoCancel+vbQuestion in the middle
                                                                                                                                                                                                                                                                                                        ' argument.
                                                                                                                                                                                                                                                                                                        Data1.Label72.Text = CodeMsgBox

                                                                                                                                                                                                                                                                                                    Else
                                                                                                                                                                                                                                                                                                        ' Position 73. Seventy-two earlier labels must be in
                                                                                                                                                                                                                                                                                                        ' use.
                                                                                                                                                                                                                                                                                                        If Base.Label73.Visible = False Then

                                                                                                                                                                                                                                                                                                            ' After Label73, 11 positions remain when filled in
                                                                                                                                                                                                                                                                                                            ' order.
                                                                                                                                                                                                                                                                                                            Base.Label73.Visible = True
                                                                                                                                                                                                                                                                                                            Base.Label73.Enabled = True
                                                                                                                                                                                                                                                                                                            Base.Label73.Text = "MessageBox"
                                                                                                                                                                                                                                                                                                            ' With the information icon and Retry et Cancel,
                                                                                                                                                                                                                                                                                                            ' Data1.Label73 gets vbRetryCancel+vbInformation.
                                                                                                                                                                                                                                                                                                            Data1.Label73.Text = CodeMsgBox

                                                                                                                                                                                                                                                                                                        Else
                                                                                                                                                                                                                                                                                                            ' Position 74. It is tested once Label1 through
                                                                                                                                                                                                                                                                                                            ' Label73 are visible.
                                                                                                                                                                                                                                                                                                            If Base.Label74.Visible = False Then

                                                                                                                                                                                                                                                                                                                ' Seventy-four positions in use leaves 10 free in
                                                                                                                                                                                                                                                                                                                ' the in-order case.
                                                                                                                                                                                                                                                                                                                Base.Label74.Visible = True
                                                                                                                                                                                                                                                                                                                Base.Label74.Enabled = True
                                                                                                                                                                                                                                                                                                                Base.Label74.Text = "MessageBox"
                                                                                                                                                                                                                                                                                                                ' For the exclamation icon with Yes et No, the line
                                                                                                                                                                                                                                                                                                                ' stored here carries vbYesNo+vbExclamation.
                                                                                                                                                                                                                                                                                                                Data1.Label74.Text = CodeMsgBox

                                                                                                                                                                                                                                                                                                            Else
                                                                                                                                                                                                                                                                                                                ' Position 75. It is reached after seventy-four
                                                                                                                                                                                                                                                                                                                ' visible labels.
                                                                                                                                                                                                                                                                                                                If Base.Label75.Visible = False Then

                                                                                                                                                                                                                                                                                                                    ' After Label75, 9 positions remain if none were
                                                                                                                                                                                                                                                                                                                    ' hidden below.
                                                                                                                                                                                                                                                                                                                    Base.Label75.Visible = True
                                                                                                                                                                                                                                                                                                                    Base.Label75.Enabled = True
                                                                                                                                                                                                                                                                                                                    Base.Label75.Text = "MessageBox"
                                                                                                                                                                                                                                                                                                                    ' With the no-icon Yes, No et Cancel choice,
                                                                                                                                                                                                                                                                                                                    ' Data1.Label75 holds a line whose second argument
                                                                                                                                                                                                                                                                                                                    ' is vbYesNoCancel alone.
                                                                                                                                                                                                                                                                                                                    Data1.Label75.Text = CodeMsgBox

                                                                                                                                                                                                                                                                                                                Else
                                                                                                                                                                                                                                                                                                                    ' Position 76. Label1 through Label75 must all be in
                                                                                                                                                                                                                                                                                                                    ' use.
                                                                                                                                                                                                                                                                                                                    If Base.Label76.Visible = False Then

                                                                                                                                                                                                                                                                                                                        ' Seventy-six Visible tests lead to this label. 8
                                                                                                                                                                                                                                                                                                                        ' positions are left afterwards in the in-order
                                                                                                                                                                                                                                                                                                                        ' case.
                                                                                                                                                                                                                                                                                                                        Base.Label76.Visible = True
                                                                                                                                                                                                                                                                                                                        Base.Label76.Enabled = True
                                                                                                                                                                                                                                                                                                                        Base.Label76.Text = "MessageBox"
                                                                                                                                                                                                                                                                                                                        ' For the X icon with OK et Cancel, this stores
                                                                                                                                                                                                                                                                                                                        ' vbOKCancel+vbCritical as the buttons argument.
                                                                                                                                                                                                                                                                                                                        Data1.Label76.Text = CodeMsgBox

                                                                                                                                                                                                                                                                                                                    Else
                                                                                                                                                                                                                                                                                                                        ' Position 77. It is tested only after seventy-six
                                                                                                                                                                                                                                                                                                                        ' visible labels.
                                                                                                                                                                                                                                                                                                                        If Base.Label77.Visible = False Then

                                                                                                                                                                                                                                                                                                                            ' After Label77, 7 positions remain when filled in
                                                                                                                                                                                                                                                                                                                            ' order.
                                                                                                                                                                                                                                                                                                                            Base.Label77.Visible = True
                                                                                                                                                                                                                                                                                                                            Base.Label77.Enabled = True
                                                                                                                                                                                                                                                                                                                            Base.Label77.Text = "MessageBox"
                                                                                                                                                                                                                                                                                                                            ' With the question icon and OK only, Data1.Label77
                                                                                                                                                                                                                                                                                                                            ' gets vbOKOnly+vbQuestion.
                                                                                                                                                                                                                                                                                                                            Data1.Label77.Text = CodeMsgBox

                                                                                                                                                                                                                                                                                                                        Else
                                                                                                                                                                                                                                                                                                                            ' Position 78. It is reached when Label1 through
                                                                                                                                                                                                                                                                                                                            ' Label77 are visible.
                                                                                                                                                                                                                                                                                                                            If Base.Label78.Visible = False Then

                                                                                                                                                                                                                                                                                                                                ' Seventy-eight positions in use leaves 6, one for
                                                                                                                                                                                                                                                                                                                                ' each button set the combo offers.
                                                                                                                                                                                                                                                                                                                                Base.Label78.Visible = True
                                                                                                                                                                                                                                                                                                                                Base.Label78.Enabled = True
                                                                                                                                                                                                                                                                                                                                Base.Label78.Text = "MessageBox"
                                                                                                                                                                                                                                                                                                                                ' For the information icon with Yes, No et Cancel,
                                                                                                                                                                                                                                                                                                                                ' the line stored here carries
                                                                                                                                                                                                                                                                                                                                ' vbYesNoCancel+vbInformation.
                                                                                                                                                                                                                                                                                                                                Data1.Label78.Text = CodeMsgBox

                                                                                                                                                                                                                                                                                                                            Else
                                                                                                                                                                                                                                                                                                                                ' Position 79. Seventy-eight earlier positions must
                                                                                                                                                                                                                                                                                                                                ' be in use.
                                                                                                                                                                                                                                                                                                                                If Base.Label79.Visible = False Then

                                                                                                                                                                                                                                                                                                                                    ' After Label79, 5 positions remain in the in-order
                                                                                                                                                                                                                                                                                                                                    ' case.
                                                                                                                                                                                                                                                                                                                                    Base.Label79.Visible = True
                                                                                                                                                                                                                                                                                                                                    Base.Label79.Enabled = True
                                                                                                                                                                                                                                                                                                                                    Base.Label79.Text = "MessageBox"
                                                                                                                                                                                                                                                                                                                                    ' With the exclamation icon and OK et Cancel,
                                                                                                                                                                                                                                                                                                                                    ' Data1.Label79 holds vbOKCancel+vbExclamation as
                                                                                                                                                                                                                                                                                                                                    ' its middle argument.
                                                                                                                                                                                                                                                                                                                                    Data1.Label79.Text = CodeMsgBox

                                                                                                                                                                                                                                                                                                                                Else
                                                                                                                                                                                                                                                                                                                                    ' Position 80. It is tested once Label1 through
                                                                                                                                                                                                                                                                                                                                    ' Label79 are visible.
                                                                                                                                                                                                                                                                                                                                    If Base.Label80.Visible = False Then

                                                                                                                                                                                                                                                                                                                                        ' Eighty Visible tests precede this assignment. Four
                                                                                                                                                                                                                                                                                                                                        ' positions are left afterwards if none were hidden.
                                                                                                                                                                                                                                                                                                                                        Base.Label80.Visible = True
                                                                                                                                                                                                                                                                                                                                        Base.Label80.Enabled = True
                                                                                                                                                                                                                                                                                                                                        Base.Label80.Text = "MessageBox"
                                                                                                                                                                                                                                                                                                                                        ' For the no-icon OK only choice, this stores
                                                                                                                                                                                                                                                                                                                                        ' vbOKOnly, again the one form without a space after
                                                                                                                                                                                                                                                                                                                                        ' the first comma.
                                                                                                                                                                                                                                                                                                                                        Data1.Label80.Text = CodeMsgBox

                                                                                                                                                                                                                                                                                                                                    Else
                                                                                                                                                                                                                                                                                                                                        ' Position 81. It is reached after eighty visible
                                                                                                                                                                                                                                                                                                                                        ' labels.
                                                                                                                                                                                                                                                                                                                                        If Base.Label81.Visible = False Then

                                                                                                                                                                                                                                                                                                                                            ' After Label81, 3 positions remain in the in-order
                                                                                                                                                                                                                                                                                                                                            ' case.
                                                                                                                                                                                                                                                                                                                                            Base.Label81.Visible = True
                                                                                                                                                                                                                                                                                                                                            Base.Label81.Enabled = True
                                                                                                                                                                                                                                                                                                                                            Base.Label81.Text = "MessageBox"
                                                                                                                                                                                                                                                                                                                                            ' With the X icon and Retry et Cancel, Data1.Label81
                                                                                                                                                                                                                                                                                                                                            ' gets vbRetryCancel+vbCritical.
                                                                                                                                                                                                                                                                                                                                            Data1.Label81.Text = CodeMsgBox

                                                                                                                                                                                                                                                                                                                                        Else
                                                                                                                                                                                                                                                                                                                                            ' Position 82. Label1 through Label81 must all be
                                                                                                                                                                                                                                                                                                                                            ' visible.
                                                                                                                                                                                                                                                                                                                                            If Base.Label82.Visible = False Then

                                                                                                                                                                                                                                                                                                                                                ' Eighty-two positions in use leaves 2. Two more
                                                                                                                                                                                                                                                                                                                                                ' Applies fill the list if nothing below is hidden.
                                                                                                                                                                                                                                                                                                                                                Base.Label82.Visible = True
                                                                                                                                                                                                                                                                                                                                                Base.Label82.Enabled = True
                                                                                                                                                                                                                                                                                                                                                Base.Label82.Text = "MessageBox"
                                                                                                                                                                                                                                                                                                                                                ' For the question icon with Yes et No, the line
                                                                                                                                                                                                                                                                                                                                                ' stored here carries vbYesNo+vbQuestion.
                                                                                                                                                                                                                                                                                                                                                Data1.Label82.Text = CodeMsgBox

                                                                                                                                                                                                                                                                                                                                            Else
                                                                                                                                                                                                                                                                                                                                                ' Position 83, the last but one. It is tested with
                                                                                                                                                                                                                                                                                                                                                ' eighty-two earlier positions in use.
                                                                                                                                                                                                                                                                                                                                                If Base.Label83.Visible = False Then

                                                                                                                                                                                                                                                                                                                                                    ' After Label83, only Label84 remains free in the
                                                                                                                                                                                                                                                                                                                                                    ' in-order case.
                                                                                                                                                                                                                                                                                                                                                    Base.Label83.Visible = True
                                                                                                                                                                                                                                                                                                                                                    Base.Label83.Enabled = True
                                                                                                                                                                                                                                                                                                                                                    Base.Label83.Text = "MessageBox"
                                                                                                                                                                                                                                                                                                                                                    ' With the information icon and OK only,
                                                                                                                                                                                                                                                                                                                                                    ' Data1.Label83 holds vbOKOnly+vbInformation as its
                                                                                                                                                                                                                                                                                                                                                    ' buttons argument.
                                                                                                                                                                                                                                                                                                                                                    Data1.Label83.Text = CodeMsgBox

                                                                                                                                                                                                                                                                                                                                                Else
                                                                                                                                                                                                                                                                                                                                                    ' Position 84, the last one. It is reached only when
                                                                                                                                                                                                                                                                                                                                                    ' Label1 through Label83 are all visible. Adding
                                                                                                                                                                                                                                                                                                                                                    ' more positions means adding matching labels on
                                                                                                                                                                                                                                                                                                                                                    ' both Base and Data1 and another level here.
                                                                                                                                                                                                                                                                                                                                                    If Base.Label84.Visible = False Then

                                                                                                                                                                                                                                                                                                                                                        ' Marking Label84 fills the last position. With all
                                                                                                                                                                                                                                                                                                                                                        ' 84 visible, the next Apply finds no hidden label
                                                                                                                                                                                                                                                                                                                                                        ' and ends in the warning below.
                                                                                                                                                                                                                                                                                                                                                        Base.Label84.Visible = True
                                                                                                                                                                                                                                                                                                                                                        ' Enabled is set here as at every other position.
                                                                                                                                                                                                                                                                                                                                                        ' Once all 84 are visible, the search ends at the
                                                                                                                                                                                                                                                                                                                                                        ' warning whatever their Enabled state is.
                                                                                                                                                                                                                                                                                                                                                        Base.Label84.Enabled = True
                                                                                                                                                                                                                                                                                                                                                        ' The caption is the same fixed word even at the
                                                                                                                                                                                                                                                                                                                                                        ' last position. Nothing marks Label84 as the final
                                                                                                                                                                                                                                                                                                                                                        ' slot on Base.
                                                                                                                                                                                                                                                                                                                                                        Base.Label84.Text = "MessageBox"
                                                                                                                                                                                                                                                                                                                                                        ' The last Data1 write. For the exclamation icon
                                                                                                                                                                                                                                                                                                                                                        ' with Retry et Cancel, it would store
                                                                                                                                                                                                                                                                                                                                                        ' vbRetryCancel+vbExclamation, completing the
                                                                                                                                                                                                                                                                                                                                                        ' pairing for position 84.
                                                                                                                                                                                                                                                                                                                                                        Data1.Label84.Text = CodeMsgBox

                                                                                                                                                                                                                                                                                                                                                    Else

                                                                                                                                                                                                                                                                                                                                                        ' Reached when all 84 labels on Base are visible.
                                                                                                                                                                                                                                                                                                                                                        ' The method returns right after this warning,
                                                                                                                                                                                                                                                                                                                                                        ' before the editor text is rewritten and before
                                                                                                                                                                                                                                                                                                                                                        ' this window closes. The generated line is
                                                                                                                                                                                                                                                                                                                                                        ' therefore not added to the editor, Base's Enabled
                                                                                                                                                                                                                                                                                                                                                        ' state is left as it was, and the window stays
                                                                                                                                                                                                                                                                                                                                                        ' open.
                                                                                                                                                                                                                                                                                                                                                        System.Windows.Forms.MessageBox.Show("La place limite à été atteint pour l'interface graphique. Vous pouvez toujours utilisez le code.", "VBScreator", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                                                                                                                                                                                                                                                                                                                                                        ' This exit comes after the decoding tree, so this
                                                                                                                                                                                                                                                                                                                                                        ' warning is reached only when both combo choices
                                                                                                                                                                                                                                                                                                                                                        ' are valid. An invalid choice shows the option
                                                                                                                                                                                                                                                                                                                                                        ' warning first, even with every position full.
                                                                                                                                                                                                                                                                                                                                                        Exit Sub

                                                                                                                                                                                                                                                                                                                                                    End If

                                                                                                                                                                                                                                                                                                                                                End If

                                                                                                                                                                                                                                                                                                                                            End If

                                                                                                                                                                                                                                                                                                                                        End If

                                                                                                                                                                                                                                                                                                                                    End If

                                                                                                                                                                                                                                                                                                                                End If

                                                                                                                                                                                                                                                                                                                            End If

                                                                                                                                                                                                                                                                                                                        End If

                                                                                                                                                                                                                                                                                                                    End If

                                                                                                                                                                                                                                                                                                                End If

                                                                                                                                                                                                                                                                                                            End If

                                                                                                                                                                                                                                                                                                        End If

                                                                                                                                                                                                                                                                                                    End If

                                                                                                                                                                                                                                                                                                End If

                                                                                                                                                                                                                                                                                            End If

                                                                                                                                                                                                                                                                                        End If

                                                                                                                                                                                                                                                                                    End If

                                                                                                                                                                                                                                                                                End If

                                                                                                                                                                                                                                                                            End If

                                                                                                                                                                                                                                                                        End If

                                                                                                                                                                                                                                                                    End If

                                                                                                                                                                                                                                                                End If

                                                                                                                                                                                                                                                            End If

                                                                                                                                                                                                                                                        End If

                                                                                                                                                                                                                                                    End If

                                                                                                                                                                                                                                                End If

                                                                                                                                                                                                                                            End If

                                                                                                                                                                                                                                        End If

                                                                                                                                                                                                                                    End If

                                                                                                                                                                                                                                End If

                                                                                                                                                                                                                            End If

                                                                                                                                                                                                                        End If

                                                                                                                                                                                                                    End If

                                                                                                                                                                                                                End If

                                                                                                                                                                                                            End If

                                                                                                                                                                                                        End If

                                                                                                                                                                                                    End If

                                                                                                                                                                                                End If

                                                                                                                                                                                            End If

                                                                                                                                                                                        End If

                                                                                                                                                                                    End If

                                                                                                                                                                                End If

                                                                                                                                                                            End If

                                                                                                                                                                        End If

                                                                                                                                                                    End If

                                                                                                                                                                End If

                                                                                                                                                            End If

                                                                                                                                                        End If

                                                                                                                                                    End If

                                                                                                                                                End If

                                                                                                                                            End If

                                                                                                                                        End If

                                                                                                                                    End If

                                                                                                                                End If

                                                                                                                            End If

                                                                                                                        End If

                                                                                                                    End If

                                                                                                                End If

                                                                                                            End If

                                                                                                        End If

                                                                                                    End If

                                                                                                End If

                                                                                            End If

                                                                                        End If

                                                                                    End If

                                                                                End If

                                                                            End If

                                                                        End If

                                                                    End If

                                                                End If

                                                            End If

                                                        End If

                                                    End If

                                                End If

                                            End If

                                        End If

                                    End If

                                End If

                            End If

                        End If

                    End If

                End If

            End If

        End If

        ' The new line is appended after the text captured at the start. Because the line begins
        ' and ends with CRLF, an editor holding Dim x becomes Dim x, CRLF, MsgBox ..., CRLF. A
        ' second insert then leaves an empty line between the two MsgBox lines.
        Base.RichTextBox1.Text = CodeActual & CodeMsgBox
        ' Base is re-enabled before the window closes. The FormClosing handler sets it again.
        Base.Enabled = True
        ' Closing ends the form only after the editor and both label lists have been updated.
        Me.Close()
    End Sub

    'Bouton tester
    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click

        'Variables
        Dim Title As String = TextBox1.Text
        ' Unlike Apply, no ScriptString.Escape is applied here. The preview calls below pass
        ' RichTextBox1.Text and TextBox1.Text straight to MessageBox.Show, where no VBScript
        ' quoting applies, so quotes and line breaks are shown as typed.
        Dim Message As String = RichTextBox1.Text
        Dim CodeMsgBox

        ' Test shows the chosen dialog with the Windows Forms MessageBox rather than running the
        ' script. It uses the same exact-text decoding as Apply but writes nothing to Base, Data1
        ' or the editor, and the window stays open afterwards. The button the user presses is
        ' ignored because Show's return value is discarded.
        If ComboBox1.Text = "Rien (par défaut)" Then

            ' The preview tests the no-icon group first, in the same order as Apply. A pair of
            ' combo texts that reaches a preview here is the same pair Apply turns into a line in
            ' its no-icon group.
            If ComboBox2.Text = "OK seulement (par défaut)" Then

                ' This overload shows no icon, which matches the no-icon choice.
                ' MessageBoxButtons.OK is 0, the same number as VBScript's vbOKOnly.
                System.Windows.Forms.MessageBox.Show(RichTextBox1.Text, TextBox1.Text, MessageBoxButtons.OK)

            Else

                ' This test is reached with no icon when the buttons are not OK only. It matches
                ' the same item text as Apply's second no-icon test.
                If ComboBox2.Text = "OK et Cancel" Then

                    ' OKCancel is 1, matching vbOKCancel.
                    System.Windows.Forms.MessageBox.Show(RichTextBox1.Text, TextBox1.Text, MessageBoxButtons.OKCancel)

                Else

                    ' This is the third no-icon preview test. The preview uses the enum value
                    ' directly, where Apply writes the constant name as text.
                    If ComboBox2.Text = "Abort, Retry et Ignore" Then

                        ' AbortRetryIgnore is 2, matching vbAbortRetryIgnore.
                        System.Windows.Forms.MessageBox.Show(RichTextBox1.Text, TextBox1.Text, MessageBoxButtons.AbortRetryIgnore)

                    Else

                        ' This is the fourth no-icon test. A match previews a three-button dialog
                        ' with no icon; Show's result is not kept.
                        If ComboBox2.Text = "Yes, No et Cancel" Then

                            ' YesNoCancel is 3, matching vbYesNoCancel.
                            System.Windows.Forms.MessageBox.Show(RichTextBox1.Text, TextBox1.Text, MessageBoxButtons.YesNoCancel)

                        Else

                            ' This is the fifth no-icon test. If it fails, only Retry et Cancel
                            ' can still give a preview without an icon.
                            If ComboBox2.Text = "Yes et No" Then

                                ' YesNo is 4, matching vbYesNo.
                                System.Windows.Forms.MessageBox.Show(RichTextBox1.Text, TextBox1.Text, MessageBoxButtons.YesNo)

                            Else

                                ' This is the last no-icon button test. Any other ComboBox2 text
                                ' falls to the warning below.
                                If ComboBox2.Text = "Retry et Cancel" Then

                                    ' RetryCancel is 5, matching vbRetryCancel, so all six button
                                    ' sets line up number for number with the generated constants.
                                    System.Windows.Forms.MessageBox.Show(RichTextBox1.Text, TextBox1.Text, MessageBoxButtons.RetryCancel)

                                Else

                                    ' Invalid button text in the preview. It shows the same
                                    ' warning as Apply and returns without displaying a dialog.
                                    System.Windows.Forms.MessageBox.Show("Sélectionner une option valide.", "VBScreator", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                                    ' Nothing follows the decision tree in this handler, so
                                    ' returning here ends the preview with only the warning shown
                                    ' and the form still open.
                                    Exit Sub

                                End If

                            End If

                        End If

                    End If

                End If

            End If

        Else

            ' The X choice is previewed with MessageBoxIcon.Error, whose value is 16, the same as
            ' the vbCritical added by Apply.
            If ComboBox1.Text = "Un X (pour erreur fatale)" Then

                ' This is the X group of the preview, reached after two comparisons on ComboBox1.
                ' The icon goes to Show as a separate MessageBoxIcon argument, not as a number
                ' added to the buttons.
                If ComboBox2.Text = "OK seulement (par défaut)" Then

                    ' Error with OK previews the same dialog the generated vbOKOnly+vbCritical
                    ' line asks for, 16 in total.
                    System.Windows.Forms.MessageBox.Show(RichTextBox1.Text, TextBox1.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)

                Else

                    ' This is the second X preview test. It shows OK and Cancel with the error
                    ' icon; the button pressed is not read.
                    If ComboBox2.Text = "OK et Cancel" Then

                        ' OKCancel with Error, 1 + 16 = 17, the counterpart of
                        ' vbOKCancel+vbCritical.
                        System.Windows.Forms.MessageBox.Show(RichTextBox1.Text, TextBox1.Text, MessageBoxButtons.OKCancel, MessageBoxIcon.Error)

                    Else

                        ' This is the third X preview test. The string compared is the same one
                        ' used in Apply's X group, so both handlers accept and reject the same
                        ' text.
                        If ComboBox2.Text = "Abort, Retry et Ignore" Then

                            ' AbortRetryIgnore with Error, 2 + 16 = 18.
                            System.Windows.Forms.MessageBox.Show(RichTextBox1.Text, TextBox1.Text, MessageBoxButtons.AbortRetryIgnore, MessageBoxIcon.Error)

                        Else

                            ' This is the fourth X preview test. A match shows three buttons with
                            ' the error icon.
                            If ComboBox2.Text = "Yes, No et Cancel" Then

                                ' YesNoCancel with Error, 3 + 16 = 19.
                                System.Windows.Forms.MessageBox.Show(RichTextBox1.Text, TextBox1.Text, MessageBoxButtons.YesNoCancel, MessageBoxIcon.Error)

                            Else

                                ' This is the fifth X preview test. If it fails, one more
                                ' comparison is left before the warning.
                                If ComboBox2.Text = "Yes et No" Then

                                    ' YesNo with Error, 4 + 16 = 20.
                                    System.Windows.Forms.MessageBox.Show(RichTextBox1.Text, TextBox1.Text, MessageBoxButtons.YesNo, MessageBoxIcon.Error)

                                Else

                                    ' This is the last X preview test. Any other button text gives
                                    ' the warning below, and no dialog with the error icon is
                                    ' shown.
                                    If ComboBox2.Text = "Retry et Cancel" Then

                                        ' RetryCancel with Error, 5 + 16 = 21.
                                        System.Windows.Forms.MessageBox.Show(RichTextBox1.Text, TextBox1.Text, MessageBoxButtons.RetryCancel, MessageBoxIcon.Error)

                                    Else

                                        ' Invalid button text under the X icon. No preview is
                                        ' shown.
                                        System.Windows.Forms.MessageBox.Show("Sélectionner une option valide.", "VBScreator", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                                        ' Returning here leaves the form, Base, Data1 and the
                                        ' editor exactly as they were before the Test click.
                                        Exit Sub

                                    End If

                                End If

                            End If

                        End If

                    End If

                End If

            Else

                ' The question-mark choice is previewed with MessageBoxIcon.Question, 32, the same
                ' value as vbQuestion.
                If ComboBox1.Text = "Un point d'interrogation (pour une question)" Then

                    ' This is the question group of the preview, reached after three comparisons
                    ' on ComboBox1. The icon argument is MessageBoxIcon.Question throughout this
                    ' group.
                    If ComboBox2.Text = "OK seulement (par défaut)" Then

                        ' OK with Question, 0 + 32 = 32.
                        System.Windows.Forms.MessageBox.Show(RichTextBox1.Text, TextBox1.Text, MessageBoxButtons.OK, MessageBoxIcon.Question)

                    Else

                        ' This is the second question preview test. It matches the same OK et
                        ' Cancel text as the other groups and Apply.
                        If ComboBox2.Text = "OK et Cancel" Then

                            ' OKCancel with Question, 1 + 32 = 33.
                            System.Windows.Forms.MessageBox.Show(RichTextBox1.Text, TextBox1.Text, MessageBoxButtons.OKCancel, MessageBoxIcon.Question)

                        Else

                            ' This is the third question preview test. The preview shows the three
                            ' Abort, Retry and Ignore buttons with the question icon.
                            If ComboBox2.Text = "Abort, Retry et Ignore" Then

                                ' AbortRetryIgnore with Question, 2 + 32 = 34.
                                System.Windows.Forms.MessageBox.Show(RichTextBox1.Text, TextBox1.Text, MessageBoxButtons.AbortRetryIgnore, MessageBoxIcon.Question)

                            Else

                                ' This is the fourth question preview test. A match shows Yes, No
                                ' and Cancel with the question icon.
                                If ComboBox2.Text = "Yes, No et Cancel" Then

                                    ' YesNoCancel with Question, 3 + 32 = 35.
                                    System.Windows.Forms.MessageBox.Show(RichTextBox1.Text, TextBox1.Text, MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question)

                                Else

                                    ' This is the fifth question preview test. The Yes and No
                                    ' buttons with the question icon give the yes/no question
                                    ' dialog.
                                    If ComboBox2.Text = "Yes et No" Then

                                        ' YesNo with Question, 4 + 32 = 36.
                                        System.Windows.Forms.MessageBox.Show(RichTextBox1.Text, TextBox1.Text, MessageBoxButtons.YesNo, MessageBoxIcon.Question)

                                    Else

                                        ' This is the last question preview test. If it fails, the
                                        ' warning below is shown instead of a preview.
                                        If ComboBox2.Text = "Retry et Cancel" Then

                                            ' RetryCancel with Question, 5 + 32 = 37.
                                            System.Windows.Forms.MessageBox.Show(RichTextBox1.Text, TextBox1.Text, MessageBoxButtons.RetryCancel, MessageBoxIcon.Question)

                                        Else

                                            ' Invalid button text under the question-mark icon.
                                            ' The preview is skipped.
                                            System.Windows.Forms.MessageBox.Show("Sélectionner une option valide.", "VBScreator", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                                            ' The handler ends here with nothing previewed. The
                                            ' user can change ComboBox2 and press Test again.
                                            Exit Sub

                                        End If

                                    End If

                                End If

                            End If

                        End If

                    End If

                Else

                    ' The exclamation choice is previewed with MessageBoxIcon.Warning. Warning and
                    ' Exclamation share the value 48, the same as vbExclamation.
                    If ComboBox1.Text = "Un point d'exclamation (pour une remarque)" Then

                        ' This is the exclamation group of the preview, reached after four
                        ' comparisons on ComboBox1. The same Warning icon also appears on the
                        ' invalid-choice message, so the two can look alike apart from their text.
                        If ComboBox2.Text = "OK seulement (par défaut)" Then

                            ' OK with Warning, 0 + 48 = 48.
                            System.Windows.Forms.MessageBox.Show(RichTextBox1.Text, TextBox1.Text, MessageBoxButtons.OK, MessageBoxIcon.Warning)

                        Else

                            ' This is the second exclamation preview test. A match shows OK and
                            ' Cancel with the Warning icon.
                            If ComboBox2.Text = "OK et Cancel" Then

                                ' OKCancel with Warning, 1 + 48 = 49.
                                System.Windows.Forms.MessageBox.Show(RichTextBox1.Text, TextBox1.Text, MessageBoxButtons.OKCancel, MessageBoxIcon.Warning)

                            Else

                                ' This is the third exclamation preview test. It previews Abort,
                                ' Retry and Ignore with the Warning icon.
                                If ComboBox2.Text = "Abort, Retry et Ignore" Then

                                    ' AbortRetryIgnore with Warning, 2 + 48 = 50.
                                    System.Windows.Forms.MessageBox.Show(RichTextBox1.Text, TextBox1.Text, MessageBoxButtons.AbortRetryIgnore, MessageBoxIcon.Warning)

                                Else

                                    ' This is the fourth exclamation preview test. A match shows
                                    ' Yes, No and Cancel with the Warning icon.
                                    If ComboBox2.Text = "Yes, No et Cancel" Then

                                        ' YesNoCancel with Warning, 3 + 48 = 51.
                                        System.Windows.Forms.MessageBox.Show(RichTextBox1.Text, TextBox1.Text, MessageBoxButtons.YesNoCancel, MessageBoxIcon.Warning)

                                    Else

                                        ' This is the fifth exclamation preview test. If it fails,
                                        ' only the Retry et Cancel text can still give a preview
                                        ' for this icon.
                                        If ComboBox2.Text = "Yes et No" Then

                                            ' YesNo with Warning, 4 + 48 = 52.
                                            System.Windows.Forms.MessageBox.Show(RichTextBox1.Text, TextBox1.Text, MessageBoxButtons.YesNo, MessageBoxIcon.Warning)

                                        Else

                                            ' This is the last exclamation preview test. Other
                                            ' button text falls to the warning below.
                                            If ComboBox2.Text = "Retry et Cancel" Then

                                                ' RetryCancel with Warning, 5 + 48 = 53.
                                                System.Windows.Forms.MessageBox.Show(RichTextBox1.Text, TextBox1.Text, MessageBoxButtons.RetryCancel, MessageBoxIcon.Warning)

                                            Else

                                                ' Invalid button text under the exclamation icon.
                                                ' The preview is skipped.
                                                System.Windows.Forms.MessageBox.Show("Sélectionner une option valide.", "VBScreator", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                                                ' Returning here skips the preview. As with every
                                                ' exit in Test, nothing outside this form is
                                                ' changed.
                                                Exit Sub

                                            End If

                                        End If

                                    End If

                                End If

                            End If

                        End If

                    Else

                        ' The information choice is previewed with MessageBoxIcon.Information, 64,
                        ' the same value as vbInformation. This is the last icon text tested.
                        If ComboBox1.Text = "Un I (pour une information)" Then

                            ' This is the information group of the preview, the fifth icon test on
                            ' ComboBox1. MessageBoxIcon.Information is passed in every branch of
                            ' this group.
                            If ComboBox2.Text = "OK seulement (par défaut)" Then

                                ' OK with Information, 0 + 64 = 64.
                                System.Windows.Forms.MessageBox.Show(RichTextBox1.Text, TextBox1.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)

                            Else

                                ' This is the second information preview test. A match shows OK
                                ' and Cancel with the information icon.
                                If ComboBox2.Text = "OK et Cancel" Then

                                    ' OKCancel with Information, 1 + 64 = 65.
                                    System.Windows.Forms.MessageBox.Show(RichTextBox1.Text, TextBox1.Text, MessageBoxButtons.OKCancel, MessageBoxIcon.Information)

                                Else

                                    ' This is the third information preview test. It previews
                                    ' Abort, Retry and Ignore with the information icon.
                                    If ComboBox2.Text = "Abort, Retry et Ignore" Then

                                        ' AbortRetryIgnore with Information, 2 + 64 = 66.
                                        System.Windows.Forms.MessageBox.Show(RichTextBox1.Text, TextBox1.Text, MessageBoxButtons.AbortRetryIgnore, MessageBoxIcon.Information)

                                    Else

                                        ' This is the fourth information preview test. A match
                                        ' shows Yes, No and Cancel with the information icon.
                                        If ComboBox2.Text = "Yes, No et Cancel" Then

                                            ' YesNoCancel with Information, 3 + 64 = 67.
                                            System.Windows.Forms.MessageBox.Show(RichTextBox1.Text, TextBox1.Text, MessageBoxButtons.YesNoCancel, MessageBoxIcon.Information)

                                        Else

                                            ' This is the fifth information preview test. If it
                                            ' fails, one comparison remains before the warning.
                                            If ComboBox2.Text = "Yes et No" Then

                                                ' YesNo with Information, 4 + 64 = 68.
                                                System.Windows.Forms.MessageBox.Show(RichTextBox1.Text, TextBox1.Text, MessageBoxButtons.YesNo, MessageBoxIcon.Information)

                                            Else

                                                ' This is the last button test in the whole preview
                                                ' tree. Its Else is the final button-level warning
                                                ' in Test.
                                                If ComboBox2.Text = "Retry et Cancel" Then

                                                    ' RetryCancel with Information, 5 + 64 = 69.
                                                    System.Windows.Forms.MessageBox.Show(RichTextBox1.Text, TextBox1.Text, MessageBoxButtons.RetryCancel, MessageBoxIcon.Information)

                                                Else

                                                    ' Invalid button text under the information icon.
                                                    ' The preview is skipped.
                                                    System.Windows.Forms.MessageBox.Show("Sélectionner une option valide.", "VBScreator", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                                                    ' Returning here ends the preview with no dialog
                                                    ' beyond the warning, leaving this form open with
                                                    ' the user's input intact.
                                                    Exit Sub

                                                End If

                                            End If

                                        End If

                                    End If

                                End If

                            End If

                        Else

                            ' The icon text matched none of the five items, so no preview is
                            ' shown, just as Apply refuses to generate a line.
                            System.Windows.Forms.MessageBox.Show("Sélectionner une option valide.", "VBScreator", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                            ' This is the last exit in Test, reached when the icon text matched
                            ' none of the five items. The button choice is not examined in this
                            ' case.
                            Exit Sub

                        End If

                    End If

                End If

            End If

        End If

    End Sub

    'Utilitaires du formulaire
    Private Sub MessageBoxText_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub

    'Fermeture du formulaire
    Private Sub MessageBoxText_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing

        ' FormClosing runs for every way this window closes: Cancel, a successful Apply, and the
        ' close box in the title bar. Base is therefore enabled again after any close. On the two
        ' button paths it has already been set just before Close, and setting it twice changes
        ' nothing.
        Base.Enabled = True

    End Sub

End Class
