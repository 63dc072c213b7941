'Each test drives Form1 as the program creates it: shown, through its own controls, with its real Timer1.
Public Class GameTests
    Implements IDisposable

    Private ReadOnly game As Form1 = Whack_a_mole.My.MyProject.Forms.Form1
    ''' <summary>
    ''' Each test class instance reads the My.Forms default instance, and Dispose below disposes it,
    ''' so the next test's access gets a new Form1 rather than the previous game's state.
    ''' </summary>
    Private ReadOnly closer As New Timer With {.Interval = 50}
    ''' <summary>
    ''' Dialog texts are recorded in the order the dialogs were closed, so tests can assert the
    ''' exact sequence of messages.
    ''' </summary>
    Private ReadOnly dialogs As New List(Of String)

    Public Sub New()
        'The game's dialogs are modal: this timer ticks inside their loop, notes each one's text and closes it.
        AddHandler closer.Tick, AddressOf CloseDialogs
        closer.Start()
        game.Show()
        ' Pumps the messages queued by Show before a test starts clicking controls.
        Application.DoEvents()
    End Sub

    Private Sub CloseDialogs(ByVal sender As Object, ByVal e As EventArgs)
        ' ToList takes a snapshot, because closing a form removes it from OpenForms while the loop
        ' is still enumerating.
        For Each open As Form In Application.OpenForms.Cast(Of Form).ToList()
            If TypeOf open IsNot Form1 Then
                ' A form type with a private instance field msgbox_text has that field's value
                ' recorded; any other non-game form has its caption recorded.
                Dim text = open.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
                dialogs.Add(If(text Is Nothing, open.Text, text.GetValue(open)))
                open.Close()
            End If
        Next
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' The closer is disposed first, so none of its ticks can reach a disposed game.
        closer.Dispose()
        game.Dispose()
    End Sub

    ''' <summary>
    ''' Polls the condition while pumping messages, so Timer1 keeps ticking. It fails the test after
    ''' 30 seconds, and the 5 ms sleep keeps the wait from spinning at full speed.
    ''' </summary>
    Private Sub PumpUntil(ByVal done As Func(Of Boolean))
        Dim clock = Stopwatch.StartNew()
        Do Until done()
            Assert.True(clock.Elapsed.TotalSeconds < 30, "timed out")
            Application.DoEvents()
            Threading.Thread.Sleep(5)
        Loop
    End Sub

    Private Function Holes() As Button()
        Return {game.b1, game.b2, game.b3, game.b4, game.b5, game.b6, game.b7}
    End Function

    Private Function Mole() As Button
        ' Single throws unless exactly one hole has the mole colour, so every call also checks
        ' that one mole is showing.
        Return Holes().Single(Function(b) b.BackColor = game.moleColor)
    End Function

    Private Sub HitMole(ByVal times As Integer)
        For i = 1 To times
            Mole().PerformClick()
        Next
    End Sub

    <Fact>
    Public Sub ProgramOpensLevelOneAndExitEndsIt()
        Dim opened As String = Nothing
        Dim exited As Boolean
        ' Main blocks in its own message loop, so the checks run inside the closer's tick. Once
        ' only, it captures the labels and clicks Button1; if that leaves the form alive, the
        ' handler closes it so Main can return.
        AddHandler closer.Tick, Sub()
                                    If opened Is Nothing Then
                                        opened = String.Join("|", game.Text, game.lblTotalScore.Text, game.Label2.Text, game.lblTime.Text)
                                        game.Button1.PerformClick()
                                        exited = game.IsDisposed
                                        If Not exited Then game.Close()
                                    End If
                                End Sub
        Whack_a_mole.My.MyApplication.Main({})

        Assert.Equal("Whack-a-mole - Level 1|Score to reach: 170|Time limit: 13|13", opened)
        Assert.True(exited)
    End Sub

    <Fact>
    Public Sub StartButtonStartsAndRestartsTheLevel()
        game.btnStart.PerformClick()
        HitMole(1)
        ' Waits half a second of game time, counting down from 13, so the restart has to reset a
        ' running clock.
        PumpUntil(Function() game.lblTime.Text = "12.5")
        game.btnStart.PerformClick()

        Assert.Equal("0", game.lblScore.Text)
        Assert.Equal("13", game.lblTime.Text)
        Assert.Single(Holes(), Function(b) b.BackColor = game.moleColor)
        Assert.Equal("Restart level", game.btnStart.Text)
    End Sub

    <Fact>
    Public Sub WhackScoresOnlyWhileTheClockRuns()
        ' Before Start, clicking any hole must neither score nor show a mole.
        For Each hole In Holes()
            hole.PerformClick()
        Next
        Assert.Equal("0", game.lblScore.Text)
        Assert.DoesNotContain(Holes(), Function(b) b.BackColor = game.moleColor)

        game.btnStart.PerformClick()
        HitMole(1)
        ' One hit gives 10. Mole() is read before each click, so a mole hole adds 10 and any other
        ' hole takes 10, and scores may go negative: 10, then 0 if b1 is empty.
        Dim score = 10
        For Each hole In Holes()
            score += If(hole Is Mole(), 10, -10)
            hole.PerformClick()
            Assert.Equal(score.ToString(), game.lblScore.Text)
        Next
        Assert.Single(Holes(), Function(b) b.BackColor = game.moleColor)
    End Sub

    <Fact>
    Public Sub CountdownRunsOutIntoALoss()
        game.btnStart.PerformClick()
        ' The first wait checks tenths near the start. The clock reads "9" in lime, then "8.9" in
        ' red.
        PumpUntil(Function() game.lblTime.Text = "12.9")
        PumpUntil(Function() game.lblTime.Text = "9")
        Assert.Equal(Color.Lime, game.lblTime.ForeColor)
        PumpUntil(Function() game.lblTime.Text = "8.9")
        Assert.Equal(Color.Red, game.lblTime.ForeColor)
        ' A single hit of 10 stays far below the 170 target, so the clock runs out.
        HitMole(1)

        PumpUntil(Function() game.btnStart.Text = "Retry level")
        Assert.Equal({"YOU LOSE!!!"}, dialogs)
        Assert.False(game.Timer1.Enabled)
        Assert.Equal("0", game.lblScore.Text)
        Assert.Equal("13", game.lblTime.Text)
    End Sub

    <Fact>
    Public Sub ReachingTheTargetWinsTheLevel()
        game.btnStart.PerformClick()
        ' 17 hits at 10 each reach level 1's target of 170 exactly.
        HitMole(17)

        Assert.Equal({"You beat level 1"}, dialogs)
        Assert.Equal("Time limit: 15", game.Label2.Text)
        Assert.Equal("Score to reach: 210", game.lblTotalScore.Text)
        Assert.Equal("Whack-a-mole - Level 2", game.Text)
        Assert.Equal("Level 2", game.Label1.Text)
        Assert.False(game.Timer1.Enabled)
        Assert.DoesNotContain(Holes(), Function(b) b.BackColor = game.moleColor)
        Assert.Equal("Start Next level", game.btnStart.Text)
    End Sub

    <Fact>
    Public Sub WinningLevelTenWinsTheGame()
        ' Sets the level 10 state directly; 60 hits at 10 each make the 600 target.
        game.level = 10
        game.timeLimit = 39
        game.targetScore = 600
        game.btnStart.PerformClick()
        HitMole(60)

        Assert.Equal({"You beat the game! *Sam hands you cyber-cookie*"}, dialogs)
        Assert.Equal("New Game", game.btnStart.Text)
        Assert.Equal("0", game.lblScore.Text)
        Assert.Equal("Score to reach: 170", game.lblTotalScore.Text)
        Assert.Equal("Time limit: 13", game.Label2.Text)
        Assert.Equal("Whack-a-mole - Level 1", game.Text)
        Assert.False(game.Timer1.Enabled)
    End Sub

    <Fact>
    Public Sub ShotIsAWavAndHitsScoreWithSoundOnOrOff()
        ' A WAV file begins with "RIFF" in bytes 0 to 3 and "WAVE" in bytes 8 to 11.
        Dim header(11) As Byte
        Whack_a_mole.My.Resources.shottyfire1.Read(header, 0, 12)
        Assert.Equal("RIFF", Text.Encoding.ASCII.GetString(header, 0, 4))
        Assert.Equal("WAVE", Text.Encoding.ASCII.GetString(header, 8, 4))
        Using player As New Media.SoundPlayer(Whack_a_mole.My.Resources.shottyfire1)
            player.Load()
            Assert.True(player.IsLoadCompleted)
        End Using

        game.btnStart.PerformClick()
        HitMole(1)
        ' A hit scores the same with CheckBox1 cleared, so two hits give 20.
        game.CheckBox1.Checked = False
        HitMole(1)
        Assert.Equal("20", game.lblScore.Text)
    End Sub

    <Fact>
    Public Sub HelpShowsTheRules()
        game.Button2.PerformClick()
        ' Assert.Single requires exactly one dialog and returns its text.
        Assert.StartsWith("Start a new game, then click on the moles", Assert.Single(dialogs))
    End Sub
End Class
