' Stand-in for MzUltimateToolsUpdater.exe, the maker's separate updater, which asks the maker's update
' service for a newer version. It shows nothing: it writes one line to updater.log beside itself with
' what it was asked, "-<product> -<version> -<language>" (a "?" after the language marks the check at
' the program's start-up), and exits 0.
Module Updater

    Sub Main(ByVal Args As String())
        ' The program names this file with a backslash, which Mono keeps in the path.
        Dim Folder As String = IO.Path.GetDirectoryName(Reflection.Assembly.GetEntryAssembly().Location.Replace("\"c, IO.Path.DirectorySeparatorChar))
        IO.File.AppendAllText(IO.Path.Combine(Folder, "updater.log"), String.Join(" ", Args) & Environment.NewLine)
    End Sub
End Module
