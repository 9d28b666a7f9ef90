Imports System.Net
Imports System.Net.Sockets
Imports Microsoft.Win32

' The chat window: computer listing, sending and receiving, options, About, Help, minimize, Exit.
Public Class ChatTests

    <Fact>
    Public Sub RefreshListsTheNetworksComputersAndAPickedOneBecomesTheTarget()
        OnUI(Sub()
                 Dim chat As Form = ChatWindow()
                 Dim listing As ListBox = Member(chat, "LBox")
                 listing.Items.Clear()
                 ' Answering presses OK on the box the toolbar click brings up and returns that
                 ' box's message.
                 Assert.Equal("Computer listing refreshed.", Answering(Sub() Member(chat, "ToolMember").PerformClick(), Press("OK")))
                 Assert.Contains(Dns.GetHostName(), listing.Items.Cast(Of String))
                 Assert.Contains("localhost", listing.Items.Cast(Of String))

                 ' Selecting an entry in the list copies it into txtTargetIP, the field Send fills
                 ' for the target.
                 listing.SelectedItem = "localhost"
                 Assert.Equal("localhost", Member(chat, "txtTargetIP").Text)
             End Sub)
    End Sub

    ' Sends text to target with Send Message; returns the message box it brought, if any.
    Private Shared Function Send(ByVal chat As Form, ByVal target As String, ByVal text As String, ByVal shown As Integer) As String
        Dim messages As ListView = Member(chat, "lstChat")
        ' Counting from the rows already there lets the caller wait for exactly shown new rows.
        ' That is 2 when a message is listed as sent and again as received, and 0 when it is
        ' refused.
        Dim before As Integer = messages.Items.Count
        Member(chat, "txtTargetIP").Text = target
        Member(chat, "txtMessage").Text = text
        ' WaitFor pumps the UI thread so the listener's row can arrive after the click handler has
        ' returned; with shown 0 it returns at once. A message box, if one opens, is answered with
        ' OK and its text returned, otherwise Nothing.
        Return Answering(Sub()
                             Member(chat, "btnSend").PerformClick()
                             WaitFor(Function() messages.Items.Count >= before + shown)
                         End Sub, Press("OK"))
    End Function

    <Fact>
    Public Sub MessageSentToThisComputerComesBackThroughTheListener()
        OnUI(Sub()
                 Dim chat As Form = ChatWindow()
                 Dim messages As ListView = Member(chat, "lstChat")
                 Dim host As String = Member(chat, "lblMyHost").Text
                 Member(chat, "chkSilent").Checked = False
                 Dim before As Integer = messages.Items.Count

                 Assert.Null(Send(chat, host, "hello", 2))
                 ' The sent row and the received row carry the same "from to target >> text" line,
                 ' so rows before and before+1 are checked against one string. The emptied
                 ' txtMessage shows the send consumed the text.
                 Dim line As String = host & " to " & host & " >> hello"
                 Assert.Equal(line, messages.Items(before).Text)
                 Assert.Equal(line, messages.Items(before + 1).Text)
                 Assert.Equal("", Member(chat, "txtMessage").Text)

                 ' The second send has non-ASCII text. It adds rows before+2 and before+3, and the
                 ' received copy at before+3 must keep the accented letters intact.
                 Assert.Null(Send(chat, host, "héllo café", 2))
                 Assert.Equal(host & " to " & host & " >> héllo café", messages.Items(before + 3).Text)
             End Sub)
    End Sub

    <Fact>
    Public Sub EmptyMessagesAndTargetsWithoutListenerAreRefused()
        OnUI(Sub()
                 Dim chat As Form = ChatWindow()
                 ' Text of only spaces is refused as empty: the refusal box is returned and no row
                 ' is waited for (shown 0).
                 Assert.Equal("Type in your message", Send(chat, Dns.GetHostName(), "  ", 0))
                 ' The IPv6 loopback: nothing of ObteLor listens there.
                 Assert.Equal("TorlavoChat has not been activated on this computer.", Send(chat, "::1", "hello", 0))
             End Sub)
    End Sub

    <Fact>
    Public Sub ListenerShowsAMessageFromAnotherProgramWhenSilent()
        OnUI(Sub()
                 Dim chat As Form = ChatWindow()
                 Dim messages As ListView = Member(chat, "lstChat")
                 Dim before As Integer = messages.Items.Count
                 Member(chat, "chkSilent").Checked = True
                 ' A separate TCP client writes raw ASCII to port 8888 and closes. The listener
                 ' lists the text as it came, as one row.
                 Dim shown As String = Answering(Sub()
                                                     Using peer As New TcpClient(Dns.GetHostName(), 8888)
                                                         Dim bytes As Byte() = System.Text.Encoding.ASCII.GetBytes("peer to me >> hi")
                                                         peer.GetStream().Write(bytes, 0, bytes.Length)
                                                     End Using
                                                     WaitFor(Function() messages.Items.Count > before)
                                                 End Sub, Press("OK"))
                 ' Nothing means no modal window opened while Silent was checked, even though a
                 ' message arrived.
                 Assert.Null(shown)
                 Assert.Equal("peer to me >> hi", messages.Items(before).Text)
                 Assert.Equal(Drawing.Color.Yellow, messages.Items(before).ForeColor)

                 ' A peer that resets its connection brings an error; the listener goes on.
                 Dim reset As String = Answering(Sub()
                                                     ' A zero-second linger makes Close abort the
                                                     ' connection with a reset, so the listener's read on
                                                     ' it fails. The second peer's single byte 65 must
                                                     ' then appear as the row "A", showing a later
                                                     ' connection was still accepted.
                                                     Dim resetting As New TcpClient(Dns.GetHostName(), 8888) With {.LingerState = New LingerOption(True, 0)}
                                                     resetting.Client.Close()
                                                     Using peer As New TcpClient(Dns.GetHostName(), 8888)
                                                         peer.GetStream().Write({65}, 0, 1)
                                                     End Using
                                                     WaitFor(Function() messages.Items.Count > before + 1)
                                                 End Sub, Press("OK"))
                 ' The message of the box raised by the failed read must mention the reset.
                 Assert.Contains("reset", reset)
                 Assert.Equal("A", messages.Items(before + 1).Text)
             End Sub)
    End Sub

    ' Opens Options from the toolbar, sets the box and leaves with button; returns any message.
    Private Shared Function Options(ByVal chat As Form, ByVal autoStart As Boolean, ByVal button As String) As String
        Dim shown As String = Nothing
        ' The outer Answering handles the Options dialog itself. Inside it, a second Answering
        ' catches any message box the chosen button brings up; that text is the result, or Nothing
        ' when none opens.
        Answering(Sub() Member(chat, "ToolOption").PerformClick(),
                  Sub(dialog)
                      Member(dialog, "chkAutoStart").Checked = autoStart
                      shown = Answering(Sub() Member(dialog, button).PerformClick(), Press("OK"))
                  End Sub)
        Return shown
    End Function

    <Fact>
    Public Sub AutoStartOptionWritesAndRemovesTheRunValue()
        OnUI(Sub()
                 Dim chat As Form = ChatWindow()
                 ' This is a lambda so that each check reads the ObteLor value under HKCU's Run
                 ' key as it stands after the dialog closes; Nothing means the value is absent.
                 Dim run As Func(Of Object) = Function() Registry.CurrentUser.OpenSubKey("Software\Microsoft\Windows\CurrentVersion\Run").GetValue("ObteLor")

                 ' The order matters. OK with the box checked writes the executable path. Cancel
                 ' with it unchecked leaves the value. OK with it unchecked deletes the value.
                 Assert.Null(Options(chat, True, "btnOK"))
                 Assert.Equal(Application.ExecutablePath, run())
                 Assert.Null(Options(chat, False, "btnCancel"))
                 Assert.NotNull(run())
                 Assert.Null(Options(chat, False, "btnOK"))
                 Assert.Null(run())
             End Sub)
    End Sub

    <Fact>
    Public Sub AboutShowsTheProgramsNameAndVersion()
        OnUI(Sub()
                 Dim chat As Form = ChatWindow()
                 Dim name As String = Nothing
                 Dim version As String = Nothing
                 ' The labels are read inside the answer, while the modal About box is still open,
                 ' because clicking OK closes it.
                 Answering(Sub() Member(chat, "HelpAbout").PerformClick(),
                           Sub(dialog)
                               name = Member(dialog, "lblName").Text
                               version = Member(dialog, "lblVersion").Text
                               Member(dialog, "btnOK").PerformClick()
                           End Sub)
                 Assert.Equal("ObteLor", name)
                 ' The expected version is read from the same assembly that frmAbout reads at
                 ' load, so the check holds for any build number.
                 Assert.Equal("Version " & GetType(ObteLor.frmAbout).Assembly.GetName().Version.ToString(), version)
             End Sub)
    End Sub

    <Fact>
    Public Sub OptionMenuOpensTheActivationDialog()
        OnUI(Sub()
                 Dim chat As Form = ChatWindow()
                 ' The activation dialog is no message box, so Answering returns its caption;
                 ' Cancel closes it.
                 Assert.Equal("Activation Code", Answering(Sub() Member(chat, "OptionCode").PerformClick(), Press("Cancel")))
             End Sub)
    End Sub

    <Fact>
    Public Sub HelpAsksForTheHelpFileBesideTheProgram()
        Dim helpFile As String = IO.Path.Combine(Application.StartupPath, "ObteLor.chm")
        ' chmls lists the entries of ObteLor.chm in the test's own startup folder, and the list
        ' must include the page /ObteLor.html.
        Using chmls As Process = Process.Start(New ProcessStartInfo("chmls", "list """ & helpFile & """") With {.UseShellExecute = False, .RedirectStandardOutput = True})
            Assert.Contains("/ObteLor.html", chmls.StandardOutput.ReadToEnd())
        End Using
        ' Mono cannot open a document: Process.Start fails where Windows opens the help viewer.
        Dim failure As Exception = Assert.ThrowsAny(Of Exception)(Sub() OnUI(Sub() Member(ChatWindow(), "ToolHelp").PerformClick()))
        ' OnUI wraps the UI thread's exception in a TargetInvocationException, so the
        ' Win32Exception from Process.Start is found as its InnerException.
        Assert.IsType(Of ComponentModel.Win32Exception)(failure.InnerException)
    End Sub

    <Fact>
    Public Sub MinimizeAndExitCancelKeepTheChat()
        OnUI(Sub()
                 Dim chat As Form = ChatWindow()
                 ' picMin has no PerformClick, so its Click is raised through OnClick. The new
                 ' window state is polled with WaitFor because it may only show after messages are
                 ' pumped.
                 RaiseClick(Member(chat, "picMin"))
                 Dim minimized As Boolean = WaitFor(Function() chat.WindowState = FormWindowState.Minimized)
                 ' The shared default chat window is restored before the assertion, so it is left
                 ' normal even when the assertion fails.
                 chat.WindowState = FormWindowState.Normal
                 Assert.True(minimized)

                 ' Cancel on the exit confirmation must leave the chat open, which the
                 ' still-visible form shows.
                 Assert.Equal("Sure to exit?", Answering(Sub() Member(chat, "btnExit").PerformClick(), Press("Cancel")))
                 Assert.True(chat.Visible)
             End Sub)
    End Sub
End Class
