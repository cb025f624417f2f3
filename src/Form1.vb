''' <summary>
''' A falling-block catching game on a WinForms form, driven by a 20 ms timer. Each tick refreshes
''' the elapsed-time and score labels, checks catches and misses, drops the five boxes 6 pixels,
''' ends the round once the score is negative, and moves the player in the direction the key
''' handlers set. A caught box adds 5 and respawns above the form in its own horizontal band, while
''' a box passing the bottom costs 10. The score, direction and random generator are shared by the
''' timer, the key handlers and RestartGame, which resets them for a new round.
''' </summary>
Public Class Form1
    Public stopWatch As Stopwatch
    Private p_Random As Random
    ''' <summary>
    ''' The score starts at 10, so with no catches the first miss leaves 0 and the second leaves
    ''' -10, which ends the round.
    ''' </summary>
    Dim score As Integer = 10
    ''' <summary>
    ''' 1 moves left, 2 moves right and 3 stands still; the player starts idle.
    ''' </summary>
    Dim myDirection As Integer = 3

    Private Sub Form1_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Me.Text = "DestroyBlocks"

        Timer1.Interval = 20
        Timer1.Enabled = True
        stopWatch = New Stopwatch()
        stopWatch.Start()

        p_Random = New Random()
    End Sub

  
    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick

        Label1.Text = stopWatch.Elapsed.ToString()
        Label2.Text = "Score: " & score

        ' Collisions are checked before the boxes move, so a box that crosses the bottom on this
        ' tick is only penalized on the next one.
        CheckCollisions()

        PictureBox1.Top += 6
        PictureBox2.Top += 6
        PictureBox3.Top += 6
        PictureBox4.Top += 6
        PictureBox5.Top += 6

        ' Stopping the timer ends further ticks, but the rest of this tick still moves the player
        ' once.
        If score < 0 Then
            Me.stopWatch.Stop()
            Timer1.Enabled = False
            Form2.Show()
        End If

        Select Case myDirection
            Case 1 'left
                PlayerBlock.Left -= 15
                If PlayerBlock.Left < 0 Then PlayerBlock.Left = 0
            Case 2 ' right
                PlayerBlock.Left += 15
                ' The player's Left is kept between 0 and 933.
                If PlayerBlock.Left > 933 Then PlayerBlock.Left = 933
            Case 3
                If PlayerBlock.Left < 0 Then PlayerBlock.Left = 0
                If PlayerBlock.Left > 933 Then PlayerBlock.Left = 933
        End Select
    End Sub
    Public Sub CheckCollisions()

        CheckCollision(PlayerBlock, False)
    End Sub

    ''' <summary>
    ''' The body runs only while src is visible; CheckCollisions passes PlayerBlock, so hiding the
    ''' player suspends both catches and misses.
    ''' </summary>
    Public Sub CheckCollision(ByRef src As PictureBox, ByVal Hide As Boolean)

        If src.Visible = True Then

            If PlayerBlock.Bounds.IntersectsWith(PictureBox1.Bounds) Then
                ' A caught box restarts 100 to 299 pixels above the top, so catches space out
                ' unevenly in time.
                PictureBox1.Top = Random(-300, -100)
                PictureBox1.Left = Random(198)

                score += 5
            End If

            If PlayerBlock.Bounds.IntersectsWith(PictureBox2.Bounds) Then
                PictureBox2.Top = Random(-300, -100)
                PictureBox2.Left = Random(268, 410)

                score += 5
            End If

            If PlayerBlock.Bounds.IntersectsWith(PictureBox3.Bounds) Then
                PictureBox3.Top = Random(-300, -100)
                PictureBox3.Left = Random(460, 591)

                score += 5
            End If

            If PlayerBlock.Bounds.IntersectsWith(PictureBox4.Bounds) Then
                PictureBox4.Top = Random(-300, -100)
                PictureBox4.Left = Random(614, 751)

                score += 5
            End If

            If PlayerBlock.Bounds.IntersectsWith(PictureBox5.Bounds) Then
                PictureBox5.Top = Random(-300, -100)
                PictureBox5.Left = Random(817, 936)

                score += 5
            End If

            ' A box is missed once its Top passes 497; it restarts at a fixed -100 within the same
            ' column band it uses after a catch.
            If PictureBox1.Top > 497 Then
                score = score - 10
                PictureBox1.Top = -100
                PictureBox1.Left = Random(198)
            End If
            If PictureBox2.Top > 497 Then
                score = score - 10
                PictureBox2.Top = -100
                PictureBox2.Left = Random(268, 410)
            End If
            If PictureBox3.Top > 497 Then
                score = score - 10
                PictureBox3.Top = -100
                PictureBox3.Left = Random(460, 591)
            End If
            If PictureBox4.Top > 497 Then
                score = score - 10
                PictureBox4.Top = -100
                PictureBox4.Left = Random(614, 751)
            End If
            If PictureBox5.Top > 497 Then
                score = score - 10
                PictureBox5.Top = -100
                PictureBox5.Left = Random(817, 936)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Key presses only set the direction; the timer applies 15 pixels per tick, so holding an
    ''' arrow moves the player steadily.
    ''' </summary>
    Private Sub Form1_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        Select Case e.KeyCode
            Case Keys.Left
                myDirection = 1
            Case Keys.Right
                myDirection = 2
        End Select
        If PlayerBlock.Left < 0 Then PlayerBlock.Left = 0
        If PlayerBlock.Left > 933 Then PlayerBlock.Left = 933
    End Sub

    ''' <summary>
    ''' Releasing either arrow stops the player, even if the other arrow is still held.
    ''' </summary>
    Private Sub Form1_KeyUp(sender As Object, e As KeyEventArgs) Handles Me.KeyUp
        Select Case e.KeyCode
            Case Keys.Left
                myDirection = 3
            Case Keys.Right
                myDirection = 3
        End Select
    End Sub

    ''' <summary>
    ''' Restores the starting score, visibility, fixed positions and idle direction, then lets the
    ''' timer resume ticking.
    ''' </summary>
    Public Sub RestartGame()

        Timer1.Enabled = True
        score = 10
        PlayerBlock.Visible = True
        PictureBox1.Visible = True
        PictureBox2.Visible = True
        PictureBox3.Visible = True
        PictureBox4.Visible = True
        PictureBox5.Visible = True
        PlayerBlock.Location = New Point(72, 430)
        PictureBox1.Location = New Point(136, 185)
        PictureBox2.Location = New Point(308, 127)
        PictureBox3.Location = New Point(460, 25)
        PictureBox4.Location = New Point(682, -2)
        PictureBox5.Location = New Point(859, -46)
        myDirection = 3

    End Sub
    Public Overloads Function Random(ByVal max As Integer) As Integer

        Return Random(0, max)
    End Function

    Public Overloads Function Random(ByVal min As Integer,
  ByVal max As Integer) As Integer

        ' Next excludes max, so Random(268, 410) yields 268 to 409 and Random(198) yields 0 to 197.
        Return p_Random.Next(min, max)
    End Function
End Class
