Imports System.IO
''' <summary>
''' The new project's name and folder live only in TextBox1 and TextBox2. Load seeds them, one of
''' two timers keeps TextBox2 derived from TextBox1, and the create button reads both at click time.
''' While the dialog is open Base stays disabled. Every exit path (cancel, window close, successful
''' create) re-enables Base and sets its menu items, so any new exit path must do the same or Base
''' stays disabled.
''' </summary>
Public Class NewProj

    ''' <summary>
    ''' Probes Documents\VBScreator\Projects\Project1 through Project100 in order and stops at the
    ''' first folder that does not exist, writing its name and full path into the two text boxes.
    ''' Example: with Project1 and Project2 present but not Project3, TextBox1 becomes Project3.
    ''' Only the folder's existence is checked, not its contents. The suggestion is checked again in
    ''' Button1_Click, because the folder may be created after loading.
    ''' </summary>
    Private Sub NewProj_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        ' Disabling Base blocks input to the editor while this dialog is open; the cancel button,
        ' the create button and FormClosing each set it back to True.
        Base.Enabled = False
        ' The Documents path is read again for every condition. A condition is evaluated only if
        ' every earlier folder exists, so when nothing has been created yet this first test
        ' succeeds and no other folder is probed.
        If Not Directory.Exists(My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\VBScreator\Projects\Project1") Then
            ' The name written here is what Timer1 and Timer2 append to build the location, so
            ' TextBox1 drives the path from the first tick on.
            TextBox1.Text = "Project1"
            ' This value does not last long: Timer1 is enabled from the designer and rebuilds
            ' TextBox2 from TextBox1 every 10 ms, so the path the user sees comes from that tick
            ' unless the user has browsed.
            TextBox2.Text = My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\VBScreator\Projects\Project1"
        ElseIf Not Directory.Exists(My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\VBScreator\Projects\Project2") Then
            ' Reached only when Project1 exists. Each later branch likewise assumes all
            ' lower-numbered folders exist, so a gap is filled first: with Project1 and Project3
            ' present, Project2 is offered.
            TextBox1.Text = "Project2"
            TextBox2.Text = My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\VBScreator\Projects\Project2"
        ElseIf Not Directory.Exists(My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\VBScreator\Projects\Project3") Then
            TextBox1.Text = "Project3"
            TextBox2.Text = My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\VBScreator\Projects\Project3"
        ElseIf Not Directory.Exists(My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\VBScreator\Projects\Project4") Then
            TextBox1.Text = "Project4"
            TextBox2.Text = My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\VBScreator\Projects\Project4"
        ElseIf Not Directory.Exists(My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\VBScreator\Projects\Project5") Then
            TextBox1.Text = "Project5"
            TextBox2.Text = My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\VBScreator\Projects\Project5"
        ElseIf Not Directory.Exists(My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\VBScreator\Projects\Project6") Then
            TextBox1.Text = "Project6"
            TextBox2.Text = My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\VBScreator\Projects\Project6"
        ElseIf Not Directory.Exists(My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\VBScreator\Projects\Project7") Then
            TextBox1.Text = "Project7"
            TextBox2.Text = My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\VBScreator\Projects\Project7"
        ElseIf Not Directory.Exists(My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\VBScreator\Projects\Project8") Then
            TextBox1.Text = "Project8"
            TextBox2.Text = My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\VBScreator\Projects\Project8"
        ElseIf Not Directory.Exists(My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\VBScreator\Projects\Project9") Then
            TextBox1.Text = "Project9"
            TextBox2.Text = My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\VBScreator\Projects\Project9"
        ElseIf Not Directory.Exists(My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\VBScreator\Projects\Project10") Then
            ' Each number is a separate folder check, not a sort of names, so Project10 is offered
            ' only after Project1 to Project9 all exist.
            TextBox1.Text = "Project10"
            TextBox2.Text = My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\VBScreator\Projects\Project10"
        ElseIf Not Directory.Exists(My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\VBScreator\Projects\Project11") Then
            TextBox1.Text = "Project11"
            TextBox2.Text = My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\VBScreator\Projects\Project11"
        ElseIf Not Directory.Exists(My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\VBScreator\Projects\Project12") Then
            TextBox1.Text = "Project12"
            TextBox2.Text = My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\VBScreator\Projects\Project12"
        ElseIf Not Directory.Exists(My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\VBScreator\Projects\Project13") Then
            TextBox1.Text = "Project13"
            TextBox2.Text = My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\VBScreator\Projects\Project13"
        ElseIf Not Directory.Exists(My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\VBScreator\Projects\Project14") Then
            TextBox1.Text = "Project14"
            TextBox2.Text = My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\VBScreator\Projects\Project14"
        ElseIf Not Directory.Exists(My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\VBScreator\Projects\Project15") Then
            TextBox1.Text = "Project15"
            TextBox2.Text = My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\VBScreator\Projects\Project15"
        ElseIf Not Directory.Exists(My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\VBScreator\Projects\Project16") Then
            TextBox1.Text = "Project16"
            TextBox2.Text = My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\VBScreator\Projects\Project16"
        ElseIf Not Directory.Exists(My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\VBScreator\Projects\Project17") Then
            TextBox1.Text = "Project17"
            TextBox2.Text = My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\VBScreator\Projects\Project17"
        ElseIf Not Directory.Exists(My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\VBScreator\Projects\Project18") Then
            TextBox1.Text = "Project18"
            TextBox2.Text = My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\VBScreator\Projects\Project18"
        ElseIf Not Directory.Exists(My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\VBScreator\Projects\Project19") Then
            TextBox1.Text = "Project19"
            TextBox2.Text = My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\VBScreator\Projects\Project19"
        ElseIf Not Directory.Exists(My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\VBScreator\Projects\Project20") Then
            TextBox1.Text = "Project20"
            TextBox2.Text = My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\VBScreator\Projects\Project20"
        ElseIf Not Directory.Exists(My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\VBScreator\Projects\Project21") Then
            TextBox1.Text = "Project21"
            TextBox2.Text = My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\VBScreator\Projects\Project21"
        ElseIf Not Directory.Exists(My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\VBScreator\Projects\Project22") Then
            TextBox1.Text = "Project22"
            TextBox2.Text = My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\VBScreator\Projects\Project22"
        ElseIf Not Directory.Exists(My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\VBScreator\Projects\Project23") Then
            TextBox1.Text = "Project23"
            TextBox2.Text = My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\VBScreator\Projects\Project23"
        ElseIf Not Directory.Exists(My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\VBScreator\Projects\Project24") Then
            TextBox1.Text = "Project24"
            TextBox2.Text = My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\VBScreator\Projects\Project24"
        ElseIf Not Directory.Exists(My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\VBScreator\Projects\Project25") Then
            TextBox1.Text = "Project25"
            TextBox2.Text = My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\VBScreator\Projects\Project25"
        ElseIf Not Directory.Exists(My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\VBScreator\Projects\Project26") Then
            TextBox1.Text = "Project26"
            TextBox2.Text = My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\VBScreator\Projects\Project26"
        ElseIf Not Directory.Exists(My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\VBScreator\Projects\Project27") Then
            TextBox1.Text = "Project27"
            TextBox2.Text = My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\VBScreator\Projects\Project27"
        ElseIf Not Directory.Exists(My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\VBScreator\Projects\Project28") Then
            TextBox1.Text = "Project28"
            TextBox2.Text = My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\VBScreator\Projects\Project28"
        ElseIf Not Directory.Exists(My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\VBScreator\Projects\Project29") Then
            TextBox1.Text = "Project29"
            TextBox2.Text = My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\VBScreator\Projects\Project29"
        ElseIf Not Directory.Exists(My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\VBScreator\Projects\Project30") Then
            TextBox1.Text = "Project30"
            TextBox2.Text = My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\VBScreator\Projects\Project30"
        ElseIf Not Directory.Exists(My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\VBScreator\Projects\Project31") Then
            TextBox1.Text = "Project31"
            TextBox2.Text = My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\VBScreator\Projects\Project31"
        ElseIf Not Directory.Exists(My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\VBScreator\Projects\Project32") Then
            TextBox1.Text = "Project32"
            TextBox2.Text = My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\VBScreator\Projects\Project32"
        ElseIf Not Directory.Exists(My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\VBScreator\Projects\Project33") Then
            TextBox1.Text = "Project33"
            TextBox2.Text = My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\VBScreator\Projects\Project33"
        ElseIf Not Directory.Exists(My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\VBScreator\Projects\Project34") Then
            TextBox1.Text = "Project34"
            TextBox2.Text = My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\VBScreator\Projects\Project34"
        ElseIf Not Directory.Exists(My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\VBScreator\Projects\Project35") Then
            TextBox1.Text = "Project35"
            TextBox2.Text = My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\VBScreator\Projects\Project35"
        ElseIf Not Directory.Exists(My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\VBScreator\Projects\Project36") Then
            TextBox1.Text = "Project36"
            TextBox2.Text = My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\VBScreator\Projects\Project36"
        ElseIf Not Directory.Exists(My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\VBScreator\Projects\Project37") Then
            TextBox1.Text = "Project37"
            TextBox2.Text = My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\VBScreator\Projects\Project37"
        ElseIf Not Directory.Exists(My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\VBScreator\Projects\Project38") Then
            TextBox1.Text = "Project38"
            TextBox2.Text = My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\VBScreator\Projects\Project38"
        ElseIf Not Directory.Exists(My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\VBScreator\Projects\Project39") Then
            TextBox1.Text = "Project39"
            TextBox2.Text = My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\VBScreator\Projects\Project39"
        ElseIf Not Directory.Exists(My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\VBScreator\Projects\Project40") Then
            TextBox1.Text = "Project40"
            TextBox2.Text = My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\VBScreator\Projects\Project40"
        ElseIf Not Directory.Exists(My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\VBScreator\Projects\Project41") Then
            TextBox1.Text = "Project41"
            TextBox2.Text = My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\VBScreator\Projects\Project41"
        ElseIf Not Directory.Exists(My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\VBScreator\Projects\Project42") Then
            TextBox1.Text = "Project42"
            TextBox2.Text = My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\VBScreator\Projects\Project42"
        ElseIf Not Directory.Exists(My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\VBScreator\Projects\Project43") Then
            TextBox1.Text = "Project43"
            TextBox2.Text = My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\VBScreator\Projects\Project43"
        ElseIf Not Directory.Exists(My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\VBScreator\Projects\Project44") Then
            TextBox1.Text = "Project44"
            TextBox2.Text = My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\VBScreator\Projects\Project44"
        ElseIf Not Directory.Exists(My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\VBScreator\Projects\Project45") Then
            TextBox1.Text = "Project45"
            TextBox2.Text = My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\VBScreator\Projects\Project45"
        ElseIf Not Directory.Exists(My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\VBScreator\Projects\Project46") Then
            TextBox1.Text = "Project46"
            TextBox2.Text = My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\VBScreator\Projects\Project46"
        ElseIf Not Directory.Exists(My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\VBScreator\Projects\Project47") Then
            TextBox1.Text = "Project47"
            TextBox2.Text = My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\VBScreator\Projects\Project47"
        ElseIf Not Directory.Exists(My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\VBScreator\Projects\Project48") Then
            TextBox1.Text = "Project48"
            TextBox2.Text = My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\VBScreator\Projects\Project48"
        ElseIf Not Directory.Exists(My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\VBScreator\Projects\Project49") Then
            TextBox1.Text = "Project49"
            TextBox2.Text = My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\VBScreator\Projects\Project49"
        ElseIf Not Directory.Exists(My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\VBScreator\Projects\Project50") Then
            TextBox1.Text = "Project50"
            TextBox2.Text = My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\VBScreator\Projects\Project50"
        ElseIf Not Directory.Exists(My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\VBScreator\Projects\Project51") Then
            TextBox1.Text = "Project51"
            TextBox2.Text = My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\VBScreator\Projects\Project51"
        ElseIf Not Directory.Exists(My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\VBScreator\Projects\Project52") Then
            TextBox1.Text = "Project52"
            TextBox2.Text = My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\VBScreator\Projects\Project52"
        ElseIf Not Directory.Exists(My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\VBScreator\Projects\Project53") Then
            TextBox1.Text = "Project53"
            TextBox2.Text = My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\VBScreator\Projects\Project53"
        ElseIf Not Directory.Exists(My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\VBScreator\Projects\Project54") Then
            TextBox1.Text = "Project54"
            TextBox2.Text = My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\VBScreator\Projects\Project54"
        ElseIf Not Directory.Exists(My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\VBScreator\Projects\Project55") Then
            TextBox1.Text = "Project55"
            TextBox2.Text = My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\VBScreator\Projects\Project55"
        ElseIf Not Directory.Exists(My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\VBScreator\Projects\Project56") Then
            TextBox1.Text = "Project56"
            TextBox2.Text = My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\VBScreator\Projects\Project56"
        ElseIf Not Directory.Exists(My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\VBScreator\Projects\Project57") Then
            TextBox1.Text = "Project57"
            TextBox2.Text = My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\VBScreator\Projects\Project57"
        ElseIf Not Directory.Exists(My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\VBScreator\Projects\Project58") Then
            TextBox1.Text = "Project58"
            TextBox2.Text = My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\VBScreator\Projects\Project58"
        ElseIf Not Directory.Exists(My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\VBScreator\Projects\Project59") Then
            TextBox1.Text = "Project59"
            TextBox2.Text = My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\VBScreator\Projects\Project59"
        ElseIf Not Directory.Exists(My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\VBScreator\Projects\Project60") Then
            TextBox1.Text = "Project60"
            TextBox2.Text = My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\VBScreator\Projects\Project60"
        ElseIf Not Directory.Exists(My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\VBScreator\Projects\Project61") Then
            TextBox1.Text = "Project61"
            TextBox2.Text = My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\VBScreator\Projects\Project61"
        ElseIf Not Directory.Exists(My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\VBScreator\Projects\Project62") Then
            TextBox1.Text = "Project62"
            TextBox2.Text = My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\VBScreator\Projects\Project62"
        ElseIf Not Directory.Exists(My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\VBScreator\Projects\Project63") Then
            TextBox1.Text = "Project63"
            TextBox2.Text = My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\VBScreator\Projects\Project63"
        ElseIf Not Directory.Exists(My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\VBScreator\Projects\Project64") Then
            TextBox1.Text = "Project64"
            TextBox2.Text = My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\VBScreator\Projects\Project64"
        ElseIf Not Directory.Exists(My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\VBScreator\Projects\Project65") Then
            TextBox1.Text = "Project65"
            TextBox2.Text = My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\VBScreator\Projects\Project65"
        ElseIf Not Directory.Exists(My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\VBScreator\Projects\Project66") Then
            TextBox1.Text = "Project66"
            TextBox2.Text = My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\VBScreator\Projects\Project66"
        ElseIf Not Directory.Exists(My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\VBScreator\Projects\Project67") Then
            TextBox1.Text = "Project67"
            TextBox2.Text = My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\VBScreator\Projects\Project67"
        ElseIf Not Directory.Exists(My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\VBScreator\Projects\Project68") Then
            TextBox1.Text = "Project68"
            TextBox2.Text = My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\VBScreator\Projects\Project68"
        ElseIf Not Directory.Exists(My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\VBScreator\Projects\Project69") Then
            TextBox1.Text = "Project69"
            TextBox2.Text = My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\VBScreator\Projects\Project69"
        ElseIf Not Directory.Exists(My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\VBScreator\Projects\Project70") Then
            TextBox1.Text = "Project70"
            TextBox2.Text = My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\VBScreator\Projects\Project70"
        ElseIf Not Directory.Exists(My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\VBScreator\Projects\Project71") Then
            TextBox1.Text = "Project71"
            TextBox2.Text = My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\VBScreator\Projects\Project71"
        ElseIf Not Directory.Exists(My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\VBScreator\Projects\Project72") Then
            TextBox1.Text = "Project72"
            TextBox2.Text = My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\VBScreator\Projects\Project72"
        ElseIf Not Directory.Exists(My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\VBScreator\Projects\Project73") Then
            TextBox1.Text = "Project73"
            TextBox2.Text = My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\VBScreator\Projects\Project73"
        ElseIf Not Directory.Exists(My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\VBScreator\Projects\Project74") Then
            TextBox1.Text = "Project74"
            TextBox2.Text = My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\VBScreator\Projects\Project74"
        ElseIf Not Directory.Exists(My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\VBScreator\Projects\Project75") Then
            TextBox1.Text = "Project75"
            TextBox2.Text = My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\VBScreator\Projects\Project75"
        ElseIf Not Directory.Exists(My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\VBScreator\Projects\Project76") Then
            TextBox1.Text = "Project76"
            TextBox2.Text = My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\VBScreator\Projects\Project76"
        ElseIf Not Directory.Exists(My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\VBScreator\Projects\Project77") Then
            TextBox1.Text = "Project77"
            TextBox2.Text = My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\VBScreator\Projects\Project77"
        ElseIf Not Directory.Exists(My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\VBScreator\Projects\Project78") Then
            TextBox1.Text = "Project78"
            TextBox2.Text = My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\VBScreator\Projects\Project78"
        ElseIf Not Directory.Exists(My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\VBScreator\Projects\Project79") Then
            TextBox1.Text = "Project79"
            TextBox2.Text = My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\VBScreator\Projects\Project79"
        ElseIf Not Directory.Exists(My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\VBScreator\Projects\Project80") Then
            TextBox1.Text = "Project80"
            TextBox2.Text = My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\VBScreator\Projects\Project80"
        ElseIf Not Directory.Exists(My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\VBScreator\Projects\Project81") Then
            TextBox1.Text = "Project81"
            TextBox2.Text = My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\VBScreator\Projects\Project81"
        ElseIf Not Directory.Exists(My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\VBScreator\Projects\Project82") Then
            TextBox1.Text = "Project82"
            TextBox2.Text = My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\VBScreator\Projects\Project82"
        ElseIf Not Directory.Exists(My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\VBScreator\Projects\Project83") Then
            TextBox1.Text = "Project83"
            TextBox2.Text = My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\VBScreator\Projects\Project83"
        ElseIf Not Directory.Exists(My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\VBScreator\Projects\Project84") Then
            TextBox1.Text = "Project84"
            TextBox2.Text = My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\VBScreator\Projects\Project84"
        ElseIf Not Directory.Exists(My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\VBScreator\Projects\Project85") Then
            TextBox1.Text = "Project85"
            TextBox2.Text = My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\VBScreator\Projects\Project85"
        ElseIf Not Directory.Exists(My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\VBScreator\Projects\Project86") Then
            TextBox1.Text = "Project86"
            TextBox2.Text = My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\VBScreator\Projects\Project86"
        ElseIf Not Directory.Exists(My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\VBScreator\Projects\Project87") Then
            TextBox1.Text = "Project87"
            TextBox2.Text = My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\VBScreator\Projects\Project87"
        ElseIf Not Directory.Exists(My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\VBScreator\Projects\Project88") Then
            TextBox1.Text = "Project88"
            TextBox2.Text = My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\VBScreator\Projects\Project88"
        ElseIf Not Directory.Exists(My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\VBScreator\Projects\Project89") Then
            TextBox1.Text = "Project89"
            TextBox2.Text = My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\VBScreator\Projects\Project89"
        ElseIf Not Directory.Exists(My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\VBScreator\Projects\Project90") Then
            TextBox1.Text = "Project90"
            TextBox2.Text = My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\VBScreator\Projects\Project90"
        ElseIf Not Directory.Exists(My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\VBScreator\Projects\Project91") Then
            TextBox1.Text = "Project91"
            TextBox2.Text = My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\VBScreator\Projects\Project91"
        ElseIf Not Directory.Exists(My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\VBScreator\Projects\Project92") Then
            TextBox1.Text = "Project92"
            TextBox2.Text = My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\VBScreator\Projects\Project92"
        ElseIf Not Directory.Exists(My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\VBScreator\Projects\Project93") Then
            TextBox1.Text = "Project93"
            TextBox2.Text = My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\VBScreator\Projects\Project93"
        ElseIf Not Directory.Exists(My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\VBScreator\Projects\Project94") Then
            TextBox1.Text = "Project94"
            TextBox2.Text = My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\VBScreator\Projects\Project94"
        ElseIf Not Directory.Exists(My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\VBScreator\Projects\Project95") Then
            TextBox1.Text = "Project95"
            TextBox2.Text = My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\VBScreator\Projects\Project95"
        ElseIf Not Directory.Exists(My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\VBScreator\Projects\Project96") Then
            TextBox1.Text = "Project96"
            TextBox2.Text = My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\VBScreator\Projects\Project96"
        ElseIf Not Directory.Exists(My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\VBScreator\Projects\Project97") Then
            TextBox1.Text = "Project97"
            TextBox2.Text = My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\VBScreator\Projects\Project97"
        ElseIf Not Directory.Exists(My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\VBScreator\Projects\Project98") Then
            TextBox1.Text = "Project98"
            TextBox2.Text = My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\VBScreator\Projects\Project98"
        ElseIf Not Directory.Exists(My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\VBScreator\Projects\Project99") Then
            TextBox1.Text = "Project99"
            TextBox2.Text = My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\VBScreator\Projects\Project99"
        ElseIf Not Directory.Exists(My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\VBScreator\Projects\Project100") Then
            ' Last numbered candidate; probing stops here, so there is no Project101 and the next
            ' suggestion is a fixed name.
            TextBox1.Text = "Project100"
            TextBox2.Text = My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\VBScreator\Projects\Project100"
        Else
            ' Chosen when all hundred folders exist. This path is not tested here; if a Project∞
            ' folder also exists, Button1_Click refuses it as an existing project.
            TextBox1.Text = "Project∞"
            TextBox2.Text = My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\VBScreator\Projects\Project∞"
        End If
    End Sub

    ''' <summary>
    ''' Runs on every close, including the Close calls made by Button3_Click and Button1_Click, so
    ''' this is the common place where Base is restored. Items 4 and 5 are turned off here while the
    ''' others are turned on. They stay off unless code that runs after the Close call enables them
    ''' again, as Button1_Click does.
    ''' </summary>
    Private Sub NewProj_FormClosing(sender As System.Object, e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Base.Enabled = True
        Base.ToolStripMenuItem1.Enabled = True
        Base.ToolStripMenuItem2.Enabled = True
        Base.ToolStripMenuItem3.Enabled = True
        ' ToolStripMenuItem4 and ToolStripMenuItem5 are the only items this handler switches off;
        ' Button1_Click sets them True again after its Close call to undo this.
        Base.ToolStripMenuItem4.Enabled = False
        Base.ToolStripMenuItem5.Enabled = False
        Base.ToolStripMenuItem6.Enabled = True
        Base.ToolStripMenuItem7.Enabled = True
        Base.ToolStripMenuItem8.Enabled = True
        Base.ToolStripMenuItem9.Enabled = True
        Base.ToolStripMenuItem10.Enabled = True
        Base.ToolStripMenuItem11.Enabled = True
        ' ToolStripMenuItem12 is set here and in Button3_Click but not in Button1_Click's enable
        ' blocks, so after a successful create it keeps the True value this handler gives it.
        Base.ToolStripMenuItem12.Enabled = True
    End Sub

    ''' <summary>
    ''' Cancel path: restores Base the same way FormClosing does, then closes. Close raises
    ''' FormClosing, which repeats these assignments, so the final menu state is the same either
    ''' way. Nothing on disk is created or changed.
    ''' </summary>
    Private Sub Button3_Click(sender As System.Object, e As System.EventArgs) Handles Button3.Click
        Base.Enabled = True
        Base.ToolStripMenuItem1.Enabled = True
        Base.ToolStripMenuItem2.Enabled = True
        Base.ToolStripMenuItem3.Enabled = True
        Base.ToolStripMenuItem4.Enabled = False
        Base.ToolStripMenuItem5.Enabled = False
        Base.ToolStripMenuItem6.Enabled = True
        Base.ToolStripMenuItem7.Enabled = True
        Base.ToolStripMenuItem8.Enabled = True
        Base.ToolStripMenuItem9.Enabled = True
        Base.ToolStripMenuItem10.Enabled = True
        ' Item 12 is set before item 11 here, unlike in FormClosing. The order has no effect
        ' because each line sets an independent property.
        Base.ToolStripMenuItem12.Enabled = True
        Base.ToolStripMenuItem11.Enabled = True
        ' Closes without setting a dialog result; FormClosing then sets the same menu states once
        ' more.
        Me.Close()
    End Sub

    ''' <summary>
    ''' Creates the project and resets Base for it. The steps run in this order: create the folder
    ''' (or stop if it exists), set the data2 placeholders, create an empty .vbs file, store the
    ''' name and path in data2, enable Base, close this dialog and re-enable Base's controls. It
    ''' then resets the editor text and all 84 Base labels, sets the status flags and starts
    ''' Base.Gen. Everything sits inside one Try, so a failure partway through leaves the steps
    ''' already done in place.
    ''' </summary>
    Private Sub Button1_Click(sender As System.Object, e As System.EventArgs) Handles Button1.Click
        ' Any exception from the file system, Base or data2 goes to the single handler at the end.
        ' There is no rollback, so a folder already created stays on disk even if a later step
        ' throws.
        Try
            ' Refusing an existing folder is the only check against reusing a project location.
            ' With an empty TextBox1, Timer1 produces the Projects folder itself, which gets the
            ' message if that folder exists. An empty or malformed TextBox2 makes CreateDirectory
            ' throw, which the Catch reports.
            If Not Directory.Exists(TextBox2.Text) Then
                ' CreateDirectory also creates any missing parent folders, so the first project on
                ' a machine creates VBScreator\Projects under Documents in the same call.
                Directory.CreateDirectory(TextBox2.Text)
            Else
                ' The dialog stays open with Base still disabled, so the user can change the name
                ' or browse again and press the button once more.
                MessageBox.Show("Ce projet existe déjà. Sélectionner un autre emplacement.", "VBScreator")
                Return
            End If
            ' These six data2 fields are set to placeholder strings only once the folder is made,
            ' so a refused name leaves the open project's name, folder, file and browsed folder
            ' in place.
            data2.Label1.Text = "Label1"
            data2.Label2.Text = "Label2"
            data2.Label3.Text = "Label3"
            data2.Save.Text = "Save"
            data2.Temp.Text = "Temp"
            data2.Path.Text = "Path"
            ' The script file sits inside the project folder and takes the project name. Example:
            ' name Project3 with folder ...\Projects\Project3 gives
            ' ...\Projects\Project3\Project3.vbs. After browsing to C:\Work, the folder is
            ' C:\Work\Project3 and the file is C:\Work\Project3\Project3.vbs.
            Dim FileLoc As String = TextBox2.Text & "\" & TextBox1.Text & ".vbs"
            If Not File.Exists(FileLoc) Then
                ' File.Create returns an open FileStream; disposing it at once closes the handle,
                ' leaving a zero-length file that is not held open by this dialog.
                File.Create(FileLoc).Dispose()
            End If
            ' From here on data2.Label1 holds the project name and data2.Label2 the project
            ' folder, replacing the placeholders set above. Later steps build Base's title
            ' and the script file name from data2.Label1.
            data2.Label1.Text = TextBox1.Text
            data2.Label2.Text = TextBox2.Text
            ' Enables Base, its editor area, its toolbar buttons and menu items 1 to 11 before
            ' this dialog closes; the same block is repeated after Close.
            Base.Enabled = True
            Base.Panel1.Enabled = True
            Base.RichTextBox1.Enabled = True
            Base.ToolStripButton3.Enabled = True
            Base.ToolStripButton4.Enabled = True
            Base.ToolStripButton5.Enabled = True
            Base.ToolStripButton6.Enabled = True
            Base.ToolStripButton1.Enabled = True
            Base.ToolStripButton9.Enabled = True
            Base.ToolStripButton10.Enabled = True
            ' Items 4 and 5 are set True here, but the Close below runs FormClosing, which turns
            ' them off again.
            Base.ToolStripMenuItem1.Enabled = True
            Base.ToolStripMenuItem2.Enabled = True
            Base.ToolStripMenuItem3.Enabled = True
            Base.ToolStripMenuItem4.Enabled = True
            Base.ToolStripMenuItem5.Enabled = True
            Base.ToolStripMenuItem6.Enabled = True
            Base.ToolStripMenuItem7.Enabled = True
            Base.ToolStripMenuItem8.Enabled = True
            Base.ToolStripMenuItem9.Enabled = True
            Base.ToolStripMenuItem10.Enabled = True
            Base.ToolStripMenuItem11.Enabled = True
            ' Close raises FormClosing, which switches ToolStripMenuItem4 and ToolStripMenuItem5
            ' off again. This method keeps running after Close returns, so the block below
            ' re-enables everything; without it those two items would stay off for the new
            ' project.
            Me.Close()
            ' Second pass of enables. Of these, only items 4 and 5 were changed by FormClosing;
            ' the rest repeat values already set.
            Base.Enabled = True
            Base.RichTextBox1.Enabled = True
            Base.Panel1.Enabled = True
            Base.ToolStripButton3.Enabled = True
            Base.ToolStripButton4.Enabled = True
            Base.ToolStripButton5.Enabled = True
            Base.ToolStripButton6.Enabled = True
            Base.ToolStripButton1.Enabled = True
            Base.ToolStripButton9.Enabled = True
            Base.ToolStripButton10.Enabled = True
            Base.ToolStripMenuItem1.Enabled = True
            Base.ToolStripMenuItem2.Enabled = True
            Base.ToolStripMenuItem3.Enabled = True
            ' This line and the next are the ones that matter after Close, undoing the False that
            ' FormClosing set.
            Base.ToolStripMenuItem4.Enabled = True
            Base.ToolStripMenuItem5.Enabled = True
            Base.ToolStripMenuItem6.Enabled = True
            Base.ToolStripMenuItem7.Enabled = True
            Base.ToolStripMenuItem8.Enabled = True
            Base.ToolStripMenuItem9.Enabled = True
            Base.ToolStripMenuItem10.Enabled = True
            Base.ToolStripMenuItem11.Enabled = True
            ' Temporary title built from the bare project name; a few steps later it is replaced
            ' by the name with its .vbs extension.
            Base.Text = data2.Label1.Text & " - VBScreator"
            ' Save receives the editor text as it stands before the editor is reset below, so it
            ' holds whatever was in RichTextBox1 when the create button was pressed, not the
            ' placeholder line.
            data2.Save.Text = Base.RichTextBox1.Text
            ' data2.Label3 becomes the script file name: Project3 gives Project3.vbs, matching the
            ' file created above.
            data2.Label3.Text = data2.Label1.Text & ".vbs"
            ' Starts Base's own Timer2; what its ticks do with the new project state is decided in
            ' Base.
            Base.Timer2.Start()
            ' Final window title, for example Project3.vbs - VBScreator.
            Base.Text = data2.Label3.Text & " - VBScreator"
            ' The editor gets one comment line followed by a line break, so a new project opens
            ' with placeholder text. The .vbs file on disk is still empty at this point.
            Base.RichTextBox1.Text = "'Votre code s'affiche ici." & vbNewLine
            '===============================NOME AND DATA==============================================
            Dim msgnon As String = "Non inscrit"
            ' Labels 1 to 84 on Base are each hidden, disabled and reset to Text, and the Data1
            ' label with the same number is set to Non inscrit. Each pair is written out by hand,
            ' so adding or renumbering a label means adding its four lines here; a skipped number
            ' keeps the previous project's value.
            Base.Label1.Visible = False
            Base.Label1.Enabled = False
            Base.Label1.Text = "Text"
            ' Each Data1 label is reset in the same step as the Base label with the same number,
            ' so the two stay paired.
            Data1.Label1.Text = "Non inscrit"
            Base.Label2.Visible = False
            Base.Label2.Enabled = False
            Base.Label2.Text = "Text"
            Data1.Label2.Text = "Non inscrit"
            Base.Label3.Visible = False
            Base.Label3.Enabled = False
            Base.Label3.Text = "Text"
            Data1.Label3.Text = "Non inscrit"
            Base.Label4.Visible = False
            Base.Label4.Enabled = False
            Base.Label4.Text = "Text"
            Data1.Label4.Text = "Non inscrit"
            Base.Label5.Visible = False
            Base.Label5.Enabled = False
            Base.Label5.Text = "Text"
            Data1.Label5.Text = "Non inscrit"
            Base.Label6.Visible = False
            Base.Label6.Enabled = False
            Base.Label6.Text = "Text"
            Data1.Label6.Text = "Non inscrit"
            Base.Label7.Visible = False
            Base.Label7.Enabled = False
            Base.Label7.Text = "Text"
            Data1.Label7.Text = "Non inscrit"
            Base.Label8.Visible = False
            Base.Label8.Enabled = False
            Base.Label8.Text = "Text"
            Data1.Label8.Text = "Non inscrit"
            Base.Label9.Visible = False
            Base.Label9.Enabled = False
            Base.Label9.Text = "Text"
            Data1.Label9.Text = "Non inscrit"
            Base.Label10.Visible = False
            Base.Label10.Enabled = False
            Base.Label10.Text = "Text"
            Data1.Label10.Text = "Non inscrit"
            Base.Label11.Visible = False
            Base.Label11.Enabled = False
            Base.Label11.Text = "Text"
            Data1.Label11.Text = "Non inscrit"
            Base.Label12.Visible = False
            Base.Label12.Enabled = False
            Base.Label12.Text = "Text"
            Data1.Label12.Text = "Non inscrit"
            Base.Label13.Visible = False
            Base.Label13.Enabled = False
            Base.Label13.Text = "Text"
            Data1.Label13.Text = "Non inscrit"
            Base.Label14.Visible = False
            Base.Label14.Enabled = False
            Base.Label14.Text = "Text"
            Data1.Label14.Text = "Non inscrit"
            Base.Label15.Visible = False
            Base.Label15.Enabled = False
            Base.Label15.Text = "Text"
            Data1.Label15.Text = "Non inscrit"
            Base.Label16.Visible = False
            Base.Label16.Enabled = False
            Base.Label16.Text = "Text"
            Data1.Label16.Text = "Non inscrit"
            Base.Label17.Visible = False
            Base.Label17.Enabled = False
            Base.Label17.Text = "Text"
            Data1.Label17.Text = "Non inscrit"
            Base.Label18.Visible = False
            Base.Label18.Enabled = False
            Base.Label18.Text = "Text"
            Data1.Label18.Text = "Non inscrit"
            Base.Label19.Visible = False
            Base.Label19.Enabled = False
            Base.Label19.Text = "Text"
            Data1.Label19.Text = "Non inscrit"
            Base.Label20.Visible = False
            Base.Label20.Enabled = False
            Base.Label20.Text = "Text"
            Data1.Label20.Text = "Non inscrit"
            Base.Label21.Visible = False
            Base.Label21.Enabled = False
            Base.Label21.Text = "Text"
            Data1.Label21.Text = "Non inscrit"
            Base.Label22.Visible = False
            Base.Label22.Enabled = False
            Base.Label22.Text = "Text"
            ' msgnon holds the same Non inscrit text used as a literal for labels 1 to 21, so from
            ' label 22 on the result is identical. Changing the wording means changing both the
            ' variable and those earlier literals.
            Data1.Label22.Text = msgnon
            Base.Label23.Visible = False
            Base.Label23.Enabled = False
            Base.Label23.Text = "Text"
            Data1.Label23.Text = msgnon
            Base.Label24.Visible = False
            Base.Label24.Enabled = False
            Base.Label24.Text = "Text"
            Data1.Label24.Text = msgnon
            Base.Label25.Visible = False
            Base.Label25.Enabled = False
            Base.Label25.Text = "Text"
            Data1.Label25.Text = msgnon
            Base.Label26.Visible = False
            Base.Label26.Enabled = False
            Base.Label26.Text = "Text"
            Data1.Label26.Text = msgnon
            Base.Label27.Visible = False
            Base.Label27.Enabled = False
            Base.Label27.Text = "Text"
            Data1.Label27.Text = msgnon
            Base.Label28.Visible = False
            Base.Label28.Enabled = False
            Base.Label28.Text = "Text"
            Data1.Label28.Text = msgnon
            Base.Label29.Visible = False
            Base.Label29.Enabled = False
            Base.Label29.Text = "Text"
            Data1.Label29.Text = msgnon
            Base.Label30.Visible = False
            Base.Label30.Enabled = False
            Base.Label30.Text = "Text"
            Data1.Label30.Text = msgnon
            Base.Label31.Visible = False
            Base.Label31.Enabled = False
            Base.Label31.Text = "Text"
            Data1.Label31.Text = msgnon
            Base.Label32.Visible = False
            Base.Label32.Enabled = False
            Base.Label32.Text = "Text"
            Data1.Label32.Text = msgnon
            Base.Label33.Visible = False
            Base.Label33.Enabled = False
            Base.Label33.Text = "Text"
            Data1.Label33.Text = msgnon
            Base.Label34.Visible = False
            Base.Label34.Enabled = False
            Base.Label34.Text = "Text"
            Data1.Label34.Text = msgnon
            Base.Label35.Visible = False
            Base.Label35.Enabled = False
            Base.Label35.Text = "Text"
            Data1.Label35.Text = msgnon
            Base.Label36.Visible = False
            Base.Label36.Enabled = False
            Base.Label36.Text = "Text"
            Data1.Label36.Text = msgnon
            Base.Label37.Visible = False
            Base.Label37.Enabled = False
            Base.Label37.Text = "Text"
            Data1.Label37.Text = msgnon
            Base.Label38.Visible = False
            Base.Label38.Enabled = False
            Base.Label38.Text = "Text"
            Data1.Label38.Text = msgnon
            Base.Label39.Visible = False
            Base.Label39.Enabled = False
            Base.Label39.Text = "Text"
            Data1.Label39.Text = msgnon
            Base.Label40.Visible = False
            Base.Label40.Enabled = False
            Base.Label40.Text = "Text"
            Data1.Label40.Text = msgnon
            Base.Label41.Visible = False
            Base.Label41.Enabled = False
            Base.Label41.Text = "Text"
            Data1.Label41.Text = msgnon
            Base.Label42.Visible = False
            Base.Label42.Enabled = False
            Base.Label42.Text = "Text"
            Data1.Label42.Text = msgnon
            Base.Label43.Visible = False
            Base.Label43.Enabled = False
            Base.Label43.Text = "Text"
            Data1.Label43.Text = msgnon
            Base.Label44.Visible = False
            Base.Label44.Enabled = False
            Base.Label44.Text = "Text"
            Data1.Label44.Text = msgnon
            Base.Label45.Visible = False
            Base.Label45.Enabled = False
            Base.Label45.Text = "Text"
            Data1.Label45.Text = msgnon
            Base.Label46.Visible = False
            Base.Label46.Enabled = False
            Base.Label46.Text = "Text"
            Data1.Label46.Text = msgnon
            Base.Label47.Visible = False
            Base.Label47.Enabled = False
            Base.Label47.Text = "Text"
            Data1.Label47.Text = msgnon
            Base.Label48.Visible = False
            Base.Label48.Enabled = False
            Base.Label48.Text = "Text"
            Data1.Label48.Text = msgnon
            Base.Label49.Visible = False
            Base.Label49.Enabled = False
            Base.Label49.Text = "Text"
            Data1.Label49.Text = msgnon
            Base.Label50.Visible = False
            Base.Label50.Enabled = False
            Base.Label50.Text = "Text"
            Data1.Label50.Text = msgnon
            Base.Label51.Visible = False
            Base.Label51.Enabled = False
            Base.Label51.Text = "Text"
            Data1.Label51.Text = msgnon
            Base.Label52.Visible = False
            Base.Label52.Enabled = False
            Base.Label52.Text = "Text"
            Data1.Label52.Text = msgnon
            Base.Label53.Visible = False
            Base.Label53.Enabled = False
            Base.Label53.Text = "Text"
            Data1.Label53.Text = msgnon
            Base.Label54.Visible = False
            Base.Label54.Enabled = False
            Base.Label54.Text = "Text"
            Data1.Label54.Text = msgnon
            Base.Label55.Visible = False
            Base.Label55.Enabled = False
            Base.Label55.Text = "Text"
            Data1.Label55.Text = msgnon
            Base.Label56.Visible = False
            Base.Label56.Enabled = False
            Base.Label56.Text = "Text"
            Data1.Label56.Text = msgnon
            Base.Label57.Visible = False
            Base.Label57.Enabled = False
            Base.Label57.Text = "Text"
            Data1.Label57.Text = msgnon
            Base.Label58.Visible = False
            Base.Label58.Enabled = False
            Base.Label58.Text = "Text"
            Data1.Label58.Text = msgnon
            Base.Label59.Visible = False
            Base.Label59.Enabled = False
            Base.Label59.Text = "Text"
            Data1.Label59.Text = msgnon
            Base.Label60.Visible = False
            Base.Label60.Enabled = False
            Base.Label60.Text = "Text"
            Data1.Label60.Text = msgnon
            Base.Label61.Visible = False
            Base.Label61.Enabled = False
            Base.Label61.Text = "Text"
            Data1.Label61.Text = msgnon
            Base.Label62.Visible = False
            Base.Label62.Enabled = False
            Base.Label62.Text = "Text"
            Data1.Label62.Text = msgnon
            Base.Label63.Visible = False
            Base.Label63.Enabled = False
            Base.Label63.Text = "Text"
            Data1.Label63.Text = msgnon
            Base.Label64.Visible = False
            Base.Label64.Enabled = False
            Base.Label64.Text = "Text"
            Data1.Label64.Text = msgnon
            Base.Label65.Visible = False
            Base.Label65.Enabled = False
            Base.Label65.Text = "Text"
            Data1.Label65.Text = msgnon
            Base.Label66.Visible = False
            Base.Label66.Enabled = False
            Base.Label66.Text = "Text"
            Data1.Label66.Text = msgnon
            Base.Label67.Visible = False
            Base.Label67.Enabled = False
            Base.Label67.Text = "Text"
            Data1.Label67.Text = msgnon
            Base.Label68.Visible = False
            Base.Label68.Enabled = False
            Base.Label68.Text = "Text"
            Data1.Label68.Text = msgnon
            Base.Label69.Visible = False
            Base.Label69.Enabled = False
            Base.Label69.Text = "Text"
            Data1.Label69.Text = msgnon
            Base.Label70.Visible = False
            Base.Label70.Enabled = False
            Base.Label70.Text = "Text"
            Data1.Label70.Text = msgnon
            Base.Label71.Visible = False
            Base.Label71.Enabled = False
            Base.Label71.Text = "Text"
            Data1.Label71.Text = msgnon
            Base.Label72.Visible = False
            Base.Label72.Enabled = False
            Base.Label72.Text = "Text"
            Data1.Label72.Text = msgnon
            Base.Label73.Visible = False
            Base.Label73.Enabled = False
            Base.Label73.Text = "Text"
            Data1.Label73.Text = msgnon
            Base.Label74.Visible = False
            Base.Label74.Enabled = False
            Base.Label74.Text = "Text"
            Data1.Label74.Text = msgnon
            Base.Label75.Visible = False
            Base.Label75.Enabled = False
            Base.Label75.Text = "Text"
            Data1.Label75.Text = msgnon
            Base.Label76.Visible = False
            Base.Label76.Enabled = False
            Base.Label76.Text = "Text"
            Data1.Label76.Text = msgnon
            Base.Label77.Visible = False
            Base.Label77.Enabled = False
            Base.Label77.Text = "Text"
            Data1.Label77.Text = msgnon
            Base.Label78.Visible = False
            Base.Label78.Enabled = False
            Base.Label78.Text = "Text"
            Data1.Label78.Text = msgnon
            Base.Label79.Visible = False
            Base.Label79.Enabled = False
            Base.Label79.Text = "Text"
            Data1.Label79.Text = msgnon
            Base.Label80.Visible = False
            Base.Label80.Enabled = False
            Base.Label80.Text = "Text"
            Data1.Label80.Text = msgnon
            Base.Label81.Visible = False
            Base.Label81.Enabled = False
            Base.Label81.Text = "Text"
            Data1.Label81.Text = msgnon
            Base.Label82.Visible = False
            Base.Label82.Enabled = False
            Base.Label82.Text = "Text"
            Data1.Label82.Text = msgnon
            Base.Label83.Visible = False
            Base.Label83.Enabled = False
            Base.Label83.Text = "Text"
            Data1.Label83.Text = msgnon
            Base.Label84.Visible = False
            Base.Label84.Enabled = False
            Base.Label84.Text = "Text"
            Data1.Label84.Text = msgnon
            ' CreateF and CreateD on Base are set to the string yes and data2.Good to no. These
            ' are text values, not Booleans, so any comparison against them must use these exact
            ' strings.
            Base.CreateF.Text = "yes"
            Base.CreateD.Text = "yes"
            data2.Good.Text = "no"
            ' Status text and its Tomato colour on Base report success; the balloon below repeats
            ' it with the project name.
            Base.Status.Text = "Création réussi!"
            Base.Status.ForeColor = Color.Tomato
            ' Requests a 500 ms balloon timeout and shows the project name from data2.Label1, for
            ' example La création de Project3 as réussi!
            Base.NotifyIcon1.ShowBalloonTip(500, "Création réussi! - VBScreator", "La création de " & data2.Label1.Text & " as réussi!", ToolTipIcon.Info)
            ' Base.Gen is started last, after all labels, flags and texts above are in place, so
            ' when it starts it sees the new project's values.
            Base.Gen.Start()
        Catch ex As Exception
            ' ex.ToString includes the exception type, message and stack trace. After this the
            ' dialog stays open, and Base keeps whatever enabled state was reached before the
            ' failure.
            MsgBox("Impossible de créer le projet. Erreur: " & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Runs every 10 ms from the start (it is enabled in the designer) until Button2_Click stops
    ''' it. Each tick rebuilds TextBox2 as Documents\VBScreator\Projects\ followed by TextBox1, so
    ''' the location follows the name as it is typed and any direct edit to TextBox2 is overwritten
    ''' on the next tick.
    ''' </summary>
    Private Sub Timer1_Tick(sender As System.Object, e As System.EventArgs) Handles Timer1.Tick
        ' Failures are swallowed so a tick never shows an error; TextBox2 just keeps its previous
        ' value for that tick.
        Try
            ' MyDocuments is read again on every tick rather than being kept in a field. The
            ' relative part ends with a backslash because the concatenation adds no separator
            ' before the name. Example: Documents at D:\Docs and name Project3 give
            ' D:\Docs\VBScreator\Projects\Project3, the same folder Load probes.
            TextBox2.Text = My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\VBScreator\Projects\" & TextBox1.Text
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Takes over from Timer1 after the user browses. Every tick it rebuilds TextBox2 as the chosen
    ''' folder (kept in data2.Temp) plus a backslash plus TextBox1, so the project still gets its
    ''' own subfolder named after it. Example: C:\Work and Project3 give C:\Work\Project3.
    ''' </summary>
    Private Sub Timer2_Tick(sender As System.Object, e As System.EventArgs) Handles Timer2.Tick
        ' data2.Temp is where the browsed folder is kept, written by Button2_Click. Because it is
        ' read on every tick, a second browse takes effect without restarting the timer.
        ' Unlike Timer1_Tick, this handler has no Try; it only reads two Text values and joins
        ' them.
        TextBox2.Text = data2.Temp.Text & "\" & TextBox1.Text
    End Sub

    ''' <summary>
    ''' Lets the user choose a parent folder for the project instead of
    ''' Documents\VBScreator\Projects. A cancelled dialog changes nothing, so Timer1 keeps setting
    ''' the location.
    ''' </summary>
    Private Sub Button2_Click(sender As System.Object, e As System.EventArgs) Handles Button2.Click
        If FolderBrowserDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
            Dim loc As String = FolderBrowserDialog1.SelectedPath
            Try
                ' Timer1 must stop before Timer2 starts; with both running, each would overwrite
                ' TextBox2 with its own path. Nothing in this class restarts Timer1, so after one
                ' browse the location stays based on the chosen folder for the rest of this
                ' dialog.
                Timer1.Stop()
                ' Timer2_Tick reads the folder from data2.Temp, so it is stored there rather than
                ' only in TextBox2, which the timer overwrites.
                data2.Temp.Text = loc
                ' Shows the bare folder briefly; Timer2's first tick appends the backslash and the
                ' project name.
                TextBox2.Text = loc
                Timer2.Start()
            Catch ex As Exception
                ' Shows the full exception text. Depending on which step failed, Timer1 may
                ' already be stopped while Timer2 has not started.
                MsgBox("Error: " & ex.ToString)
            End Try
        End If
    End Sub
End Class
