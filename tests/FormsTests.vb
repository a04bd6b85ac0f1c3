Imports System.Reflection
Imports Program = coinflip.My.MyProject
Imports Art = coinflip.My.Resources

Public Class FormsTests
    ''' <summary>
    ''' xUnit builds a new instance of this class for each test, so setting both default instances
    ''' to Nothing here makes the next read of Program.Forms.Form1 or Form2 create a fresh form.
    ''' Timer, switch and coin state therefore never carries over from an earlier test.
    ''' </summary>
    Sub New()
        Program.Forms.Form1 = Nothing
        Program.Forms.Form2 = Nothing
    End Sub

    ''' <summary>
    ''' Calls a protected or private instance method such as OnClick or OnKeyDown through
    ''' reflection, so events fire as if the user acted. If no method has that name, GetMethod
    ''' returns Nothing and the call fails.
    ''' </summary>
    Private Shared Sub Raise(ByVal target As Object, ByVal name As String, ByVal ParamArray args As Object())
        target.GetType().GetMethod(name, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(target, args)
    End Sub

    Private Shared Sub Click(ByVal target As Control)
        Raise(target, "OnClick", EventArgs.Empty)
    End Sub

    ''' <summary>
    ''' Images are compared by their top-left pixel only, so this expects Bitmap resources whose
    ''' corner colours differ from one another.
    ''' </summary>
    Private Shared Function Colour(ByVal picture As Image) As Color
        Return CType(picture, Bitmap).GetPixel(0, 0)
    End Function

    ''' <summary>
    ''' Pumps the message loop so timer ticks run, for up to 10 seconds. It then asserts that the
    ''' timer has stopped, meaning the flip animation has finished.
    ''' </summary>
    Private Shared Sub RunTimer()
        Dim until As Date = Now.AddSeconds(10)
        While Program.Forms.Form1.timer.Enabled And Now < until
            Application.DoEvents()
        End While
        Assert.False(Program.Forms.Form1.timer.Enabled)
    End Sub

    <Fact>
    Sub StartFlipsOnceAndLandsOnRand()
        ' This is what the application framework does at startup; the next assert checks that the
        ' main form it picks is the default Form1.
        Raise(Program.Application, "OnCreateMainForm")
        Dim f As coinflip.Form1 = Program.Forms.Form1
        Assert.Same(f, Program.Application.ApplicationContext.MainForm)
        Dim thin As Boolean
        ' Records whether any tick showed the coin3 frame during the opening flip.
        AddHandler f.timer.Tick, Sub() thin = thin Or Colour(f.coinbox.Image) = Colour(Art.coin3)
        f.Show()
        ' Stored so the test can check that the coin ends where it started.
        Dim top As Integer = f.coinbox.Top
        Assert.True(f.timer.Enabled)
        RunTimer()
        Assert.True(thin)
        Assert.Equal(New Size(215, 215), f.coinbox.Size)
        Assert.Equal(top, f.coinbox.Top)
        ' The resting face follows rand: "0" gives coin1 and anything else gives coin2.
        Assert.Equal(Colour(If(f.rand = "0", Art.coin1, Art.coin2)), Colour(f.coinbox.Image))
    End Sub

    Private Shared Function Flip() As Color
        Click(Program.Forms.Form1.coinbox)
        RunTimer()
        Return Colour(Program.Forms.Form1.coinbox.Image)
    End Function

    <Fact>
    Sub ClickOnCoinFlipsAgainAndMidFlipOnlyPicksNewResult()
        Dim f As coinflip.Form1 = Program.Forms.Form1
        f.Show()
        RunTimer()
        Dim top As Integer = f.coinbox.Top
        Click(f.coinbox)
        ' Waits until the coin leaves its 215-pixel resting height, which shows a flip is under
        ' way.
        While f.coinbox.Height = 215
            Application.DoEvents()
        End While
        Dim height As Integer = f.coinbox.Height
        ' The height is read straight after this click, before any tick, so a click in mid-flip
        ' must not restart or resize the animation.
        Click(f.coinbox)
        Assert.Equal(height, f.coinbox.Height)
        RunTimer()
        Assert.Equal(New Size(215, 215), f.coinbox.Size)
        Assert.Equal(top, f.coinbox.Top)
        Assert.Equal(Colour(If(f.rand = "0", Art.coin1, Art.coin2)), Colour(f.coinbox.Image))
    End Sub

    <Fact>
    Sub RiggedCoinLandsOnHeads()
        Program.Forms.Form1.Show()
        RunTimer()
        Click(Program.Forms.Form2.s1)
        ' With s1 switched on, every one of ten flips must land on coin1.
        For flips As Integer = 1 To 10
            Assert.Equal(Colour(Art.coin1), Flip())
        Next
        Click(Program.Forms.Form2.s1)
        ' Once s1 is off, flips repeat until coin2 shows or 100 tries pass; the assert after the
        ' loop fails if tails never came up.
        Dim tries As Integer = 0
        Do
            tries += 1
        Loop Until Flip() = Colour(Art.coin2) Or tries = 100
        Assert.Equal(Colour(Art.coin2), Colour(Program.Forms.Form1.coinbox.Image))
    End Sub

    <Fact>
    Sub DesignSwitchChoosesCoinImages()
        Dim f As coinflip.Form1 = Program.Forms.Form1
        Dim seen As New List(Of Color)
        ' Collects the frame shown at every tick, so the test can see which mid-flip image was
        ' used.
        AddHandler f.timer.Tick, Sub() seen.Add(Colour(f.coinbox.Image))
        f.Show()
        RunTimer()
        ' After PictureBox5 is clicked, flips must show coin3a, never coin3, and land on coin1a or
        ' coin2a.
        Click(Program.Forms.Form2.PictureBox5)
        For flips As Integer = 1 To 10
            seen.Clear()
            Dim faceA As Color = Flip()
            Assert.Contains(Colour(Art.coin3a), seen)
            Assert.DoesNotContain(Colour(Art.coin3), seen)
            Assert.Equal(Colour(If(f.rand = "0", Art.coin1a, Art.coin2a)), faceA)
        Next
        Click(Program.Forms.Form2.PictureBox4)
        seen.Clear()
        Dim face As Color = Flip()
        Assert.Contains(Colour(Art.coin3), seen)
        Assert.Equal(Colour(If(f.rand = "0", Art.coin1, Art.coin2)), face)
    End Sub

    <Fact>
    Sub OptionsPictureOpensForm2()
        Program.Forms.Form1.Show()
        Click(Program.Forms.Form1.PictureBox1)
        Assert.True(Program.Forms.Form2.Visible)
        Assert.False(Program.Forms.Form1.Visible)
    End Sub

    ''' <summary>
    ''' Checks each switch field against its picture. s3 always holds the opposite of s2.
    ''' </summary>
    Private Shared Sub AssertSwitches(ByVal s1 As Boolean, ByVal s2 As Boolean)
        Dim f As coinflip.Form2 = Program.Forms.Form2
        Assert.Equal(s1, f.s1_)
        Assert.Equal(s2, f.s2_)
        Assert.Equal(Not s2, f.s3_)
        Assert.Equal(Colour(If(s1, Art.switchon, Art.switchoff)), Colour(f.s1.Image))
        Assert.Equal(Colour(If(s2, Art.switchon, Art.switchoff)), Colour(f.s2.Image))
        Assert.Equal(Colour(If(s2, Art.switchoff, Art.switchon)), Colour(f.s3.Image))
    End Sub

    <Fact>
    Sub OptionsSwitchesToggle()
        Dim f As coinflip.Form2 = Program.Forms.Form2
        ' A new Form2 starts with s1 off and s2 on.
        AssertSwitches(False, True)
        Click(f.s1)
        AssertSwitches(True, True)
        ' Each of these four controls toggles the s2/s3 pair and leaves s1 as it is.
        For Each toggle As Control In New Control() {f.s2, f.s3, f.PictureBox4, f.PictureBox5}
            Click(toggle)
            AssertSwitches(True, False)
            Click(toggle)
            AssertSwitches(True, True)
        Next
        Click(f.s1)
        AssertSwitches(False, True)
    End Sub

    <Fact>
    Sub ReturnPictureShowsHeadsOfChosenDesign()
        Dim f As coinflip.Form1 = Program.Forms.Form1
        f.Show()
        RunTimer()
        Click(f.PictureBox1)
        Click(Program.Forms.Form2.s1)
        Click(Program.Forms.Form2.s3)
        ' PictureBox6 goes back to Form1 and shows the heads image of the chosen design.
        Click(Program.Forms.Form2.PictureBox6)
        Assert.Equal(Colour(Art.coin1a), Colour(f.coinbox.Image))
        Assert.True(f.Visible)
        Assert.False(Program.Forms.Form2.Visible)
        Click(f.PictureBox1)
        ' Form2 keeps its switch state between visits because it is the same default instance.
        AssertSwitches(True, False)
        Click(Program.Forms.Form2.s2)
        Click(Program.Forms.Form2.PictureBox6)
        Assert.Equal(Colour(Art.coin1), Colour(f.coinbox.Image))
    End Sub

    <Fact>
    Sub EnterExitsFromEitherForm()
        Dim f As coinflip.Form1 = Program.Forms.Form1
        f.Show()
        ' Enter on Form1 disposes it; reading Program.Forms.Form1 afterwards gives a new form.
        Raise(f, "OnKeyDown", New KeyEventArgs(Keys.Enter))
        Assert.True(f.IsDisposed)
        f = Program.Forms.Form1
        f.Show()
        Click(f.PictureBox1)
        Dim options As coinflip.Form2 = Program.Forms.Form2
        ' Enter on Form2 must dispose both forms.
        Raise(options, "OnKeyDown", New KeyEventArgs(Keys.Enter))
        Assert.True(f.IsDisposed)
        Assert.True(options.IsDisposed)
    End Sub
End Class
