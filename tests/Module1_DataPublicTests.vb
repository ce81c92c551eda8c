''' <summary>
''' Checks that CTCIndexLoad fills CTCIndex in a fixed layout, that CTCTo accepts only exact stored
''' strings, and that Sleep runs queued control callbacks while it waits.
''' </summary>
Public Class Module1_DataPublicTests
    <Fact>
    Public Sub CTCIndexLoadFillsTheGroupsInOrder()
        CTCIndexLoad()
        Assert.Equal("OFF", CTCIndex(0))
        Assert.Equal("67.0", CTCIndex(1))
        Assert.Equal("254.1", CTCIndex(50))
        Assert.Equal("D023N", CTCIndex(51))
        Assert.Equal("D754N", CTCIndex(154))
        Assert.Equal("D023I", CTCIndex(155))
        Assert.Equal("D754I", CTCIndex(258))
        Assert.Equal(258, CTCIndex.GetUpperBound(0))
    End Sub

    <Fact>
    Public Sub CTCToAcceptsEveryStoredValueAndNothingElse()
        Dim culture = Threading.Thread.CurrentThread.CurrentCulture
        ' Loading runs under de-DE, a comma-decimal culture, and the culture is restored before
        ' CTCTo is checked.
        Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("de-DE")
        Try
            CTCIndexLoad()
            Assert.Equal("de-DE", Threading.Thread.CurrentThread.CurrentCulture.Name)
        Finally
            Threading.Thread.CurrentThread.CurrentCulture = culture
        End Try
        For Each value In CTCIndex
            Assert.True(CTCTo(value), value)
        Next
        ' Matching is exact, so a missing decimal, a leading space, an extra zero, an empty string
        ' and Nothing all fail.
        For Each value In {"67", " 67.0", "67.00", "", Nothing}
            Assert.False(CTCTo(value), value)
        Next
    End Sub

    <Fact>
    Public Sub SleepRunsQueuedEventsForItsIntervalAndZeroReturnsAtOnce()
        Dim ran As Boolean
        Using control As New Control()
            control.CreateControl()
            control.BeginInvoke(New MethodInvoker(Sub() ran = True))
            Dim watch = Stopwatch.StartNew()
            ' Sleep(0) returns within 50 ms and does not run the queued callback.
            Sleep(0)
            Assert.True(watch.ElapsedMilliseconds < 50)
            Assert.False(ran)
            watch.Restart()
            ' Sleep(100) lasts at least 100 ms and runs the callback queued by BeginInvoke.
            Sleep(100)
            Assert.True(watch.Elapsed.TotalMilliseconds >= 100)
            Assert.True(ran)
        End Using
    End Sub
End Class
