' Stand-in for Windows speech synthesis (System.Speech.Synthesis), which Mono has none of.
' Each phrase is written to standard output on a line of its own, after the chosen voice.
Namespace System.Speech.Synthesis
    Public Enum VoiceGender
        Male = 1
        Female = 2
    End Enum

    Public Class SpeechSynthesizer
        Implements IDisposable

        ' The voice that Windows speaks with until another is chosen.
        Private Voice As VoiceGender = VoiceGender.Female
        Private Disposed As Boolean

        Public Sub SelectVoiceByHints(gender As VoiceGender)
            Voice = gender
        End Sub

        Public Sub SpeakAsync(textToSpeak As String)
            If Disposed Then Throw New ObjectDisposedException(NameOf(SpeechSynthesizer))
            Console.Out.WriteLine("{0}: {1}", Voice, textToSpeak)
        End Sub

        Public Sub Dispose() Implements IDisposable.Dispose
            Disposed = True
        End Sub
    End Class
End Namespace
