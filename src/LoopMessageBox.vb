''' <summary>
''' Dialog that turns the title, message, button set and icon chosen on its form into one VBScript
''' MsgBox line. Button1 validates the two combo boxes, builds the line, files it in the first free
''' slot of thirty on DoLoop and DataLoop, and appends it to DoLoop.RichTextBox1. Button3 shows the
''' same box live through MessageBox.Show. Button2, and any other way of closing, re-enables Choise.
''' No fields are kept: each handler reads the controls afresh, so nothing carries over between
''' clicks.
''' </summary>
Public Class LoopMessageBox

    ''' <summary>
    ''' Cancels without touching DoLoop; only Choise is re-enabled before the dialog closes. The
    ''' FormClosing handler below sets Choise.Enabled again when Me.Close runs, so both paths leave
    ''' Choise usable.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Choise.Enabled = True
        Me.Close()
    End Sub

    ''' <summary>
    ''' Builds the script line in two stages. First the icon combo (ComboBox1) picks a family of
    ''' branches and the button combo (ComboBox2) picks one branch inside it, each producing
    ''' CodeMsgBox. Text in either combo that does not exactly match a listed item shows a warning
    ''' and exits before DoLoop's text changes. Then CodeMsgBox is filed into the first hidden slot
    ''' label and appended to DoLoop.RichTextBox1, after which Choise and this dialog close.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' Title and message are read once here, so every branch below embeds the same values, each
        ' placed between double quotes in the generated call with its quotes doubled and its line
        ' breaks joined as vbCrLf.
        Dim Title As String = ScriptString.Escape(TextBox1.Text)
        Dim Message As String = ScriptString.Escape(RichTextBox1.Text)
        ' Snapshot of the loop code taken before anything is appended; the final write sets
        ' DoLoop.RichTextBox1 to this snapshot followed by CodeMsgBox. The later reassignments of
        ' Code in the branches read the same control, which this handler does not change before the
        ' final write, so they yield the same text.
        Dim Code As String = DoLoop.RichTextBox1.Text
        ' Declared Object, but every branch stores a String in it; it stays unassigned only on
        ' paths that exit early.
        Dim CodeMsgBox As Object

        ' The combo texts are compared as exact strings, so any edit to the item lists set in
        ' InitializeComponent must be mirrored here and in Button3_Click, or a listed choice falls
        ' through to the warning. With the no-icon item, the second argument of the generated call
        ' is the button constant alone.
        If ComboBox1.Text = "Rien (par défaut)" Then
            Code = DoLoop.RichTextBox1.Text
            If ComboBox2.Text = "OK seulement (par défaut)" Then
                ' Example: message Bonjour, title Info, OK only gives CrLf, then MsgBox
                ' "Bonjour",vbOKOnly, "Info", then CrLf. The surrounding CrLf pairs keep the call
                ' on its own line whatever DoLoop's text ends with. Two successive steps end up
                ' separated by an empty line, because one ends with CrLf and the next begins with
                ' one.
                CodeMsgBox = vbCrLf & "MsgBox """ & Message & """," & "vbOKOnly" & ", """ & Title & """" & vbCrLf
                ' DoLoop.Enabled is set true in each valid branch, before the slot check further
                ' down, so DoLoop is already enabled even when the thirty slots turn out to be
                ' full and the handler exits.
                DoLoop.Enabled = True

            ElseIf ComboBox2.Text = "OK et Cancel" Then
                Code = DoLoop.RichTextBox1.Text
                CodeMsgBox = vbCrLf & "MsgBox """ & Message & """, " & "vbOKCancel" & ", """ & Title & """" & vbCrLf
                DoLoop.Enabled = True
                Code = DoLoop.RichTextBox1.Text
            ElseIf ComboBox2.Text = "Abort, Retry et Ignore" Then
                Code = DoLoop.RichTextBox1.Text
                ' The & and + operators both concatenate here because every operand is a String,
                ' so the result has the same shape as the & form used on the lines above.
                CodeMsgBox = vbCrLf & "MsgBox """ & Message & """, " + "vbAbortRetryIgnore" + ", """ + Title + """" + vbCrLf
                DoLoop.Enabled = True
                Code = DoLoop.RichTextBox1.Text
            ElseIf ComboBox2.Text = "Yes, No et Cancel" Then
                Code = DoLoop.RichTextBox1.Text
                CodeMsgBox = vbCrLf & "MsgBox """ & Message & """, " + "vbYesNoCancel" + ", """ + Title + """" + vbCrLf
                DoLoop.Enabled = True
                Code = DoLoop.RichTextBox1.Text
            ElseIf ComboBox2.Text = "Yes et No" Then
                Code = DoLoop.RichTextBox1.Text
                CodeMsgBox = vbCrLf & "MsgBox """ & Message & """, " + "vbYesNo" + ", """ + Title + """" + vbCrLf
                DoLoop.Enabled = True
                Code = DoLoop.RichTextBox1.Text
            ElseIf ComboBox2.Text = "Retry et Cancel" Then
                Code = DoLoop.RichTextBox1.Text
                CodeMsgBox = vbCrLf & "MsgBox """ & Message & """, " + "vbRetryCancel" + ", """ + Title + """" + vbCrLf
                DoLoop.Enabled = True
                Code = DoLoop.RichTextBox1.Text

            Else
                ' Reached when ComboBox2 holds typed or altered text. The handler stops before any
                ' slot or code is touched, and this dialog stays open so the choice can be
                ' corrected.
                MessageBox.Show("Sélectionner une option valide.", "VBScreator", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Exit Sub
            End If

        ElseIf ComboBox1.Text = "Un X (pour erreur fatale)" Then
            ' The X item maps to the VBScript constant vbCritical, added to the button constant.
            ' The preview in Button3_Click shows the same choice with MessageBoxIcon.Error.
            If ComboBox2.Text = "OK seulement (par défaut)" Then
                CodeMsgBox = vbCrLf & "MsgBox """ & Message & """, " + "vbOKOnly+vbCritical" + ", """ + Title + """" + vbCrLf
                DoLoop.Enabled = True
            ElseIf ComboBox2.Text = "OK et Cancel" Then
                CodeMsgBox = vbCrLf & "MsgBox """ & Message & """, " + "vbOKCancel+vbCritical" + ", """ + Title + """" + vbCrLf
                DoLoop.Enabled = True
            ElseIf ComboBox2.Text = "Abort, Retry et Ignore" Then
                CodeMsgBox = vbCrLf & "MsgBox """ & Message & """, " + "vbAbortRetryIgnore+vbCritical" + ", """ + Title + """" + vbCrLf
                DoLoop.Enabled = True
            ElseIf ComboBox2.Text = "Yes, No et Cancel" Then
                CodeMsgBox = vbCrLf & "MsgBox """ & Message & """, " + "vbYesNoCancel+vbCritical" + ", """ + Title + """" + vbCrLf
                DoLoop.Enabled = True
            ElseIf ComboBox2.Text = "Yes et No" Then
                CodeMsgBox = vbCrLf & "MsgBox """ & Message & """, " + "vbYesNo+vbCritical" + ", """ + Title + """" + vbCrLf
                DoLoop.Enabled = True
            ElseIf ComboBox2.Text = "Retry et Cancel" Then
                CodeMsgBox = vbCrLf & "MsgBox """ & Message & """, " + "vbRetryCancel+vbCritical" + ", """ + Title + """" + vbCrLf
                DoLoop.Enabled = True
            Else
                MessageBox.Show("Sélectionner une option valide.", "VBScreator", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Exit Sub
            End If
        ElseIf ComboBox1.Text = "Un point d'interrogation (pour une question)" Then
            ' The question-mark item adds vbQuestion; the preview pairs it with
            ' MessageBoxIcon.Question.
            If ComboBox2.Text = "OK seulement (par défaut)" Then
                CodeMsgBox = vbCrLf & "MsgBox """ & Message & """, " + "vbOKOnly+vbQuestion" + ", """ + Title + """" + vbCrLf
                DoLoop.Enabled = True
            ElseIf ComboBox2.Text = "OK et Cancel" Then
                CodeMsgBox = vbCrLf & "MsgBox """ & Message & """, " + "vbOKCancel+vbQuestion" + ", """ + Title + """" + vbCrLf
                DoLoop.Enabled = True
            ElseIf ComboBox2.Text = "Abort, Retry et Ignore" Then
                CodeMsgBox = vbCrLf & "MsgBox """ & Message & """, " + "vbAbortRetryIgnore+vbQuestion" + ", """ + Title + """" + vbCrLf
                DoLoop.Enabled = True
            ElseIf ComboBox2.Text = "Yes, No et Cancel" Then
                CodeMsgBox = vbCrLf & "MsgBox """ & Message & """, " + "vbYesNoCancel+vbQuestion" + ", """ + Title + """" + vbCrLf
                DoLoop.Enabled = True
            ElseIf ComboBox2.Text = "Yes et No" Then
                ' Example: message Continuer ?, title Boucle, Yes et No with the question icon
                ' gives MsgBox "Continuer ?", vbYesNo+vbQuestion, "Boucle", wrapped in CrLf pairs.
                ' VBScript's MsgBox takes the sum of the button and icon constants as its second
                ' argument.
                CodeMsgBox = vbCrLf & "MsgBox """ & Message & """, " + "vbYesNo+vbQuestion" + ", """ + Title + """" + vbCrLf
                DoLoop.Enabled = True
            ElseIf ComboBox2.Text = "Retry et Cancel" Then
                CodeMsgBox = vbCrLf & "MsgBox """ & Message & """, " + "vbRetryCancel+vbQuestion" + ", """ + Title + """" + vbCrLf
                DoLoop.Enabled = True
            Else
                MessageBox.Show("Sélectionner une option valide.", "VBScreator", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Exit Sub
            End If
        ElseIf ComboBox1.Text = "Un point d'exclamation (pour une remarque)" Then
            ' The exclamation item adds vbExclamation, matching MessageBoxIcon.Exclamation in the
            ' preview.
            If ComboBox2.Text = "OK seulement (par défaut)" Then
                CodeMsgBox = vbCrLf & "MsgBox """ & Message & """, " + "vbOKOnly+vbExclamation" + ", """ + Title + """" + vbCrLf
                DoLoop.Enabled = True
            ElseIf ComboBox2.Text = "OK et Cancel" Then
                CodeMsgBox = vbCrLf & "MsgBox """ & Message & """, " + "vbOKCancel+vbExclamation" + ", """ + Title + """" + vbCrLf
                DoLoop.Enabled = True
            ElseIf ComboBox2.Text = "Abort, Retry et Ignore" Then
                CodeMsgBox = vbCrLf & "MsgBox """ & Message & """, " + "vbAbortRetryIgnore+vbExclamation" + ", """ + Title + """" + vbCrLf
                DoLoop.Enabled = True
            ElseIf ComboBox2.Text = "Yes, No et Cancel" Then
                CodeMsgBox = vbCrLf & "MsgBox """ & Message & """, " + "vbYesNoCancel+vbExclamation" + ", """ + Title + """" + vbCrLf
                DoLoop.Enabled = True
            ElseIf ComboBox2.Text = "Yes et No" Then
                CodeMsgBox = vbCrLf & "MsgBox """ & Message & """, " + "vbYesNo+vbExclamation" + ", """ + Title + """" + vbCrLf
                DoLoop.Enabled = True
            ElseIf ComboBox2.Text = "Retry et Cancel" Then
                CodeMsgBox = vbCrLf & "MsgBox """ & Message & """, " + "vbRetryCancel+vbExclamation" + ", """ + Title + """" + vbCrLf
                DoLoop.Enabled = True
            Else
                MessageBox.Show("Sélectionner une option valide.", "VBScreator", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Exit Sub
            End If
        ElseIf ComboBox1.Text = "Un I (pour une information)" Then
            If ComboBox2.Text = "OK seulement (par défaut)" Then
                CodeMsgBox = vbCrLf & "MsgBox """ & Message & """, " + "vbOKOnly+vbInformation" + ", """ + Title + """" + vbCrLf
                DoLoop.Enabled = True
            ElseIf ComboBox2.Text = "OK et Cancel" Then
                CodeMsgBox = vbCrLf & "MsgBox """ & Message & """, " + "vbOKCancel+vbInformation" + ", """ + Title + """" + vbCrLf
                DoLoop.Enabled = True
            ElseIf ComboBox2.Text = "Abort, Retry et Ignore" Then
                CodeMsgBox = vbCrLf & "MsgBox """ & Message & """, " + "vbAbortRetryIgnore+vbInformation" + ", """ + Title + """" + vbCrLf
                DoLoop.Enabled = True
            ElseIf ComboBox2.Text = "Yes, No et Cancel" Then
                CodeMsgBox = vbCrLf & "MsgBox """ & Message & """, " + "vbYesNoCancel+vbInformation" + ", """ + Title + """" + vbCrLf
                DoLoop.Enabled = True
            ElseIf ComboBox2.Text = "Yes et No" Then
                CodeMsgBox = vbCrLf & "MsgBox """ & Message & """, " + "vbYesNo+vbInformation" + ", """ + Title + """" + vbCrLf
                DoLoop.Enabled = True
            ElseIf ComboBox2.Text = "Retry et Cancel" Then
                CodeMsgBox = vbCrLf & "MsgBox """ & Message & """, " + "vbRetryCancel+vbInformation" + ", """ + Title + """" + vbCrLf
                DoLoop.Enabled = True
            Else
                MessageBox.Show("Sélectionner une option valide.", "VBScreator", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Exit Sub
            End If
        Else
            ' Icon text outside the five listed items ends the handler here with the same warning,
            ' leaving DoLoop and DataLoop untouched.
            MessageBox.Show("Sélectionner une option valide.", "VBScreator", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End If

        ' This second pass runs after the first chain has set CodeMsgBox, and only for the no-icon
        ' item. It rebuilds the same string for the same button choice, so CodeMsgBox and Code keep
        ' the values they already held. Any change to the no-icon lines above must be repeated
        ' here, or this pass overwrites it. Its own invalid-button branch is not reached, because
        ' the first pass already exited on such text.
        If ComboBox1.Text = "Rien (par défaut)" Then
            Code = DoLoop.RichTextBox1.Text
            If ComboBox2.Text = "OK seulement (par défaut)" Then
                CodeMsgBox = vbCrLf & "MsgBox """ & Message & """," & "vbOKOnly" & ", """ + Title + """" + vbCrLf
                DoLoop.Enabled = True

            ElseIf ComboBox2.Text = "OK et Cancel" Then
                Code = DoLoop.RichTextBox1.Text
                CodeMsgBox = vbCrLf & "MsgBox """ & Message & """, " + "vbOKCancel" + ", """ + Title + """" + vbCrLf
                DoLoop.Enabled = True
                Code = DoLoop.RichTextBox1.Text
            ElseIf ComboBox2.Text = "Abort, Retry et Ignore" Then
                Code = DoLoop.RichTextBox1.Text
                CodeMsgBox = vbCrLf & "MsgBox """ & Message & """, " + "vbAbortRetryIgnore" + ", """ + Title + """" + vbCrLf
                DoLoop.Enabled = True
                Code = DoLoop.RichTextBox1.Text
            ElseIf ComboBox2.Text = "Yes, No et Cancel" Then
                Code = DoLoop.RichTextBox1.Text
                CodeMsgBox = vbCrLf & "MsgBox """ & Message & """, " + "vbYesNoCancel" + ", """ + Title + """" + vbCrLf
                DoLoop.Enabled = True
                Code = DoLoop.RichTextBox1.Text
            ElseIf ComboBox2.Text = "Yes et No" Then
                Code = DoLoop.RichTextBox1.Text
                CodeMsgBox = vbCrLf & "MsgBox """ & Message & """, " + "vbYesNo" + ", """ + Title + """" + vbCrLf
                DoLoop.Enabled = True
                Code = DoLoop.RichTextBox1.Text
            ElseIf ComboBox2.Text = "Retry et Cancel" Then
                Code = DoLoop.RichTextBox1.Text
                CodeMsgBox = vbCrLf & "MsgBox """ & Message & """, " + "vbRetryCancel" + ", """ + Title + """" + vbCrLf
                DoLoop.Enabled = True
                Code = DoLoop.RichTextBox1.Text
            Else
                MessageBox.Show("Sélectionner une option valide.", "VBScreator", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Exit Sub
            End If

        End If


        ' Slots are taken in order from Label1 to Label30. The first DoLoop label that is still
        ' hidden becomes visible with the caption MessageBox, and the DataLoop label with the same
        ' number receives the script line. Example: with Label1 to Label3 already visible, Label4
        ' on both forms is used. The shared number is what ties the shown caption to its code.
        If DoLoop.Label1.Visible = False Then
            ' Visibility doubles as the occupied flag; a later step skips this slot because
            ' Visible is now true.
            DoLoop.Label1.Visible = True
            DoLoop.Label1.Enabled = True
            DoLoop.Label1.Text = "MessageBox"
            ' CodeMsgBox holds a String, so the label's text becomes the generated line, including
            ' its leading and trailing CrLf.
            DataLoop.Label1.Text = CodeMsgBox
        ElseIf DoLoop.Label2.Visible = False Then
            DoLoop.Label2.Visible = True
            DoLoop.Label2.Enabled = True
            DoLoop.Label2.Text = "MessageBox"
            DataLoop.Label2.Text = CodeMsgBox
        ElseIf DoLoop.Label3.Visible = False Then
            DoLoop.Label3.Visible = True
            DoLoop.Label3.Enabled = True
            DoLoop.Label3.Text = "MessageBox"
            DataLoop.Label3.Text = CodeMsgBox
        ElseIf DoLoop.Label4.Visible = False Then
            DoLoop.Label4.Visible = True
            DoLoop.Label4.Enabled = True
            DoLoop.Label4.Text = "MessageBox"
            DataLoop.Label4.Text = CodeMsgBox
        ElseIf DoLoop.Label5.Visible = False Then
            DoLoop.Label5.Visible = True
            DoLoop.Label5.Enabled = True
            DoLoop.Label5.Text = "MessageBox"
            DataLoop.Label5.Text = CodeMsgBox
        ElseIf DoLoop.Label6.Visible = False Then
            DoLoop.Label6.Visible = True
            DoLoop.Label6.Enabled = True
            DoLoop.Label6.Text = "MessageBox"
            DataLoop.Label6.Text = CodeMsgBox
        ElseIf DoLoop.Label7.Visible = False Then
            DoLoop.Label7.Visible = True
            DoLoop.Label7.Enabled = True
            DoLoop.Label7.Text = "MessageBox"
            DataLoop.Label7.Text = CodeMsgBox
        ElseIf DoLoop.Label8.Visible = False Then
            DoLoop.Label8.Visible = True
            DoLoop.Label8.Enabled = True
            DoLoop.Label8.Text = "MessageBox"
            DataLoop.Label8.Text = CodeMsgBox
        ElseIf DoLoop.Label9.Visible = False Then
            DoLoop.Label9.Visible = True
            DoLoop.Label9.Enabled = True
            DoLoop.Label9.Text = "MessageBox"
            DataLoop.Label9.Text = CodeMsgBox
        ElseIf DoLoop.Label10.Visible = False Then
            DoLoop.Label10.Visible = True
            DoLoop.Label10.Enabled = True
            DoLoop.Label10.Text = "MessageBox"
            DataLoop.Label10.Text = CodeMsgBox
        ElseIf DoLoop.Label11.Visible = False Then
            DoLoop.Label11.Visible = True
            DoLoop.Label11.Enabled = True
            DoLoop.Label11.Text = "MessageBox"
            DataLoop.Label11.Text = CodeMsgBox
        ElseIf DoLoop.Label12.Visible = False Then
            DoLoop.Label12.Visible = True
            DoLoop.Label12.Enabled = True
            DoLoop.Label12.Text = "MessageBox"
            DataLoop.Label12.Text = CodeMsgBox
        ElseIf DoLoop.Label13.Visible = False Then
            DoLoop.Label13.Visible = True
            DoLoop.Label13.Enabled = True
            DoLoop.Label13.Text = "MessageBox"
            DataLoop.Label13.Text = CodeMsgBox
        ElseIf DoLoop.Label14.Visible = False Then
            DoLoop.Label14.Visible = True
            DoLoop.Label14.Enabled = True
            DoLoop.Label14.Text = "MessageBox"
            DataLoop.Label14.Text = CodeMsgBox
        ElseIf DoLoop.Label15.Visible = False Then
            DoLoop.Label15.Visible = True
            DoLoop.Label15.Enabled = True
            DoLoop.Label15.Text = "MessageBox"
            DataLoop.Label15.Text = CodeMsgBox
        ElseIf DoLoop.Label16.Visible = False Then
            DoLoop.Label16.Visible = True
            DoLoop.Label16.Enabled = True
            DoLoop.Label16.Text = "MessageBox"
            DataLoop.Label16.Text = CodeMsgBox
        ElseIf DoLoop.Label17.Visible = False Then
            DoLoop.Label17.Visible = True
            DoLoop.Label17.Enabled = True
            DoLoop.Label17.Text = "MessageBox"
            DataLoop.Label17.Text = CodeMsgBox
        ElseIf DoLoop.Label18.Visible = False Then
            DoLoop.Label18.Visible = True
            DoLoop.Label18.Enabled = True
            DoLoop.Label18.Text = "MessageBox"
            DataLoop.Label18.Text = CodeMsgBox
        ElseIf DoLoop.Label19.Visible = False Then
            DoLoop.Label19.Visible = True
            DoLoop.Label19.Enabled = True
            DoLoop.Label19.Text = "MessageBox"
            DataLoop.Label19.Text = CodeMsgBox
        ElseIf DoLoop.Label20.Visible = False Then
            DoLoop.Label20.Visible = True
            DoLoop.Label20.Enabled = True
            DoLoop.Label20.Text = "MessageBox"
            DataLoop.Label20.Text = CodeMsgBox
        ElseIf DoLoop.Label21.Visible = False Then
            DoLoop.Label21.Visible = True
            DoLoop.Label21.Enabled = True
            DoLoop.Label21.Text = "MessageBox"
            DataLoop.Label21.Text = CodeMsgBox
        ElseIf DoLoop.Label22.Visible = False Then
            DoLoop.Label22.Visible = True
            DoLoop.Label22.Enabled = True
            DoLoop.Label22.Text = "MessageBox"
            DataLoop.Label22.Text = CodeMsgBox
        ElseIf DoLoop.Label23.Visible = False Then
            DoLoop.Label23.Visible = True
            DoLoop.Label23.Enabled = True
            DoLoop.Label23.Text = "MessageBox"
            DataLoop.Label23.Text = CodeMsgBox
        ElseIf DoLoop.Label24.Visible = False Then
            DoLoop.Label24.Visible = True
            DoLoop.Label24.Enabled = True
            DoLoop.Label24.Text = "MessageBox"
            DataLoop.Label24.Text = CodeMsgBox
        ElseIf DoLoop.Label25.Visible = False Then
            DoLoop.Label25.Visible = True
            DoLoop.Label25.Enabled = True
            DoLoop.Label25.Text = "MessageBox"
            DataLoop.Label25.Text = CodeMsgBox
        ElseIf DoLoop.Label26.Visible = False Then
            DoLoop.Label26.Visible = True
            DoLoop.Label26.Enabled = True
            DoLoop.Label26.Text = "MessageBox"
            DataLoop.Label26.Text = CodeMsgBox
        ElseIf DoLoop.Label27.Visible = False Then
            DoLoop.Label27.Visible = True
            DoLoop.Label27.Enabled = True
            DoLoop.Label27.Text = "MessageBox"
            DataLoop.Label27.Text = CodeMsgBox
        ElseIf DoLoop.Label28.Visible = False Then
            DoLoop.Label28.Visible = True
            DoLoop.Label28.Enabled = True
            DoLoop.Label28.Text = "MessageBox"
            DataLoop.Label28.Text = CodeMsgBox
        ElseIf DoLoop.Label29.Visible = False Then
            DoLoop.Label29.Visible = True
            DoLoop.Label29.Enabled = True
            DoLoop.Label29.Text = "MessageBox"
            DataLoop.Label29.Text = CodeMsgBox
        ElseIf DoLoop.Label30.Visible = False Then
            DoLoop.Label30.Visible = True
            DoLoop.Label30.Enabled = True
            DoLoop.Label30.Text = "MessageBox"
            DataLoop.Label30.Text = CodeMsgBox
        Else
            ' All thirty DoLoop labels are visible. The handler exits here, so the line is not
            ' appended to DoLoop.RichTextBox1 and this dialog stays open, although DoLoop was
            ' already enabled by the branch above.
            MessageBox.Show("La place limite à été atteint pour l'interface graphique. Vous pouvez toujours utilisez le code.", "VBScreator", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End If

        ' Writing the start-of-handler snapshot plus CodeMsgBox gives the same result as appending to
        ' the control's current text, since nothing in between writes to DoLoop.RichTextBox1. Example:
        ' Code "Do" becomes "Do", CrLf, the MsgBox call, CrLf.
        DoLoop.RichTextBox1.Text = Code & CodeMsgBox
        DoLoop.Enabled = True
        ' Choise is re-enabled before it is closed, and closed before this dialog, so one click
        ' closes both. Me.Close then raises FormClosing, which sets Choise.Enabled once more.
        Choise.Enabled = True
        Choise.Close()
        Me.Close()
    End Sub

    ''' <summary>
    ''' Previews the chosen box with MessageBox.Show, using the same exact-text matching as
    ''' Button1_Click. The button the user presses is discarded, and nothing on DoLoop, DataLoop or
    ''' Choise changes. Invalid combo text gives the same warning as in Button1_Click.
    ''' </summary>
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        Dim Title As String = TextBox1.Text
        Dim Message As String = RichTextBox1.Text
        ' The icon combo is tested first and the button combo inside it, mirroring Button1_Click,
        ' so the preview and the generated line take the same branch for the same selection.
        If ComboBox1.Text = "Rien (par défaut)" Then
            If ComboBox2.Text = "OK seulement (par défaut)" Then
                ' Passing MessageBoxButtons with no icon matches the generated call that carries
                ' the button constant alone.
                MessageBox.Show(RichTextBox1.Text, TextBox1.Text, MessageBoxButtons.OK)

            ElseIf ComboBox2.Text = "OK et Cancel" Then
                MessageBox.Show(RichTextBox1.Text, TextBox1.Text, MessageBoxButtons.OKCancel)

            ElseIf ComboBox2.Text = "Abort, Retry et Ignore" Then
                MessageBox.Show(RichTextBox1.Text, TextBox1.Text, MessageBoxButtons.AbortRetryIgnore)

            ElseIf ComboBox2.Text = "Yes, No et Cancel" Then
                MessageBox.Show(RichTextBox1.Text, TextBox1.Text, MessageBoxButtons.YesNoCancel)

            ElseIf ComboBox2.Text = "Yes et No" Then
                MessageBox.Show(RichTextBox1.Text, TextBox1.Text, MessageBoxButtons.YesNo)

            ElseIf ComboBox2.Text = "Retry et Cancel" Then
                MessageBox.Show(RichTextBox1.Text, TextBox1.Text, MessageBoxButtons.RetryCancel)

            Else
                MessageBox.Show("Sélectionner une option valide.", "VBScreator", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Exit Sub
            End If

        ElseIf ComboBox1.Text = "Un X (pour erreur fatale)" Then
            If ComboBox2.Text = "OK seulement (par défaut)" Then
                ' MessageBoxIcon.Error is the preview counterpart of the vbCritical constant
                ' written into the script.
                MessageBox.Show(RichTextBox1.Text, TextBox1.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
            ElseIf ComboBox2.Text = "OK et Cancel" Then
                MessageBox.Show(RichTextBox1.Text, TextBox1.Text, MessageBoxButtons.OKCancel, MessageBoxIcon.Error)
            ElseIf ComboBox2.Text = "Abort, Retry et Ignore" Then
                MessageBox.Show(RichTextBox1.Text, TextBox1.Text, MessageBoxButtons.AbortRetryIgnore, MessageBoxIcon.Error)
            ElseIf ComboBox2.Text = "Yes, No et Cancel" Then
                MessageBox.Show(RichTextBox1.Text, TextBox1.Text, MessageBoxButtons.YesNoCancel, MessageBoxIcon.Error)
            ElseIf ComboBox2.Text = "Yes et No" Then
                MessageBox.Show(RichTextBox1.Text, TextBox1.Text, MessageBoxButtons.YesNo, MessageBoxIcon.Error)
            ElseIf ComboBox2.Text = "Retry et Cancel" Then
                MessageBox.Show(RichTextBox1.Text, TextBox1.Text, MessageBoxButtons.RetryCancel, MessageBoxIcon.Error)
            Else
                MessageBox.Show("Sélectionner une option valide.", "VBScreator", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Exit Sub
            End If
        ElseIf ComboBox1.Text = "Un point d'interrogation (pour une question)" Then
            If ComboBox2.Text = "OK seulement (par défaut)" Then
                MessageBox.Show(RichTextBox1.Text, TextBox1.Text, MessageBoxButtons.OK, MessageBoxIcon.Question)
            ElseIf ComboBox2.Text = "OK et Cancel" Then
                MessageBox.Show(RichTextBox1.Text, TextBox1.Text, MessageBoxButtons.OKCancel, MessageBoxIcon.Question)
            ElseIf ComboBox2.Text = "Abort, Retry et Ignore" Then
                MessageBox.Show(RichTextBox1.Text, TextBox1.Text, MessageBoxButtons.AbortRetryIgnore, MessageBoxIcon.Question)
            ElseIf ComboBox2.Text = "Yes, No et Cancel" Then
                MessageBox.Show(RichTextBox1.Text, TextBox1.Text, MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question)
            ElseIf ComboBox2.Text = "Yes et No" Then
                MessageBox.Show(RichTextBox1.Text, TextBox1.Text, MessageBoxButtons.YesNo, MessageBoxIcon.Question)
            ElseIf ComboBox2.Text = "Retry et Cancel" Then
                MessageBox.Show(RichTextBox1.Text, TextBox1.Text, MessageBoxButtons.RetryCancel, MessageBoxIcon.Question)
            Else
                MessageBox.Show("Sélectionner une option valide.", "VBScreator", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Exit Sub
            End If
        ElseIf ComboBox1.Text = "Un point d'exclamation (pour une remarque)" Then
            If ComboBox2.Text = "OK seulement (par défaut)" Then
                MessageBox.Show(RichTextBox1.Text, TextBox1.Text, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            ElseIf ComboBox2.Text = "OK et Cancel" Then
                MessageBox.Show(RichTextBox1.Text, TextBox1.Text, MessageBoxButtons.OKCancel, MessageBoxIcon.Exclamation)
            ElseIf ComboBox2.Text = "Abort, Retry et Ignore" Then
                MessageBox.Show(RichTextBox1.Text, TextBox1.Text, MessageBoxButtons.AbortRetryIgnore, MessageBoxIcon.Exclamation)
            ElseIf ComboBox2.Text = "Yes, No et Cancel" Then
                MessageBox.Show(RichTextBox1.Text, TextBox1.Text, MessageBoxButtons.YesNoCancel, MessageBoxIcon.Exclamation)
            ElseIf ComboBox2.Text = "Yes et No" Then
                MessageBox.Show(RichTextBox1.Text, TextBox1.Text, MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation)
            ElseIf ComboBox2.Text = "Retry et Cancel" Then
                MessageBox.Show(RichTextBox1.Text, TextBox1.Text, MessageBoxButtons.RetryCancel, MessageBoxIcon.Exclamation)
            Else
                MessageBox.Show("Sélectionner une option valide.", "VBScreator", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Exit Sub
            End If
        ElseIf ComboBox1.Text = "Un I (pour une information)" Then
            If ComboBox2.Text = "OK seulement (par défaut)" Then
                MessageBox.Show(RichTextBox1.Text, TextBox1.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
            ElseIf ComboBox2.Text = "OK et Cancel" Then
                MessageBox.Show(RichTextBox1.Text, TextBox1.Text, MessageBoxButtons.OKCancel, MessageBoxIcon.Information)
            ElseIf ComboBox2.Text = "Abort, Retry et Ignore" Then
                MessageBox.Show(RichTextBox1.Text, TextBox1.Text, MessageBoxButtons.AbortRetryIgnore, MessageBoxIcon.Information)
            ElseIf ComboBox2.Text = "Yes, No et Cancel" Then
                MessageBox.Show(RichTextBox1.Text, TextBox1.Text, MessageBoxButtons.YesNoCancel, MessageBoxIcon.Information)
            ElseIf ComboBox2.Text = "Yes et No" Then
                MessageBox.Show(RichTextBox1.Text, TextBox1.Text, MessageBoxButtons.YesNo, MessageBoxIcon.Information)
            ElseIf ComboBox2.Text = "Retry et Cancel" Then
                MessageBox.Show(RichTextBox1.Text, TextBox1.Text, MessageBoxButtons.RetryCancel, MessageBoxIcon.Information)
            Else
                MessageBox.Show("Sélectionner une option valide.", "VBScreator", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Exit Sub
            End If
        Else
            ' For unknown icon text only the warning is shown, and no preview appears.
            MessageBox.Show("Sélectionner une option valide.", "VBScreator", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End If
    End Sub

    Private Sub LoopMessageBox_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub

    ''' <summary>
    ''' Runs on every close, whether through Button2, through Button1 or through the window's close
    ''' box, so closing this dialog by any of these paths re-enables Choise.
    ''' </summary>
    Private Sub LoopMessageBox_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        Choise.Enabled = True
    End Sub
End Class
