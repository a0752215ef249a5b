' Stand-in for SAPI's COM interop SpeechLib: a speech engine is a device, so this voice speaks
' nothing. It writes the text it is given to standard output and raises SAPI's events for it:
' StartStream, one Word event per character (white space skipped) at a steady pace on the thread
' that created it, then EndStream.
Imports System.Windows.Forms

Public Enum SpeechVoiceSpeakFlags
    SVSFDefault = 0
    SVSFlagsAsync = 1
    SVSFPurgeBeforeSpeak = 2
End Enum

Public Class SpVoice

    Public Event StartStream(ByVal StreamNumber As Integer, ByVal StreamPosition As Object)
    Public Event Word(ByVal StreamNumber As Integer, ByVal StreamPosition As Object, ByVal CharacterPosition As Integer, ByVal Length As Integer)
    Public Event EndStream(ByVal StreamNumber As Integer, ByVal StreamPosition As Object)

    Private WithEvents pace As New Timer With {.Interval = 100}
    Private ReadOnly queue As New Queue(Of String)
    Private text As String
    ' -1 until StartStream is raised, then the position of the next character.
    Private position As Integer
    Private streamNumber As Integer
    Private paused As Boolean

    Public Function Speak(ByVal Text As String, Optional ByVal Flags As SpeechVoiceSpeakFlags = SpeechVoiceSpeakFlags.SVSFDefault) As Integer
        Console.WriteLine(Text)
        If (Flags And SpeechVoiceSpeakFlags.SVSFPurgeBeforeSpeak) <> 0 Then
            queue.Clear()
            If Me.text IsNot Nothing Then EndUtterance()
        End If
        queue.Enqueue(Text)
        If Me.text Is Nothing Then NextUtterance()
        If (Flags And SpeechVoiceSpeakFlags.SVSFlagsAsync) = 0 Then
            Do While Me.text IsNot Nothing
                [Step]()
            Loop
        End If
        Return streamNumber + queue.Count
    End Function

    Public Sub Pause()
        paused = True
        pace.Stop()
    End Sub

    Public Sub [Resume]()
        paused = False
        pace.Enabled = Me.text IsNot Nothing
    End Sub

    Public Sub DisplayUI(ByVal hWndParent As Integer, ByVal Title As String, ByVal TypeOfUI As String, Optional ByRef ExtraData As Object = Nothing)
        Console.WriteLine(Title)
    End Sub

    Private Sub NextUtterance()
        If queue.Count = 0 Then Return
        text = queue.Dequeue()
        position = -1
        streamNumber += 1
        pace.Enabled = Not paused
    End Sub

    Private Sub EndUtterance()
        text = Nothing
        pace.Stop()
        RaiseEvent EndStream(streamNumber, 0)
    End Sub

    Private Sub [Step]() Handles pace.Tick
        If position < 0 Then
            position = 0
            RaiseEvent StartStream(streamNumber, 0)
            Return
        End If
        Do While position < text.Length AndAlso Char.IsWhiteSpace(text(position))
            position += 1
        Loop
        If position < text.Length Then
            RaiseEvent Word(streamNumber, position, position, 1)
            position += 1
        Else
            EndUtterance()
            NextUtterance()
        End If
    End Sub

End Class
