Public Class Form1Tests

    ' A shown Form1 with the README's example typed in
    Private Function ExampleForm() As Form1
        Dim f As New Form1
        f.Show()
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
