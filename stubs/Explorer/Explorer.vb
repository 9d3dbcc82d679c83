' Stand-in for Windows' explorer.exe (not Windows' program): Help > Online Update (在线更新) hands
' the download address to "explorer.exe" through Shell, and Mono runs a managed explorer.exe found on
' PATH (stubs/start puts this one there). It does the host's part and no more: it prints the address
' it is handed to its standard output, the terminal that started the program. Nothing is fetched.
' Usage: mono explorer.exe ADDRESS
Module Explorer
    Sub Main(ByVal args As String())
        Console.WriteLine(String.Join(" ", args))
    End Sub
End Module
