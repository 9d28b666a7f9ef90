' frmTransfer, the screen from another version: Open File stays inside the Torlavo share.
Public Class TransferTests

    <Fact>
    Public Sub OpenFileOpensOnlyPlainNames()
        OnUI(Sub()
                 Using transfer As New ObteLor.frmTransfer
                     transfer.Show()
                     Dim open As Action(Of String, String) = Sub(machine, file)
                                                                  Member(transfer, "lblFrom").Text = machine
                                                                  Member(transfer, "lblFileName").Text = file
                                                                  Member(transfer, "btnOpen").PerformClick()
                                                              End Sub
                     For Each refused As String In {"", ".", "..", "a/b"}
                         open(refused, "notes.txt")
                         open("vm", refused)
                     Next
                     ' Mono cannot open a document: the attempt itself shows that the path was let through.
                     Assert.Throws(Of ComponentModel.Win32Exception)(Sub() open("vm", "notes.txt"))
                 End Using
             End Sub)
    End Sub
End Class
