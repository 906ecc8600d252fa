Imports System.Collections.Concurrent
Imports System.Runtime.ExceptionServices
Imports System.Threading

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

    ''' <summary>Shows Base as Banniere leaves it, with a project's editor enabled and empty.</summary>
    Public Sub ShowBase()
        Forms.Base.Show()
        Forms.Base.Enabled = True
        Forms.Base.RichTextBox1.Enabled = True
        Forms.Base.Panel1.Enabled = True
        Forms.Base.RichTextBox1.Text = ""
        Application.DoEvents()
    End Sub

    ''' <summary>Clicks a label as a user does.</summary>
    Public Sub Click(target As Control)
        GetType(Control).GetMethod("OnClick", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(target, {EventArgs.Empty})
    End Sub
End Module
