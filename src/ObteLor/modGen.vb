' Helpers used after sign-in: SL holds the single SoftwareLock instance that the sign-in form
' configures and checks, and two routines create a local folder and publish it over the network
' through WMI. CreateFolder must run before ShareFolder, because the share points at that folder;
' both report errors in message boxes instead of throwing them.
Imports System.IO
Imports System.Management

Namespace ObteLor
Module modGen

    Public SL As New SoftwareLock.SoftwareLock
    Public Sub CreateFolder()
        ' Create Folder
        Try
            If Not Directory.Exists("C:\Temp\Torlavo") Then
                Directory.CreateDirectory("C:\Temp\Torlavo")
            End If
        Catch
            MsgBox(Err.Number & ":" & Err.Description)
        End Try


    End Sub

    Public Sub ShareFolder()
        Dim newShare As New ManagementClass _
            (Nothing, New ManagementPath("Win32_Share"), Nothing)

        Try
            Dim inPar As ManagementBaseObject = newShare.GetMethodParameters("Create")
            inPar("Path") = "C:\Temp\Torlavo"
            inPar("Name") = "Torlavo"
            ' In Win32_Share, type 0 requests a disk drive share.
            inPar("Type") = 0
            inPar("MaximumAllowed") = Nothing
            inPar("Description") = Nothing
            Dim outPar As ManagementBaseObject = newShare.InvokeMethod("Create", inPar, Nothing)
            ' ReturnValue 0 is success and 22 a share of that name already there (an earlier sign-in).
            If outPar("ReturnValue") <> 0 And outPar("ReturnValue") <> 22 Then
                MsgBox(outPar("ReturnValue") & ":Share not created")
            End If

        Catch ex As Exception
            MsgBox(Err.Number & ":" & Err.Description)
        End Try

    End Sub
End Module
End Namespace
