' Stand-in for the product's Setup.exe, a host program that is not rebuilt here: it only reports
' that it was started and from which folder.
Module Setup
    Sub Main()
        Console.WriteLine("Setup.exe started from " & AppDomain.CurrentDomain.BaseDirectory)
    End Sub
End Module
