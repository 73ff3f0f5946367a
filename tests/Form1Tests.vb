Public Class Form1Tests

    ' A shown Form1 with the README's example typed in
    Private Function ExampleForm() As Form1
        Dim f As New Form1
        f.Show()
        ' Let the box paint before anything is drawn on it
        Application.DoEvents()
        f.Controls("Depth").Text = "10"
        f.Controls("Wheight1").Text = "2"
        f.Controls("Period1").Text = "8"
        f.Controls("Wheight2").Text = "1.5"
        f.Controls("Period2").Text = "6"
        Return f
    End Function

    <Fact>
    Public Sub StartRunsForm1()
        Assert.Equal(GetType(Form1), GetType(Form1).Assembly.EntryPoint.DeclaringType)
    End Sub

    ' 波浪特性 (Button1) and 波動顯示 (Button2) both fill d/L before drawing
    <Theory>
    <InlineData("Button1")>
    <InlineData("Button2")>
    Public Sub DrawButtonShowsDepthToLength(buttonName As String)
        Dim f As Form1 = ExampleForm()
        CType(f.Controls(buttonName), Button).PerformClick()
        Assert.Equal("0.205", f.Controls("dL").Text)
        f.Close()
    End Sub

    ' The picture box as it stands on the screen: the draws go straight to it
    Private Function PictureOnScreen(f As Form1) As Bitmap
        Application.DoEvents()
        Dim p As Control = f.Controls("PictureBox1")
        Dim shot As New Bitmap(p.Width, p.Height)
        Graphics.FromImage(shot).CopyFromScreen(p.PointToScreen(Point.Empty), Point.Empty, p.Size)
        Return shot
    End Function

    Private Function IsBlue(c As Color) As Boolean
        Return c.B > 200 And c.R < 100 And c.G < 100
    End Function

    ' A flat sea seen 60 degrees off the zenith: its far edge, 317 behind the centre, shows
    ' 800 * 317 * Cos(60) / (1000 + 317 * Sin(60)) = 99.5 px above the centre of the box
    <Fact>
    Public Sub DrawProjectsTheZenithAngle()
        Dim f As Form1 = ExampleForm()
        f.Controls("Wheight1").Text = "0"
        f.Controls("Wheight2").Text = "0"
        f.Controls("Thetaa").Text = "0"
        f.Controls("Phii").Text = "60"
        CType(f.Controls("Button1"), Button).PerformClick()
        Dim shot As Bitmap = PictureOnScreen(f)
        Dim top As Integer = -1
        For y = shot.Height - 1 To 0 Step -1
            For x = 0 To shot.Width - 1
                If IsBlue(shot.GetPixel(x, y)) Then top = y
            Next
        Next
        Assert.InRange(shot.Height / 2 - top, 90, 110)
        f.Close()
    End Sub

    ' A coarse grid, and a near eye that puts points off the box, still draw
    <Theory>
    <InlineData("50", "1000")>
    <InlineData("5", "800")>
    Public Sub DrawTakesAnyGridAndEye(gridStep As String, eye As String)
        Dim f As Form1 = ExampleForm()
        f.Controls("Xdis").Text = gridStep
        f.Controls("Ydis").Text = gridStep
        f.Controls("Lee").Text = eye
        CType(f.Controls("Button1"), Button).PerformClick()
        Assert.Equal("0.205", f.Controls("dL").Text)
        f.Close()
    End Sub

    ' One wave seen edge on from far away: each crest line lies flat across the box, and a line
    ' that the ones in front already cover is hidden, so few rows are drawn
    <Fact>
    Public Sub DrawHidesLinesBehindTheCrests()
        Dim f As Form1 = ExampleForm()
        f.Controls("Wheight2").Text = "0"
        f.Controls("Incident1").Text = "0"
        f.Controls("Thetaa").Text = "0"
        f.Controls("Phii").Text = "90"
        f.Controls("Lee").Text = "10000000"
        f.Controls("Lss").Text = "40000000"
        f.Controls("Ydis").Text = "200"
        CType(f.Controls("Button1"), Button).PerformClick()
        Dim shot As Bitmap = PictureOnScreen(f)
        Dim rows As Integer = 0
        For y = 0 To shot.Height - 1
            If IsBlue(shot.GetPixel(shot.Width \ 2 + 80, y)) Then rows += 1
        Next
        Assert.InRange(rows, 2, 30)
        f.Close()
    End Sub

    ' Let the form handle its events for a while
    Private Sub RunFor(milliseconds As Integer)
        Dim clock As Diagnostics.Stopwatch = Diagnostics.Stopwatch.StartNew()
        While clock.ElapsedMilliseconds < milliseconds
            Application.DoEvents()
            Threading.Thread.Sleep(10)
        End While
    End Sub

    ' A second click of 波動顯示, or closing the form, ends the running animation
    <Fact>
    Public Sub AnimationStopsForANewOneOrAClose()
        Dim time = GetType(Form1).GetField("time", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
        Dim f As Form1 = ExampleForm()
        CType(f.Controls("Button2"), Button).PerformClick()
        CType(f.Controls("Button2"), Button).PerformClick()
        RunFor(750)
        ' One frame on, by T1 / 32
        Assert.Equal(0.25, CDbl(time.GetValue(f)))
        f.Close()
        RunFor(750)
        Assert.Equal(0.25, CDbl(time.GetValue(f)))
    End Sub

    ' Before any draw, the reset must not throw
    <Fact>
    Public Sub ReinputResetsTheBoxes()
        Dim f As Form1 = ExampleForm()
        f.Controls("Xdis").Text = "10"
        f.Controls("Lee").Text = "2000"
        f.Controls("Incident2").Text = "45"
        f.Controls("Wtype").Text = "3"
        CType(f.Controls("Button6"), Button).PerformClick()
        Assert.Equal(" ", f.Controls("Depth").Text)
        Assert.Equal(" ", f.Controls("Period2").Text)
        Assert.Equal("5", f.Controls("Xdis").Text)
        Assert.Equal("1000", f.Controls("Lee").Text)
        Assert.Equal("-30", f.Controls("Incident2").Text)
        Assert.Equal("1", f.Controls("Wtype").Text)
        f.Close()
    End Sub

End Class
