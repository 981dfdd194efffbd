Option Explicit On
Option Infer Off
Option Strict On
Imports System.Text

''' <summary>
''' Holds log text plus the times of its first and latest entries.
''' </summary>
Public NotInheritable Class TimedTextLog
    Private buffer As StringBuilder
    Private startTime As DateTime
    Private lastTime As DateTime
End Class
