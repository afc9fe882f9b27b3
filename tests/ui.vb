Imports System.Collections.Concurrent
Imports System.Threading

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Runs every test on one thread that lives as long as the run: the program's forms are its
''' default instances (My.Forms), which belong to the thread that made them. Before the first
''' test, WINDIR points at a folder of the run's own for T9002.ini, and the working folder is the
''' one that holds docs\ and T9002.xml, as when the program is started.
''' </summary>
Module ui
    Public ReadOnly windir As String = Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), "t9002-tests-" & Guid.NewGuid().ToString("N"))).FullName
    Private ReadOnly jobs As New BlockingCollection(Of Action)

    Sub New()
        Environment.SetEnvironmentVariable("WINDIR", windir)
        Environment.CurrentDirectory = AppDomain.CurrentDomain.BaseDirectory
        Dim worker As New Thread(Sub()
                                     ' The test host's own arguments are not the program's.
                                     command_line()
                                     ' Text is drawn as the program's start sets it (My.Application).
                                     Application.SetCompatibleTextRenderingDefault(False)
                                     For Each job In jobs.GetConsumingEnumerable()
                                         job()
                                     Next
                                 End Sub)
        worker.IsBackground = True
        worker.SetApartmentState(ApartmentState.STA)
        worker.Start()
    End Sub

    ''' <summary>Shows Form1 as the program does, then runs the test on the forms' thread.</summary>
    Public Sub run(ByVal test As Action)
        Dim failure As Exception = Nothing
        Dim done As New ManualResetEventSlim
        jobs.Add(Sub()
                     Try
                         Forms.Form1.Show()
                         Application.DoEvents()
                         sourcebox = Forms.Form1.source
                         test()
                     Catch ex As Exception
                         failure = ex
                     End Try
                     done.Set()
                 End Sub)
        ' A MsgBox or a file dialog would wait for a user: the test fails instead of hanging.
        Assert.True(done.Wait(20000), "the test waited for a user")
        If failure IsNot Nothing Then Runtime.ExceptionServices.ExceptionDispatchInfo.Capture(failure).Throw()
    End Sub

    ''' <summary>Sets the arguments that My.Application.CommandLineArgs gives the program.</summary>
    Public Sub command_line(ByVal ParamArray args() As String)
        GetType(ApplicationServices.ConsoleApplicationBase).GetProperty("InternalCommandLine", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).SetValue(Global.T9002.My.Application, New ObjectModel.ReadOnlyCollection(Of String)(args))
    End Sub

    ''' <summary>Closes the main window with nothing to save and opens a new one, as at the next start.</summary>
    Public Sub restart()
        back = Forms.Form1.source.Text
        Forms.Form1.Close()
        Application.DoEvents()
        Assert.True(Forms.Form1.IsHandleCreated = False)
        Forms.Form1.Show()
        Application.DoEvents()
        sourcebox = Forms.Form1.source
    End Sub

    ''' <summary>
    ''' Answers the dialog that opens next as a user would: a file dialog with the path typed in,
    ''' a message box with its first button (Yes / OK), or with cancel its Cancel button; with
    ''' cancel_next, the dialog that the answer opens is cancelled in turn.
    ''' </summary>
    Public Sub answer_dialog(Optional ByVal path As String = Nothing, Optional ByVal cancel As Boolean = False, Optional ByVal cancel_next As Boolean = False)
        Dim t As New System.Windows.Forms.Timer With {.Interval = 300}
        AddHandler t.Tick, Sub()
                               t.Stop()
                               Dim dialog As Form = Application.OpenForms(Application.OpenForms.Count - 1)
                               If path IsNot Nothing Then dialog.ActiveControl.Text = path
                               If cancel Then dialog.CancelButton.PerformClick() Else dialog.AcceptButton.PerformClick()
                               If cancel_next Then answer_dialog(cancel:=True)
                           End Sub
        t.Start()
    End Sub

    ''' <summary>Calls a form's own event handler, as the event would.</summary>
    Public Sub raise(ByVal form As Form, ByVal handler As String, ByVal sender As Object, ByVal e As EventArgs)
        form.GetType().GetMethod(handler, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(form, {sender, e})
        Application.DoEvents()
    End Sub

    ''' <summary>Puts text in the editor with the caret at the given place and nothing changed.</summary>
    Public Sub edit(ByVal text As String, ByVal caret As Integer)
        Forms.Form1.source.Text = text
        Forms.Form1.source.SelectionStart = caret
        Forms.Form1.source.SelectionLength = 0
        back = Forms.Form1.source.Text
    End Sub
End Module
