Imports System.Collections.Concurrent
Imports System.Runtime.ExceptionServices
Imports System.Threading
Imports System.Linq
Imports System.Collections.Generic

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Runs every test body on one thread, as the program runs all its forms on one, and gives the
''' tests the program's default form instances, a fresh working folder and a way to answer the
''' modal boxes the program opens.
''' </summary>
Public Module Ui
    Private ReadOnly work As New BlockingCollection(Of Action)
    Private uiThread As Thread

    Friend ReadOnly Property Forms As MyProject.MyForms
        Get
            Return MyProject.Forms
        End Get
    End Property

    Public Sub Run(body As Action)
        If uiThread Is Nothing Then
            uiThread = New Thread(Sub()
                                      For Each job In work.GetConsumingEnumerable()
                                          job()
                                      Next
                                  End Sub)
            uiThread.IsBackground = True
            uiThread.SetApartmentState(ApartmentState.STA)
            uiThread.Start()
        End If
        Dim failure As Exception = Nothing
        Using done As New ManualResetEventSlim()
            work.Add(Sub()
                         Try
                             body()
                         Catch ex As Exception
                             failure = ex
                         End Try
                         done.Set()
                     End Sub)
            done.Wait()
        End Using
        If failure IsNot Nothing Then ExceptionDispatchInfo.Capture(failure).Throw()
    End Sub

    ''' <summary>Lets the forms' timers and events run until the condition holds or time is up.</summary>
    Public Function Pump(condition As Func(Of Boolean), Optional seconds As Integer = 20) As Boolean
        Dim deadline = DateTime.Now.AddSeconds(seconds)
        While Not condition() AndAlso DateTime.Now < deadline
            Application.DoEvents()
            Thread.Sleep(10)
        End While
        Return condition()
    End Function

    ''' <summary>A new empty working folder (the program keeps its .txt settings there) holding Background/.</summary>
    Public Function FreshFolder() As String
        Dim folder = Path.Combine(Path.GetTempPath(), "vbscreator-" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(Path.Combine(folder, "Background"))
        For Each picture In Directory.GetFiles(Path.Combine(Path.GetDirectoryName(GetType(Ui).Assembly.Location), "Background"))
            File.Copy(picture, Path.Combine(folder, "Background", Path.GetFileName(picture)))
        Next
        Environment.CurrentDirectory = folder
        Return folder
    End Function

    ''' <summary>Shows Base as a new project leaves it: everything enabled, no step, the editor empty.</summary>
    Public Sub ShowBase()
        Forms.Base.Show()
        For Each item In Forms.Base.MainMenuStrip.Items.OfType(Of ToolStripMenuItem)().SelectMany(Function(m) m.DropDownItems.Cast(Of ToolStripItem)()).Concat(Forms.Base.ToolStrip1.Items.Cast(Of ToolStripItem)())
            item.Enabled = True
        Next
        For n = 1 To 84
            Forms.Base.Panel1.Controls("Label" & n).Visible = False
            Forms.Base.Panel1.Controls("Label" & n).Text = "Text"
            Forms.Data1.Controls("Label" & n).Text = "Non inscrit"
        Next
        Forms.Base.Enabled = True
        Forms.Base.RichTextBox1.Enabled = True
        Forms.Base.Panel1.Enabled = True
        Forms.Base.RichTextBox1.Text = ""
        Application.DoEvents()
    End Sub

    ''' <summary>
    ''' Runs the action and answers the first modal box it opens (a MessageBox, an InputBox, a folder
    ''' dialog) with the button that gives the result asked for, typing first where asked, or closes
    ''' it. Returns its caption and the texts it shows, or Nothing when no box opened.
    ''' </summary>
    Public Function Answer(action As Action, Optional result As DialogResult = DialogResult.Cancel, Optional typed As String = Nothing) As String
        Dim seen As String = Nothing
        Dim watch As New Windows.Forms.Timer With {.Interval = 100}
        AddHandler watch.Tick, Sub()
                                   Dim box = Application.OpenForms.Cast(Of Form)().LastOrDefault(Function(f) f.Modal)
                                   If box Is Nothing Then Return
                                   watch.Stop()
                                   Dim message = box.GetType().GetField("msgbox_text", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic)
                                   seen = box.Text & ": " & If(message Is Nothing, "", CStr(message.GetValue(box))) & String.Join(" ", Descendants(box).Where(Function(c) TypeOf c IsNot Button).Select(Function(c) c.Text))
                                   If typed IsNot Nothing Then Descendants(box).OfType(Of TextBox)().First().Text = typed
                                   Dim button = Descendants(box).OfType(Of Button)().FirstOrDefault(Function(b) b.DialogResult = result OrElse b.Text = result.ToString())
                                   If button IsNot Nothing Then button.PerformClick() Else box.Close()
                               End Sub
        watch.Start()
        Try
            action()
        Finally
            watch.Stop()
        End Try
        Return seen
    End Function

    Private Function Descendants(parent As Control) As IEnumerable(Of Control)
        Return parent.Controls.Cast(Of Control)().SelectMany(Function(c) {c}.Concat(Descendants(c)))
    End Function

    ''' <summary>
    ''' Puts a command of this name first on PATH that only writes its arguments and what it reads
    ''' to a file, and returns that file's path.
    ''' </summary>
    Public Function FakeCommand(name As String) As String
        Dim folder = Path.Combine(Path.GetTempPath(), "vbscreator-bin-" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(folder)
        Dim record = Path.Combine(folder, name & ".txt")
        Dim script = Path.Combine(folder, name)
        File.WriteAllText(script, "#!/bin/sh" & vbLf & "{ echo ""$@""; cat; } > '" & record & "'" & vbLf)
        Process.Start("chmod", "+x '" & script & "'").WaitForExit()
        Environment.SetEnvironmentVariable("PATH", folder & ":" & Environment.GetEnvironmentVariable("PATH"))
        Return record
    End Function

    ''' <summary>Clicks a label as a user does.</summary>
    Public Sub Click(target As Control)
        GetType(Control).GetMethod("OnClick", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(target, {EventArgs.Empty})
    End Sub
End Module
