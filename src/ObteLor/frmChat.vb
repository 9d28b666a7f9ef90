Option Strict Off
Option Explicit On

Imports System.Net.Sockets
Imports System.Net
Imports System.Text
Imports System.Threading
Imports System.Drawing.Color
Imports System.ComponentModel

Namespace ObteLor
''' <summary>
''' Runs a peer-to-peer chat window: a background thread listens on TCP port 8888 and passes each
''' received text to the UI thread, while Send opens a fresh connection to the selected computer for
''' every outgoing message.
''' </summary>
Public Class frmChat

    ''' <summary>
    ''' Used with Me.Invoke so that text read on the listener thread is added to lstChat on the UI
    ''' thread that owns the control.
    ''' </summary>
    Private Delegate Sub MessageDelegate(ByVal Message As String)
    Private Delegate Sub MessageDelegate2(ByVal LoadShare As String)

    ''' <summary>
    ''' Listens on port 8888 on every local address; btnSend_Click connects to the same port, so
    ''' both ends must keep this number in step.
    ''' </summary>
    Dim TCPListener As New TcpListener(8888)
    Dim TCPClient As TcpClient
    ''' <summary>
    ''' A background thread does not keep the process alive after the form closes. A Thread can be
    ''' started only once, and only frmChat_Load starts it.
    ''' </summary>
    Dim ServerThread As New Thread(AddressOf CheckMessages) With {.IsBackground = True}
    Dim localIPAddress As IPAddress = Dns.Resolve(Dns.GetHostName()).AddressList(0)
    Dim strFileName As String
    Dim tempTest As String

    ''' <summary>
    ''' Handles one message per connection: accept, one Read, UTF-8 decode, hand the text to the UI,
    ''' then close. This matches the sender, which writes once and disconnects.
    ''' </summary>
    Private Sub CheckMessages()
        Try
            Dim args() As Object
            Dim Bytes As Byte()
            Dim MyStream As NetworkStream
            TCPListener.Start()
            Do
                ' Blocks until a peer connects; the shared TCPClient field is replaced on every
                ' pass of the loop.
                TCPClient = TCPListener.AcceptTcpClient()
                Try
                    MyStream = TCPClient.GetStream()
                    ReDim Bytes(TCPClient.ReceiveBufferSize)
                    ' Only the count bytes actually read are decoded. A Read of 0 (peer closed
                    ' without sending) yields an empty string that is still shown.
                    Dim count As Integer = MyStream.Read(Bytes, 0, TCPClient.ReceiveBufferSize)
                    Dim strMessage As String = System.Text.Encoding.UTF8.GetString(Bytes, 0, count)
                    args = New Object() {strMessage}
                    ' Invoke is synchronous, so this thread waits until GetMessage has added the
                    ' line before clearing the buffer and closing the connection.
                    Me.Invoke(New MessageDelegate(AddressOf GetMessage), args)
                    Array.Clear(Bytes, 0, TCPClient.ReceiveBufferSize)
                Catch ex As System.IO.IOException
                    ' A peer that resets its connection loses its message; the listener goes on.
                    MsgBox(Err.Number & ": " & Err.Description)
                End Try
                ' Runs after both a good read and a caught IOException, so every accepted
                ' connection is closed before the next Accept.
                TCPClient.Close()
            Loop

        Catch ex As ThreadAbortException
            ' A background thread, aborted as the program ends: nothing to report.
        Catch ex As System.Exception
            ' Any error other than a per-connection IOException ends the loop. Stopping the
            ' listener means no further messages arrive until the program is restarted.
            MsgBox(Err.Number & ": " & Err.Description)
            TCPListener.Stop()
        End Try
    End Sub

    Private Sub LoadShare()

    End Sub


    ''' <summary>
    ''' Runs on the UI thread. Received lines are coloured yellow, while lines this user sends are
    ''' WhiteSmoke, so the two directions can be told apart.
    ''' </summary>
    Private Sub GetMessage(ByVal Message As String)
        Try
            lstChat.Items.Add(Message)
            lstChat.Items(lstChat.Items.Count - 1).ForeColor = Color.Yellow
            lstChat.EnsureVisible(lstChat.Items.Count - 1)
            If chkSilent.Checked = False Then
                ' Background mode returns at once, so the sound does not delay the listener thread
                ' waiting inside Invoke.
                My.Computer.Audio.Play(Application.StartupPath & "\Notify.wav", AudioPlayMode.Background)
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Places the form in the bottom-right corner of the working area, which excludes the taskbar.
    ''' For example, a 1920x1040 area at 0,0 and a 400x300 form give x=1520, y=740.
    ''' </summary>
    Private Sub frmChat_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Dim area As Rectangle = SystemInformation.WorkingArea
        Dim x As Integer = area.Left + area.Width - Me.Width
        Dim y As Integer = area.Top + area.Height - Me.Height
        Me.Location = New Point(x, y)

        ' The host label must be filled before any send, since it prefixes outgoing messages. The
        ' listener thread is started last.
        GetMyIP()
        LoadNet2()
        Try
            ServerThread.Start()
            Me.Text = Application.ProductName
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, Nothing)
        End Try
    End Sub

    Private Sub GetMyIP()
        Dim HostName As String = Dns.GetHostName()
        ' The DNS-resolved host name shown here becomes the sender name in messages and the server
        ' part of the path in OpenFile.
        Dim IpEntry As IPHostEntry = Dns.GetHostByName(HostName)
        lblMyHost.Text = IpEntry.HostName
    End Sub

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Dim iReply As Integer
        iReply = MsgBox("Sure to exit?", MsgBoxStyle.OkCancel)
        If iReply = MsgBoxResult.Ok Then
            ExitApp()
            Application.Exit()
        End If
    End Sub

    ''' <summary>
    ''' Ends every running process with this name, this one included, so any other open instances on
    ''' the machine close as well.
    ''' </summary>
    Private Sub ExitApp()
        Dim instances As Process() = Process.GetProcessesByName("ObteLor")
        Dim z As Process
        For Each z In instances
            z.Kill()
        Next
    End Sub

    ''' <summary>
    ''' Builds a new TcpClient for each message; no connection is kept between sends.
    ''' </summary>
    Private Sub btnSend_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSend.Click
        Me.Cursor = Cursors.WaitCursor

        ' Create new TCPClient with target IP address and port chosen by us(8888)
        Dim myClient As New TcpClient()
        Try
            ' In VB an empty string equals Nothing, so a blank or spaces-only message is refused
            ' here.
            If Not Trim(txtMessage.Text) = Nothing Then
                ' The target text can be a computer name from LBox or a typed address; Connect
                ' resolves either.
                myClient.Connect(Me.txtTargetIP.Text, 8888)
                Dim MyStream As NetworkStream = myClient.GetStream()
                With MyStream
                    If .CanWrite And .CanRead Then
                        ' For example, host "PC1", target "PC2" and text "hi" give "PC1 to PC2 >>
                        ' hi". The receiver shows this text unchanged.
                        Dim message As String = lblMyHost.Text & " to " & txtTargetIP.Text & " >> " & txtMessage.Text
                        Dim writeBytes As [Byte]() = System.Text.Encoding.UTF8.GetBytes(message)
                        .Write(writeBytes, 0, writeBytes.Length)
                        lstChat.Items.Add(message)
                        lstChat.Items(lstChat.Items.Count - 1).ForeColor = Color.WhiteSmoke
                        lstChat.EnsureVisible(lstChat.Items.Count - 1)
                        txtMessage.Clear()
                    Else
                        MsgBox("You can't write/read data to/from this stream.", MsgBoxStyle.Critical, Nothing)
                    End If
                    myClient.Close()
                End With
            Else
                MsgBox("Type in your message")
                txtMessage.Focus()
                Me.Cursor = Cursors.Default
                ' Exits before the final cursor reset, which is why the cursor is restored just
                ' above; the Finally block still closes the client.
                Exit Sub
            End If
        Catch Ex As Exception
            ' Every failure in connecting or writing lands here, most often because nothing is
            ' listening on port 8888 at the target.
            MsgBox("TorlavoChat has not been activated on this computer.", MsgBoxStyle.Critical, Nothing)
        Finally
            myClient.Close()
        End Try

        Me.Cursor = Cursors.Default
    End Sub

    Private Sub OptionOption_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles OptionOption.Click
        frmOption.ShowDialog()
    End Sub

    Private Sub ExitTorlavoChatToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ExitTorlavoChat.Click
        Dim iReply As Integer
        iReply = MsgBox("Sure to exit?", MsgBoxStyle.OkCancel)
        If iReply = MsgBoxResult.Ok Then
            ExitApp()
            Application.Exit()
        End If
    End Sub

    Private Sub AboutMeToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles HelpAbout.Click
        frmAbout.ShowDialog()
    End Sub

    Private Sub picMin_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picMin.Click
        Me.WindowState = FormWindowState.Minimized
    End Sub

    Private Sub ToolMember_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolMember.Click
        LoadNet2()
        MsgBox("Computer listing refreshed.")
    End Sub

    Private Sub ToolOption_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolOption.Click
        frmOption.ShowDialog()
    End Sub

    Private Sub HelpHelp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HelpHelp.Click
        ShowHelp()
    End Sub

    Private Sub ToolHelp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolHelp.Click
        ShowHelp()
    End Sub

    Private Sub ShowHelp()
        Dim strApPath As String = Application.StartupPath
        Dim strFile As String = strApPath & "\ObteLor.chm"
        Process.Start(strFile)
    End Sub
    Private Sub ToolExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolExit.Click

        Dim iReply As Integer
        iReply = MsgBox("Sure to exit?", MsgBoxStyle.OkCancel)
        If iReply = MsgBoxResult.Ok Then
            ExitApp()
            Application.Exit()
        End If
    End Sub

    ''' <summary>
    ''' Walks the WinNT directory provider: each child of class Domain is opened, and each of its
    ''' children of class Computer adds its name to LBox.
    ''' </summary>
    Private Sub LoadNet()
        LBox.Items.Clear()

        'Name of Domain
        Dim doms As New System.DirectoryServices.DirectoryEntry
        Dim dom As System.DirectoryServices.DirectoryEntry
        Dim clients As System.DirectoryServices.DirectoryEntry

        Try
            doms.Path = "WinNT:"
            For Each dom In doms.Children
                Select Case dom.SchemaClassName
                    Case "Domain" 'This is a domain
                        clients = New System.DirectoryServices.DirectoryEntry
                        clients.Path = "WinNT://" & dom.Name
                        For Each client As System.DirectoryServices.DirectoryEntry In clients.Children
                            Select Case client.SchemaClassName
                                Case "Computer" 'This is a computer
                                    LBox.Items.Add(client.Name)
                            End Select
                        Next
                End Select
            Next
        Catch ex As Exception
            MsgBox("Error While Reading Directories") 'Error Message
        Finally
            ' Drops only the reference to the root entry; the entries created in the loop are left
            ' as they are.
            doms = Nothing
        End Try
    End Sub

    ''' <summary>
    ''' Clears the list first, so each refresh replaces the entries instead of adding duplicates of
    ''' names already listed.
    ''' </summary>
    Private Sub LoadNet2()
        LBox.Items.Clear()

        Dim util As New Utils

        For Each s As String In util.NetworkComputers()

            LBox.Items.Add(s)

        Next

    End Sub

    Private Sub LBox_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LBox.SelectedIndexChanged
        ' Choosing a computer copies its name into the target box that btnSend_Click connects to.
        txtTargetIP.Text = LBox.SelectedItem
    End Sub

    Private Sub btnShareFile_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        OpenDialogue()
    End Sub

    Private Sub OpenDialogue()
        ofd.InitialDirectory = "C:\"
        ofd.ShowDialog()
        Dim strSplit() As String
        Dim Search As String
        strFileName = ofd.FileName()

        CreateFolder()
        ShareFolder()

        strFileName = ofd.FileName()
        Search = strFileName

        Dim Test() As Char = {Chr(92)}
        ' Splitting on the backslash leaves the file name as the last piece: "C:\docs\a.txt" gives
        ' "a.txt".
        strSplit = Search.Split(Test)

        lblFileName.Text = strSplit(strSplit.Length - 1)
        ' Puts the full chosen path into the message box, so a following Send passes that path
        ' text to the peer.
        txtMessage.Text = strFileName
    End Sub

    Private Sub btnOpenFile_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        OpenFile()
    End Sub

    Private Sub OpenFile()
        ' Builds a network share path from this computer's host name and opens img.bmp with the
        ' program associated with that file type.
        Process.Start("\\" & lblMyHost.Text & "\Torlavo\img.bmp")
    End Sub

    Private Sub HelpPurchase_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HelpPurchase.Click
        Process.Start("http://www.chatvendor.example")
    End Sub

    Private Sub OptionCode_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OptionCode.Click
        frmPurCode.ShowDialog()
    End Sub

    Private Sub FindComputerToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles OptionRefresh.Click
        LoadNet2()
    End Sub

    Private Sub LinkTorlavo_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkTorlavo.LinkClicked
        Process.Start("http://www.chatvendor.example")
    End Sub

End Class
End Namespace
