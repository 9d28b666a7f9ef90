Namespace ObteLor
Public Class frmAbout

    Private Sub frmAbout_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The name and version come from the assembly that defines this form's runtime type, not
        ' from text typed on the form.
        Dim program As System.Reflection.AssemblyName = Me.GetType().Assembly.GetName()
        lblName.Text = program.Name
        lblVersion.Text = "Version " & program.Version.ToString
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        Me.Close()
    End Sub
End Class
End Namespace
