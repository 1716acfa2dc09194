' Stand-in for Windows speech recognition (System.Speech.Recognition), which Mono has none of.
' The microphone is the program's standard input: each line read is one phrase heard, and it
' reaches every engine that is listening.
Imports System.Collections.Generic
Imports System.Speech.Recognition.SrgsGrammar
Imports System.Threading

Namespace System.Speech.Recognition
    Public Class RecognitionResult
        Friend Sub New(text As String)
            Me.Text = text
        End Sub

        Public ReadOnly Property Text As String
    End Class

    Public Class RecognitionEventArgs
        Inherits EventArgs

        Friend Sub New(result As RecognitionResult)
            Me.Result = result
        End Sub

        Public ReadOnly Property Result As RecognitionResult
    End Class

    Public Class RecognizeCompletedEventArgs
        Inherits EventArgs
    End Class

    Public Class Grammar
        Friend ReadOnly Document As SrgsDocument

        Public Sub New(srgsDocument As SrgsDocument)
            Document = srgsDocument
        End Sub
    End Class

    Public Class SpeechRecognitionEngine
        Implements IDisposable

        Public Event SpeechRecognized As EventHandler(Of RecognitionEventArgs)
        Public Event RecognizeCompleted As EventHandler(Of RecognizeCompletedEventArgs)

        Private ReadOnly Grammars As New List(Of Grammar)
        Private Context As SynchronizationContext
        Private Disposed As Boolean

        <Runtime.InteropServices.DllImport("libc")>
        Private Shared Function readlink(path As String, buffer As Byte(), size As IntPtr) As IntPtr
        End Function

        ''' <summary>Standard input that is closed, or /dev/null, is no microphone.</summary>
        Public Sub SetInputToDefaultAudioDevice()
            Dim target(255) As Byte
            Dim length = readlink("/proc/self/fd/0", target, New IntPtr(target.Length)).ToInt32()
            If length < 0 OrElse Text.Encoding.UTF8.GetString(target, 0, length) = "/dev/null" Then Throw New InvalidOperationException("No audio input device is available.")
        End Sub

        Public Sub LoadGrammar(grammar As Grammar)
            Grammars.Add(grammar)
        End Sub

        ''' <summary>Listens for one phrase, then raises RecognizeCompleted, on the caller's context.</summary>
        Public Sub RecognizeAsync()
            Context = If(SynchronizationContext.Current, New SynchronizationContext())
            Microphone.Listen(Me)
        End Sub

        ''' <summary>Stops listening for good: a disposed engine raises no more events.</summary>
        Public Sub Dispose() Implements IDisposable.Dispose
            Disposed = True
            Microphone.Forget(Me)
        End Sub

        ''' <summary>Runs on the engine's context: the phrase, if the grammar holds it, then the end.</summary>
        Friend Sub Hear(phrase As String)
            Dim wording = GrammarWording(phrase.Trim())
            If wording IsNot Nothing AndAlso Not Disposed Then RaiseEvent SpeechRecognized(Me, New RecognitionEventArgs(New RecognitionResult(wording)))
            If Not Disposed Then RaiseEvent RecognizeCompleted(Me, New RecognizeCompletedEventArgs())
        End Sub

        Private Function GrammarWording(phrase As String) As String
            For Each grammar In Grammars
                For Each oneOf In grammar.Document.Root.Elements
                    For Each item In oneOf.Items
                        If String.Equals(item, phrase, StringComparison.OrdinalIgnoreCase) Then Return item
                    Next
                Next
            Next
            Return Nothing
        End Function

        Friend Sub Deliver(phrase As String, heard As CountdownEvent)
            Context.Post(Sub()
                             Try
                                 Hear(phrase)
                             Finally
                                 heard.Signal()
                             End Try
                         End Sub, Nothing)
        End Sub
    End Class

    ''' <summary>
    ''' Standard input as the one microphone: a line is read only while an engine listens, and the
    ''' next only once every engine has taken the last, so no phrase is lost between two listens.
    ''' </summary>
    Friend Module Microphone
        Private ReadOnly Listening As New List(Of SpeechRecognitionEngine)
        Private Reader As Thread

        Sub Listen(engine As SpeechRecognitionEngine)
            SyncLock Listening
                If Not Listening.Contains(engine) Then Listening.Add(engine)
                Monitor.PulseAll(Listening)
                If Reader Is Nothing Then
                    Reader = New Thread(AddressOf ReadPhrases) With {.IsBackground = True, .Name = "Microphone"}
                    Reader.Start()
                End If
            End SyncLock
        End Sub

        Sub Forget(engine As SpeechRecognitionEngine)
            SyncLock Listening
                Listening.Remove(engine)
            End SyncLock
        End Sub

        Private Sub ReadPhrases()
            Do
                SyncLock Listening
                    While Listening.Count = 0
                        Monitor.Wait(Listening)
                    End While
                End SyncLock
                Dim phrase = Console.In.ReadLine()
                Dim engines As SpeechRecognitionEngine()
                SyncLock Listening
                    engines = Listening.ToArray()
                    Listening.Clear()
                    If phrase Is Nothing Then
                        Reader = Nothing
                        Return
                    End If
                End SyncLock
                Using heard As New CountdownEvent(engines.Length)
                    For Each engine In engines
                        engine.Deliver(phrase, heard)
                    Next
                    heard.Wait()
                End Using
            Loop
        End Sub
    End Module
End Namespace
