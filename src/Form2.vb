''' <summary>
''' Shows Form1's stopwatch time on load, then restarts the game with a fresh timer or ends the
''' application.
''' </summary>
Public Class Form2
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Form1.RestartGame()
        ' Reset before Start makes the new game time from zero, because Start alone would resume
        ' the old count.
        Form1.stopWatch.Reset()
        Form1.stopWatch.Start()
        Me.Close()
    End Sub

    Private Sub Form2_Load(sender As Object, e As EventArgs) Handles Me.Load
        Label3.Text = Form1.stopWatch.Elapsed.ToString
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        End
    End Sub
End Class
