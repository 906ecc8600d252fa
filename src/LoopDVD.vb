''' <summary>
''' Dialog that adds one disc-eject step to the DoLoop form. It shows the step in DoLoop's next free
''' numbered label, stores the step's script text in the DataLoop label with the same number, and
''' appends that text to DoLoop.RichTextBox1. It keeps the Choise form disabled while it is open and
''' re-enables it when it closes.
''' </summary>
Public Class LoopDVD

    ''' <summary>
    ''' Cancel leaves DoLoop and DataLoop untouched. Choise is enabled here and again by the
    ''' FormClosing handler that Me.Close raises, so Choise ends up enabled either way.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Choise.Enabled = True
        Me.Close()
    End Sub

    Private Sub LoopDVD_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub

    ''' <summary>
    ''' Runs on every close, including the title-bar button and the Close calls in both click
    ''' handlers. This keeps Choise from staying disabled when the user leaves the dialog without
    ''' Apply or Cancel.
    ''' </summary>
    Private Sub LoopDVD_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        Choise.Enabled = True
    End Sub

    ''' <summary>
    ''' Apply: claims the first free slot among DoLoop.Label1 to Label30, records the script text
    ''' for it, and appends that text to the script box. Only then does it close the dialog. When
    ''' all thirty slots are taken, it changes nothing and the dialog stays open.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' The current script text is read before any slot is claimed; the new step is appended to
        ' this value at the end.
        Dim Data As String = DoLoop.RichTextBox1.Text
        ' The VBScript creates the Windows Media Player automation object and loops over its
        ' CD-ROM collection, ejecting every drive it finds. The Count check means a machine with
        ' no drive simply skips the loop. The leading and trailing vbNewLine keep this block on
        ' its own lines when it sits between other steps in the script.
        Dim Code As String = vbNewLine & "Set oWMP = CreateObject(""WMPlayer.OCX.7"")" & vbNewLine & "Set colCDROMs = oWMP.cdromCollection" & vbNewLine &
                             "if colCDROMs.Count >= 1 then" & vbNewLine &
                             "For i = 0 to colCDROMs.Count - 1" & vbNewLine &
                             "colCDROMs.Item(i).Eject" & vbNewLine &
                             "Next ' cdrom" & vbNewLine &
                             "End If" & vbNewLine
        ' A hidden label marks a free slot, and slots are filled in order, so the first hidden one
        ' is the next free slot. For example, with Label1 to Label3 already visible, this chain
        ' skips three branches and fills Label4. Visible and Enabled are both set so the new entry
        ' shows and can be used like the others.
        If DoLoop.Label1.Visible = False Then
            DoLoop.Label1.Visible = True
            DoLoop.Label1.Enabled = True
            DoLoop.Label1.Text = "Eject DVD"
            ' DataLoop.LabelN keeps the raw script text for the step shown in DoLoop.LabelN. The
            ' two forms must stay paired by number, so any new branch must set both labels with
            ' the same index.
            DataLoop.Label1.Text = Code
        ElseIf DoLoop.Label2.Visible = False Then
            DoLoop.Label2.Visible = True
            DoLoop.Label2.Enabled = True
            DoLoop.Label2.Text = "Eject DVD"
            DataLoop.Label2.Text = Code
        ElseIf DoLoop.Label3.Visible = False Then
            DoLoop.Label3.Visible = True
            DoLoop.Label3.Enabled = True
            DoLoop.Label3.Text = "Eject DVD"
            DataLoop.Label3.Text = Code
        ElseIf DoLoop.Label4.Visible = False Then
            DoLoop.Label4.Visible = True
            DoLoop.Label4.Enabled = True
            DoLoop.Label4.Text = "Eject DVD"
            DataLoop.Label4.Text = Code
        ElseIf DoLoop.Label5.Visible = False Then
            DoLoop.Label5.Visible = True
            DoLoop.Label5.Enabled = True
            DoLoop.Label5.Text = "Eject DVD"
            DataLoop.Label5.Text = Code
        ElseIf DoLoop.Label6.Visible = False Then
            DoLoop.Label6.Visible = True
            DoLoop.Label6.Enabled = True
            DoLoop.Label6.Text = "Eject DVD"
            DataLoop.Label6.Text = Code
        ElseIf DoLoop.Label7.Visible = False Then
            DoLoop.Label7.Visible = True
            DoLoop.Label7.Enabled = True
            DoLoop.Label7.Text = "Eject DVD"
            DataLoop.Label7.Text = Code
        ElseIf DoLoop.Label8.Visible = False Then
            DoLoop.Label8.Visible = True
            DoLoop.Label8.Enabled = True
            DoLoop.Label8.Text = "Eject DVD"
            DataLoop.Label8.Text = Code
        ElseIf DoLoop.Label9.Visible = False Then
            DoLoop.Label9.Visible = True
            DoLoop.Label9.Enabled = True
            DoLoop.Label9.Text = "Eject DVD"
            DataLoop.Label9.Text = Code
        ElseIf DoLoop.Label10.Visible = False Then
            DoLoop.Label10.Visible = True
            DoLoop.Label10.Enabled = True
            DoLoop.Label10.Text = "Eject DVD"
            DataLoop.Label10.Text = Code
        ElseIf DoLoop.Label11.Visible = False Then
            DoLoop.Label11.Visible = True
            DoLoop.Label11.Enabled = True
            DoLoop.Label11.Text = "Eject DVD"
            DataLoop.Label11.Text = Code
        ElseIf DoLoop.Label12.Visible = False Then
            DoLoop.Label12.Visible = True
            DoLoop.Label12.Enabled = True
            DoLoop.Label12.Text = "Eject DVD"
            DataLoop.Label12.Text = Code
        ElseIf DoLoop.Label13.Visible = False Then
            DoLoop.Label13.Visible = True
            DoLoop.Label13.Enabled = True
            DoLoop.Label13.Text = "Eject DVD"
            DataLoop.Label13.Text = Code
        ElseIf DoLoop.Label14.Visible = False Then
            DoLoop.Label14.Visible = True
            DoLoop.Label14.Enabled = True
            DoLoop.Label14.Text = "Eject DVD"
            DataLoop.Label14.Text = Code
        ElseIf DoLoop.Label15.Visible = False Then
            DoLoop.Label15.Visible = True
            DoLoop.Label15.Enabled = True
            DoLoop.Label15.Text = "Eject DVD"
            DataLoop.Label15.Text = Code
        ElseIf DoLoop.Label16.Visible = False Then
            DoLoop.Label16.Visible = True
            DoLoop.Label16.Enabled = True
            DoLoop.Label16.Text = "Eject DVD"
            DataLoop.Label16.Text = Code
        ElseIf DoLoop.Label17.Visible = False Then
            DoLoop.Label17.Visible = True
            DoLoop.Label17.Enabled = True
            DoLoop.Label17.Text = "Eject DVD"
            DataLoop.Label17.Text = Code
        ElseIf DoLoop.Label18.Visible = False Then
            DoLoop.Label18.Visible = True
            DoLoop.Label18.Enabled = True
            DoLoop.Label18.Text = "Eject DVD"
            DataLoop.Label18.Text = Code
        ElseIf DoLoop.Label19.Visible = False Then
            DoLoop.Label19.Visible = True
            DoLoop.Label19.Enabled = True
            DoLoop.Label19.Text = "Eject DVD"
            DataLoop.Label19.Text = Code
        ElseIf DoLoop.Label20.Visible = False Then
            DoLoop.Label20.Visible = True
            DoLoop.Label20.Enabled = True
            DoLoop.Label20.Text = "Eject DVD"
            DataLoop.Label20.Text = Code
        ElseIf DoLoop.Label21.Visible = False Then
            DoLoop.Label21.Visible = True
            DoLoop.Label21.Enabled = True
            DoLoop.Label21.Text = "Eject DVD"
            DataLoop.Label21.Text = Code
        ElseIf DoLoop.Label22.Visible = False Then
            DoLoop.Label22.Visible = True
            DoLoop.Label22.Enabled = True
            DoLoop.Label22.Text = "Eject DVD"
            DataLoop.Label22.Text = Code
        ElseIf DoLoop.Label23.Visible = False Then
            DoLoop.Label23.Visible = True
            DoLoop.Label23.Enabled = True
            DoLoop.Label23.Text = "Eject DVD"
            DataLoop.Label23.Text = Code
        ElseIf DoLoop.Label24.Visible = False Then
            DoLoop.Label24.Visible = True
            DoLoop.Label24.Enabled = True
            DoLoop.Label24.Text = "Eject DVD"
            DataLoop.Label24.Text = Code
        ElseIf DoLoop.Label25.Visible = False Then
            DoLoop.Label25.Visible = True
            DoLoop.Label25.Enabled = True
            DoLoop.Label25.Text = "Eject DVD"
            DataLoop.Label25.Text = Code
        ElseIf DoLoop.Label26.Visible = False Then
            DoLoop.Label26.Visible = True
            DoLoop.Label26.Enabled = True
            DoLoop.Label26.Text = "Eject DVD"
            DataLoop.Label26.Text = Code
        ElseIf DoLoop.Label27.Visible = False Then
            DoLoop.Label27.Visible = True
            DoLoop.Label27.Enabled = True
            DoLoop.Label27.Text = "Eject DVD"
            DataLoop.Label27.Text = Code
        ElseIf DoLoop.Label28.Visible = False Then
            DoLoop.Label28.Visible = True
            DoLoop.Label28.Enabled = True
            DoLoop.Label28.Text = "Eject DVD"
            DataLoop.Label28.Text = Code
        ElseIf DoLoop.Label29.Visible = False Then
            DoLoop.Label29.Visible = True
            DoLoop.Label29.Enabled = True
            DoLoop.Label29.Text = "Eject DVD"
            DataLoop.Label29.Text = Code
        ElseIf DoLoop.Label30.Visible = False Then
            DoLoop.Label30.Visible = True
            DoLoop.Label30.Enabled = True
            DoLoop.Label30.Text = "Eject DVD"
            DataLoop.Label30.Text = Code
        Else
            ' The message tells the user the list has no more room for steps but the code itself
            ' can still be used. Exit Sub skips the append and both Close calls, so the dialog
            ' stays open.
            MessageBox.Show("La place limite à été atteint pour l'interface graphique. Vous pouvez toujours utilisez le code.", "VBScreator", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End If
        ' Appended only after a slot was claimed, so each step added to the script box has a
        ' matching visible label.
        DoLoop.RichTextBox1.Text = Data & Code
        ' DoLoop is re-enabled here, after the step has been added to its list and script text.
        DoLoop.Enabled = True
        ' Choise is closed as well as this dialog, since a step was actually added.
        Choise.Close()
        Me.Close()
    End Sub

End Class
