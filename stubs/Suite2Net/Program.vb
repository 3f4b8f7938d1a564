''' <summary>
''' Stand-in for the suite's Suite2Net.exe, which runs the calculation programs, and, copied under
''' their names, for the updater wiseupdt.exe and Timber1.exe: the real programs are not part of
''' this project. Each start appends one line to stubs.log beside the program: its own file name
''' and the arguments as received.
''' </summary>
Module Program

    Sub Main(args As String())
        Dim exe As String = System.Reflection.Assembly.GetEntryAssembly().Location
        Dim log As String = System.IO.Path.Combine(System.IO.Path.GetDirectoryName(exe), "stubs.log")
        System.IO.File.AppendAllText(log, System.IO.Path.GetFileName(exe) & " " & String.Join(" ", args) & Environment.NewLine)
    End Sub

End Module
