''' <summary>
''' Dialog that adds an eject-all-optical-drives step to the script being built. Its layout lives in
''' the designer partial class, and this half holds the handlers. Every way out of the dialog sets
''' Base.Enabled to True. Only Apply changes Base.RichTextBox1 and the Base and Data1 step labels.
''' </summary>
Public Class EjectDVD

    ''' <summary>
    ''' Cancel button: leaves the script text and every step label untouched. Base is re-enabled
    ''' before Close, and FormClosing sets the same flag again during Close, so Cancel would still
    ''' re-enable Base even without this line.
    ''' </summary>
    Private Sub Button2_Click(sender As System.Object, e As System.EventArgs) Handles Button2.Click
        Base.Enabled = True
        Me.Close()
    End Sub

    ''' <summary>
    ''' Nothing is prepared on load, so the dialog opens exactly in its designer state, with
    ''' RadioButton1 checked.
    ''' </summary>
    Private Sub EjectDVD_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load

    End Sub

    ''' <summary>
    ''' Runs on every close, whether from Cancel, from Apply or from the title-bar close box. Base
    ''' is therefore re-enabled even when the user leaves without pressing a button. The close is
    ''' never cancelled here, so the dialog always shuts once this returns.
    ''' </summary>
    Private Sub EjectDVD_FormClosing(sender As Object, e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Base.Enabled = True
    End Sub

    ''' <summary>
    ''' Apply button. Builds the eject snippet, then walks the 84 step slots of Base in order and
    ''' claims the first one whose label is hidden. That label becomes visible with the caption
    ''' Eject DVD, and the label with the same number on Data1 receives the snippet text. Only after
    ''' a slot is claimed is the snippet appended to Base.RichTextBox1 and the dialog closed. When
    ''' every slot is already visible, a warning is shown and nothing changes.
    ''' </summary>
    Private Sub Button1_Click(sender As System.Object, e As System.EventArgs) Handles Button1.Click
        ' Snapshot of the current script text, used only at the end after a slot has been claimed.
        ' On the full-slots path this value is discarded, and the editor keeps its text as it was.
        Dim code As String = Base.RichTextBox1.Text
        ' VBScript that creates the Windows Media Player automation object, takes its
        ' cdromCollection and calls Eject on items 0 to Count - 1. With two drives, Count is 2 and
        ' items 0 and 1 are ejected; with no drives, the If skips the loop. The doubled quotes in
        ' the VB literal become single quotes in the script. The leading and trailing vbCrLf keep
        ' the block on lines of its own when it follows existing text or is followed by a later
        ' step.
        Dim Dvd As String = vbCrLf & "Set oWMP = CreateObject(""WMPlayer.OCX.7"")" & vbCrLf & "Set colCDROMs = oWMP.cdromCollection" & vbCrLf & "if colCDROMs.Count >= 1 then" & vbCrLf & "For i = 0 to colCDROMs.Count - 1" & vbCrLf & "colCDROMs.Item(i).Eject" & vbCrLf & "Next ' cdrom" & vbCrLf & "End If" & vbCrLf


        ' Visible = False marks a free slot. Branches are tested from Label1 upward and only the
        ' first match runs, so the step always takes the lowest-numbered hidden label. For
        ' example, with Label1 to Label4 visible and Label5 hidden, Label5 is filled even if
        ' higher-numbered labels are also hidden.
        If Base.Label1.Visible = False Then
            Base.Label1.Visible = True
            ' Enabled is set as well as Visible, so a label that was left disabled is not shown
            ' greyed out once it holds this step.
            Base.Label1.Enabled = True
            ' The caption is the same for every slot, so the list shows Eject DVD once for each
            ' time this dialog was applied.
            Base.Label1.Text = "Eject DVD"
            ' Data1 holds the code behind each step. Its label with the same number as the Base
            ' label gets the snippet, so Base.LabelN and Data1.LabelN stay paired. Adding a branch
            ' or renumbering one must keep both sides on the same number, or a visible step would
            ' point at another step's code.
            Data1.Label1.Text = Dvd
        ElseIf Base.Label2.Visible = False Then
            Base.Label2.Visible = True
            Base.Label2.Enabled = True
            Base.Label2.Text = "Eject DVD"
            Data1.Label2.Text = Dvd
        ElseIf Base.Label3.Visible = False Then
            Base.Label3.Visible = True
            Base.Label3.Enabled = True
            Base.Label3.Text = "Eject DVD"
            Data1.Label3.Text = Dvd
        ElseIf Base.Label4.Visible = False Then
            Base.Label4.Visible = True
            Base.Label4.Enabled = True
            Base.Label4.Text = "Eject DVD"
            Data1.Label4.Text = Dvd
        ElseIf Base.Label5.Visible = False Then
            Base.Label5.Visible = True
            Base.Label5.Enabled = True
            Base.Label5.Text = "Eject DVD"
            Data1.Label5.Text = Dvd
        ElseIf Base.Label6.Visible = False Then
            Base.Label6.Visible = True
            Base.Label6.Enabled = True
            Base.Label6.Text = "Eject DVD"
            Data1.Label6.Text = Dvd
        ElseIf Base.Label7.Visible = False Then
            Base.Label7.Visible = True
            Base.Label7.Enabled = True
            Base.Label7.Text = "Eject DVD"
            Data1.Label7.Text = Dvd
        ElseIf Base.Label8.Visible = False Then
            Base.Label8.Visible = True
            Base.Label8.Enabled = True
            Base.Label8.Text = "Eject DVD"
            Data1.Label8.Text = Dvd
        ElseIf Base.Label9.Visible = False Then
            Base.Label9.Visible = True
            Base.Label9.Enabled = True
            Base.Label9.Text = "Eject DVD"
            Data1.Label9.Text = Dvd
        ElseIf Base.Label10.Visible = False Then
            Base.Label10.Visible = True
            Base.Label10.Enabled = True
            Base.Label10.Text = "Eject DVD"
            Data1.Label10.Text = Dvd
        ElseIf Base.Label11.Visible = False Then
            Base.Label11.Visible = True
            Base.Label11.Enabled = True
            Base.Label11.Text = "Eject DVD"
            Data1.Label11.Text = Dvd
        ElseIf Base.Label12.Visible = False Then
            Base.Label12.Visible = True
            Base.Label12.Enabled = True
            Base.Label12.Text = "Eject DVD"
            Data1.Label12.Text = Dvd
        ElseIf Base.Label13.Visible = False Then
            Base.Label13.Visible = True
            Base.Label13.Enabled = True
            Base.Label13.Text = "Eject DVD"
            Data1.Label13.Text = Dvd
        ElseIf Base.Label14.Visible = False Then
            Base.Label14.Visible = True
            Base.Label14.Enabled = True
            Base.Label14.Text = "Eject DVD"
            Data1.Label14.Text = Dvd
        ElseIf Base.Label15.Visible = False Then
            Base.Label15.Visible = True
            Base.Label15.Enabled = True
            Base.Label15.Text = "Eject DVD"
            Data1.Label15.Text = Dvd
        ElseIf Base.Label16.Visible = False Then
            Base.Label16.Visible = True
            Base.Label16.Enabled = True
            Base.Label16.Text = "Eject DVD"
            Data1.Label16.Text = Dvd
        ElseIf Base.Label17.Visible = False Then
            Base.Label17.Visible = True
            Base.Label17.Enabled = True
            Base.Label17.Text = "Eject DVD"
            Data1.Label17.Text = Dvd
        ElseIf Base.Label18.Visible = False Then
            Base.Label18.Visible = True
            Base.Label18.Enabled = True
            Base.Label18.Text = "Eject DVD"
            Data1.Label18.Text = Dvd
        ElseIf Base.Label19.Visible = False Then
            Base.Label19.Visible = True
            Base.Label19.Enabled = True
            Base.Label19.Text = "Eject DVD"
            Data1.Label19.Text = Dvd
        ElseIf Base.Label20.Visible = False Then
            Base.Label20.Visible = True
            Base.Label20.Enabled = True
            Base.Label20.Text = "Eject DVD"
            Data1.Label20.Text = Dvd
        ElseIf Base.Label21.Visible = False Then
            Base.Label21.Visible = True
            Base.Label21.Enabled = True
            Base.Label21.Text = "Eject DVD"
            Data1.Label21.Text = Dvd
        ElseIf Base.Label22.Visible = False Then
            Base.Label22.Visible = True
            Base.Label22.Enabled = True
            Base.Label22.Text = "Eject DVD"
            Data1.Label22.Text = Dvd
        ElseIf Base.Label23.Visible = False Then
            Base.Label23.Visible = True
            Base.Label23.Enabled = True
            Base.Label23.Text = "Eject DVD"
            Data1.Label23.Text = Dvd
        ElseIf Base.Label24.Visible = False Then
            Base.Label24.Visible = True
            Base.Label24.Enabled = True
            Base.Label24.Text = "Eject DVD"
            Data1.Label24.Text = Dvd
        ElseIf Base.Label25.Visible = False Then
            Base.Label25.Visible = True
            Base.Label25.Enabled = True
            Base.Label25.Text = "Eject DVD"
            Data1.Label25.Text = Dvd
        ElseIf Base.Label26.Visible = False Then
            Base.Label26.Visible = True
            Base.Label26.Enabled = True
            Base.Label26.Text = "Eject DVD"
            Data1.Label26.Text = Dvd
        ElseIf Base.Label27.Visible = False Then
            Base.Label27.Visible = True
            Base.Label27.Enabled = True
            Base.Label27.Text = "Eject DVD"
            Data1.Label27.Text = Dvd
        ElseIf Base.Label28.Visible = False Then
            Base.Label28.Visible = True
            Base.Label28.Enabled = True
            Base.Label28.Text = "Eject DVD"
            Data1.Label28.Text = Dvd
        ElseIf Base.Label29.Visible = False Then
            Base.Label29.Visible = True
            Base.Label29.Enabled = True
            Base.Label29.Text = "Eject DVD"
            Data1.Label29.Text = Dvd
        ElseIf Base.Label30.Visible = False Then
            Base.Label30.Visible = True
            Base.Label30.Enabled = True
            Base.Label30.Text = "Eject DVD"
            Data1.Label30.Text = Dvd
        ElseIf Base.Label31.Visible = False Then
            Base.Label31.Visible = True
            Base.Label31.Enabled = True
            Base.Label31.Text = "Eject DVD"
            Data1.Label31.Text = Dvd
        ElseIf Base.Label32.Visible = False Then
            Base.Label32.Visible = True
            Base.Label32.Enabled = True
            Base.Label32.Text = "Eject DVD"
            Data1.Label32.Text = Dvd
        ElseIf Base.Label33.Visible = False Then
            Base.Label33.Visible = True
            Base.Label33.Enabled = True
            Base.Label33.Text = "Eject DVD"
            Data1.Label33.Text = Dvd
        ElseIf Base.Label34.Visible = False Then
            Base.Label34.Visible = True
            Base.Label34.Enabled = True
            Base.Label34.Text = "Eject DVD"
            Data1.Label34.Text = Dvd
        ElseIf Base.Label35.Visible = False Then
            Base.Label35.Visible = True
            Base.Label35.Enabled = True
            Base.Label35.Text = "Eject DVD"
            Data1.Label35.Text = Dvd
        ElseIf Base.Label36.Visible = False Then
            Base.Label36.Visible = True
            Base.Label36.Enabled = True
            Base.Label36.Text = "Eject DVD"
            Data1.Label36.Text = Dvd
        ElseIf Base.Label37.Visible = False Then
            Base.Label37.Visible = True
            Base.Label37.Enabled = True
            Base.Label37.Text = "Eject DVD"
            Data1.Label37.Text = Dvd
        ElseIf Base.Label38.Visible = False Then
            Base.Label38.Visible = True
            Base.Label38.Enabled = True
            Base.Label38.Text = "Eject DVD"
            Data1.Label38.Text = Dvd
        ElseIf Base.Label39.Visible = False Then
            Base.Label39.Visible = True
            Base.Label39.Enabled = True
            Base.Label39.Text = "Eject DVD"
            Data1.Label39.Text = Dvd
        ElseIf Base.Label40.Visible = False Then
            Base.Label40.Visible = True
            Base.Label40.Enabled = True
            Base.Label40.Text = "Eject DVD"
            Data1.Label40.Text = Dvd
        ElseIf Base.Label41.Visible = False Then
            Base.Label41.Visible = True
            Base.Label41.Enabled = True
            Base.Label41.Text = "Eject DVD"
            Data1.Label41.Text = Dvd
        ElseIf Base.Label42.Visible = False Then
            Base.Label42.Visible = True
            Base.Label42.Enabled = True
            Base.Label42.Text = "Eject DVD"
            Data1.Label42.Text = Dvd
        ElseIf Base.Label43.Visible = False Then
            Base.Label43.Visible = True
            Base.Label43.Enabled = True
            Base.Label43.Text = "Eject DVD"
            Data1.Label43.Text = Dvd
        ElseIf Base.Label44.Visible = False Then
            Base.Label44.Visible = True
            Base.Label44.Enabled = True
            Base.Label44.Text = "Eject DVD"
            Data1.Label44.Text = Dvd
        ElseIf Base.Label45.Visible = False Then
            Base.Label45.Visible = True
            Base.Label45.Enabled = True
            Base.Label45.Text = "Eject DVD"
            Data1.Label45.Text = Dvd
        ElseIf Base.Label46.Visible = False Then
            Base.Label46.Visible = True
            Base.Label46.Enabled = True
            Base.Label46.Text = "Eject DVD"
            Data1.Label46.Text = Dvd
        ElseIf Base.Label47.Visible = False Then
            Base.Label47.Visible = True
            Base.Label47.Enabled = True
            Base.Label47.Text = "Eject DVD"
            Data1.Label47.Text = Dvd
        ElseIf Base.Label48.Visible = False Then
            Base.Label48.Visible = True
            Base.Label48.Enabled = True
            Base.Label48.Text = "Eject DVD"
            Data1.Label48.Text = Dvd
        ElseIf Base.Label49.Visible = False Then
            Base.Label49.Visible = True
            Base.Label49.Enabled = True
            Base.Label49.Text = "Eject DVD"
            Data1.Label49.Text = Dvd
        ElseIf Base.Label50.Visible = False Then
            Base.Label50.Visible = True
            Base.Label50.Enabled = True
            Base.Label50.Text = "Eject DVD"
            Data1.Label50.Text = Dvd
        ElseIf Base.Label51.Visible = False Then
            Base.Label51.Visible = True
            Base.Label51.Enabled = True
            Base.Label51.Text = "Eject DVD"
            Data1.Label51.Text = Dvd
        ElseIf Base.Label52.Visible = False Then
            Base.Label52.Visible = True
            Base.Label52.Enabled = True
            Base.Label52.Text = "Eject DVD"
            Data1.Label52.Text = Dvd
        ElseIf Base.Label53.Visible = False Then
            Base.Label53.Visible = True
            Base.Label53.Enabled = True
            Base.Label53.Text = "Eject DVD"
            Data1.Label53.Text = Dvd
        ElseIf Base.Label54.Visible = False Then
            Base.Label54.Visible = True
            Base.Label54.Enabled = True
            Base.Label54.Text = "Eject DVD"
            Data1.Label54.Text = Dvd
        ElseIf Base.Label55.Visible = False Then
            Base.Label55.Visible = True
            Base.Label55.Enabled = True
            Base.Label55.Text = "Eject DVD"
            Data1.Label55.Text = Dvd
        ElseIf Base.Label56.Visible = False Then
            Base.Label56.Visible = True
            Base.Label56.Enabled = True
            Base.Label56.Text = "Eject DVD"
            Data1.Label56.Text = Dvd
        ElseIf Base.Label57.Visible = False Then
            Base.Label57.Visible = True
            Base.Label57.Enabled = True
            Base.Label57.Text = "Eject DVD"
            Data1.Label57.Text = Dvd
        ElseIf Base.Label58.Visible = False Then
            Base.Label58.Visible = True
            Base.Label58.Enabled = True
            Base.Label58.Text = "Eject DVD"
            Data1.Label58.Text = Dvd
        ElseIf Base.Label59.Visible = False Then
            Base.Label59.Visible = True
            Base.Label59.Enabled = True
            Base.Label59.Text = "Eject DVD"
            Data1.Label59.Text = Dvd
        ElseIf Base.Label60.Visible = False Then
            Base.Label60.Visible = True
            Base.Label60.Enabled = True
            Base.Label60.Text = "Eject DVD"
            Data1.Label60.Text = Dvd
        ElseIf Base.Label61.Visible = False Then
            Base.Label61.Visible = True
            Base.Label61.Enabled = True
            Base.Label61.Text = "Eject DVD"
            Data1.Label61.Text = Dvd
        ElseIf Base.Label62.Visible = False Then
            Base.Label62.Visible = True
            Base.Label62.Enabled = True
            Base.Label62.Text = "Eject DVD"
            Data1.Label62.Text = Dvd
        ElseIf Base.Label63.Visible = False Then
            Base.Label63.Visible = True
            Base.Label63.Enabled = True
            Base.Label63.Text = "Eject DVD"
            Data1.Label63.Text = Dvd
        ElseIf Base.Label64.Visible = False Then
            Base.Label64.Visible = True
            Base.Label64.Enabled = True
            Base.Label64.Text = "Eject DVD"
            Data1.Label64.Text = Dvd
        ElseIf Base.Label65.Visible = False Then
            Base.Label65.Visible = True
            Base.Label65.Enabled = True
            Base.Label65.Text = "Eject DVD"
            Data1.Label65.Text = Dvd
        ElseIf Base.Label66.Visible = False Then
            Base.Label66.Visible = True
            Base.Label66.Enabled = True
            Base.Label66.Text = "Eject DVD"
            Data1.Label66.Text = Dvd
        ElseIf Base.Label67.Visible = False Then
            Base.Label67.Visible = True
            Base.Label67.Enabled = True
            Base.Label67.Text = "Eject DVD"
            Data1.Label67.Text = Dvd
        ElseIf Base.Label68.Visible = False Then
            Base.Label68.Visible = True
            Base.Label68.Enabled = True
            Base.Label68.Text = "Eject DVD"
            Data1.Label68.Text = Dvd
        ElseIf Base.Label69.Visible = False Then
            Base.Label69.Visible = True
            Base.Label69.Enabled = True
            Base.Label69.Text = "Eject DVD"
            Data1.Label69.Text = Dvd
        ElseIf Base.Label70.Visible = False Then
            Base.Label70.Visible = True
            Base.Label70.Enabled = True
            Base.Label70.Text = "Eject DVD"
            Data1.Label70.Text = Dvd
        ElseIf Base.Label71.Visible = False Then
            Base.Label71.Visible = True
            Base.Label71.Enabled = True
            Base.Label71.Text = "Eject DVD"
            Data1.Label71.Text = Dvd
        ElseIf Base.Label72.Visible = False Then
            Base.Label72.Visible = True
            Base.Label72.Enabled = True
            Base.Label72.Text = "Eject DVD"
            Data1.Label72.Text = Dvd
        ElseIf Base.Label73.Visible = False Then
            Base.Label73.Visible = True
            Base.Label73.Enabled = True
            Base.Label73.Text = "Eject DVD"
            Data1.Label73.Text = Dvd
        ElseIf Base.Label74.Visible = False Then
            Base.Label74.Visible = True
            Base.Label74.Enabled = True
            Base.Label74.Text = "Eject DVD"
            Data1.Label74.Text = Dvd
        ElseIf Base.Label75.Visible = False Then
            Base.Label75.Visible = True
            Base.Label75.Enabled = True
            Base.Label75.Text = "Eject DVD"
            Data1.Label75.Text = Dvd
        ElseIf Base.Label76.Visible = False Then
            Base.Label76.Visible = True
            Base.Label76.Enabled = True
            Base.Label76.Text = "Eject DVD"
            Data1.Label76.Text = Dvd
        ElseIf Base.Label77.Visible = False Then
            Base.Label77.Visible = True
            Base.Label77.Enabled = True
            Base.Label77.Text = "Eject DVD"
            Data1.Label77.Text = Dvd
        ElseIf Base.Label78.Visible = False Then
            Base.Label78.Visible = True
            Base.Label78.Enabled = True
            Base.Label78.Text = "Eject DVD"
            Data1.Label78.Text = Dvd
        ElseIf Base.Label79.Visible = False Then
            Base.Label79.Visible = True
            Base.Label79.Enabled = True
            Base.Label79.Text = "Eject DVD"
            Data1.Label79.Text = Dvd
        ElseIf Base.Label80.Visible = False Then
            Base.Label80.Visible = True
            Base.Label80.Enabled = True
            Base.Label80.Text = "Eject DVD"
            Data1.Label80.Text = Dvd
        ElseIf Base.Label81.Visible = False Then
            Base.Label81.Visible = True
            Base.Label81.Enabled = True
            Base.Label81.Text = "Eject DVD"
            Data1.Label81.Text = Dvd
        ElseIf Base.Label82.Visible = False Then
            Base.Label82.Visible = True
            Base.Label82.Enabled = True
            Base.Label82.Text = "Eject DVD"
            Data1.Label82.Text = Dvd
        ElseIf Base.Label83.Visible = False Then
            Base.Label83.Visible = True
            Base.Label83.Enabled = True
            Base.Label83.Text = "Eject DVD"
            Data1.Label83.Text = Dvd
        ElseIf Base.Label84.Visible = False Then
            ' Label84 is the last slot tested. Once it is visible, the next Apply falls through to
            ' the Else branch.
            Base.Label84.Visible = True
            Base.Label84.Enabled = True
            Base.Label84.Text = "Eject DVD"
            Data1.Label84.Text = Dvd

        Else
            ' Reached only when all 84 Base labels are visible. The message tells the user that
            ' the graphical list is full but the code can still be used. Exit Sub returns before
            ' the append and the Close, so RichTextBox1 keeps its text, no label changes, and the
            ' dialog stays open with Base.Enabled as it was.
            MessageBox.Show("La place limite à été atteint pour l'interface graphique. Vous pouvez toujours utilisez le code.", "VBScreator", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub


        End If
        ' The snippet always goes at the end of the script, whatever slot number was claimed. For
        ' example, existing text MsgBox "a" becomes MsgBox "a", a line break, the Set oWMP line
        ' and the rest through End If and a final line break. The + joins two Strings here, so it
        ' acts like &.
        Base.RichTextBox1.Text = code + Dvd
        ' Set before Close; the FormClosing handler sets it again while the dialog shuts.
        Base.Enabled = True
        ' Closing after a successful add runs FormClosing, so the re-enable and the close happen
        ' together on both the Apply and Cancel paths.
        Me.Close()
    End Sub
End Class
