''' <summary>
''' Stand-in for the game's Legacy.exe and Legacy1.exe and for Windows' c:\windows\explorer.exe,
''' which cannot run here. It appends one line, its command line and its working folder, to
''' launch.log beside itself, and does nothing else.
''' </summary>
Module Program
    Sub Main()
        System.IO.File.AppendAllText(System.IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "launch.log"),
                                     Environment.CommandLine & " | " & Environment.CurrentDirectory & Environment.NewLine)
    End Sub
End Module
