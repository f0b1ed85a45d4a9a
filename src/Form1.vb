''' <summary>
''' Runs a slot game whose coin balance lives only in CoinNum's text, set to 10 on load and reset
''' and converted to and from a number on each pull.
''' </summary>
Public Class Form1

    Private Sub EndBttn_Click(sender As Object, e As EventArgs) Handles EndBttn.Click
        End
    End Sub

    Private Sub PlayBackgroundSoundFile()

        My.Computer.Audio.Play(My.Application.Info.DirectoryPath & "/slot54.wav",
           AudioPlayMode.WaitToComplete)
    End Sub

    Private Sub PullBttn_Click(sender As Object, e As EventArgs) Handles PullBttn.Click
        ' Rnd is in [0, 1), so each reel gets 1 to 7; for example, 0.99 gives Int(7.93) = 7.
        Slot1.Text = Int(7 * Rnd() + 1)
        Slot2.Text = Int(7 * Rnd() + 1)
        Slot3.Text = Int(7 * Rnd() + 1)
        CoinNum.Text = CoinNum.Text - 1

        ' Three sevens also pass the pair test below, so such a pull shows two messages and nets
        ' +3 after the coin paid.
        If (Slot1.Text = 7) And (Slot2.Text = 7) And (Slot3.Text = 7) Then
            MsgBox("You Win! +3")
            CoinNum.Text = CoinNum.Text + 3
            PlayBackgroundSoundFile()
        End If

        ' And binds tighter than Or, so this means any two reels show 7.
        If (Slot1.Text = 7) And (Slot2.Text = 7) Or (Slot1.Text = 7) And (Slot3.Text = 7) Or (Slot2.Text = 7) And (Slot3.Text = 7) Then
            MsgBox("Feelin' lucky? +1")
            CoinNum.Text = CoinNum.Text + 1
        ElseIf (Slot1.Text = 7) Or (Slot2.Text = 7) Or (Slot3.Text = 7) Then
            MsgBox("So close...")

        End If

        ' Checked after payouts, so a win on the last coin keeps play going.
        If CoinNum.Text = 0 Then
            MsgBox("OUT OF COINS")
            PullBttn.Enabled = False
        End If

    End Sub

    Private Sub Form1_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Randomize()
        CoinNum.Text = 10
    End Sub

    Private Sub ResetBttn_Click(sender As Object, e As EventArgs) Handles ResetBttn.Click
        Slot1.Text = ""
        Slot2.Text = ""
        Slot3.Text = ""
        PullBttn.Enabled = True
        CoinNum.Text = 10
    End Sub


    Private Sub Rules_Click(sender As Object, e As EventArgs) Handles Rules.Click
        System.Diagnostics.Process.Start("https://www.777.com/casino-games/slots/rules.htm")
    End Sub
End Class
