Imports Microsoft.Win32
Namespace ObteLor
Public Class frmOption

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' OK applies the checkbox to the per-user Run key and then closes; Cancel closes without
    ''' touching the registry.
    ''' </summary>
    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        If chkAutoStart.Checked = True Then
            CreateAutoStart()
        Else
            RemoveAutoStart()
        End If
        Me.Close()
    End Sub
    Private Sub CreateAutoStart()
        Try
            Dim regMain As RegistryKey
            ' Values under this current-user Run key are launched by Windows when that user logs
            ' on.
            regMain = Registry.CurrentUser.OpenSubKey("Software\Microsoft\Windows\CurrentVersion\Run", True)
            ' The current executable path is written under the value name ObteLor, replacing any
            ' earlier entry.
            regMain.SetValue("ObteLor", Application.ExecutablePath)
            regMain.Close()


        Catch ex As Exception
            ' Any failure, including the key failing to open, is caught here and reported as the
            ' Err number and description.
            MsgBox(Err.Number & ":" & Err.Description)
        End Try
    End Sub
    Private Sub RemoveAutoStart()
        Try
            Dim regMain As RegistryKey
            regMain = Registry.CurrentUser.OpenSubKey("Software\Microsoft\Windows\CurrentVersion\Run", True)
            ' Passing False suppresses the error when the value is absent, so unchecking autostart
            ' that was never set does nothing.
            regMain.DeleteValue("ObteLor", False)
            regMain.Close()
        Catch ex As Exception
            MsgBox(Err.Number & ":" & Err.Description)
        End Try
    End Sub

End Class
End Namespace
