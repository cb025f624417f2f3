' One test a job of the game, on the default instances that Form2 reaches through My.Forms.
Public Class GameTests
    ''' <summary>
    ''' Form1's default instance from My.Forms is the same form in every test, so each test starts
    ''' from whatever state the constructor leaves it in.
    ''' </summary>
    Private ReadOnly Game As Form1 = DestroyBlocks_1._0.My.MyProject.Forms.Form1

    ''' <summary>
    ''' xUnit builds a new GameTests for each test, so this constructor puts the shared form into a
    ''' fresh round before each one.
    ''' </summary>
    Public Sub New()
        Game.Show()
        Game.RestartGame()
    End Sub

    ''' <summary>
    ''' A property rather than a field, so each read fetches the current default Form2, which
    ''' My.Forms replaces with a new one once the old one is disposed.
    ''' </summary>
    Private Shared ReadOnly Property Dialog As Form2
        Get
            Return DestroyBlocks_1._0.My.MyProject.Forms.Form2
        End Get
    End Property

    Private ReadOnly Property Score As Integer
        Get
            ' Reads the private score field through reflection; the Object result converts
            ' implicitly to Integer.
            Return GetType(Form1).GetField("score", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(Game)
        End Get
    End Property

    Private Sub Handle(name As String, e As EventArgs)
        ' Calls a private event handler with the form as sender, so the named handler must take
        ' exactly a sender and an EventArgs.
        GetType(Form1).GetMethod(name, BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(Game, {Game, e})
    End Sub

    Private Sub Tick()
        Handle("Timer1_Tick", EventArgs.Empty)
    End Sub

    <Fact>
    Public Sub StartedProgramOpensAndKeepsRunning()
        Dim exe = IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "DestroyBlocks10.exe")
        Using program = Process.Start(New ProcessStartInfo("mono", """" & exe & """") With {.UseShellExecute = False})
            ' The program passes if it is still running after three seconds, and is then killed so
            ' it does not outlive the test.
            Dim stillRunning = Not program.WaitForExit(3000)
            If stillRunning Then program.Kill()
            Assert.True(stillRunning)
        End Using
    End Sub

    <Fact>
    Public Sub TickDropsBlocksAndShowsClockAndScore()
        Dim before = Game.stopWatch.Elapsed
        Tick()
        Assert.Equal(New Integer() {191, 133, 31, 4, -40},
                     {Game.PictureBox1.Top, Game.PictureBox2.Top, Game.PictureBox3.Top, Game.PictureBox4.Top, Game.PictureBox5.Top})
        ' The clock label must parse as a TimeSpan lying between the stopwatch readings before and
        ' after the tick.
        Assert.InRange(TimeSpan.Parse(Game.Label1.Text), before, Game.stopWatch.Elapsed)
        ' A restart leaves the score at 10, as YesStartsNewRound also checks.
        Assert.Equal("Score: 10", Game.Label2.Text)
    End Sub

    <Fact>
    Public Sub ArrowsMovePlayerWithinField()
        Handle("Form1_KeyDown", New KeyEventArgs(Keys.Right))
        Tick()
        ' A restart puts the player at Left 72, so one tick moves it 15: 72 + 15 = 87.
        Assert.Equal(87, Game.PlayerBlock.Left)
        ' Releasing either arrow stops it, even the one not last pressed.
        Handle("Form1_KeyDown", New KeyEventArgs(Keys.Left))
        Handle("Form1_KeyUp", New KeyEventArgs(Keys.Right))
        Tick()
        Assert.Equal(87, Game.PlayerBlock.Left)

        Game.PlayerBlock.Left = 10
        Handle("Form1_KeyDown", New KeyEventArgs(Keys.Left))
        Tick()
        Tick()
        ' Two 15-step moves from 10 would reach -20, but the player stops at 0.
        Assert.Equal(0, Game.PlayerBlock.Left)
        Game.PlayerBlock.Left = 925
        Handle("Form1_KeyDown", New KeyEventArgs(Keys.Right))
        Tick()
        ' 925 + 15 would be 940, but the player stops at 933.
        Assert.Equal(933, Game.PlayerBlock.Left)
    End Sub

    <Fact>
    Public Sub CatchScoresAndSendsBlockAboveField()
        Game.PictureBox2.Location = Game.PlayerBlock.Location
        Tick()
        ' A catch raises the score from 10 to 15.
        Assert.Equal(15, Score)
        Assert.InRange(Game.PictureBox2.Top, -300 + 6, -101 + 6)
        Assert.InRange(Game.PictureBox2.Left, 268, 409)
    End Sub

    <Fact>
    Public Sub MissCostsTenAndSendsBlockBackToTop()
        ' A block at Top 498 counts as missed on the next tick.
        Game.PictureBox3.Top = 498
        Tick()
        ' A miss takes the score from 10 to 0.
        Assert.Equal(0, Score)
        Assert.Equal(-100 + 6, Game.PictureBox3.Top)
        Assert.InRange(Game.PictureBox3.Left, 460, 590)
    End Sub

    <Fact>
    Public Sub SecondMissEndsRoundAndShowsElapsedTime()
        Game.PictureBox1.Top = 498
        Tick()
        Assert.True(Game.Timer1.Enabled)
        Game.PictureBox1.Top = 498
        Tick()
        ' Two misses take the score from 10 to 0 and then to -10.
        Assert.Equal(-10, Score)
        Assert.False(Game.Timer1.Enabled)
        Assert.False(Game.stopWatch.IsRunning)
        Assert.True(Dialog.Visible)
        Assert.Equal(Game.stopWatch.Elapsed.ToString, Dialog.Label3.Text)
        Dialog.Close()
    End Sub

    <Fact>
    Public Sub YesStartsNewRound()
        ' A round that ran 200 ms and ended with the player moved and a block missed.
        Game.PictureBox4.Top = 498
        Handle("Form1_KeyDown", New KeyEventArgs(Keys.Right))
        Tick()
        Game.stopWatch.Start()
        Threading.Thread.Sleep(200)
        Game.stopWatch.Stop()
        Game.Timer1.Enabled = False
        ' Keep this instance, since Dialog would return a new Form2 once this one is disposed.
        Dim shown = Dialog
        shown.Show()

        ' Button2 must reset the clock, score and positions, re-enable the timer and dispose the
        ' dialog.
        shown.Button2.PerformClick()
        Assert.True(Game.stopWatch.Elapsed < TimeSpan.FromMilliseconds(200))
        Assert.True(Game.stopWatch.IsRunning)
        Assert.True(Game.Timer1.Enabled)
        Assert.Equal(10, Score)
        Assert.Equal(New Point(72, 430), Game.PlayerBlock.Location)
        Assert.Equal(New Point(682, -2), Game.PictureBox4.Location)
        Assert.True(shown.IsDisposed)
    End Sub
End Class
