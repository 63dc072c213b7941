''' <summary>
''' Runs a whack-a-mole game on seven buttons, keeping the score in lblScore's text and the
''' countdown in timeLeft. btnStart_Click starts Timer1 and places a mole through RandomMole, and
''' each click on a button scores ten up or down and moves the mole. Every write to the score runs
''' lblScore_TextChanged, which decides level wins and the final win, stops the timer and loads the
''' next level's timeLimit and targetScore. Timer1_Tick ends the level as a loss when time runs out.
''' Whether Timer1 is enabled decides if clicks count and if RandomMole leaves a mole on screen.
''' </summary>
Public Class Form1

    ''' <summary>
    ''' A button counts as holding the mole only while its BackColor equals this value, which is
    ''' what every click handler compares against.
    ''' </summary>
    Public moleColor As Color = Color.Orange
    Public timeLimit As Integer = 13
    ''' <summary>
    ''' Starts at 12 here, but btnStart_Click sets it to timeLimit before Timer1 ever runs, so this
    ''' first value is never counted down.
    ''' </summary>
    Public timeLeft As Decimal = timeLimit - 1
    ''' <summary>
    ''' The score starts at 0 and moves only in steps of ten, so any target that is a multiple of
    ''' ten is reached exactly on the way up and can never be skipped over.
    ''' </summary>
    Public targetScore As Integer = 170
    Public level As Integer = 1

    Private Sub btnStart_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnStart.Click

        ClearButtons()
        timeLeft = timeLimit
        ' Writing the score runs lblScore_TextChanged, and 0 matches neither the 600 branch nor
        ' the target branch, so this only resets the display.
        lblScore.Text = 0
        lblTime.Text = timeLimit
        Timer1.Enabled = True
        Timer1.Start()
        ' This call must come after the timer is enabled, because RandomMole clears the board
        ' again whenever Timer1 is disabled.
        RandomMole()
        btnStart.Text = "Restart level"
    End Sub
    ''' <summary>
    ''' Paints all seven buttons black with the btnBlack image. After this no button matches
    ''' moleColor, so a click anywhere counts as a miss until a mole is placed.
    ''' </summary>
    Public Sub ClearButtons()
        b1.BackColor = Color.Black
        b1.Image = My.Resources.btnBlack
        b2.BackColor = Color.Black

        b3.BackColor = Color.Black

        b4.BackColor = Color.Black

        b5.BackColor = Color.Black

        b6.BackColor = Color.Black

        b7.BackColor = Color.Black

        b2.Image = My.Resources.btnBlack
        b3.Image = My.Resources.btnBlack
        b4.Image = My.Resources.btnBlack
        b5.Image = My.Resources.btnBlack
        b6.Image = My.Resources.btnBlack
        b7.Image = My.Resources.btnBlack
    End Sub
    Public Sub RandomMole()
        Static LastRand As Integer
        ' Static locals keep their values across calls, so the generator is seeded only once from
        ' the clock's millisecond, and LastRand remembers the previous hole.
        Static Generator As System.Random = New Random(Now.Millisecond)
        ' Next(1, 8) returns a number from 1 to 7, one for each button. A repeat of the last hole
        ' makes the method call itself and roll again, so the mole always moves. LastRand starts
        ' at 0, so the first call never re-rolls.
        Dim Rand As Integer = Generator.Next(1, 8)
        If Rand = LastRand Then
            RandomMole()
            Exit Sub
        End If
        ' ClearButtons runs first, so only one button holds moleColor. The click handlers treat
        ' moleColor as the live mole.
        Select Case True
            Case Rand = 1
                ClearButtons()
                b1.BackColor = moleColor
                b1.Image = My.Resources.mole

            Case Rand = 2
                ClearButtons()
                b2.BackColor = moleColor
                b2.Image = My.Resources.mole

            Case Rand = 3
                ClearButtons()
                b3.BackColor = moleColor
                b3.Image = My.Resources.mole
            Case Rand = 4
                ClearButtons()
                b4.BackColor = moleColor
                b4.Image = My.Resources.mole

            Case Rand = 5
                ClearButtons()
                b5.BackColor = moleColor
                b5.Image = My.Resources.mole

            Case Rand = 6
                ClearButtons()
                b6.BackColor = moleColor
                b6.Image = My.Resources.mole

            Case Rand = 7
                ClearButtons()
                b7.BackColor = moleColor
                b7.Image = My.Resources.mole

        End Select
        LastRand = Rand
        ' This branch covers a click that wins a level. The score change inside the click stops
        ' Timer1, and then the click calls RandomMole. The mole drawn above is wiped here, so the
        ' board stays empty between levels.
        If Timer1.Enabled = False Then
            ClearButtons()
        End If
    End Sub

    Private Sub b1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b1.Click
        If Timer1.Enabled = True Then
            ' Clicks count only while the timer runs. A hit adds 10 and plays the shot, a miss
            ' subtracts 10, and the score can go below zero. The mole then moves either way.
            ' Buttons b2 to b7 follow the same rule.
            If b1.BackColor = moleColor Then
                Fire()
                ' The score lives only in the label text and is read back with CInt. Writing it
                ' runs lblScore_TextChanged before RandomMole is called.
                lblScore.Text = CInt(lblScore.Text) + 10

            Else : lblScore.Text = CInt(lblScore.Text) - 10

            End If
            RandomMole()
        End If
    End Sub

    Private Sub b2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b2.Click
        If Timer1.Enabled = True Then
            If b2.BackColor = moleColor Then
                Fire()
                lblScore.Text = CInt(lblScore.Text) + 10

            Else : lblScore.Text = CInt(lblScore.Text) - 10

            End If
            RandomMole()
        End If
    End Sub

    Private Sub b3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b3.Click
        If Timer1.Enabled = True Then
            If b3.BackColor = moleColor Then
                Fire()
                lblScore.Text = CInt(lblScore.Text) + 10

            Else : lblScore.Text = CInt(lblScore.Text) - 10

            End If
            RandomMole()
        End If
    End Sub

    Private Sub b4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b4.Click
        If Timer1.Enabled = True Then
            If b4.BackColor = moleColor Then
                Fire()
                lblScore.Text = CInt(lblScore.Text) + 10

            Else : lblScore.Text = CInt(lblScore.Text) - 10

            End If
            RandomMole()
        End If
    End Sub

    Private Sub b5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b5.Click
        If Timer1.Enabled = True Then
            If b5.BackColor = moleColor Then
                Fire()
                lblScore.Text = CInt(lblScore.Text) + 10

            Else : lblScore.Text = CInt(lblScore.Text) - 10

            End If
            RandomMole()
        End If
    End Sub

    Private Sub b6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b6.Click
        If Timer1.Enabled = True Then
            If b6.BackColor = moleColor Then
                Fire()
                lblScore.Text = CInt(lblScore.Text) + 10

            Else : lblScore.Text = CInt(lblScore.Text) - 10

            End If
            RandomMole()
        End If
    End Sub

    Private Sub b7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b7.Click
        If Timer1.Enabled = True Then
            If b7.BackColor = moleColor Then
                Fire()
                lblScore.Text = CInt(lblScore.Text) + 10

            Else : lblScore.Text = CInt(lblScore.Text) - 10

            End If
            RandomMole()
        End If
    End Sub

    ''' <summary>
    ''' The designer leaves Interval at the default of 100 ms, so subtracting 0.1 per tick makes
    ''' timeLeft count seconds. For example, 13 counts down to 0 in 130 ticks, about 13 s.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        If timeLeft < 9 Then
            lblTime.ForeColor = Color.Red
        Else : lblTime.ForeColor = Color.Lime
        End If
        ' The loss branch runs only when timeLeft equals exactly 0. Each level's start value and the
        ' 0.1 step must therefore land on 0.
        If Not timeLeft = 0 Then
            ' The value is shown before it is decremented, so the label reads timeLimit on the first
            ' tick.
            lblTime.Text = timeLeft
            timeLeft = timeLeft - 0.1
        Else
            ' On a loss the level, timeLimit and targetScore stay as they are. Score and clock are
            ' reset, so btnStart retries the same level.
            Timer1.Stop()
            MsgBox("YOU LOSE!!!")
            btnStart.Text = "Retry level"
            ClearButtons()
            lblScore.Text = 0
            timeLeft = timeLimit
            lblTime.Text = timeLimit
        End If
    End Sub

    ''' <summary>
    ''' Runs on every write to the score, including the resets to 0 inside this handler. Those
    ''' re-entries fall through both branches, because no target is 0.
    ''' </summary>
    Private Sub lblScore_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblScore.TextChanged
        ' This check must come before the targetScore check. Level 10's target is also 600, so the
        ' last level ends the game instead of advancing level past 10.
        If CDbl(lblScore.Text) = 600 Then
            Timer1.Stop()
            ClearButtons()

            ' Refresh repaints the label at once, so the final score shows behind the modal
            ' message box.
            lblScore.Refresh()

            MsgBox("You beat the game! *Sam hands you cyber-cookie*")

            btnStart.Text = "New Game"
            lblScore.Text = 0
            level = 1
            timeLimit = 13
            targetScore = 170
            lblTime.Text = timeLimit
            Me.Text = "Whack-a-mole - Level " & level
            Label1.Text = "Level " & level
            ' The timer stays off, so clicks are ignored until btnStart_Click starts level 1 again
            ' and resets timeLeft.
            Timer1.Enabled = False
            ClearButtons()
            lblTotalScore.Text = "Score to reach: " & targetScore
            Label2.Text = "Time limit: " & timeLimit
        ElseIf CDbl(lblScore.Text) = targetScore Then
            Timer1.Stop()
            ClearButtons()

            lblScore.Refresh()
            lblTime.Refresh()

            MsgBox("You beat level " & level)

            btnStart.Text = "Start Next level"
            lblTime.ForeColor = Color.Lime
            lblScore.Text = 0
            ' Example: winning level 1 at 170 points moves to level 2, with a 15-second limit and
            ' a target of 210.
            level = level + 1
            ' Each level sets its timeLimit and its targetScore. Levels past 10 have no case, but
            ' the 600 branch resets to level 1 first.
            Select Case level
                Case 2
                    timeLimit = 15
                    targetScore = 210
                Case 3
                    timeLimit = 19
                    targetScore = 250
                Case 4
                    timeLimit = 20
                    targetScore = 270
                Case 5
                    timeLimit = 21
                    targetScore = 300
                Case 6
                    timeLimit = 25
                    targetScore = 360
                Case 7
                    timeLimit = 30
                    targetScore = 420
                Case 8
                    timeLimit = 32
                    targetScore = 490
                Case 9
                    timeLimit = 35
                    targetScore = 540
                Case 10
                    timeLimit = 39
                    targetScore = 600
            End Select
            timeLeft = timeLimit
            lblTime.Text = timeLimit
            Me.Text = "Whack-a-mole - Level " & level
            Label1.Text = "Level " & level
            ' The next level does not start by itself. btnStart_Click enables the timer again, and
            ' clicks are ignored until then.
            Timer1.Enabled = False
            ClearButtons()
            lblTotalScore.Text = "Score to reach: " & targetScore
            Label2.Text = "Time limit: " & timeLimit
        End If
    End Sub

    ''' <summary>
    ''' Shows level 1's target and time limit before any game is started.
    ''' </summary>
    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        lblTotalScore.Text = "Score to reach: " & targetScore
        Label2.Text = "Time limit: " & timeLimit
        lblTime.Text = timeLimit
    End Sub

    ''' <summary>
    ''' Plays the shot sound only when CheckBox1 is ticked. Background mode returns at once, so
    ''' playback does not hold up the click handler.
    ''' </summary>
    Sub Fire()
        If CheckBox1.Checked Then
            My.Computer.Audio.Play(My.Resources.shottyfire1, AudioPlayMode.Background)
        End If
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Me.Close()
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        MsgBox("Start a new game, then click on the moles to shoot them. Shooting a mole awards you ten points, missing subtracts ten. Score the specified number of points before the time is out and you win the level. Beat all ten to become the master of mole murdering.")
    End Sub
End Class
