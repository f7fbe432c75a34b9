''' <summary>
''' Stand-in for a program that the antivirus starts and that the suite does not hold: it records
''' the name it was started under and its arguments as a line in stand-in.log beside it, then exits.
''' </summary>
Module StandIn
    Sub Main(args As String())
        Dim exe As String = Reflection.Assembly.GetEntryAssembly().Location
        IO.File.AppendAllText(IO.Path.Combine(IO.Path.GetDirectoryName(exe), "stand-in.log"),
                              IO.Path.GetFileName(exe) & " " & String.Join(" ", args) & Environment.NewLine)
    End Sub
End Module
