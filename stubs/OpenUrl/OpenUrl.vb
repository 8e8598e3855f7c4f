' Stand-in for utilities\OpenUrl.exe, the launcher the program Shells to open a web page in the
' browser. No browser is opened here: it prints the URL it was given.
Module Program

    Sub Main(ByVal args As String())
        Console.WriteLine(String.Join(" ", args))
    End Sub

End Module
