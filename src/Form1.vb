' Animates a coin toss: loading the form or clicking the coin plays a sound, picks a face at
' random and starts a timer whose ticks squash the coin picture flat and stretch it back while
' swapping its images. Two flags read from Form2 steer it: s1_ forces the face to 0, and s2_
' chooses which of two image sets the ticks show. Enter quits the application and the other
' picture box switches to Form2.
Imports System.Media


Public Class Form1
    Dim coinHeight As Integer = 215
    Dim shrinking As Boolean = True
    ''' <summary>
    ''' Folder of the running assembly, so coin.wav is looked up beside the executable rather than
    ''' in the working directory.
    ''' </summary>
    Dim sndfile As String = System.IO.Path.GetDirectoryName( _
                System.Reflection.Assembly.GetExecutingAssembly.Location)
    Dim player As New System.Media.SoundPlayer(sndfile & "\coin.wav")
    ''' <summary>
    ''' Holds the face chosen for the current toss, 0 or 1; the tick handler compares it with 0 to
    ''' pick the final image.
    ''' </summary>
    Public rand As String


    Private Sub Form1_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.GotFocus

    End Sub
    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Randomize()

        player.Load()
        timer.Enabled = True
        player.Play()
        ' Rnd returns a value in [0,1), so Int(Rnd() * 2) yields 0 or 1 with equal odds.
        rand = Int(Rnd() * (1 + 1))
        If Form2.s1_ = True Then
            rand = 0
        Else

        End If

    End Sub

    Private Sub Form1_KeyDown(ByVal sender As Object, _
            ByVal e As System.Windows.Forms.KeyEventArgs) _
            Handles MyBase.KeyDown
        If e.KeyCode = Keys.Up Then
        End If
        If e.KeyCode = Keys.Down Then
        End If
        If e.KeyCode = Keys.Left Then
        End If
        If e.KeyCode = Keys.Right Then
        End If
        ' Only Enter has an effect; Application.Exit closes every open form, Form2 included.
        If e.KeyCode = Keys.Enter Then

            Application.Exit()

        End If

    End Sub

    Private Sub Label1_ParentChanged(ByVal sender As Object, ByVal e As System.EventArgs)
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub

    ''' <summary>
    ''' Starts a toss the same way the form load does; a click during a running toss only draws a
    ''' new face, and the animation carries on from its current height.
    ''' </summary>
    Private Sub coinbox_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles coinbox.Click
        timer.Enabled = True
        player.Play()

        rand = Int(Rnd() * (1 + 1))

        If Form2.s1_ = True Then rand = 0

    End Sub

    Private Sub timer_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles timer.Tick
        ' With s2_ False the jump goes to the alternate "a" image set; the two branches otherwise
        ' run the same steps.
        If My.Forms.Form2.s2_ = False Then
            GoTo secondDesign
        End If
        ' Worked trace: 215, 155, 95, 35, -25 while shrinking; at -25 the direction flips and the
        ' height grows 35, 95, 155, 215, so Top moves up 35 four times and down 35 four times,
        ' ending where it began.
        If coinHeight < 8 Then
            shrinking = False

        End If
        If shrinking = True Then

            coinHeight = coinHeight - 60
            coinbox.Size = New Size(215, coinHeight)
            coinbox.Top = coinbox.Top - 35
        Else


        End If

        If shrinking = False Then

            coinHeight = coinHeight + 60
            coinbox.Size = New Size(215, coinHeight)
            coinbox.Top = coinbox.Top + 35

            ' The timer only stops if coinHeight lands exactly on 215 again, so the start value and step
            ' must stay in step.
            If coinHeight = 215 Then
                timer.Enabled = False
                shrinking = True
            Else
            End If
        End If


        ' Below 50 the edge image shows; once growing past 80 the chosen face appears.
        If coinHeight < 50 Then
            coinbox.Image = My.Resources.coin3
        End If
        If shrinking = False And coinHeight > 80 Then
            If rand = 0 Then
                coinbox.Image = My.Resources.coin1
            Else
                coinbox.Image = My.Resources.coin2


            End If
        End If

        GoTo end1
secondDesign:

        If coinHeight < 8 Then
            shrinking = False

        End If
        If shrinking = True Then
            coinHeight = coinHeight - 60
            coinbox.Size = New Size(215, coinHeight)
            coinbox.Top = coinbox.Top - 35
        Else


        End If

        If shrinking = False Then
            coinHeight = coinHeight + 60
            coinbox.Size = New Size(215, coinHeight)
            coinbox.Top = coinbox.Top + 35

            If coinHeight = 215 Then
                timer.Enabled = False
                shrinking = True
            Else
            End If
        End If


        If coinHeight < 50 Then
            coinbox.Image = My.Resources.coin3a
        End If
        If shrinking = False And coinHeight > 80 Then
            If rand = 0 Then
                coinbox.Image = My.Resources.coin1a
            Else
                coinbox.Image = My.Resources.coin2a
            End If

        End If


end1:
    End Sub

    ''' <summary>
    ''' Hides rather than closes this form, so the instance and its fields remain while Form2 is
    ''' shown.
    ''' </summary>
    Private Sub PictureBox1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox1.Click
        Form2.Show()

        Hide()

    End Sub
End Class
