Imports System.Collections.Concurrent
Imports System.Runtime.ExceptionServices

''' <summary>
''' Runs the tests' windows as the program runs them: on one window thread, with messages pumped
''' while a test waits, what is spoken captured and the microphone fed by the test.
''' </summary>
Friend Module Window
    Private ReadOnly Work As New BlockingCollection(Of Action)
    Private ReadOnly WindowThread As Thread = StartWindowThread()

    Private Function StartWindowThread() As Thread
        Dim thread As New Thread(Sub()
                                     For Each test In Work.GetConsumingEnumerable()
                                         test()
                                     Next
                                 End Sub) With {.IsBackground = True}
        thread.SetApartmentState(ApartmentState.STA)
        thread.Start()
        Return thread
    End Function

    Sub Run(body As Action(Of Microphone, StringWriter))
        Dim spoken As New StringWriter()
        Dim heard As New Microphone()
        Dim failure As Exception = Nothing
        Dim console = System.Console.Out
        System.Console.SetIn(heard)
        System.Console.SetOut(TextWriter.Synchronized(spoken))
        Using finished As New ManualResetEventSlim()
            Work.Add(Sub()
                         Try
                             body(heard, spoken)
                         Catch ex As Exception
                             failure = ex
                         Finally
                             For Each form In Application.OpenForms.Cast(Of Form)().ToArray()
                                 form.Close()
                             Next
                             heard.Ends()
                             Pump(0.2)
                             finished.Set()
                         End Try
                     End Sub)
            finished.Wait()
        End Using
        System.Console.SetOut(console)
        If failure IsNot Nothing Then ExceptionDispatchInfo.Capture(failure).Throw()
    End Sub

    ''' <summary>Pumps messages until the condition holds, for ten seconds at the most.</summary>
    Function PumpUntil(condition As Func(Of Boolean)) As Boolean
        Dim clock = Stopwatch.StartNew()
        Do Until condition()
            If clock.Elapsed.TotalSeconds > 10 Then Return False
            Application.DoEvents()
            Thread.Sleep(10)
        Loop
        Return True
    End Function

    Sub Pump(seconds As Double)
        Dim clock = Stopwatch.StartNew()
        PumpUntil(Function() clock.Elapsed.TotalSeconds >= seconds)
    End Sub

    Function Lines(spoken As StringWriter) As String()
        Return spoken.ToString().Split({Environment.NewLine}, StringSplitOptions.RemoveEmptyEntries)
    End Function

    ''' <summary>A private member of a form, such as its player.</summary>
    Function Member(target As Object, name As String) As Object
        Return target.GetType().GetProperty(name, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(target)
    End Function
End Module

''' <summary>Standard input as the test speaks it: each phrase said is one line.</summary>
Friend Class Microphone
    Inherits TextReader

    Private ReadOnly Phrases As New BlockingCollection(Of String)

    Sub Say(phrase As String)
        Phrases.Add(phrase)
    End Sub

    Sub Ends()
        Phrases.CompleteAdding()
    End Sub

    Public Overrides Function ReadLine() As String
        Dim phrase As String = Nothing
        Return If(Phrases.TryTake(phrase, Timeout.Infinite), phrase, Nothing)
    End Function
End Class
