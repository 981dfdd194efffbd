Option Explicit On
Option Infer Off
Option Strict On
Imports System.Text

''' <summary>
''' Holds log text plus the times of its first and latest entries.
''' </summary>
Public NotInheritable Class TimedTextLog
    Private buffer As New StringBuilder()
    Private startTime As DateTime
    Private lastTime As DateTime

    ''' <summary>
    ''' Adds the text as one line, stamped with the current time.
    ''' </summary>
    Public Sub Append(ByVal text As String)
        lastTime = DateTime.Now
        If buffer.Length = 0 Then startTime = lastTime
        buffer.AppendLine(text)
    End Sub

    ''' <summary>
    ''' The log text.
    ''' </summary>
    Public ReadOnly Property Text() As String
        Get
            Return buffer.ToString()
        End Get
    End Property

    ''' <summary>
    ''' The time of the first entry.
    ''' </summary>
    Public ReadOnly Property FirstEntryTime() As DateTime
        Get
            Return startTime
        End Get
    End Property

    ''' <summary>
    ''' The time of the latest entry.
    ''' </summary>
    Public ReadOnly Property LatestEntryTime() As DateTime
        Get
            Return lastTime
        End Get
    End Property
End Class
