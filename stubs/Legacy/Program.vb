''' <summary>
''' Stand-in for the game's Legacy.exe and Legacy1.exe and for Windows' c:\windows\explorer.exe,
''' which cannot run here. It appends one line, its command line and its working folder, to
''' launch.log beside itself, and does nothing else. Its own path may hold backslashes, as the
''' program builds it ("…\Legacy.exe"), so they are read as separators.
''' </summary>
Module Program
    Sub Main()
        Dim here As String = IO.Path.GetDirectoryName(Reflection.Assembly.GetEntryAssembly().Location.Replace("\"c, "/"c))
        IO.File.AppendAllText(IO.Path.Combine(here, "launch.log"), Environment.CommandLine & " | " & Environment.CurrentDirectory & Environment.NewLine)
    End Sub
End Module
