Option Explicit On
Option Infer Off
Option Strict On

''' <summary>
''' Tests of TimedTextLog.
''' </summary>
Public Class TimedTextLogTests
    <Fact>
    Public Sub AppendKeepsEntriesInOrderAndStampsTimes()
        Dim log As New TimedTextLog()
        Dim before As DateTime = DateTime.Now
        log.Append("one")
        Dim first As DateTime = log.FirstEntryTime
        ' The pause lets the clock advance, so later entries are stamped strictly after the first,
        ' as the last assertion requires.
        Threading.Thread.Sleep(20)
        log.Append("")
        log.Append("three")
        ' The empty entry still adds a line ending, producing the blank line.
        Assert.Equal("one" & Environment.NewLine & Environment.NewLine & "three" & Environment.NewLine, log.Text)
        Assert.True(first >= before)
        ' Later appends leave the first time unchanged.
        Assert.Equal(first, log.FirstEntryTime)
        Assert.True(log.LatestEntryTime > first)
    End Sub
End Class
