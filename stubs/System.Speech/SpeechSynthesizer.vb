' Stand-in for System.Speech.Synthesis.SpeechSynthesizer: Mono has no System.Speech, and a speech
' engine is a device. Speak writes the text it was given, and the volume, to standard output, so a
' run shows what would be spoken.
Public Class SpeechSynthesizer

    ''' <summary>0 to 100.</summary>
    Public Property Volume As Integer = 100

    Public Sub Speak(ByVal textToSpeak As String)
        Console.WriteLine("Speak (volume " & Volume & "): " & textToSpeak)
    End Sub

End Class
