Imports System.IO
Imports System.Net

' The sign-in window: the licence state, Sign In with its tray icon, the activation code and the
' trial reset.
Public Class SignInTests

    ' The sign-in window as a new user sees it: the trial reset through the hidden R button, then a
    ' new window.
    Private Shared Function NewSignIn() As Form
        Dim signIn As Form = DefaultForm("frmSignIn")
        signIn.Show()
        ' Button1 is the hidden reset button. It is made visible first because PerformClick does
        ' nothing on a control that cannot be selected.
        Dim reset As Button = Member(signIn, "Button1")
        reset.Visible = True
        Assert.Equal("Trial reset", Answering(AddressOf reset.PerformClick, Press("OK")))
        Return Reopened()
    End Function

    Private Shared Function Reopened() As Form
        ' Dropping the My.Forms default instance makes the next access build a new frmSignIn. Show
        ' then runs its Load, which reads the trial and activation state afresh.
        DropForm("frmSignIn")
        Dim signIn As Form = DefaultForm("frmSignIn")
        signIn.Show()
        Return signIn
    End Function

    <Fact>
    Public Sub TrialCountsDownToExpiredAndResetRestoresIt()
        OnUI(Sub()
                 Dim signIn As Form = NewSignIn()
                 Assert.Equal("Trial remaining:30", Member(signIn, "lblTrial").Text)
                 Assert.True(Member(signIn, "btnOK").Enabled)
                 Assert.True(Member(signIn, "btnCode").Visible)

                 ' TrialNumber holds the trials left. At 0 the reopened window shows "Trial
                 ' expired!" and disables Sign In, while the code button stays visible.
                 Settings()("TrialNumber") = 0
                 signIn = Reopened()
                 Assert.Equal("Trial expired!", Member(signIn, "lblTrial").Text)
                 Assert.False(Member(signIn, "btnOK").Enabled)
                 Assert.True(Member(signIn, "btnCode").Visible)

                 ' A further reset brings the count back from 0 to the full 30.
                 Assert.Equal("Trial remaining:30", Member(NewSignIn(), "lblTrial").Text)
             End Sub)
    End Sub

    <Fact>
    Public Sub SignInUsesOneTrialOpensTheChatAndSharesTheFolder()
        OnUI(Sub()
                 Dim signIn As Form = NewSignIn()
                 Dim output As New StringWriter
                 Dim standardOutput As TextWriter = Console.Out
                 Console.SetOut(output)
                 Try
                     Member(signIn, "btnOK").PerformClick()
                 Finally
                     Console.SetOut(standardOutput)
                 End Try
                 Dim chat As Form = ChatWindow()

                 ' Reload rereads the saved settings, so 29 (30 - 1) shows that Sign In used one
                 ' trial and saved the count.
                 Settings().Reload()
                 Assert.Equal(29, Settings()("TrialNumber"))
                 Assert.Equal(Dns.GetHostEntry(Dns.GetHostName()).HostName, Member(chat, "txtTargetIP").Text)
                 Dim area As Drawing.Rectangle = SystemInformation.WorkingArea
                 ' The chat sits in the lower right corner of the working area, with its right and
                 ' bottom edges on the area's edges.
                 Assert.Equal(New Drawing.Point(area.Right - chat.Width, area.Bottom - chat.Height), chat.Location)
                 Assert.True(Directory.Exists("C:\Temp\Torlavo"))
                 Assert.Contains("Win32_Share.Create: Name=Torlavo Path=C:\Temp\Torlavo Type=0", output.ToString())
                 Dim trayIcon As NotifyIcon = Member(signIn, "NotifyIcon1")
                 Assert.True(trayIcon.Visible)
                 Assert.NotNull(trayIcon.Icon)
                 ' After Sign In the sign-in window is hidden and the tray icon is shown; clicking
                 ' the icon must bring the window back.
                 Assert.False(signIn.Visible)

                 RaiseClick(trayIcon)
                 Assert.True(signIn.Visible)
             End Sub)
    End Sub

    <Fact>
    Public Sub ShareThatCannotBeCreatedIsReported()
        ' ShareFolder is found by reflection on the type modGen and invoked as a Shared method
        ' with no arguments.
        Dim shareFolder As Reflection.MethodInfo = GetType(ObteLor.frmSignIn).Assembly.GetType("ObteLor.modGen").GetMethod("ShareFolder")
        Dim shown As String = Nothing
        Dim current As String = Environment.CurrentDirectory
        ' A new current folder, which holds no C:\Temp\Torlavo to share.
        Environment.CurrentDirectory = Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())).FullName
        ' Finally restores the previous current folder so later tests see the same one.
        Try
            OnUI(Sub() shown = Answering(Sub() shareFolder.Invoke(Nothing, Nothing), Press("OK")))
        Finally
            Environment.CurrentDirectory = current
        End Try
        Assert.Equal("24:Share not created", shown)
    End Sub

    ' Types code into the activation dialog that the sign-in window opens; returns what it answers.
    Private Shared Function EnterCode(ByVal signIn As Form, ByVal code As String, ByRef fieldAfter As String) As String
        Dim answer As String = Nothing
        Dim after As String = Nothing
        Answering(Sub() Member(signIn, "btnCode").PerformClick(),
                  Sub(dialog)
                      Member(dialog, "txtPurCode").Text = code
                      answer = Answering(Sub() Member(dialog, "btnActivate").PerformClick(), Press("OK"))
                      ' After a code it accepts, the dialog has closed itself, so the field is
                      ' read and Cancel pressed only while the dialog is still open; fieldAfter
                      ' then stays Nothing.
                      If Not dialog.IsDisposed Then
                          after = Member(dialog, "txtPurCode").Text
                          Member(dialog, "btnCancel").PerformClick()
                      End If
                  End Sub)
        fieldAfter = after
        Return answer
    End Function

    <Fact>
    Public Sub ActivationCodeIsCheckedAndTheRightOneDropsTheTrialLine()
        OnUI(Sub()
                 Dim signIn As Form = NewSignIn()
                 Dim field As String = Nothing

                 Assert.Equal("Incorrect code! Please re-enter!", EnterCode(signIn, "1234", field))
                 ' A wrong code leaves the dialog open with its code field emptied, and the trial
                 ' line stays.
                 Assert.Equal("", field)
                 Assert.True(Member(signIn, "lblTrial").Visible)

                 ' The accepted code hides the trial line and the code button at once, on the open
                 ' window.
                 Assert.Equal("TorlavoChat has been activated!", EnterCode(signIn, "8690", field))
                 Assert.False(Member(signIn, "lblTrial").Visible)
                 Assert.False(Member(signIn, "btnCode").Visible)

                 ' Reload and a newly built window show that the activation was saved to the
                 ' settings and not only applied to the window that was open.
                 Settings().Reload()
                 signIn = Reopened()
                 Assert.False(Member(signIn, "lblTrial").Visible)
                 Assert.False(Member(signIn, "btnCode").Visible)
             End Sub)
    End Sub
End Class
