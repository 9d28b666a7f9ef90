' Stand-in for WMI through System.Management, a Windows host service that does not run here.
' Mono loads it in place of its own System.Management only at run time (MONO_PATH); the build
' references the framework's assembly. It holds only what modGen.ShareFolder calls: a method
' invoked on a class, such as Win32_Share's Create, records the share it is given (name, path,
' type) on standard output and returns ReturnValue 0, or 24 (unknown directory) where the path is
' no folder.
Namespace System.Management
    Public Class ManagementScope
    End Class

    Public Class ObjectGetOptions
    End Class

    Public Class InvokeMethodOptions
    End Class

    Public Class ManagementPath
        Friend ReadOnly ClassName As String

        Public Sub New(ByVal path As String)
            ClassName = path
        End Sub
    End Class

    Public Class ManagementBaseObject
        Private ReadOnly values As New Dictionary(Of String, Object)

        Default Public Property Item(ByVal propertyName As String) As Object
            Get
                Return values(propertyName)
            End Get
            Set(ByVal value As Object)
                values(propertyName) = value
            End Set
        End Property
    End Class

    Public Class ManagementObject
        Inherits ManagementBaseObject

        Friend ClassName As String

        Public Function GetMethodParameters(ByVal methodName As String) As ManagementBaseObject
            Return New ManagementBaseObject
        End Function

        Public Function InvokeMethod(ByVal methodName As String, ByVal inParameters As ManagementBaseObject, ByVal options As InvokeMethodOptions) As ManagementBaseObject
            Console.WriteLine("{0}.{1}: Name={2} Path={3} Type={4}", ClassName, methodName, inParameters("Name"), inParameters("Path"), inParameters("Type"))
            Dim outParameters As New ManagementBaseObject
            outParameters("ReturnValue") = If(IO.Directory.Exists(inParameters("Path")), 0UI, 24UI)
            Return outParameters
        End Function
    End Class

    Public Class ManagementClass
        Inherits ManagementObject

        Public Sub New(ByVal scope As ManagementScope, ByVal path As ManagementPath, ByVal options As ObjectGetOptions)
            ClassName = path.ClassName
        End Sub
    End Class
End Namespace
