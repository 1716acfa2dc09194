Imports Agnitio.My

Public Class NewsHeadlinesTests
    <Fact>
    Sub ReadHeadlinesSpeaksEverySourceAgainAfterStopReadingUntilClosed()
        Window.Run(
            Sub(heard, spoken)
                MyProject.Forms.Form1.Show()
                MyProject.Forms.Form1.btnNews.PerformClick()
                heard.Say("Read Headlines")
                ' Six sources and a closing line make seven lines. Every line carries Female
                ' because the synthesis stub puts its voice before each phrase, and that voice is
                ' Female until another is chosen.
                Assert.True(PumpUntil(Function() Lines(spoken).Length = 7))
                Assert.Equal({"Female: Source: BBC News, First Headline, Retrieving....",
                              "Female: Source: CNN News, Second Headline, Retrieving....",
                              "Female: Source: Sky News, Third Headline, Retrieving....",
                              "Female: Source: NBC News, Fourth Headline, Retrieving....",
                              "Female: Source: Reuters, Fifth Headline, Retrieving....",
                              "Female: Source: The Guardian, Sixth Headline, Retrieving....",
                              "Female: There are no more headlines."}, Lines(spoken))
                heard.Say("Stop Reading")
                ' Stop Reading followed by a new Read Headlines is expected to start again from
                ' the first source, so the second seven lines repeat the first seven exactly.
                heard.Say("Read Headlines")
                Assert.True(PumpUntil(Function() Lines(spoken).Length = 14))
                Assert.Equal(Lines(spoken).Take(7), Lines(spoken).Skip(7))
                MyProject.Forms.NewsHeadlines.Close()
                ' Once the window is closed, the phrase goes unanswered: the count stays at 14
                ' after half a second.
                heard.Say("Read Headlines")
                Pump(0.5)
                Assert.Equal(14, Lines(spoken).Length)
            End Sub)
    End Sub
End Class
