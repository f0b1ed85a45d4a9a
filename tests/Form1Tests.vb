''' <summary>
''' Tests drive Form1 on screen through its buttons and check the reels, the coin count and the text
''' of each message box a click shows. Click runs a 50 ms timer alongside the blocking button click;
''' the timer closes every other open form and adds its text to Messages, which builds up until a
''' test clears it. Seed sets Rnd beforehand so Form1's draws are known. StartAndQuit instead runs
''' the whole program and closes it with a keypress.
''' </summary>
Public Class Form1Tests
    Private Messages As New List(Of String)

    ' Clicks a button of the form, closing each message box that the click shows and noting its text.
    Private Sub Click(form As Form, button As String)
        Dim closer As New Timer With {.Interval = 50}
        AddHandler closer.Tick, Sub()
                                    For Each shown As Form In Application.OpenForms.Cast(Of Form).ToList()
                                        If shown IsNot form Then
                                            ' Message boxes appear as other open forms, and their
                                            ' text is read from the private msgbox_text field by
                                            ' reflection.
                                            Messages.Add(shown.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(shown))
                                            shown.Close()
                                        End If
                                    Next
                                End Sub
        closer.Start()
        Try
            ' PerformClick returns only once any message box it opens is closed, so the timer
            ' ticks inside that box's message loop.
            CType(form.Controls(button), Button).PerformClick()
        Finally
            ' Stops the timer so it closes no forms after this click.
            closer.Dispose()
        End Try
    End Sub

    ' Seeds Rnd so that the next draws, made as Form1 makes them, hold the given number of sevens.
    Private Function Seed(draws As Integer, sevens As Integer) As String
        Dim s = 0
        Do
            s += 1
            ' Rnd(-1) resets the generator so that Randomize(s) starts the same sequence each time
            ' for the same s.
            Rnd(-1) : Randomize(s)
            Dim reels = ""
            For d = 1 To draws
                ' Each draw is a whole number from 1 to 7; with draws 3 and sevens 2, a seed that
                ' gives "727" is accepted.
                reels &= Int(7 * Rnd() + 1)
            Next
            If reels.Count(Function(c) c = "7") = sevens Then
                ' Reseeds the same way, so Form1's next draws repeat these reels.
                Rnd(-1) : Randomize(s)
                Return reels
            End If
        Loop
    End Function

    Private Function Reels(form As Form) As String
        Return form.Controls("Slot1").Text & form.Controls("Slot2").Text & form.Controls("Slot3").Text
    End Function

    <Fact>
    Public Sub StartAndQuit()
        ' Lets the windows of the forms that earlier tests closed go, so that only the program's window is found.
        Application.DoEvents()
        Dim program = Process.Start("bash", "../../../../start")
        ' Waits up to 120 seconds for the window with this title to become visible, then presses
        ' Return in it.
        Process.Start("timeout", "120 xdotool search --sync --onlyvisible --name ""Jack Pot Slot Machine"" sleep 1 key --window %@ Return").WaitForExit()
        Assert.True(program.WaitForExit(20000))
        Assert.Equal(0, program.ExitCode)
    End Sub

    <Fact>
    Public Sub PullCostsACoinAndPaysForTwoSevens()
        Using form As New JackPotDalribex6.Form1
            form.Show()
            Dim drawn = Seed(3, 0)
            Click(form, "PullBttn")
            Assert.Equal(drawn, Reels(form))
            ' Before this pull the count stands at 10, and a pull with no sevens costs one coin.
            Assert.Equal("9", form.Controls("CoinNum").Text)
            Assert.Empty(Messages)
            Seed(3, 2)
            Click(form, "PullBttn")
            ' Two sevens pay back the coin the pull cost: 9 - 1 + 1 = 9.
            Assert.Equal("9", form.Controls("CoinNum").Text)
            Assert.Equal({"Feelin' lucky? +1"}, Messages)
            Messages.Clear()
            Seed(3, 1)
            Click(form, "PullBttn")
            Assert.Equal("8", form.Controls("CoinNum").Text)
            Assert.Equal({"So close..."}, Messages)
        End Using
    End Sub

    <Fact>
    Public Sub ResetAfterRunningOutOfCoins()
        Using form As New JackPotDalribex6.Form1
            form.Show()
            ' Thirty draws with no sevens cover ten losing pulls, which take the coins from 10 to
            ' 0.
            Seed(30, 0)
            For pull = 1 To 10
                Click(form, "PullBttn")
            Next
            Assert.Equal({"OUT OF COINS"}, Messages)
            Assert.False(form.Controls("PullBttn").Enabled)
            Click(form, "ResetBttn")
            Assert.Equal("", Reels(form))
            Assert.Equal("10", form.Controls("CoinNum").Text)
            Assert.True(form.Controls("PullBttn").Enabled)
        End Using
    End Sub

    <Fact>
    Public Sub ThreeSevensPlayTheJackpot()
        Using form As New JackPotDalribex6.Form1
            form.Show()
            Seed(3, 3)
            Click(form, "PullBttn")
            Assert.Equal({"You Win! +3", "Feelin' lucky? +1"}, Messages)
            ' 10 - 1 + 3 + 1 = 13, since three sevens pay both the jackpot and the two-seven
            ' prize.
            Assert.Equal("13", form.Controls("CoinNum").Text)
        End Using
    End Sub

    <Fact>
    Public Sub RulesOpenTheRulesPage()
        Dim folder = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
        ' Combined under a fresh temp folder, the page address becomes nested folders that end in
        ' a script, which the Rules click is expected to run from that folder.
        Dim page = Path.Combine(folder, "https://www.777.com/casino-games/slots/rules.htm")
        Directory.CreateDirectory(Path.GetDirectoryName(page))
        ' The script writes to opening and then renames it, so opened never appears half written.
        File.WriteAllText(page, "#!/bin/sh" & vbLf & "echo ""$0"" > opening && mv opening opened" & vbLf)
        Process.Start("chmod", "+x " & page).WaitForExit()
        Dim before = Environment.CurrentDirectory
        Environment.CurrentDirectory = folder
        Using form As New JackPotDalribex6.Form1
            form.Show()
            Click(form, "Rules")
            For wait = 1 To 50
                If File.Exists("opened") Then Exit For
                Threading.Thread.Sleep(100)
            Next
            Assert.Equal(page, File.ReadAllText("opened").Trim())
            Assert.True(form.Visible)
        End Using
        Environment.CurrentDirectory = before
    End Sub
End Class
