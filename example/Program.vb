''' <summary>
''' Fills CTCIndex, prints each argument with its CTCTo result and CTCIndex position, then times
''' Sleep(200).
''' </summary>
Module Program
    Sub Main(args As String())
        CTCIndexLoad()
        For Each value In args
            Console.WriteLine("{0} {1} {2}", value, CTCTo(value), Array.IndexOf(CTCIndex, value))
        Next
        Dim watch = Stopwatch.StartNew()
        Sleep(200)
        Console.WriteLine("Sleep(200) took {0} ms", watch.ElapsedMilliseconds)
    End Sub
End Module
