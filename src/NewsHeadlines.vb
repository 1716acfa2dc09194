' Shows the top headline from six world-news pages and reads them aloud on voice command. On load,
' six browser controls are pointed at the news pages. Each browser's DocumentCompleted handler
' pulls one headline element into a label and then stops that browser. A speech recognizer listens
' for two phrases: one queues every headline on the shared synthesizer, and the other cancels that
' queue. The link labels open the same pages in the system's default browser.
Imports System.Speech
Imports System.Speech.Synthesis
Imports System.Speech.Recognition
Imports System.Speech.Recognition.SrgsGrammar

Public Class NewsHeadlines

    ''' <summary>
    ''' One synthesizer handles all speech, so SpeakAsync prompts play one after another in call
    ''' order, and a single cancel clears all of them.
    ''' </summary>
    Dim HeadlinesSynth As New SpeechSynthesizer
    ''' <summary>
    ''' WithEvents lets the Handles clauses below bind to this recognizer's events; the recognizer
    ''' is disposed when the form closes.
    ''' </summary>
    Private WithEvents Reco As New SpeechRecognitionEngine

    ''' <summary>
    ''' Process.Start with a URL hands it to the shell, which opens the page in the default browser
    ''' rather than in this form.
    ''' </summary>
    Private Sub LinkLabel1_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        System.Diagnostics.Process.Start("http://www.bbc.com/news/world")
    End Sub
    Private Sub LinkLabel2_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkLabel2.LinkClicked
        System.Diagnostics.Process.Start("http://edition.cnn.com/world")
    End Sub
    Private Sub LinkLabel3_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkLabel3.LinkClicked
        System.Diagnostics.Process.Start("http://news.sky.com/world")
    End Sub
    Private Sub LinkLabel4_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkLabel4.LinkClicked
        System.Diagnostics.Process.Start("http://www.nbcnews.com/news/world")
    End Sub
    Private Sub LinkLabel5_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkLabel5.LinkClicked
        System.Diagnostics.Process.Start("http://www.reuters.com/news/archive/worldNews")
    End Sub
    Private Sub LinkLabel6_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkLabel6.LinkClicked
        System.Diagnostics.Process.Start("https://www.theguardian.com/world")
    End Sub

    Private Sub NewsHeadlines_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Script errors are suppressed so page scripts do not raise dialogs. An exception from any
        ' assignment skips the rest of this block, so the browsers after it get no address.
        Try
            'CNN News Source'
            Web1.ScriptErrorsSuppressed = True
            Web1.Url = New Uri("http://edition.cnn.com/world")
            Web1.AllowNavigation = True
            'Sky News Source'
            Web2.ScriptErrorsSuppressed = True
            Web2.Url = New Uri("http://news.sky.com/world")
            Web2.AllowNavigation = True
            'NBC News Source'
            Web3.ScriptErrorsSuppressed = True
            Web3.Url = New Uri("http://www.nbcnews.com/news/world")
            Web3.AllowNavigation = True
            'Reuters News Source'
            Web4.ScriptErrorsSuppressed = True
            Web4.Url = New Uri("http://www.reuters.com/news/archive/worldNews")
            Web4.AllowNavigation = True
            'Guardian News Source'
            Web5.ScriptErrorsSuppressed = True
            Web5.Url = New Uri("https://www.theguardian.com/world")
            Web5.AllowNavigation = True
            'BBC News Source'
            Web6.ScriptErrorsSuppressed = True
            Web6.Url = New Uri("http://www.bbc.com/news/world")
            Web6.AllowNavigation = True
        Catch ex As Exception 'Network is unavailable
        End Try

        CheckForIllegalCrossThreadCalls = False 'Allows outside thread changes
        ' Asks for an installed female voice; the choice applies to every later prompt from this
        ' synthesizer.
        HeadlinesSynth.SelectVoiceByHints(VoiceGender.Female)

        Try
            ' If there is no default audio input, this throws. The grammar is then never loaded,
            ' recognition never starts, and the catch speaks a notice instead.
            Reco.SetInputToDefaultAudioDevice()
            Dim HeadlinesDoc As New SrgsDocument
            Dim HeadlinesRule As New SrgsRule("headlines")
            ' The one-of holds exactly two phrases. As the root rule, it limits results to those
            ' strings, which the Select Case below matches word for word.
            HeadlinesRule.Add(New SrgsOneOf("Read Headlines", "Stop Reading"))
            HeadlinesDoc.Rules.Add(HeadlinesRule)
            HeadlinesDoc.Root = HeadlinesRule
            Reco.LoadGrammar(New Grammar(HeadlinesDoc))
            ' Without arguments, this recognizes a single phrase and then raises
            ' RecognizeCompleted.
            Reco.RecognizeAsync()
        Catch ex As Exception
            HeadlinesSynth.SpeakAsync("Microphone couldn't be detected.")
        End Try

        Try
            ' Expands every node so all tree entries are visible from the start.
            TreeView1.ExpandAll()
        Catch ex As Exception
        End Try

    End Sub

    Private Sub Reco_RecognizeCompleted(sender As Object, e As RecognizeCompletedEventArgs) Handles Reco.RecognizeCompleted
        ' Restarting after each completed recognition keeps the microphone listening for the life
        ' of the form; without this, only the first phrase would be heard.
        Reco.RecognizeAsync()
    End Sub
    Private Sub Reco_SpeechRecognized(sender As Object, e As RecognitionEventArgs) Handles Reco.SpeechRecognized
        Select Case e.Result.Text
            Case "Read Headlines"
                Try
                    ' Each LinkLabelN names a source, and LabelN holds that source's headline. The
                    ' seven prompts queue in order, and the handler returns at once while they
                    ' play. An empty label still produces a prompt with just the source and its
                    ' ordinal.
                    HeadlinesSynth.SpeakAsync(LinkLabel1.Text & ", First Headline, " & Label1.Text & ".")
                    HeadlinesSynth.SpeakAsync(LinkLabel2.Text & ", Second Headline, " & Label2.Text & ".")
                    HeadlinesSynth.SpeakAsync(LinkLabel3.Text & ", Third Headline, " & Label3.Text & ".")
                    HeadlinesSynth.SpeakAsync(LinkLabel4.Text & ", Fourth Headline, " & Label4.Text & ".")
                    HeadlinesSynth.SpeakAsync(LinkLabel5.Text & ", Fifth Headline, " & Label5.Text & ".")
                    HeadlinesSynth.SpeakAsync(LinkLabel6.Text & ", Sixth Headline, " & Label6.Text & ".")
                    HeadlinesSynth.SpeakAsync("There are no more headlines.")
                Catch ex As Exception
                End Try

            Case "Stop Reading"
                Try
                    ' Cancelling ends any queued speech; this same object serves every later speak
                    ' request.
                    HeadlinesSynth.SpeakAsyncCancelAll()
                Catch ex As Exception
                End Try


        End Select
    End Sub

    ''' <summary>
    ''' The headline comes from the document the browser holds once its page has loaded, found by
    ''' the tag and class name the site uses; a page without it leaves the label empty.
    ''' </summary>
    Private Sub Web1_DocumentCompleted(ByVal sender As Object, ByVal e As WebBrowserDocumentCompletedEventArgs) Handles Web1.DocumentCompleted
        ' Browser K fills label K+1, so that LabelN pairs with LinkLabelN, which opens the same
        ' page; Web6 wraps around to Label1.
        Label2.Text = (From el As HtmlElement In Web1.Document.GetElementsByTagName("span")
                       Where el.GetAttribute("className") = "cd__headline-text"
                       ).FirstOrDefault()?.InnerText
        ' Once the headline is read, loading is stopped and further navigation refused, so the
        ' control stays on the document just parsed.
        Web1.Stop()
        Web1.AllowNavigation = False
    End Sub
    Private Sub Web2_DocumentCompleted(ByVal sender As Object, ByVal e As WebBrowserDocumentCompletedEventArgs) Handles Web2.DocumentCompleted
        ' Only the first matching anchor is used, so the label shows the first such link in
        ' document order.
        Label3.Text = (From el As HtmlElement In Web2.Document.GetElementsByTagName("a")
                       Where el.GetAttribute("className") = "sdc-news-story-grid__link"
                       ).FirstOrDefault()?.InnerText
        Web2.Stop()
        Web2.AllowNavigation = False
    End Sub
    Private Sub Web3_DocumentCompleted(ByVal sender As Object, ByVal e As WebBrowserDocumentCompletedEventArgs) Handles Web3.DocumentCompleted
        ' The class attribute must equal this whole multi-class string exactly. An element with
        ' these classes in another order, or with an extra class, is not picked.
        Label4.Text = (From el As HtmlElement In Web3.Document.GetElementsByTagName("h3")
                       Where el.GetAttribute("className") = "item-heading item-heading_xlg item-heading_lead"
                       ).FirstOrDefault()?.InnerText
        Web3.Stop()
        Web3.AllowNavigation = False
    End Sub
    Private Sub Web4_DocumentCompleted(ByVal sender As Object, ByVal e As WebBrowserDocumentCompletedEventArgs) Handles Web4.DocumentCompleted
        Label5.Text = (From el As HtmlElement In Web4.Document.GetElementsByTagName("h3")
                       Where el.GetAttribute("className") = "story-title"
                       ).FirstOrDefault()?.InnerText
        Web4.Stop()
        Web4.AllowNavigation = False
    End Sub
    Private Sub Web5_DocumentCompleted(ByVal sender As Object, ByVal e As WebBrowserDocumentCompletedEventArgs) Handles Web5.DocumentCompleted
        Label6.Text = (From el As HtmlElement In Web5.Document.GetElementsByTagName("a")
                       Where el.GetAttribute("className") = "u-faux-block-link__overlay js-headline-text"
                       ).FirstOrDefault()?.InnerText
        Web5.Stop()
        Web5.AllowNavigation = False
    End Sub

    Private Sub Web6_DocumentCompleted(ByVal sender As Object, ByVal e As WebBrowserDocumentCompletedEventArgs) Handles Web6.DocumentCompleted
        ' Web6 fills Label1, closing the one-step offset between browser and label numbers.
        Label1.Text = (From el As HtmlElement In Web6.Document.GetElementsByTagName("span")
                       Where el.GetAttribute("className") = "title-link__title-text"
                       ).FirstOrDefault()?.InnerText
        Web6.Stop()
        Web6.AllowNavigation = False
    End Sub

    Private Sub NewsHeadlines_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        ' Disposing releases the audio input the recognizer took on load.
        Reco.Dispose()
    End Sub

End Class
