' Stand-in for Windows speech synthesis (System.Speech.Synthesis), which Mono has none of.
' Each phrase is written to standard output on a line of its own, after the chosen voice.
Namespace System.Speech.Synthesis
    Public Enum VoiceGender
        Male = 1
        Female = 2
    End Enum

    Public Class SpeechSynthesizer
        ' The voice that Windows speaks with until another is chosen.
        Private Voice As VoiceGender = VoiceGender.Female

        Public Sub SelectVoiceByHints(gender As VoiceGender)
            Voice = gender
        End Sub

        Public Sub SpeakAsync(textToSpeak As String)
            Console.Out.WriteLine("{0}: {1}", Voice, textToSpeak)
        End Sub

        ''' <summary>Speech here is printed at once, so none is ever left queued to cancel.</summary>
        Public Sub SpeakAsyncCancelAll()
        End Sub
    End Class
End Namespace
