' Decides at load whether the user may go on: a registered SL instance or the stored code hides
' the trial label; otherwise the remaining trial count from settings is shown, and OK is disabled
' once it reaches zero. Clicking OK spends one trial unless the code matches. It then opens the
' chat form aimed at this machine's host name, creates and shares the local folder through modGen,
' and hides behind a tray icon that shows the form again on click. Both panels paint the same
' gradient from the two public colour fields.
Namespace ObteLor
Public Class frmSignIn
    ''' <summary>
    ''' Public so other code can change the gradient; both Paint handlers read these fields on each
    ''' repaint.
    ''' </summary>
    Public FirstGradientColor As Color = Color.Black
    Public SecondGradientColor As Color = Color.Maroon

    Sub New()
        MyBase.New()

        ' The designer controls must exist first, and the SL settings below configure the shared
        ' instance from modGen before Load queries it.
        Me.InitializeComponent()

        ' SoftwareLock stuff
        SL.AppName = "ObteLor"
        SL.Password = "YOUR_PASSWORD"
        SL.HashAlgorithm = SoftwareLock.SoftwareLock.HashAlgorithms.MD5
        SL.ReferenceLength = 6
        SL.RegistryBaseKey = "Torlavo Radius\ObteLor"
        SL.RegistrySubKey = "SerialNo"

    End Sub


    Private Sub frmSignIn_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        If SL.isRegistered Then
            lblTrial.Visible = False
            ' Registered users get the 307-pixel form, while the trial paths end at 337.
            Me.Height = 307
            Exit Sub
        End If

        ' A matching code also hides the label, but it exits before any height change, so the
        ' designer height stays.
        If My.Settings.Code = "8690" Then
            lblTrial.Visible = False
            Exit Sub
        End If

        ' With TrialNumber 3 the label reads "Trial remaining:3"; at 0 or below OK is disabled,
        ' and btnCode stays visible so a code can still be entered.
        If My.Settings.TrialNumber > 0 Then
            lblTrial.Text = "Trial remaining:" & My.Settings.TrialNumber
            btnCode.Visible = True
        Else
            lblTrial.Text = "Trial expired!"
            btnOK.Enabled = False
            btnCode.Visible = True
        End If

        Me.Height = 337

    End Sub

    Private Sub PanelHead_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles PanelHead.Paint

        Dim r As New Rectangle(0, 0, PanelHead.Width, PanelHead.Height)
        Dim linear As New Drawing2D.LinearGradientBrush(r, FirstGradientColor, SecondGradientColor, 1.0F, False)
        e.Graphics.FillRectangle(linear, New Rectangle(1, 0, PanelHead.Width - 1, PanelHead.Height - 1))
        linear.Dispose()

    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click

        ' The local host name is resolved, and the HostName of that entry becomes the chat target.
        Dim hostname As String = System.Net.Dns.GetHostName
        ' Get info from hostname
        Dim hd As System.Net.IPHostEntry = System.Net.Dns.GetHostByName(hostname)
        
        Me.Cursor = Cursors.WaitCursor
        ' Save persists the decrement, so the next Load sees 2 after a start at 3.
        If My.Settings.Code <> "8690" Then
            My.Settings.TrialNumber = My.Settings.TrialNumber - 1
            My.Settings.Save()
        End If

        frmChat.txtTargetIP.Text = hd.HostName
        frmChat.Show()
        ' The share is created over the folder's path, so the folder has to exist first.
        CreateFolder()
        ShareFolder()

        NotifyIcon1.Icon = Me.Icon
        NotifyIcon1.Visible = True
       
        ' The form is hidden rather than closed, so the tray click can show it again.
        Me.Hide()
        Me.Cursor = Cursors.Default

    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click

        ' Cancel ends the whole application, not just this form.
        Me.Dispose()
        System.Windows.Forms.Application.Exit()

    End Sub

    Private Sub NotifyIcon1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NotifyIcon1.Click

        Me.Show()

    End Sub

    Private Sub btnCode_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCode.Click

        frmPurCode.ShowDialog()

    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click

        ' Restores every user setting to its default, including TrialNumber and Code.
        My.Settings.Reset()
        MsgBox("Trial reset")

    End Sub

    ''' <summary>
    ''' Mirrors the registration branch of Load, but also re-enables OK; when not registered it
    ''' shows the expired text without looking at TrialNumber.
    ''' </summary>
    Private Sub CheckRegistration()
        If SL.isRegistered Then
            lblTrial.Visible = False
            btnOK.Enabled = True
            Me.Height = 307
        Else
            lblTrial.Visible = True
            lblTrial.Text = "Trial expired!"
            btnOK.Enabled = False
        End If

    End Sub

    Private Sub Panel1_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Panel1.Paint

        ' At an angle of 1 degree the brush runs almost horizontally across the panel, while the
        ' filled area starts at x=1 and is one pixel narrower and shorter.
        Dim r As New Rectangle(0, 0, Panel1.Width, Panel1.Height)
        Dim linear As New Drawing2D.LinearGradientBrush(r, FirstGradientColor, SecondGradientColor, 1.0F, False)
        e.Graphics.FillRectangle(linear, New Rectangle(1, 0, Panel1.Width - 1, Panel1.Height - 1))
        ' The brush is created on every paint, so it is disposed here to release its GDI
        ' resources.
        linear.Dispose()

    End Sub

    Private Sub LinkURL_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkURL.LinkClicked

        Process.Start("http://www.lanchatsoft.example")

    End Sub
End Class
End Namespace
