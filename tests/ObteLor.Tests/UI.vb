Imports System.Reflection
Imports System.Threading

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

' Drives ObteLor's forms as the program joins them: its default instances (My.Forms), on one
' thread that owns every form, with clicks on the controls.
Friend Module UI
    Private ReadOnly ObteLorAssembly As Assembly = GetType(ObteLor.frmSignIn).Assembly
    Private Const Members As BindingFlags = BindingFlags.Instance Or BindingFlags.Static Or BindingFlags.Public Or BindingFlags.NonPublic
    Private host As Control

    ' Runs action on the UI thread, started on first use.
    Friend Sub OnUI(ByVal action As Action)
        If host Is Nothing Then
            Dim ready As New ManualResetEvent(False)
            Dim thread As New Thread(Sub()
                                         host = New Control
                                         host.CreateControl()
                                         ready.Set()
                                         Application.Run()
                                     End Sub)
            thread.IsBackground = True
            thread.SetApartmentState(ApartmentState.STA)
            thread.Start()
            ready.WaitOne()
            ' Mono's finalizers of the forms left open can fail as the run ends: it ends at its exit
            ' instead, with the runner's exit code.
            AddHandler AppDomain.CurrentDomain.ProcessExit, Sub() ExitNow(Environment.ExitCode)
        End If
        Dim failure As Exception = Nothing
        host.Invoke(Sub()
                        Try
                            action()
                        Catch ex As Exception
                            failure = ex
                        End Try
                    End Sub)
        If failure IsNot Nothing Then Throw New TargetInvocationException(failure)
    End Sub

    ' The program's default instance of a form, as My.Forms.<name> gives it.
    Friend Function DefaultForm(ByVal name As String) As Form
        Return CType(Member(MyForms(), name), Form)
    End Function

    ' Drops a default instance, so that the next use creates and loads a new one.
    Friend Sub DropForm(ByVal name As String)
        MyForms().GetType().GetProperty(name).SetValue(MyForms(), Nothing)
    End Sub

    Private Function MyForms() As Object
        Return ObteLorAssembly.GetType("My.MyProject").GetProperty("Forms", Members).GetValue(Nothing)
    End Function

    ' The chat window, shown. Its listener is a background thread: the test run ends with it running.
    Friend Function ChatWindow() As Form
        Dim chat As Form = DefaultForm("frmChat")
        chat.Show()
        Return chat
    End Function

    Private Declare Sub ExitNow Lib "libc" Alias "_exit" (ByVal status As Integer)

    ' My.Settings of the program.
    Friend Function Settings() As Configuration.ApplicationSettingsBase
        Return CType(ObteLorAssembly.GetType("My.MySettings").GetProperty("Default").GetValue(Nothing), Configuration.ApplicationSettingsBase)
    End Function

    ' A Friend member of a form, such as a control.
    Friend Function Member(ByVal owner As Object, ByVal name As String) As Object
        Return owner.GetType().GetProperty(name, Members).GetValue(owner)
    End Function

    ' Raises the Click event of a control or component that has no PerformClick.
    Friend Sub RaiseClick(ByVal target As Object)
        target.GetType().GetMethod("OnClick", Members, Nothing, New Type() {GetType(EventArgs)}, Nothing).Invoke(target, New Object() {EventArgs.Empty})
    End Sub

    ' Does action while answering the first modal window it opens; answer must close that window.
    ' Returns the text of that window (a message box's message), or Nothing if none opened.
    Friend Function Answering(ByVal action As Action, ByVal answer As Action(Of Form)) As String
        Dim before As New List(Of Form)(Application.OpenForms.Cast(Of Form))
        Dim shown As String = Nothing
        Dim watch As New Windows.Forms.Timer With {.Interval = 50}
        AddHandler watch.Tick, Sub()
                                   Dim dialog As Form = Application.OpenForms.Cast(Of Form).FirstOrDefault(Function(f) f.Modal AndAlso f.Visible AndAlso Not before.Contains(f))
                                   If dialog Is Nothing Then Return
                                   watch.Stop()
                                   Dim text As FieldInfo = dialog.GetType().GetField("msgbox_text", Members)
                                   shown = If(text Is Nothing, dialog.Text, CStr(text.GetValue(dialog)))
                                   answer(dialog)
                               End Sub
        watch.Start()
        Try
            action()
        Finally
            watch.Dispose()
        End Try
        Return shown
    End Function

    ' An answer that clicks the window's button with this text.
    Friend Function Press(ByVal buttonText As String) As Action(Of Form)
        Return Sub(dialog) dialog.Controls.OfType(Of Button).First(Function(b) b.Text = buttonText).PerformClick()
    End Function

    ' Lets the UI thread work until condition holds or seconds pass.
    Friend Function WaitFor(ByVal condition As Func(Of Boolean), Optional ByVal seconds As Integer = 10) As Boolean
        Dim until As Date = Now.AddSeconds(seconds)
        Do Until condition() OrElse Now > until
            Application.DoEvents()
            Thread.Sleep(20)
        Loop
        Return condition()
    End Function
End Module
