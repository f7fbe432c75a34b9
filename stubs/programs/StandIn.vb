''' <summary>
''' Stand-in for a program that the antivirus starts and that the suite does not hold: it records
''' the name it was started under and its arguments as a line in stand-in.log beside it, then exits.
''' </summary>
Module StandIn
    Sub Main(args As String())
        Dim exe As String = Reflection.Assembly.GetEntryAssembly().Location
        Dim line() As Byte = Text.Encoding.UTF8.GetBytes(IO.Path.GetFileName(exe) & " " & String.Join(" ", args) & Environment.NewLine)
        Using log As New IO.FileStream(IO.Path.Combine(IO.Path.GetDirectoryName(exe), "stand-in.log"), IO.FileMode.OpenOrCreate, IO.FileAccess.Write, IO.FileShare.ReadWrite)
            ' Several may start at once: each waits for the others' lock before it appends.
            For attempt As Integer = 1 To 200
                Try
                    log.Lock(0, Long.MaxValue)
                    Exit For
                Catch ex As IO.IOException
                    Threading.Thread.Sleep(10)
                End Try
            Next
            log.Seek(0, IO.SeekOrigin.End)
            log.Write(line, 0, line.Length)
            log.Flush()
        End Using
    End Sub
End Module
