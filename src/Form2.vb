''' <summary>
''' Presents a screen of picture-box switches whose images mirror Boolean flags. The s1 switch
''' toggles on its own. The s2 and s3 switches act as a pair: every handler that flips one sets the
''' other to the opposite value. Clicks on the switches, clicks on neighbouring picture boxes and
''' ParentChanged events on labels all run the same toggle logic. PictureBox6 reads s2_ to choose
''' the coin image on Form1, then shows Form1 and hides this form.
''' </summary>
Public Class Form2
    ''' <summary>
    ''' Flag for the s1 switch, where True means the switchon image is showing; it starts off.
    ''' </summary>
    Public s1_ As Boolean = False
    ''' <summary>
    ''' s2_ and s3_ start opposite (s2 on, s3 off), and every handler here keeps them opposite.
    ''' </summary>
    Public s2_ As Boolean = True
    Public s3_ As Boolean = False

    ''' <summary>
    ''' Only Enter has an effect, and it ends the whole application rather than just this form.
    ''' </summary>
    Private Sub Form2_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Up Then

        End If
        If e.KeyCode = Keys.Down Then

        End If
        If e.KeyCode = Keys.Left Then

        End If
        If e.KeyCode = Keys.Right Then

        End If
        If e.KeyCode = Keys.Enter Then
            Application.Exit()
        End If
    End Sub

    Private Sub s1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles s1.Click
        ' Flips s1_ and swaps the image to match; for example False becomes True and shows
        ' switchon.
        If s1_ = False Then
            s1.Image = My.Resources.switchon
            s1_ = True
        Else
            s1_ = False
            s1.Image = My.Resources.switchoff

        End If
    End Sub

    ''' <summary>
    ''' Runs the same s1 toggle as the click handler, but whenever Label2's Parent changes, so each
    ''' reparenting flips the switch without a click.
    ''' </summary>
    Private Sub Label2_ParentChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label2.ParentChanged
        If s1_ = False Then
            s1.Image = My.Resources.switchon
            s1_ = True
        Else
            s1_ = False
            s1.Image = My.Resources.switchoff

        End If
    End Sub

    ''' <summary>
    ''' Also toggles s1 on a Parent change; if both this and the Label2 handler fire, the two flips
    ''' cancel out.
    ''' </summary>
    Private Sub Label1_ParentChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label1.ParentChanged
        If s1_ = False Then
            s1.Image = My.Resources.switchon
            s1_ = True
        Else
            s1_ = False
            s1.Image = My.Resources.switchoff

        End If
    End Sub

    Private Sub Form2_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub

    ''' <summary>
    ''' Turning s2 on forces s3 off and vice versa, so the pair holds opposite values after each
    ''' click.
    ''' </summary>
    Private Sub s2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles s2.Click
        If s2_ = False Then
            s2.Image = My.Resources.switchon
            s2_ = True
            s3.Image = My.Resources.switchoff
            s3_ = False
        Else
            s2_ = False
            s2.Image = My.Resources.switchoff
            s3.Image = My.Resources.switchon
            s3_ = True
        End If
    End Sub

    ''' <summary>
    ''' Repeats the s2 click logic, so clicking this picture box acts like clicking s2.
    ''' </summary>
    Private Sub PictureBox4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox4.Click
        If s2_ = False Then
            s2.Image = My.Resources.switchon
            s2_ = True
            s3.Image = My.Resources.switchoff
            s3_ = False
        Else
            s2_ = False
            s2.Image = My.Resources.switchoff
            s3.Image = My.Resources.switchon
            s3_ = True
        End If
    End Sub

    ''' <summary>
    ''' Mirrors the s2 toggle from the s3 side: if s3 was off, s3 turns on and s2 turns off.
    ''' </summary>
    Private Sub s3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles s3.Click
        If s3_ = False Then
            s3.Image = My.Resources.switchon
            s3_ = True
            s2.Image = My.Resources.switchoff
            s2_ = False
        Else
            s3_ = False
            s3.Image = My.Resources.switchoff
            s2.Image = My.Resources.switchon
            s2_ = True
        End If
    End Sub

    ''' <summary>
    ''' Flips the s2/s3 pair whenever Label4's Parent changes.
    ''' </summary>
    Private Sub Label4_ParentChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label4.ParentChanged
        If s2_ = False Then
            s2.Image = My.Resources.switchon
            s2_ = True
            s3.Image = My.Resources.switchoff
            s3_ = False
        Else
            s2_ = False
            s2.Image = My.Resources.switchoff
            s3.Image = My.Resources.switchon
            s3_ = True
        End If
    End Sub

    ''' <summary>
    ''' Acts as a second click target for s3.
    ''' </summary>
    Private Sub PictureBox5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox5.Click
        If s3_ = False Then
            s3.Image = My.Resources.switchon
            s3_ = True
            s2.Image = My.Resources.switchoff
            s2_ = False
        Else
            s3_ = False
            s3.Image = My.Resources.switchoff
            s2.Image = My.Resources.switchon
            s2_ = True
        End If
    End Sub

    ''' <summary>
    ''' Because the pair is always opposite, flipping from the s3 side here has the same net effect
    ''' as the Label4 handler.
    ''' </summary>
    Private Sub Label6_ParentChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label6.ParentChanged
        If s3_ = False Then
            s3.Image = My.Resources.switchon
            s3_ = True
            s2.Image = My.Resources.switchoff
            s2_ = False
        Else
            s3_ = False
            s3.Image = My.Resources.switchoff
            s2.Image = My.Resources.switchon
            s2_ = True
        End If
    End Sub

    ''' <summary>
    ''' Passes the choice to Form1: s2 on selects coin1, otherwise coin1a, which is the case when s3
    ''' is on.
    ''' </summary>
    Private Sub PictureBox6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox6.Click
        If s2_ = True Then
            Form1.coinbox.Image = My.Resources.coin1
        Else
            Form1.coinbox.Image = My.Resources.coin1a

        End If
        ' The form is hidden rather than closed, so its flags and switch images remain as they
        ' were if it is shown again.
        Form1.Show()
        Me.Hide()
    End Sub
End Class
