' Stand-in for the WinNT: provider of System.DirectoryServices (Windows' ADSI), which Mono lacks.
' Mono loads it in place of its own System.DirectoryServices only at run time (MONO_PATH);
' the build references the framework's assembly. WinNT: holds one workgroup, whose computers
' are this machine's host name and the other host names of /etc/hosts.
Namespace System.DirectoryServices
    Public Class DirectoryEntry
        Public Property Path As String
        Public Property Name As String
        Public Property SchemaClassName As String

        Public ReadOnly Property Children As DirectoryEntries
            Get
                Return New DirectoryEntries(Path)
            End Get
        End Property
    End Class

    Public Class DirectoryEntries
        Implements IEnumerable

        Private Const Workgroup As String = "WORKGROUP"
        Private ReadOnly parentPath As String

        Friend Sub New(ByVal parentPath As String)
            Me.parentPath = parentPath
        End Sub

        Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
            Dim entries As New List(Of DirectoryEntry)
            If parentPath = "WinNT:" Then
                entries.Add(New DirectoryEntry With {.Name = Workgroup, .SchemaClassName = "Domain", .Path = "WinNT://" & Workgroup})
            ElseIf parentPath = "WinNT://" & Workgroup Then
                For Each host As String In HostNames()
                    entries.Add(New DirectoryEntry With {.Name = host, .SchemaClassName = "Computer", .Path = parentPath & "/" & host})
                Next
            End If
            Return entries.GetEnumerator()
        End Function

        Private Shared Function HostNames() As List(Of String)
            Dim hosts As New List(Of String) From {Net.Dns.GetHostName()}
            For Each line As String In IO.File.ReadAllLines("/etc/hosts")
                Dim fields As String() = line.Split("#"c)(0).Split(New Char() {" "c, ControlChars.Tab}, StringSplitOptions.RemoveEmptyEntries)
                For i As Integer = 1 To fields.Length - 1
                    If Not hosts.Contains(fields(i), StringComparer.OrdinalIgnoreCase) Then hosts.Add(fields(i))
                Next
            Next
            Return hosts
        End Function
    End Class
End Namespace
