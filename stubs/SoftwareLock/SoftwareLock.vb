' Stand-in for the third-party SoftwareLock licensing component, which no package registry serves.
' It holds only the members ObteLor calls and stands for a licence check that never passes:
' isRegistered answers False, always.
Namespace SoftwareLock
    Public Class SoftwareLock
        Public Enum HashAlgorithms
            MD5
        End Enum

        Public Property AppName As String
        Public Property Password As String
        Public Property HashAlgorithm As HashAlgorithms
        Public Property ReferenceLength As Integer
        Public Property RegistryBaseKey As String
        Public Property RegistrySubKey As String

        Public ReadOnly Property isRegistered() As Boolean
            Get
                Return False
            End Get
        End Property
    End Class
End Namespace
