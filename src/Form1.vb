''' <summary>
''' Animates three vertically scrolling picture reels, one per PictureBox, each run by its own
''' timer. The first paint fills the name and bitmap tables, calls seq_create to give each reel a
''' random order of picture numbers, and starts the timers. Each tick moves its reel down, lengthens
''' its own timer interval by a growth factor, and draws three stacked 400x300 frames straight onto
''' the box. When a reel's interval passes its threshold, that timer stops and its text box shows
''' the name for the picture in the third slot. Clicking any picture box restarts all three reels
''' with new step and growth values, but only once every timer has stopped, and the picture orders
''' stay the same.
''' </summary>
Public Class Form1


    ''' <summary>
    ''' Pictures sit at indexes 1 to 8, the range seq_create produces; index 0 stays Nothing.
    ''' </summary>
    Dim bmp(8) As Bitmap
    ''' <summary>
    ''' For a reel, element k is the picture number shown when slot index k is on screen, for k from
    ''' 1 to 8.
    ''' </summary>
    Dim pic1no(8), pic2no(8), pic3no(8) As Object
    ''' <summary>
    ''' Current timer interval in milliseconds for each reel; it is multiplied by the matching ds
    ''' value on every tick.
    ''' </summary>
    Dim speed1, speed2, speed3 As Single
    Dim ds1, ds2, ds3 As Single
    ''' <summary>
    ''' Object-typed, so arithmetic and comparisons are late bound. Per reel: p?y1 is the lowest
    ''' frame's offset, p?yd the pixels moved per tick, countn? the ticks since the step last
    ''' shrank, and col?, col?2, col?3 the slot indexes of the three frames.
    ''' </summary>
    Dim p1y1, p2y1, p3y1, col1, col2, col3, col12, col13, col22, col23, col32, col33, p1yd, p2yd, p3yd, countn1, countn2, countn3, p1y2, p2y2, p3y2, p1y3, p2y3, p3y3, i,
        i1, i2, i3 As Object
    ''' <summary>
    ''' Names line up by index with bmp, so a picture number selects both its image and its label.
    ''' </summary>
    Dim nam(8) As String
    ''' <summary>
    ''' Keeps later repaints from resetting the reels and reshuffling the orders.
    ''' </summary>
    Dim started As Boolean
    ''' <summary>
    ''' The first paint sets up all reel state, draws the picture orders with seq_create and starts
    ''' the three timers. Later paints keep the running or finished spin.
    ''' </summary>
    Private Sub Form1_Paint(sender As Object, e As PaintEventArgs) Handles Me.Paint
        If started Then Exit Sub
        started = True
        nam(1) = "Alder"
        nam(2) = "Bram"
        nam(3) = "Corin"
        nam(4) = "Dorian"
        nam(5) = "Elio"
        nam(6) = "Fenn"
        nam(7) = "Gael"
        nam(8) = "Hollis"
        bmp(1) = My.Resources.Wily1
        bmp(2) = My.Resources.Joshua2
        bmp(3) = My.Resources.TaeHoon3
        bmp(4) = My.Resources.Charles4
        bmp(5) = My.Resources.Winton5
        bmp(6) = My.Resources.Dy6
        bmp(7) = My.Resources.Ep7
        bmp(8) = My.Resources.Goh8
        p1yd = 30
        p2yd = 22
        p3yd = 25
        speed1 = 1
        speed2 = 1
        speed3 = 1
        col1 = 1
        col2 = 1
        col3 = 1
        ' Slots start as consecutive indexes 1, 2, 3; each wrap shifts them up by one.
        col12 = 2
        col22 = 2
        col32 = 2
        col13 = 3
        col23 = 3
        col33 = 3
        p1y1 = 1
        p2y1 = 1
        p3y1 = 1
        ' Reel 1 stops once 1.02^n > 199, after 268 ticks. Reel 2 stops once 1.04^n > 150, after
        ' 128 ticks. Reel 3 stops once 1.08^n > 190, after 69 ticks.
        ds1 = 1.02
        ds2 = 1.04
        ds3 = 1.08

        ' The orders must exist before the first tick indexes pic1no through pic3no.
        Call seq_create()
        Timer1.Enabled = True
        Timer1.Interval = 1

        Timer2.Enabled = True
        Timer2.Interval = 1

        Timer3.Enabled = True
        Timer3.Interval = 1


    End Sub
    Private Sub timer1_tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        Dim gra As Graphics
        ' The interval is taken from the speed before this tick's growth, so the first tick uses 1
        ' ms.
        Timer1.Interval = speed1

        speed1 = speed1 * ds1

        countn1 = countn1 + 1
        ' Every 51 ticks the step drops by one pixel, from 30 toward 0, where it is held.
        If countn1 > 50 Then
            p1yd = p1yd - 1
            If p1yd < 0 Then
                p1yd = 0
            End If
            countn1 = 0

        End If
        gra = PictureBox1.CreateGraphics()
        p1y1 = p1y1 + p1yd
        ' On wrap the offset becomes last tick's middle-frame position without this tick's step.
        ' For example, 590 + 30 = 620 wraps to 290. The slot indexes then rotate, and col13 cycles
        ' 8 back to 1.
        If p1y1 > 599 Then
            p1y1 = p1y2
            col1 = col12
            col12 = col13
            col13 = col13 + 1
            If col13 > 8 Then
                col13 = 1
            End If


        End If
        ' The other two frames sit exactly one and two frame heights (300 px) above the lowest
        ' one.
        p1y2 = p1y1 - 300
        p1y3 = p1y1 - 600

        gra.DrawImage(bmp(pic1no(col1)), 1, p1y1, 400, 300)

        gra.DrawImage(bmp(pic1no(col12)), 1, p1y2, 400, 300)

        gra.DrawImage(bmp(pic1no(col13)), 1, p1y3, 400, 300)


        If speed1 > 199 Then

            ' On the final tick the frames slide down in 5 px steps to 750, so the reel runs out
            ' inside this single tick.
            For i1 = p1y1 To 750 Step 5
                gra.DrawImage(bmp(pic1no(col1)), 1, i1, 400, 300)
                gra.DrawImage(bmp(pic1no(col12)), 1, i1 - 300, 400, 300)
                gra.DrawImage(bmp(pic1no(col13)), 1, i1 - 600, 400, 300)

            Next


            Timer1.Enabled = False
            ' The reported name is for the frame in the third slot, the one drawn highest.
            TextBox1.Text = nam(pic1no(col13))

        End If
        gra.Dispose()
    End Sub
    Private Sub timer2_tick(sender As Object, e As EventArgs) Handles Timer2.Tick
        Timer2.Interval = speed2
        Dim gra As Graphics
        speed2 = speed2 * ds2
        countn2 = countn2 + 1
        ' Same scheme as timer1_tick, but the step drops every 101 ticks and is not held at 0.
        If countn2 > 100 Then
            p2yd = p2yd - 1
            countn2 = 0
        End If
        gra = PictureBox2.CreateGraphics()
        p2y1 = p2y1 + p2yd
        ' Wraps and rotates the slots the same way as reel 1, using its own fields.
        If p2y1 > 599 Then
            p2y1 = p2y2
            col2 = col22
            col22 = col23
            col23 = col23 + 1
            If col23 > 8 Then
                col23 = 1

            End If
        End If
        p2y2 = p2y1 - 300
        p2y3 = p2y1 - 600

        gra.DrawImage(bmp(pic2no(col2)), 1, p2y1, 400, 300)
        gra.DrawImage(bmp(pic2no(col22)), 1, p2y2, 400, 300)
        gra.DrawImage(bmp(pic2no(col23)), 1, p2y3, 400, 300)

        ' Reel 2 stops at the lowest threshold.
        If speed2 > 150 Then

            For i2 = p2y1 To 750 Step 5
                gra.DrawImage(bmp(pic2no(col2)), 1, i2, 400, 300)
                gra.DrawImage(bmp(pic2no(col22)), 1, i2 - 300, 400, 300)
                gra.DrawImage(bmp(pic2no(col23)), 1, i2 - 600, 400, 300)
            Next
            Timer2.Enabled = False
            TextBox2.Text = nam(pic2no(col23))


        End If
        gra.Dispose()
    End Sub
    Private Sub timer3_tick(sender As Object, e As EventArgs) Handles Timer3.Tick
        Timer3.Interval = speed3
        Dim gra As Graphics
        speed3 = speed3 * ds3
        countn3 = countn3 + 1
        ' Step shrinks every 101 ticks, as in reel 2.
        If countn3 > 100 Then
            p3yd = p3yd - 1
            countn3 = 0
        End If
        gra = PictureBox3.CreateGraphics()
        p3y1 = p3y1 + p3yd
        If p3y1 > 599 Then
            p3y1 = p3y2
            col3 = col32
            col32 = col33
            col33 = col33 + 1
            If col33 > 8 Then
                col33 = 1
            End If

        End If

        p3y2 = p3y1 - 300
        p3y3 = p3y1 - 600

        gra.DrawImage(bmp(pic3no(col3)), 1, p3y1, 400, 300)
        gra.DrawImage(bmp(pic3no(col32)), 1, p3y2, 400, 300)
        gra.DrawImage(bmp(pic3no(col33)), 1, p3y3, 400, 300)
        ' After the slide-out, TextBox3 gets the name for col33's picture.
        If speed3 > 190 Then

            For i3 = p3y1 To 750 Step 5
                gra.DrawImage(bmp(pic3no(col3)), 1, i3, 400, 300)
                gra.DrawImage(bmp(pic3no(col32)), 1, i3 - 300, 400, 300)
                gra.DrawImage(bmp(pic3no(col33)), 1, i3 - 600, 400, 300)
            Next i3
            Timer3.Enabled = False
            TextBox3.Text = nam(pic3no(col33))

        End If
        gra.Dispose()

    End Sub
    Private Sub Form1_MouseClick(sender As Object, e As MouseEventArgs) Handles MyBase.MouseClick

    End Sub


    Private Sub seq_create()
        ' Each slot gets a picture number from 1 to 8. Duplicates are allowed, so a reel can show
        ' the same picture in several slots. Randomize reseeds from the system timer before each
        ' draw.
        For i = 1 To 8
            Randomize()
            pic1no(i) = Int(Rnd() * 8) + 1
            Randomize()
            pic2no(i) = Int(Rnd() * 8) + 1
            Randomize()
            pic3no(i) = Int(Rnd() * 8) + 1
        Next


    End Sub

    Private Sub PictureBox2_Click(sender As Object, e As EventArgs) Handles PictureBox2.Click
        ' A restart happens only when all three reels have stopped, so clicks during a spin are
        ' ignored.
        If Timer1.Enabled = False Then
            If Timer2.Enabled = False Then
                If Timer3.Enabled = False Then
                    Timer1.Enabled = True
                    Timer2.Enabled = True
                    Timer3.Enabled = True
                    p1yd = 30
                    p2yd = 32
                    p3yd = 25
                    ' Speeds, offsets and slots are reset, but countn and p?y2 keep their leftover
                    ' values. With ds1 = 1.06, reel 1 now stops after 91 ticks.
                    speed1 = 1
                    speed2 = 1
                    speed3 = 1
                    col1 = 1
                    col2 = 1
                    col3 = 1
                    col12 = 2
                    col22 = 2
                    col32 = 2
                    col13 = 3
                    col23 = 3
                    col33 = 3
                    p1y1 = 1
                    p2y1 = 1
                    p3y1 = 1
                    ds1 = 1.06
                    ds2 = 1.05
                    ds3 = 1.04

                End If
            End If
        End If
    End Sub

    Private Sub PictureBox1_Click(sender As Object, e As EventArgs) Handles PictureBox1.Click
        ' Same restart as PictureBox2_Click with different values. With ds2 = 1.02, reel 2 needs
        ' 1.02^n > 150, which takes 254 ticks.
        If Timer1.Enabled = False Then
            If Timer2.Enabled = False Then
                If Timer3.Enabled = False Then
                    Timer1.Enabled = True
                    Timer2.Enabled = True
                    Timer3.Enabled = True
                    p1yd = 33
                    p2yd = 27
                    p3yd = 41
                    speed1 = 1
                    speed2 = 1
                    speed3 = 1
                    col1 = 1
                    col2 = 1
                    col3 = 1
                    col12 = 2
                    col22 = 2
                    col32 = 2
                    col13 = 3
                    col23 = 3
                    col33 = 3
                    p1y1 = 1
                    p2y1 = 1
                    p3y1 = 1
                    ds1 = 1.04
                    ds2 = 1.02
                    ds3 = 1.06

                End If
            End If
        End If
    End Sub

    Private Sub PictureBox3_Click(sender As Object, e As EventArgs) Handles PictureBox3.Click
        ' Same restart with different values. With ds3 = 1.05, reel 3 stops after 108 ticks.
        If Timer1.Enabled = False Then
            If Timer2.Enabled = False Then
                If Timer3.Enabled = False Then
                    Timer1.Enabled = True
                    Timer2.Enabled = True
                    Timer3.Enabled = True
                    p1yd = 40
                    p2yd = 32
                    p3yd = 29
                    speed1 = 1
                    speed2 = 1
                    speed3 = 1
                    col1 = 1
                    col2 = 1
                    col3 = 1
                    col12 = 2
                    col22 = 2
                    col32 = 2
                    col13 = 3
                    col23 = 3
                    col33 = 3
                    p1y1 = 1
                    p2y1 = 1
                    p3y1 = 1
                    ds1 = 1.03
                    ds2 = 1.01
                    ds3 = 1.05
                End If
            End If
        End If
    End Sub
End Class
