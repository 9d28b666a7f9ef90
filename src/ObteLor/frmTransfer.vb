Namespace ObteLor
Public Class frmTransfer

    Private Sub btnOpen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOpen.Click
        Dim machine As String = lblFrom.Text
        Dim filename As String = lblFileName.Text

        ' Both parts must be single names with no separators, so the path stays inside the Torlavo
        ' share.
        If Not IsPlainName(machine) OrElse Not IsPlainName(filename) Then
            Exit Sub
        End If

        Process.Start("\\" & machine & "\Torlavo" & "\" & filename)
    End Sub

    Private Shared Function IsPlainName(ByVal name As String) As Boolean
        ' These pass the invalid-character test but would point at the share itself or its parent.
        If String.IsNullOrEmpty(name) OrElse name = "." OrElse name = ".." Then
            Return False
        End If
        Return name.IndexOfAny(System.IO.Path.GetInvalidFileNameChars()) < 0
    End Function

End Class
End Namespace
