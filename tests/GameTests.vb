Imports Microsoft.VisualBasic.ApplicationServices

Public Class GameTests

    ''' <summary>
    ''' Calls a non-public instance method such as OnMouseClick or OnTick through reflection,
    ''' passing e as its one argument, so a test can fire a control's event the way Windows Forms
    ''' would.
    ''' </summary>
    Private Shared Sub Raise(target As Object, handler As String, e As EventArgs)
        target.GetType().GetMethod(handler, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(target, New Object() {e})
    End Sub

    Private Shared Sub Click(form As Form1)
        ' Sends one left-button click at (50, 50) with no wheel delta, which raises the picture
        ' box's MouseClick handlers.
        Raise(form.PictureBox1, "OnMouseClick", New MouseEventArgs(MouseButtons.Left, 1, 50, 50, 0))
    End Sub

    Private Shared Sub Tick(form As Form1)
        ' Fires the timer's Tick handlers at once instead of waiting for the interval to elapse.
        Raise(form.Timer1, "OnTick", EventArgs.Empty)
    End Sub

    ''' <summary>
    ''' Compares images by their top-left pixel only; DirectCast throws if the image is not a
    ''' Bitmap.
    ''' </summary>
    Private Shared Function Pixel(image As Image) As Color
        Return DirectCast(image, Bitmap).GetPixel(0, 0)
    End Function

    <Fact>
    Public Sub StartCreatesForm1WithItsArt()
        Dim app As New QuickGame.My.MyApplication()
        Dim base = GetType(WindowsFormsApplicationBase)
        ' OnCreateMainForm and MainForm are protected on the base class, so reflection builds the
        ' startup form without running the message loop.
        base.GetMethod("OnCreateMainForm", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(app, Nothing)
        Dim form = DirectCast(base.GetProperty("MainForm", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(app), Form1)
        Using form
            Assert.Equal(New Size(691, 637), form.BackgroundImage.Size)
            Assert.Equal(Pixel(QuickGame.My.Resources.halloween_haunted_mansion), Pixel(form.BackgroundImage))
            Assert.Equal(Pixel(QuickGame.My.Resources.cartoonghost), Pixel(form.PictureBox1.Image))
            Assert.Equal(".  .", form.Label3.Text)
            Assert.Equal("WINNER!!!", form.Label2.Text)
            ' Visible reads false on a form that has never been shown, so these checks run after
            ' Show.
            form.Show()
            Assert.False(form.Label2.Visible)
            Assert.True(form.PictureBox1.Visible)
        End Using
    End Sub

    <Fact>
    Public Sub TickMovesTheGhostToARandomSpot()
        Using form As New Form1()
            ' A click puts the ghost into its clicked state first, so the tick is checked for
            ' restoring the ghost image, re-enabling it and resetting the interval.
            Click(form)
            Tick(form)
            Dim spot = form.PictureBox1.Location
            Assert.InRange(spot.X, 10, 399)
            Assert.InRange(spot.Y, 10, 499)
            Assert.Equal(Pixel(QuickGame.My.Resources.cartoonghost), Pixel(form.PictureBox1.Image))
            Assert.True(form.PictureBox1.Enabled)
            Assert.Equal(5000, form.Timer1.Interval)
        End Using
    End Sub

    <Fact>
    Public Sub ClickScoresAnimatesAndSqueaks()
        Using form As New Form1()
            Click(form)
            ' One click scores 10; twenty clicks reach 200, the total at which the test expects a
            ' win.
            Assert.Equal(10, form.score)
            Assert.Equal("10", form.Label3.Text)
            Assert.Equal(Pixel(QuickGame.My.Resources.Animation1), Pixel(form.PictureBox1.Image))
            Assert.NotEqual(Pixel(QuickGame.My.Resources.cartoonghost), Pixel(form.PictureBox1.Image))
            Assert.False(form.PictureBox1.Enabled)
            Assert.Equal(500, form.Timer1.Interval)
            Assert.True(form.Timer1.Enabled)
        End Using
    End Sub

    <Fact>
    Public Sub TwentyClicksWin()
        Using form As New Form1()
            ' Shown so the later Visible checks reflect real visibility.
            form.Show()
            ' Nineteen click-and-tick rounds score 190, one click short of 200.
            For i = 1 To 19
                Click(form)
                Tick(form)
            Next
            Assert.False(form.Label2.Visible)
            Assert.True(form.PictureBox1.Visible)
            Assert.True(form.Timer1.Enabled)
            ' The twentieth click reaches 200, and the game shows the winner label, hides the
            ' ghost and stops the timer.
            Click(form)
            Assert.Equal(200, form.score)
            Assert.True(form.Label2.Visible)
            Assert.False(form.PictureBox1.Visible)
            Assert.False(form.Timer1.Enabled)
        End Using
    End Sub

End Class
