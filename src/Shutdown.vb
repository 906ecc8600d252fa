''' <summary>
''' Second half of the partial class whose controls are built in InitializeComponent. Its handlers
''' keep the option controls consistent with the chosen action. Button1 turns the current settings
''' into one VBScript line, appends it to Base.RichTextBox1 and records it in the first free
''' numbered label slot shared by Base and Data1. The dialog works on Base and Data1 directly, so
''' both must be reachable while it is open.
''' </summary>
Public Class Shutdown

    Private Sub Shutdown_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub

    ''' <summary>
    ''' Ties the message editor to CheckBox3: Label4 and RichTextBox1 are enabled only while the box
    ''' is checked. The text is cleared in both branches, so every toggle starts from an empty
    ''' message. Button1 decides on the /c switch by testing RichTextBox1.Text, not the check box,
    ''' so clearing on uncheck is what keeps an old, now disabled message out of the generated line.
    ''' </summary>
    Private Sub CheckBox3_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox3.CheckedChanged
        If CheckBox3.Checked = False Then
            Label4.Enabled = False
            RichTextBox1.Enabled = False
            RichTextBox1.Text = ""
        Else
            Label4.Enabled = True
            RichTextBox1.Enabled = True
            ' Clearing on check as well means that re-enabling the editor never brings back text
            ' typed before the last uncheck.
            RichTextBox1.Text = ""
        End If
    End Sub

    ''' <summary>
    ''' Annuler button. Base is enabled again before Close. Close then raises FormClosing, which
    ''' sets the same property once more.
    ''' </summary>
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Base.Enabled = True
        Me.Close()
    End Sub

    ''' <summary>
    ''' Runs for every way the dialog closes: Annuler, a successful Appliquer and the title-bar
    ''' close box. Base is therefore enabled again whenever this form goes away, including when the
    ''' user closes the dialog by hand after the slot-limit warning.
    ''' </summary>
    Private Sub Shutdown_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        Base.Enabled = True
    End Sub

    ''' <summary>
    ''' Keeps the option controls in step with the chosen action. The cancel choice produces
    ''' shutdown.exe /a alone, so delay, restart-apps, force and message are disabled and unchecked.
    ''' Any other choice re-enables them. Both branches uncheck all three boxes, so switching
    ''' actions always resets the options: for example, going from Éteindre with force on to
    ''' Redémarrer leaves force off.
    ''' </summary>
    Private Sub ComboBox1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox1.SelectedIndexChanged
        If ComboBox1.Text = "Annuler l'action" Then
            Label3.Enabled = False
            NumericUpDown1.Enabled = False
            CheckBox1.Enabled = False
            CheckBox2.Enabled = False
            CheckBox3.Enabled = False
            CheckBox1.Checked = False
            CheckBox2.Checked = False
            ' When CheckBox3 was checked, unchecking it raises its CheckedChanged handler, which
            ' also disables and clears the message editor. The lines below set the same state
            ' explicitly, whatever the box held before.
            CheckBox3.Checked = False
            Label4.Enabled = False
            RichTextBox1.Enabled = False
            ' Label5 is the seconds unit beside the delay field, so it is greyed together with
            ' NumericUpDown1.
            Label5.Enabled = False
            RichTextBox1.Text = ""
        Else
            ' For a real action the choices come back. Label4 and RichTextBox1 stay disabled,
            ' however, because CheckBox3 has just been unchecked; the user must tick it again
            ' before typing a message.
            Label3.Enabled = True
            ' Only Enabled changes here, never Value. A delay entered before switching to the
            ' cancel action and back is therefore kept.
            NumericUpDown1.Enabled = True
            CheckBox1.Enabled = True
            CheckBox2.Enabled = True
            CheckBox3.Enabled = True
            CheckBox1.Checked = False
            CheckBox2.Checked = False
            CheckBox3.Checked = False
            Label4.Enabled = False
            RichTextBox1.Enabled = False
            Label5.Enabled = True
            RichTextBox1.Text = ""
        End If
    End Sub

    ''' <summary>
    ''' Validates the action, builds ShutdownCode from the combo box, delay, two option boxes and
    ''' message, records it in the first free slot and appends it to the main script. The order
    ''' matters: the slot search runs before the append. When all 84 slots are taken, the method
    ''' exits without touching Base.RichTextBox1 and without closing the dialog.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        ' The designer leaves ComboBox1 in its default editable drop-down style, so the user can
        ' type any text. Only the four exact item strings pass, and the comparison is case- and
        ' accent-sensitive: typing eteindre or Eteindre shows the warning and nothing is
        ' generated.
        If ComboBox1.Text <> "Éteindre" AndAlso ComboBox1.Text <> "Redémarrer" AndAlso ComboBox1.Text <> "Déconnexion" AndAlso ComboBox1.Text <> "Annuler l'action" Then
            ' Nothing is built and the dialog stays open, so the user can pick a valid item and
            ' press Appliquer again.
            MessageBox.Show("Sélectionner une option valide.", "VBScreator", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        Else
            ' Snapshot of the main script taken before the line is built. It is joined with
            ' ShutdownCode only at the end, after a slot has been found.
            Dim currentText As String = Base.RichTextBox1.Text
            ' Read from this dialog's own RichTextBox1, not from Base, with its quotes doubled and
            ' its line breaks joined as vbCrLf. It is always empty while CheckBox3 is off, because
            ' the check-box handler clears it.
            Dim Message As String = ScriptString.Escape(RichTextBox1.Text)
            ' Whole seconds from NumericUpDown1, between 0 and the Maximum set in the designer.
            ' With the default of zero decimal places it concatenates as a plain integer: a value
            ' of 30 gives /t 30.
            Dim Time As Decimal = NumericUpDown1.Value
            ' Declared without a type, so it is an Object. Every action that passes the check
            ' above assigns it exactly once: the cancel action here, the other three in the option
            ' tree.
            Dim ShutdownCode

            ' The cancel line carries no delay, force or message. The option tree below assigns
            ' only when the text is Éteindre, Redémarrer or Déconnexion, so for this choice
            ' nothing overwrites it, whatever state the check boxes are in.
            If ComboBox1.Text = "Annuler l'action" Then

                ' Each doubled quote in the VB literal yields one quote, so the emitted VBScript
                ' is CreateObject("WScript.shell").Run("shutdown.exe /a"): the program name and
                ' its switches, which the shell splits. The leading and trailing vbCrLf keep the
                ' line apart from the text already in the main script.
                ShutdownCode = vbCrLf & "CreateObject(""WScript.shell"").Run(""shutdown.exe /a"")" & vbCrLf

            End If

            ' Three-level choice. CheckBox1 picks the switch family: /sg or /g, which also restart
            ' registered applications, instead of plain /s or /r. CheckBox2 adds /f. A non-empty
            ' message adds /c followed by the message text in quotes. Déconnexion uses /l in every
            ' branch, so for logoff CheckBox1 changes nothing and only /f and /c vary.
            If CheckBox1.Checked = True Then
                If CheckBox2.Checked = True Then
                    If ComboBox1.Text = "Éteindre" Then
                        ' The test is on the text, not on CheckBox3. A ticked box with an empty
                        ' editor yields no /c switch, so the comment switch appears only when
                        ' there is text to show.
                        If RichTextBox1.Text <> "" Then
                            ' Example: Éteindre, delay 45, both boxes ticked and message Bye bye
                            ' gives Run("shutdown.exe /sg /f /t 45 /c ""Bye bye"""). The message
                            ' stands between the doubled quotes after /c, so it is one argument.
                            ShutdownCode = vbCrLf & "CreateObject(""WScript.shell"").Run(""shutdown.exe /sg /f /t " & Time & " /c """"" & Message & """"""")" & vbCrLf
                        Else
                            ShutdownCode = vbCrLf & "CreateObject(""WScript.shell"").Run(""shutdown.exe /sg /f /t " & Time & """)" & vbCrLf
                        End If
                    ElseIf ComboBox1.Text = "Redémarrer" Then
                        If RichTextBox1.Text <> "" Then
                            ' With CheckBox1, restart uses /g rather than /r. For example, delay
                            ' 60 and message Maj produce shutdown.exe /g /f /t 60 /c "Maj".
                            ShutdownCode = vbCrLf & "CreateObject(""WScript.shell"").Run(""shutdown.exe /g /f /t " & Time & " /c """"" & Message & """"""")" & vbCrLf
                        Else
                            ShutdownCode = vbCrLf & "CreateObject(""WScript.shell"").Run(""shutdown.exe /g /f /t " & Time & """)" & vbCrLf
                        End If
                    ElseIf ComboBox1.Text = "Déconnexion" Then
                        If RichTextBox1.Text <> "" Then
                            ' The same strings are produced for logoff at the matching lines of
                            ' the CheckBox1-off branch, so ticking CheckBox1 makes no difference
                            ' to the output here.
                            ShutdownCode = vbCrLf & "CreateObject(""WScript.shell"").Run(""shutdown.exe /l /f /t " & Time & " /c """"" & Message & """"""")" & vbCrLf
                        Else
                            ShutdownCode = vbCrLf & "CreateObject(""WScript.shell"").Run(""shutdown.exe /l /f /t " & Time & """)" & vbCrLf
                        End If
                    End If
                Else
                    ' CheckBox1 ticked but force off: the strings match the block above without
                    ' the /f switch.
                    If ComboBox1.Text = "Éteindre" Then
                        If RichTextBox1.Text <> "" Then
                            ShutdownCode = vbCrLf & "CreateObject(""WScript.shell"").Run(""shutdown.exe /sg /t " & Time & " /c """"" & Message & """"""")" & vbCrLf
                        Else
                            ShutdownCode = vbCrLf & "CreateObject(""WScript.shell"").Run(""shutdown.exe /sg /t " & Time & """)" & vbCrLf
                        End If
                    ElseIf ComboBox1.Text = "Redémarrer" Then
                        If RichTextBox1.Text <> "" Then
                            ShutdownCode = vbCrLf & "CreateObject(""WScript.shell"").Run(""shutdown.exe /g /t " & Time & " /c """"" & Message & """"""")" & vbCrLf
                        Else
                            ShutdownCode = vbCrLf & "CreateObject(""WScript.shell"").Run(""shutdown.exe /g /t " & Time & """)" & vbCrLf
                        End If
                    ElseIf ComboBox1.Text = "Déconnexion" Then
                        If RichTextBox1.Text <> "" Then
                            ShutdownCode = vbCrLf & "CreateObject(""WScript.shell"").Run(""shutdown.exe /l /t " & Time & " /c """"" & Message & """"""")" & vbCrLf
                        Else
                            ShutdownCode = vbCrLf & "CreateObject(""WScript.shell"").Run(""shutdown.exe /l /t " & Time & """)" & vbCrLf
                        End If
                    End If
                End If
            Else
                ' CheckBox1 unticked: plain /s and /r replace /sg and /g, and the force and
                ' message handling mirrors the branch above.
                If CheckBox2.Checked = True Then
                    If ComboBox1.Text = "Éteindre" Then
                        If RichTextBox1.Text <> "" Then
                            ShutdownCode = vbCrLf & "CreateObject(""WScript.shell"").Run(""shutdown.exe /s /f /t " & Time & " /c """"" & Message & """"""")" & vbCrLf
                        Else
                            ShutdownCode = vbCrLf & "CreateObject(""WScript.shell"").Run(""shutdown.exe /s /f /t " & Time & """)" & vbCrLf
                        End If
                    ElseIf ComboBox1.Text = "Redémarrer" Then
                        If RichTextBox1.Text <> "" Then
                            ShutdownCode = vbCrLf & "CreateObject(""WScript.shell"").Run(""shutdown.exe /r /f /t " & Time & " /c """"" & Message & """"""")" & vbCrLf
                        Else
                            ShutdownCode = vbCrLf & "CreateObject(""WScript.shell"").Run(""shutdown.exe /r /f /t " & Time & """)" & vbCrLf
                        End If
                    ElseIf ComboBox1.Text = "Déconnexion" Then
                        If RichTextBox1.Text <> "" Then
                            ShutdownCode = vbCrLf & "CreateObject(""WScript.shell"").Run(""shutdown.exe /l /f /t " & Time & " /c """"" & Message & """"""")" & vbCrLf
                        Else
                            ShutdownCode = vbCrLf & "CreateObject(""WScript.shell"").Run(""shutdown.exe /l /f /t " & Time & """)" & vbCrLf
                        End If
                    End If
                Else
                    If ComboBox1.Text = "Éteindre" Then
                        If RichTextBox1.Text <> "" Then
                            ShutdownCode = vbCrLf & "CreateObject(""WScript.shell"").Run(""shutdown.exe /s /t " & Time & " /c """"" & Message & """"""")" & vbCrLf
                        Else
                            ' Base case with nothing ticked: Éteindre, delay 0 and no message give
                            ' shutdown.exe /s /t 0, which shuts down at once when the generated
                            ' script runs.
                            ShutdownCode = vbCrLf & "CreateObject(""WScript.shell"").Run(""shutdown.exe /s /t " & Time & """)" & vbCrLf
                        End If
                    ElseIf ComboBox1.Text = "Redémarrer" Then
                        If RichTextBox1.Text <> "" Then
                            ShutdownCode = vbCrLf & "CreateObject(""WScript.shell"").Run(""shutdown.exe /r /t " & Time & " /c """"" & Message & """"""")" & vbCrLf
                        Else
                            ShutdownCode = vbCrLf & "CreateObject(""WScript.shell"").Run(""shutdown.exe /r /t " & Time & """)" & vbCrLf
                        End If
                    ElseIf ComboBox1.Text = "Déconnexion" Then
                        If RichTextBox1.Text <> "" Then
                            ShutdownCode = vbCrLf & "CreateObject(""WScript.shell"").Run(""shutdown.exe /l /t " & Time & " /c """"" & Message & """"""")" & vbCrLf
                        Else
                            ShutdownCode = vbCrLf & "CreateObject(""WScript.shell"").Run(""shutdown.exe /l /t " & Time & """)" & vbCrLf
                        End If
                    End If
                End If
            End If

            ' Finds the first free slot among Base.Label1 to Base.Label84, where a hidden label
            ' means unused. Slots are scanned in numeric order, so after three additions the
            ' fourth goes to Label4. The found label is shown, enabled and captioned Shutdown. The
            ' generated line is stored in the Data1 label with the same number, so the two forms
            ' rely on matching numbering.
            If Base.Label1.Visible = False Then
                Base.Label1.Visible = True
                Base.Label1.Enabled = True
                Base.Label1.Text = "Shutdown"
                ' Data1.LabelN holds the code behind the visible caption Base.LabelN. Only this
                ' dialog's single line is stored there, not the whole script.
                Data1.Label1.Text = ShutdownCode
            ElseIf Base.Label2.Visible = False Then
                Base.Label2.Visible = True
                Base.Label2.Enabled = True
                Base.Label2.Text = "Shutdown"
                Data1.Label2.Text = ShutdownCode
            ElseIf Base.Label3.Visible = False Then
                Base.Label3.Visible = True
                Base.Label3.Enabled = True
                Base.Label3.Text = "Shutdown"
                Data1.Label3.Text = ShutdownCode
            ElseIf Base.Label4.Visible = False Then
                Base.Label4.Visible = True
                Base.Label4.Enabled = True
                Base.Label4.Text = "Shutdown"
                Data1.Label4.Text = ShutdownCode
            ElseIf Base.Label5.Visible = False Then
                Base.Label5.Visible = True
                Base.Label5.Enabled = True
                Base.Label5.Text = "Shutdown"
                Data1.Label5.Text = ShutdownCode
            ElseIf Base.Label6.Visible = False Then
                Base.Label6.Visible = True
                Base.Label6.Enabled = True
                Base.Label6.Text = "Shutdown"
                Data1.Label6.Text = ShutdownCode
            ElseIf Base.Label7.Visible = False Then
                Base.Label7.Visible = True
                Base.Label7.Enabled = True
                Base.Label7.Text = "Shutdown"
                Data1.Label7.Text = ShutdownCode
            ElseIf Base.Label8.Visible = False Then
                Base.Label8.Visible = True
                Base.Label8.Enabled = True
                Base.Label8.Text = "Shutdown"
                Data1.Label8.Text = ShutdownCode
            ElseIf Base.Label9.Visible = False Then
                Base.Label9.Visible = True
                Base.Label9.Enabled = True
                Base.Label9.Text = "Shutdown"
                Data1.Label9.Text = ShutdownCode
            ElseIf Base.Label10.Visible = False Then
                Base.Label10.Visible = True
                Base.Label10.Enabled = True
                Base.Label10.Text = "Shutdown"
                Data1.Label10.Text = ShutdownCode
            ElseIf Base.Label11.Visible = False Then
                Base.Label11.Visible = True
                Base.Label11.Enabled = True
                Base.Label11.Text = "Shutdown"
                Data1.Label11.Text = ShutdownCode
            ElseIf Base.Label12.Visible = False Then
                Base.Label12.Visible = True
                Base.Label12.Enabled = True
                Base.Label12.Text = "Shutdown"
                Data1.Label12.Text = ShutdownCode
            ElseIf Base.Label13.Visible = False Then
                Base.Label13.Visible = True
                Base.Label13.Enabled = True
                Base.Label13.Text = "Shutdown"
                Data1.Label13.Text = ShutdownCode
            ElseIf Base.Label14.Visible = False Then
                Base.Label14.Visible = True
                Base.Label14.Enabled = True
                Base.Label14.Text = "Shutdown"
                Data1.Label14.Text = ShutdownCode
            ElseIf Base.Label15.Visible = False Then
                Base.Label15.Visible = True
                Base.Label15.Enabled = True
                Base.Label15.Text = "Shutdown"
                Data1.Label15.Text = ShutdownCode
            ElseIf Base.Label16.Visible = False Then
                Base.Label16.Visible = True
                Base.Label16.Enabled = True
                Base.Label16.Text = "Shutdown"
                Data1.Label16.Text = ShutdownCode
            ElseIf Base.Label17.Visible = False Then
                Base.Label17.Visible = True
                Base.Label17.Enabled = True
                Base.Label17.Text = "Shutdown"
                Data1.Label17.Text = ShutdownCode
            ElseIf Base.Label18.Visible = False Then
                Base.Label18.Visible = True
                Base.Label18.Enabled = True
                Base.Label18.Text = "Shutdown"
                Data1.Label18.Text = ShutdownCode
            ElseIf Base.Label19.Visible = False Then
                Base.Label19.Visible = True
                Base.Label19.Enabled = True
                Base.Label19.Text = "Shutdown"
                Data1.Label19.Text = ShutdownCode
            ElseIf Base.Label20.Visible = False Then
                Base.Label20.Visible = True
                Base.Label20.Enabled = True
                Base.Label20.Text = "Shutdown"
                Data1.Label20.Text = ShutdownCode
            ElseIf Base.Label21.Visible = False Then
                Base.Label21.Visible = True
                Base.Label21.Enabled = True
                Base.Label21.Text = "Shutdown"
                Data1.Label21.Text = ShutdownCode
            ElseIf Base.Label22.Visible = False Then
                Base.Label22.Visible = True
                Base.Label22.Enabled = True
                Base.Label22.Text = "Shutdown"
                Data1.Label22.Text = ShutdownCode
            ElseIf Base.Label23.Visible = False Then
                Base.Label23.Visible = True
                Base.Label23.Enabled = True
                Base.Label23.Text = "Shutdown"
                Data1.Label23.Text = ShutdownCode
            ElseIf Base.Label24.Visible = False Then
                Base.Label24.Visible = True
                Base.Label24.Enabled = True
                Base.Label24.Text = "Shutdown"
                Data1.Label24.Text = ShutdownCode
            ElseIf Base.Label25.Visible = False Then
                Base.Label25.Visible = True
                Base.Label25.Enabled = True
                Base.Label25.Text = "Shutdown"
                Data1.Label25.Text = ShutdownCode
            ElseIf Base.Label26.Visible = False Then
                Base.Label26.Visible = True
                Base.Label26.Enabled = True
                Base.Label26.Text = "Shutdown"
                Data1.Label26.Text = ShutdownCode
            ElseIf Base.Label27.Visible = False Then
                Base.Label27.Visible = True
                Base.Label27.Enabled = True
                Base.Label27.Text = "Shutdown"
                Data1.Label27.Text = ShutdownCode
            ElseIf Base.Label28.Visible = False Then
                Base.Label28.Visible = True
                Base.Label28.Enabled = True
                Base.Label28.Text = "Shutdown"
                Data1.Label28.Text = ShutdownCode
            ElseIf Base.Label29.Visible = False Then
                Base.Label29.Visible = True
                Base.Label29.Enabled = True
                Base.Label29.Text = "Shutdown"
                Data1.Label29.Text = ShutdownCode
            ElseIf Base.Label30.Visible = False Then
                Base.Label30.Visible = True
                Base.Label30.Enabled = True
                Base.Label30.Text = "Shutdown"
                Data1.Label30.Text = ShutdownCode
            ElseIf Base.Label31.Visible = False Then
                Base.Label31.Visible = True
                Base.Label31.Enabled = True
                Base.Label31.Text = "Shutdown"
                Data1.Label31.Text = ShutdownCode
            ElseIf Base.Label32.Visible = False Then
                Base.Label32.Visible = True
                Base.Label32.Enabled = True
                Base.Label32.Text = "Shutdown"
                Data1.Label32.Text = ShutdownCode
            ElseIf Base.Label33.Visible = False Then
                Base.Label33.Visible = True
                Base.Label33.Enabled = True
                Base.Label33.Text = "Shutdown"
                Data1.Label33.Text = ShutdownCode
            ElseIf Base.Label34.Visible = False Then
                Base.Label34.Visible = True
                Base.Label34.Enabled = True
                Base.Label34.Text = "Shutdown"
                Data1.Label34.Text = ShutdownCode
            ElseIf Base.Label35.Visible = False Then
                Base.Label35.Visible = True
                Base.Label35.Enabled = True
                Base.Label35.Text = "Shutdown"
                Data1.Label35.Text = ShutdownCode
            ElseIf Base.Label36.Visible = False Then
                Base.Label36.Visible = True
                Base.Label36.Enabled = True
                Base.Label36.Text = "Shutdown"
                Data1.Label36.Text = ShutdownCode
            ElseIf Base.Label37.Visible = False Then
                Base.Label37.Visible = True
                Base.Label37.Enabled = True
                Base.Label37.Text = "Shutdown"
                Data1.Label37.Text = ShutdownCode
            ElseIf Base.Label38.Visible = False Then
                Base.Label38.Visible = True
                Base.Label38.Enabled = True
                Base.Label38.Text = "Shutdown"
                Data1.Label38.Text = ShutdownCode
            ElseIf Base.Label39.Visible = False Then
                Base.Label39.Visible = True
                Base.Label39.Enabled = True
                Base.Label39.Text = "Shutdown"
                Data1.Label39.Text = ShutdownCode
            ElseIf Base.Label40.Visible = False Then
                Base.Label40.Visible = True
                Base.Label40.Enabled = True
                Base.Label40.Text = "Shutdown"
                Data1.Label40.Text = ShutdownCode
            ElseIf Base.Label41.Visible = False Then
                Base.Label41.Visible = True
                Base.Label41.Enabled = True
                Base.Label41.Text = "Shutdown"
                Data1.Label41.Text = ShutdownCode
            ElseIf Base.Label42.Visible = False Then
                Base.Label42.Visible = True
                Base.Label42.Enabled = True
                Base.Label42.Text = "Shutdown"
                Data1.Label42.Text = ShutdownCode
            ElseIf Base.Label43.Visible = False Then
                Base.Label43.Visible = True
                Base.Label43.Enabled = True
                Base.Label43.Text = "Shutdown"
                Data1.Label43.Text = ShutdownCode
            ElseIf Base.Label44.Visible = False Then
                Base.Label44.Visible = True
                Base.Label44.Enabled = True
                Base.Label44.Text = "Shutdown"
                Data1.Label44.Text = ShutdownCode
            ElseIf Base.Label45.Visible = False Then
                Base.Label45.Visible = True
                Base.Label45.Enabled = True
                Base.Label45.Text = "Shutdown"
                Data1.Label45.Text = ShutdownCode
            ElseIf Base.Label46.Visible = False Then
                Base.Label46.Visible = True
                Base.Label46.Enabled = True
                Base.Label46.Text = "Shutdown"
                Data1.Label46.Text = ShutdownCode
            ElseIf Base.Label47.Visible = False Then
                Base.Label47.Visible = True
                Base.Label47.Enabled = True
                Base.Label47.Text = "Shutdown"
                Data1.Label47.Text = ShutdownCode
            ElseIf Base.Label48.Visible = False Then
                Base.Label48.Visible = True
                Base.Label48.Enabled = True
                Base.Label48.Text = "Shutdown"
                Data1.Label48.Text = ShutdownCode
            ElseIf Base.Label49.Visible = False Then
                Base.Label49.Visible = True
                Base.Label49.Enabled = True
                Base.Label49.Text = "Shutdown"
                Data1.Label49.Text = ShutdownCode
            ElseIf Base.Label50.Visible = False Then
                Base.Label50.Visible = True
                Base.Label50.Enabled = True
                Base.Label50.Text = "Shutdown"
                Data1.Label50.Text = ShutdownCode
            ElseIf Base.Label51.Visible = False Then
                Base.Label51.Visible = True
                Base.Label51.Enabled = True
                Base.Label51.Text = "Shutdown"
                Data1.Label51.Text = ShutdownCode
            ElseIf Base.Label52.Visible = False Then
                Base.Label52.Visible = True
                Base.Label52.Enabled = True
                Base.Label52.Text = "Shutdown"
                Data1.Label52.Text = ShutdownCode
            ElseIf Base.Label53.Visible = False Then
                Base.Label53.Visible = True
                Base.Label53.Enabled = True
                Base.Label53.Text = "Shutdown"
                Data1.Label53.Text = ShutdownCode
            ElseIf Base.Label54.Visible = False Then
                Base.Label54.Visible = True
                Base.Label54.Enabled = True
                Base.Label54.Text = "Shutdown"
                Data1.Label54.Text = ShutdownCode
            ElseIf Base.Label55.Visible = False Then
                Base.Label55.Visible = True
                Base.Label55.Enabled = True
                Base.Label55.Text = "Shutdown"
                Data1.Label55.Text = ShutdownCode
            ElseIf Base.Label56.Visible = False Then
                Base.Label56.Visible = True
                Base.Label56.Enabled = True
                Base.Label56.Text = "Shutdown"
                Data1.Label56.Text = ShutdownCode
            ElseIf Base.Label57.Visible = False Then
                Base.Label57.Visible = True
                Base.Label57.Enabled = True
                Base.Label57.Text = "Shutdown"
                Data1.Label57.Text = ShutdownCode
            ElseIf Base.Label58.Visible = False Then
                Base.Label58.Visible = True
                Base.Label58.Enabled = True
                Base.Label58.Text = "Shutdown"
                Data1.Label58.Text = ShutdownCode
            ElseIf Base.Label59.Visible = False Then
                Base.Label59.Visible = True
                Base.Label59.Enabled = True
                Base.Label59.Text = "Shutdown"
                Data1.Label59.Text = ShutdownCode
            ElseIf Base.Label60.Visible = False Then
                Base.Label60.Visible = True
                Base.Label60.Enabled = True
                Base.Label60.Text = "Shutdown"
                Data1.Label60.Text = ShutdownCode
            ElseIf Base.Label61.Visible = False Then
                Base.Label61.Visible = True
                Base.Label61.Enabled = True
                Base.Label61.Text = "Shutdown"
                Data1.Label61.Text = ShutdownCode
            ElseIf Base.Label62.Visible = False Then
                Base.Label62.Visible = True
                Base.Label62.Enabled = True
                Base.Label62.Text = "Shutdown"
                Data1.Label62.Text = ShutdownCode
            ElseIf Base.Label63.Visible = False Then
                Base.Label63.Visible = True
                Base.Label63.Enabled = True
                Base.Label63.Text = "Shutdown"
                Data1.Label63.Text = ShutdownCode
            ElseIf Base.Label64.Visible = False Then
                Base.Label64.Visible = True
                Base.Label64.Enabled = True
                Base.Label64.Text = "Shutdown"
                Data1.Label64.Text = ShutdownCode
            ElseIf Base.Label65.Visible = False Then
                Base.Label65.Visible = True
                Base.Label65.Enabled = True
                Base.Label65.Text = "Shutdown"
                Data1.Label65.Text = ShutdownCode
            ElseIf Base.Label66.Visible = False Then
                Base.Label66.Visible = True
                Base.Label66.Enabled = True
                Base.Label66.Text = "Shutdown"
                Data1.Label66.Text = ShutdownCode
            ElseIf Base.Label67.Visible = False Then
                Base.Label67.Visible = True
                Base.Label67.Enabled = True
                Base.Label67.Text = "Shutdown"
                Data1.Label67.Text = ShutdownCode
            ElseIf Base.Label68.Visible = False Then
                Base.Label68.Visible = True
                Base.Label68.Enabled = True
                Base.Label68.Text = "Shutdown"
                Data1.Label68.Text = ShutdownCode
            ElseIf Base.Label69.Visible = False Then
                Base.Label69.Visible = True
                Base.Label69.Enabled = True
                Base.Label69.Text = "Shutdown"
                Data1.Label69.Text = ShutdownCode
            ElseIf Base.Label70.Visible = False Then
                Base.Label70.Visible = True
                Base.Label70.Enabled = True
                Base.Label70.Text = "Shutdown"
                Data1.Label70.Text = ShutdownCode
            ElseIf Base.Label71.Visible = False Then
                Base.Label71.Visible = True
                Base.Label71.Enabled = True
                Base.Label71.Text = "Shutdown"
                Data1.Label71.Text = ShutdownCode
            ElseIf Base.Label72.Visible = False Then
                Base.Label72.Visible = True
                Base.Label72.Enabled = True
                Base.Label72.Text = "Shutdown"
                Data1.Label72.Text = ShutdownCode
            ElseIf Base.Label73.Visible = False Then
                Base.Label73.Visible = True
                Base.Label73.Enabled = True
                Base.Label73.Text = "Shutdown"
                Data1.Label73.Text = ShutdownCode
            ElseIf Base.Label74.Visible = False Then
                Base.Label74.Visible = True
                Base.Label74.Enabled = True
                Base.Label74.Text = "Shutdown"
                Data1.Label74.Text = ShutdownCode
            ElseIf Base.Label75.Visible = False Then
                Base.Label75.Visible = True
                Base.Label75.Enabled = True
                Base.Label75.Text = "Shutdown"
                Data1.Label75.Text = ShutdownCode
            ElseIf Base.Label76.Visible = False Then
                Base.Label76.Visible = True
                Base.Label76.Enabled = True
                Base.Label76.Text = "Shutdown"
                Data1.Label76.Text = ShutdownCode
            ElseIf Base.Label77.Visible = False Then
                Base.Label77.Visible = True
                Base.Label77.Enabled = True
                Base.Label77.Text = "Shutdown"
                Data1.Label77.Text = ShutdownCode
            ElseIf Base.Label78.Visible = False Then
                Base.Label78.Visible = True
                Base.Label78.Enabled = True
                Base.Label78.Text = "Shutdown"
                Data1.Label78.Text = ShutdownCode
            ElseIf Base.Label79.Visible = False Then
                Base.Label79.Visible = True
                Base.Label79.Enabled = True
                Base.Label79.Text = "Shutdown"
                Data1.Label79.Text = ShutdownCode
            ElseIf Base.Label80.Visible = False Then
                Base.Label80.Visible = True
                Base.Label80.Enabled = True
                Base.Label80.Text = "Shutdown"
                Data1.Label80.Text = ShutdownCode
            ElseIf Base.Label81.Visible = False Then
                Base.Label81.Visible = True
                Base.Label81.Enabled = True
                Base.Label81.Text = "Shutdown"
                Data1.Label81.Text = ShutdownCode
            ElseIf Base.Label82.Visible = False Then
                Base.Label82.Visible = True
                Base.Label82.Enabled = True
                Base.Label82.Text = "Shutdown"
                Data1.Label82.Text = ShutdownCode
            ElseIf Base.Label83.Visible = False Then
                Base.Label83.Visible = True
                Base.Label83.Enabled = True
                Base.Label83.Text = "Shutdown"
                Data1.Label83.Text = ShutdownCode
            ElseIf Base.Label84.Visible = False Then
                Base.Label84.Visible = True
                Base.Label84.Enabled = True
                Base.Label84.Text = "Shutdown"
                ' Label84 is the last slot checked. Beyond it the chain falls through to the limit
                ' warning.
                Data1.Label84.Text = ShutdownCode
            Else
                ' Reached only when all 84 Base labels are already visible.
                MessageBox.Show("La place limite à été atteint pour l'interface graphique. Vous pouvez toujours utilisez le code.", "VBScreator", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                ' Exit Sub skips the append and Close below. Base.RichTextBox1 keeps its earlier
                ' text, the snapshot and ShutdownCode are discarded, and this dialog stays open.
                ' Base is enabled again by FormClosing once the user closes the dialog.
                Exit Sub
            End If
            ' Appends to the snapshot taken at the start. Because each generated line starts and
            ' ends with vbCrLf, two successive additions give the old text, CRLF, line one, CRLF,
            ' CRLF, line two, CRLF, leaving a blank line between entries.
            Base.RichTextBox1.Text = currentText & ShutdownCode
            ' Set before Close so Base takes input again. The FormClosing handler raised by Close
            ' sets it once more.
            Base.Enabled = True
            Me.Close()
        End If
    End Sub
End Class
