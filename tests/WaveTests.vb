Public Class WaveTests

    ' Depth 10 m, T = 8 s: the linear wave worked out by hand
    <Fact>
    Public Sub NewtonSolvesLinearDispersion()
        Dim w As New Wave
        w.Newton(10, 8)
        Assert.Equal(70.9, w.L, 2)
        Assert.Equal(8.862, w.C, 3)
        Assert.Equal(7.18, w.Cg, 3)
        Assert.Equal(w.k * 10, w.kd, 12)
    End Sub

    ' With no height the third-order length is the linear one; a higher wave is longer
    <Fact>
    Public Sub Newton3SolvesThirdOrderDispersion()
        Dim w As New Wave
        w.Newton(10, 8)
        w.Newton3(0, 8, w.kd, w.k, w.C)
        Assert.Equal(w.L, w.L3, 9)
        w.Newton3(2, 8, w.kd, w.k, w.C)
        Assert.Equal(71.96, w.L3, 2)
        Assert.Equal(w.L3 / 8, w.C3, 12)
        w.Newton(10, 6)
        w.Newton3(1.5, 6, w.kd, w.k, w.C)
        Assert.Equal("0.205", (10 / w.L3).ToString("f3"))
    End Sub

    ' One wave alone: crest at the origin, trough half a wavelength along x
    <Fact>
    Public Sub GetZGivesStokesSurface()
        Dim w As New Wave
        w.Newton(10, 8)
        Dim k1 As Double = w.k, kd1 As Double = w.kd
        w.GetZ(2, 8, 0, 6, 0, 0, 0, 0, 0, 0, 0, kd1, k1, kd1, k1)
        Assert.Equal(1.178, w.retZ, 3)
        w.GetZ(2, 8, 0, 6, 0, w.L / 2, 0, 0, 0, 0, 0, kd1, k1, kd1, k1)
        Assert.Equal(-0.869, w.retZ, 3)
    End Sub

    ' Two waves at angles, phases and a time: the sum of each alone
    <Fact>
    Public Sub GetZAddsTheTwoWaves()
        Dim w As New Wave
        w.Newton(10, 8)
        Dim k1 As Double = w.k, kd1 As Double = w.kd
        w.Newton(10, 6)
        Dim k2 As Double = w.k, kd2 As Double = w.kd
        w.GetZ(2, 8, 0, 6, 1.5, 30, -20, 0.5, 0.3, -0.5, 1.0, kd1, k1, kd2, k2)
        Dim z1 As Double = w.retZ
        w.GetZ(0, 8, 1.5, 6, 1.5, 30, -20, 0.5, 0.3, -0.5, 1.0, kd1, k1, kd2, k2)
        Dim z2 As Double = w.retZ
        w.GetZ(2, 8, 1.5, 6, 1.5, 30, -20, 0.5, 0.3, -0.5, 1.0, kd1, k1, kd2, k2)
        Assert.Equal(z1 + z2, w.retZ, 12)
        Assert.NotEqual(0.0, z2)
    End Sub

End Class
