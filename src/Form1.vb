Public Class Form1
    'Randomly appear--
    'ghost appears--player clicks on ghost for points--at 200 points flash winner

    Public score = 0
    'Picturebox for ghost randomly moving
    Private Sub PictureBox1_MouseClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox1.MouseClick
        score = score + 10
        Label3.Text = score
        'Add animation
        PictureBox1.Image = My.Resources.Animation1
        ' Blocks further clicks until the next tick re-enables it, so each animation scores once.
        PictureBox1.Enabled = False
        ' The next tick, after 500 ms, restores the ghost image and resets the five-second
        ' interval.
        Timer1.Interval = 500
        Timer1.Enabled = True
        'Sound on clicks
        My.Computer.Audio.Play( _
        My.Resources.squeak,  _
        AudioPlayMode.Background)
        'Winner procedure
        If score = 200 Then
            winner()
        End If
    End Sub

    'tick on the timer changes the location of the ghost
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Timer1.Interval = 5000
        PictureBox1.Enabled = True
        Dim myR As New System.Random()
        Timer1.Enabled = True
        ' Upper bounds are exclusive: x is 10 to 399, y is 10 to 499.
        Dim x = myR.Next(10, 400)
        Dim y = myR.Next(10, 500)
        PictureBox1.Location = New Point(x, y)
        PictureBox1.Image = My.Resources.cartoonghost
    End Sub

    Private Sub winner()
        Timer1.Enabled = False
        Label2.Visible = True
        PictureBox1.Visible = False
    End Sub

End Class
