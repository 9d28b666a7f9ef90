' Installer launcher form that starts Setup.exe from the application folder, paints a
' black-to-maroon gradient header on each repaint, opens a web page from its link label, and
' closes itself on exit.
Namespace MelviNix
Public Class frmInstaller
    ''' <summary>
    ''' Untyped, so it holds an Object. StartupPath has no trailing separator, which is why the
    ''' install handler prefixes "\Setup.exe".
    ''' </summary>
    Public AppPath = Application.StartupPath
    Public FirstGradientColor As Color = Color.Black '// the first color of gradientbrush
    Public SecondGradientColor As Color = Color.Maroon '// the second color of gradientbrush

    Private Sub btnInstall_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnInstall.Click
        System.Diagnostics.Process.Start(AppPath & "\Setup.exe")
    End Sub

    Private Sub PanelHead_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles PanelHead.Paint
        '// set the gradient behavior
        Dim _Rectangle As Rectangle = New Rectangle(0, 0, PanelHead.Width, PanelHead.Height)
        ' An angle of 1 degree makes the blend run almost straight left to right across the whole
        ' panel.
        Dim _LinearGradientBrush As System.Drawing.Drawing2D.LinearGradientBrush = New System.Drawing.Drawing2D.LinearGradientBrush(_Rectangle, FirstGradientColor, SecondGradientColor, 1.0F, False)

        '// fill the gradient
        e.Graphics.FillRectangle(_LinearGradientBrush, New Rectangle(1, 0, PanelHead.Width - 1, PanelHead.Height - 1))

        '// finally not forget to dispose the gradient brush
        _LinearGradientBrush.Dispose()
    End Sub

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Me.Dispose()
    End Sub

    Private Sub LinkURL_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkURL.LinkClicked
        System.Diagnostics.Process.Start("http://www.penyuradius.example")
    End Sub
End Class
End Namespace
