'Each test drives Form1 as the program creates it: shown, through its own controls, with its real Timer1.
Public Class GameTests
    Implements IDisposable

    Private ReadOnly game As Form1 = Whack_a_mole.My.MyProject.Forms.Form1
    Private ReadOnly closer As New Timer With {.Interval = 50}
    Private ReadOnly dialogs As New List(Of String)

    Public Sub New()
        'The game's dialogs are modal: this timer ticks inside their loop, notes each one's text and closes it.
        AddHandler closer.Tick, AddressOf CloseDialogs
        closer.Start()
        game.Show()
        Application.DoEvents()
    End Sub

    Private Sub CloseDialogs(ByVal sender As Object, ByVal e As EventArgs)
        For Each open As Form In Application.OpenForms.Cast(Of Form).ToList()
            If TypeOf open IsNot Form1 Then
                Dim text = open.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
                dialogs.Add(If(text Is Nothing, open.Text, text.GetValue(open)))
                open.Close()
            End If
        Next
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        closer.Dispose()
        game.Dispose()
    End Sub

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
        Return Holes().Single(Function(b) b.BackColor = game.c)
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
End Class
