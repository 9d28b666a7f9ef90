' Stand-in for the product's Setup.exe, a host program that is not rebuilt here: it only reports
' that it was started, and from where (its own path, which names its folder).
Module Setup
    Sub Main()
        Console.WriteLine("Setup.exe started from " & Reflection.Assembly.GetExecutingAssembly().Location)
    End Sub
End Module
