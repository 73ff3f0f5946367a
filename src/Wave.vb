Public Class Wave

    Const g As Double = 9.81
    ' Linear results of Newton
    Public k, L, C, Cg, kd As Double
    ' Third-order results of Newton3
    Public L3, C3 As Double
    ' Summed surface elevation set by GetZ
    Public retZ As Double

    ' Linear dispersion w^2 = g k tanh(kd), solved for k by Newton's iteration.
    Public Sub Newton(d As Double, T As Double)
        Dim w, th, dk As Double
        Dim n As Integer
        w = 2.0 * Math.PI / T
        ' Start from an explicit approximation close to the root
        k = w * w / g / Math.Sqrt(Math.Tanh(w * w * d / g))
        For n = 1 To 100
            th = Math.Tanh(k * d)
            dk = (g * k * th - w * w) / (g * th + g * k * d * (1.0 - th * th))
            k = k - dk
            If Math.Abs(dk) < 0.000000000001 * k Then Exit For
        Next
        kd = k * d
        L = 2.0 * Math.PI / k
        C = L / T
        Cg = C / 2.0 * (1.0 + 2.0 * kd / Math.Sinh(2.0 * kd))
    End Sub

    ' Third-order Stokes dispersion w^2 = g k s [1 + (k a)^2 (9 - 10s^2 + 9s^4) / (8s^4)], s = tanh(kd),
    ' solved for k by Newton's iteration from the linear k0. The linear C0 is not needed.
    Public Sub Newton3(H As Double, T As Double, kd0 As Double, k0 As Double, C0 As Double)
        Dim w, a, d, k3, s, ds, q, dq, D3, dD3, f, df, dk As Double
        Dim n As Integer
        w = 2.0 * Math.PI / T
        a = H / 2.0
        d = kd0 / k0
        k3 = k0
        For n = 1 To 100
            s = Math.Tanh(k3 * d)
            ds = d * (1.0 - s * s)
            q = (9.0 - 10.0 * s ^ 2 + 9.0 * s ^ 4) / (8.0 * s ^ 4)
            dq = (-36.0 / s ^ 5 + 20.0 / s ^ 3) / 8.0 * ds
            D3 = 1.0 + (k3 * a) ^ 2 * q
            dD3 = 2.0 * k3 * a * a * q + (k3 * a) ^ 2 * dq
            f = g * k3 * s * D3 - w * w
            df = g * (s * D3 + k3 * ds * D3 + k3 * s * dD3)
            dk = f / df
            k3 = k3 - dk
            If Math.Abs(dk) < 0.000000000001 * k3 Then Exit For
        Next
        L3 = 2.0 * Math.PI / k3
        C3 = L3 / T
    End Sub

    ' Sum of the two waves' third-order Stokes surfaces at (x, y) and time t; angles in radians.
    Public Sub GetZ(H1 As Double, T1 As Double, H2 As Double, T2 As Double, t As Double, x As Double, y As Double,
                    beta1 As Double, phi1 As Double, beta2 As Double, phi2 As Double,
                    kd1 As Double, k1 As Double, kd2 As Double, k2 As Double)
        retZ = Eta(H1, T1, t, x, y, beta1, phi1, kd1, k1) + Eta(H2, T2, t, x, y, beta2, phi2, kd2, k2)
    End Sub

    ' One wave's elevation, a = H/2, travelling along the angle beta
    Private Function Eta(Hi As Double, Ti As Double, t As Double, x As Double, y As Double,
                         beta As Double, phi As Double, kdi As Double, ki As Double) As Double
        Dim a, s, ka, th As Double
        a = Hi / 2.0
        s = Math.Tanh(kdi)
        ka = ki * a
        th = ki * (x * Math.Cos(beta) + y * Math.Sin(beta)) - 2.0 * Math.PI / Ti * t + phi
        Return a * (Math.Cos(th) + ka * (3.0 - s ^ 2) / (4.0 * s ^ 3) * Math.Cos(2.0 * th) +
                    ka ^ 2 * (27.0 - 9.0 * s ^ 2 + 9.0 * s ^ 4 - 3.0 * s ^ 6) / (64.0 * s ^ 6) * Math.Cos(3.0 * th))
    End Function

End Class
