Namespace ObteLor
Public Class Utils

    ' Walks the WinNT: directory the way frmChat.LoadNet does: its domains, then their computers.
    Public Function NetworkComputers() As List(Of String)
        Dim computers As New List(Of String)
        Dim doms As New System.DirectoryServices.DirectoryEntry
        Dim clients As System.DirectoryServices.DirectoryEntry

        ' Path is set to the bare WinNT: provider, so its Children are the domains it knows.
        ' Entries of any other schema class are skipped.
        doms.Path = "WinNT:"
        For Each dom As System.DirectoryServices.DirectoryEntry In doms.Children
            If dom.SchemaClassName = "Domain" Then
                clients = New System.DirectoryServices.DirectoryEntry
                clients.Path = "WinNT://" & dom.Name
                For Each client As System.DirectoryServices.DirectoryEntry In clients.Children
                    If client.SchemaClassName = "Computer" Then
                        computers.Add(client.Name)
                    End If
                Next
            End If
        Next
        Return computers
    End Function

End Class
End Namespace
