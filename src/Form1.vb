''' <summary>
''' Draws a two-wave sea surface in PictureBox1 as a perspective wire mesh, either once or as an
''' animation that redraws every half second. Each draw reads the text boxes and gets wave numbers
''' for both periods from a Wave instance. It then samples surface height on a grid centred in the
''' box and projects each point to pixels. Last it draws a border and grid lines, using a two-sided
''' horizon test that hides lines behind nearer ones. Both handlers draw through the field g and
''' share the scratch fields for indices, coordinates, time and view trig. The animation yields only
''' at its delay, so a one-shot draw can run between frames and reset the shared time to zero.
''' </summary>
Public Class Form1

    ''' <summary>
    ''' Made in Form_Load and replaced at the start of each draw, so a running animation picks up
    ''' the newest one on its next frame.
    ''' </summary>
    Dim g As Graphics
    Dim pen As New Pen(Color.Blue)
    Dim brush As New SolidBrush(Color.Black)
    ''' <summary>
    ''' Grid indices shared by both handlers; being Integer, the Double values assigned to them are
    ''' converted.
    ''' </summary>
    Dim i, j, type As Integer
    Dim x, y, z As Double
    Dim Xe, Ye, Ze As Double
    Dim a, b, c, d As Double
    Dim xx, yy As Double
    Dim Sx0, Sy0, Sx, Sy As Integer
    ''' <summary>
    ''' Sine and cosine of minus the azimuth angle, used to turn each grid point before the eye
    ''' transform.
    ''' </summary>
    Dim STheta, CTheta As Double

    Dim ix, iy As Integer
    Dim R As Double
    Dim Dummy As Double
    Dim NN As Integer
    ''' <summary>
    ''' Height exaggeration: each surface height from Wave is multiplied by 10 before projection, so
    ''' a height of 0.5 lifts the point 5 grid units.
    ''' </summary>
    Dim ratio As Double = 10
    ''' <summary>
    ''' time is passed to GetZ; Button1 always uses 0 and Button2 steps it each frame.
    ''' </summary>
    Dim time, retZ As Double
    Dim SinTheta As Double
    Dim CosTheta As Double
    Dim SinPhi As Double
    Dim CosPhi As Double
    ' Counts the animations started; only the latest one goes on.
    Dim animation As Integer
    ''' <summary>
    ''' Makes the first graphics, so the Dispose call at the start of each draw has an object to
    ''' release.
    ''' </summary>
    Private Sub Form_Load() Handles MyBase.Load
        g = PictureBox1.CreateGraphics()
    End Sub
    ''' <summary>
    ''' Draws one frame at time zero. Every input is parsed first, so a blank or non-numeric box
    ''' throws before anything is drawn. The local NN and R hide the form fields of the same names.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Dim Width, Height As Integer
        Dim Stepx, Stepy As Integer
        Dim Le, Ls As Integer
        Dim IThetaa, IPhii As Double
        Dim wtypee As Double
        Dim Depthh As Double
        Dim It1, wh1, incident1, phase1 As Double
        Dim It2, wh2, incident2, phase2 As Double
        Dim NN, R As Integer
        Dim Ssx(,), Ssy(,) As Integer
        Dim Qxx(), Qyy() As Integer


        ' The last draw's graphics is let go before a new one is made.
        g.Dispose()
        g = PictureBox1.CreateGraphics()

        ' Grid spacing in pixels; a value of 0 throws at the integer division that sizes the grid.
        Stepx = Integer.Parse(Xdis.Text)
        Stepy = Integer.Parse(Ydis.Text)
        Le = Integer.Parse(Lee.Text)
        Ls = Integer.Parse(Lss.Text)
        IThetaa = Double.Parse(Thetaa.Text)
        IPhii = Double.Parse(Phii.Text)

        wtypee = Double.Parse(Wtype.Text)
        Depthh = Double.Parse(Depth.Text)
        It1 = Double.Parse(Period1.Text)
        wh1 = Double.Parse(Wheight1.Text)
        phase1 = Double.Parse(Phasee1.Text)
        incident1 = Double.Parse(Me.Incident1.Text)
        It2 = Double.Parse(Period2.Text)
        wh2 = Double.Parse(Wheight2.Text)
        phase2 = Double.Parse(Phasee2.Text)
        incident2 = Double.Parse(Me.Incident2.Text)


        Dim Wave As New Wave
        ' Results are read from the instance's fields right after each call and kept in locals,
        ' because the same instance is reused for the second period.
        Wave.Newton(Depthh, It1)
        Dim k1 As Double = Wave.k
        Dim C1 As Double = Wave.C
        Dim kd1 As Double = Wave.kd
        Wave.Newton3(wh1, It1, kd1, k1, C1)
        Dim L13 As Double = Wave.L3
        dL.Text = (Depthh / L13).ToString("f3")
        Wave.Newton(Depthh, It2)
        Dim k2 As Double = Wave.k
        Dim C2 As Double = Wave.C
        Dim kd2 As Double = Wave.kd
        Wave.Newton3(wh2, It2, kd2, k2, C2)
        ' This replaces the ratio written for the first wave, so dL ends showing the second wave's
        ' value.
        dL.Text = (Depthh / Wave.L3).ToString("f3")


        ' Angles are typed in degrees and turned into radians; 30 becomes about 0.5236.
        IThetaa = Math.PI * IThetaa / 180.0
        IPhii = Math.PI * IPhii / 180.0
        incident1 = Math.PI * incident1 / 180.0
        phase1 = Math.PI * phase1 / 180.0
        incident2 = Math.PI * incident2 / 180.0
        phase2 = Math.PI * phase2 / 180.0



        Height = PictureBox1.Height
        Width = PictureBox1.Width


        'Set center
        Sx0 = CInt(PictureBox1.Width / 2)
        ' CInt rounds halves to even, so a height of 391 gives 196.
        Sy0 = CInt(PictureBox1.Height / 2)
        SinTheta = Math.Sin(IThetaa)
        SinPhi = Math.Sin(IPhii)
        CosTheta = Math.Cos(IThetaa)
        CosPhi = Math.Cos(IPhii)
        STheta = Math.Sin(-IThetaa)
        CTheta = Math.Cos(-IThetaa)
        ' The grid is 1-based, and index 0 is never written. NN and R count the points that the
        ' loops below fill: with a 636 x 391 box and step 5, i = 1..128 and j = 1..79.
        NN = Width \ Stepx + 1
        R = Height \ Stepy + 1
        ' Ssx and Ssy hold the screen position of each grid point; Qxx and Qyy hold one horizon
        ' entry per pixel column 0..Width.
        ReDim Ssx(NN + 1, R + 1)
        ReDim Ssy(NN + 1, R + 1)
        ReDim Qxx(Width)
        ReDim Qyy(Width)
        time = 0.0
        For ix = 0 To Width Step Stepx
            ' ix is a whole multiple of Stepx, so the quotient is exact: with step 5, ix = 0, 5,
            ' 10 gives i = 1, 2, 3.
            i = 1.0 + ix / Stepx
            ' Grid x runs from +Width/2 at the left edge down to -Width/2, and y likewise from
            ' +Height/2 at the top, so the grid centre is at the origin.
            x = Width / 2 - ix
            For iy = 0 To Height Step Stepy
                j = 1.0 + iy / Stepy
                y = Height / 2 - iy

                Wave.GetZ(wh1, It1, wh2, It2, time, x, y, incident1, phase1, incident2, phase2, kd1, k1, kd2, k2)
                ' Surface height of both waves at this point and time, read back from the instance
                ' field.
                retZ = Wave.retZ * ratio
                '************* perspective ****************

                xx = x * CTheta - y * STheta
                ' With the line above, this turns the point by minus the azimuth. The next three
                ' lines give eye coordinates, and Le shifts depth so the origin sits Le units from
                ' the eye.
                yy = x * STheta + y * CTheta

                Xe = -xx * SinTheta + yy * CosTheta
                Ye = -xx * CosTheta * CosPhi - yy * SinTheta * CosPhi + retZ * SinPhi
                Ze = -xx * CosTheta * SinPhi - yy * SinTheta * SinPhi - retZ * CosPhi + Le

                ' Perspective divide: screen offset is Ls times eye offset over depth. The origin
                ' at zero height gives Xe = Ye = 0 and Ze = Le, so it lands on (Sx0, Sy0). With Ls
                ' 800 and Le 1000, a point with Xe = 100 and Ze = 1000 lands 80 pixels right of
                ' centre.
                Sx = CInt(Sx0 + Ls * Xe / Ze)
                ' Minus because screen y grows downward while Ye grows up.
                Sy = CInt(Sy0 - Ls * Ye / Ze)

                Ssx(i, j) = Sx
                Ssy(i, j) = Sy
            Next iy
        Next ix

        pen.Color = Color.Blue
        ' Frames the mesh. This loop joins the first and last rows along i; the next loop joins
        ' the first and last columns along j. These edges skip the horizon test.
        For i = 1 To NN - 1
            Dim x1, y1, x2, y2 As Integer
            x1 = Ssx(i, R)
            y1 = Ssy(i, R)
            x2 = Ssx(i + 1, R)
            y2 = Ssy(i + 1, R)
            g.DrawLine(pen, x1, y1, x2, y2)

            x1 = Ssx(i, 1)
            y1 = Ssy(i, 1)
            x2 = Ssx(i + 1, 1)
            y2 = Ssy(i + 1, 1)
            g.DrawLine(pen, x1, y1, x2, y2)

        Next
        For j = 1 To R - 1
            Dim x1, y1, x2, y2 As Integer
            x1 = Ssx(NN, j)
            y1 = Ssy(NN, j)
            x2 = Ssx(NN, j + 1)
            y2 = Ssy(NN, j + 1)
            g.DrawLine(pen, x1, y1, x2, y2)

            x1 = Ssx(1, j)
            y1 = Ssy(1, j)
            x2 = Ssx(1, j + 1)
            y2 = Ssy(1, j + 1)
            g.DrawLine(pen, x1, y1, x2, y2)
        Next

        ' Qxx starts at 0 and Qyy at the box height, so the first segment ending in each column
        ' always passes the test below.
        For i = 0 To Width
            Qxx(i) = 0
            Qyy(i) = PictureBox1.Height

        Next i

        pen.Color = Color.Blue
        ' Style 1 draws lines along j, one i at a time from i = 1. Segments drawn earlier claim
        ' the horizon first and hide later ones ending inside it. Only the end point's column is
        ' tested, so a segment is drawn or skipped whole.
        If wtypee = 1 Then
            For i = 1 To NN
                For j = 1 To R - 1
                    Dim x1, y1, x2, y2 As Integer
                    x1 = Ssx(i, j)
                    y1 = Ssy(i, j)
                    x2 = Ssx(i, j + 1)
                    y2 = Ssy(i, j + 1)
                    ' A point off the box has no horizon column: its line is drawn and the box clips
                    ' it. Else it shows above Qyy or below Qxx, the highest and lowest points so far.
                    If x2 < 0 Or x2 > Width Then
                        g.DrawLine(pen, x1, y1, x2, y2)
                    ElseIf y2 < Qyy(x2) Or y2 > Qxx(x2) Then
                        Qyy(x2) = Math.Min(Qyy(x2), y2)
                        Qxx(x2) = Math.Max(Qxx(x2), y2)
                        g.DrawLine(pen, x1, y1, x2, y2)
                    End If

                Next
            Next
        End If

        ' Style 2 draws lines along i, row by row from j = 1, with the same test; a style other
        ' than 1, 2 or 3 leaves only the border.
        If wtypee = 2 Then
            For j = 1 To R
                For i = 1 To NN - 1
                    Dim x1, y1, x2, y2 As Integer
                    x1 = Ssx(i, j)
                    y1 = Ssy(i, j)
                    x2 = Ssx(i + 1, j)
                    y2 = Ssy(i + 1, j)
                    If x2 < 0 Or x2 > Width Then
                        g.DrawLine(pen, x1, y1, x2, y2)
                    ElseIf y2 < Qyy(x2) Or y2 > Qxx(x2) Then
                        Qyy(x2) = Math.Min(Qyy(x2), y2)
                        Qxx(x2) = Math.Max(Qxx(x2), y2)
                        g.DrawLine(pen, x1, y1, x2, y2)
                    End If
                Next
            Next
        End If

        ' Style 3 draws both sets, in the order of style 1 then style 2.
        If wtypee = 3 Then
            For i = 1 To NN
                For j = 1 To R - 1
                    Dim x1, y1, x2, y2 As Integer
                    x1 = Ssx(i, j)
                    y1 = Ssy(i, j)
                    x2 = Ssx(i, j + 1)
                    y2 = Ssy(i, j + 1)
                    If x2 < 0 Or x2 > Width Then
                        g.DrawLine(pen, x1, y1, x2, y2)
                    ElseIf y2 < Qyy(x2) Or y2 > Qxx(x2) Then
                        Qyy(x2) = Math.Min(Qyy(x2), y2)
                        Qxx(x2) = Math.Max(Qxx(x2), y2)
                        g.DrawLine(pen, x1, y1, x2, y2)
                    End If

                Next
            Next
            ' The direction lines get fresh horizons, or the crest lines would hide them all.
            For i = 0 To Width
                Qxx(i) = 0
                Qyy(i) = PictureBox1.Height
            Next i
            For j = 1 To R
                For i = 1 To NN - 1
                    Dim x1, y1, x2, y2 As Integer
                    x1 = Ssx(i, j)
                    y1 = Ssy(i, j)
                    x2 = Ssx(i + 1, j)
                    y2 = Ssy(i + 1, j)
                    If x2 < 0 Or x2 > Width Then
                        g.DrawLine(pen, x1, y1, x2, y2)
                    ElseIf y2 < Qyy(x2) Or y2 > Qxx(x2) Then
                        Qyy(x2) = Math.Min(Qyy(x2), y2)
                        Qxx(x2) = Math.Max(Qxx(x2), y2)
                        g.DrawLine(pen, x1, y1, x2, y2)
                    End If
                Next
            Next
        End If

    End Sub
    ''' <summary>
    ''' Clears the picture and refills the inputs with defaults. Depth, periods and heights are left
    ''' as a space, so they must be typed again before a draw.
    ''' </summary>
    Private Sub Button6_Click(sender As Object, e As EventArgs) Handles Button6.Click
        g.Clear(SystemColors.Control)
        Depth.Text = " "
        Period1.Text = " "
        Wheight1.Text = " "
        dL.Text = " "
        Period2.Text = " "
        Wheight2.Text = " "
        Phasee1.Text = "0.0 "
        Phasee2.Text = "0.0 "
        Xdis.Text = "5"
        Ydis.Text = "5"
        Thetaa.Text = "30"
        Phii.Text = "30"
        Lee.Text = "1000"
        Lss.Text = "800"
        Incident1.Text = "30"
        Incident2.Text = "-30"
        Wtype.Text = "1"
    End Sub
    ''' <summary>
    ''' Animates the same mesh. It builds the grid and wave numbers once, then loops through
    ''' RePoint: draw a frame, wait 500 ms, clear, advance time. It runs on the UI thread and gives
    ''' way only at the Await, so each frame is drawn whole.
    ''' </summary>
    Private Async Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Dim Width, Height As Integer
        Dim Stepx, Stepy As Integer
        Dim Le, Ls As Integer
        Dim IThetaa, IPhii As Double
        Dim wtypee As Double
        Dim Depthh As Double
        Dim It1, wh1, incident1, phase1 As Double
        Dim It2, wh2, incident2, phase2 As Double
        Dim dt As Double

        Dim NN, R As Integer
        Dim Ssx(,), Ssy(,) As Integer
        Dim Qxx(), Qyy() As Integer

        g.Dispose()
        g = PictureBox1.CreateGraphics()

        Stepx = Integer.Parse(Xdis.Text)
        Stepy = Integer.Parse(Ydis.Text)
        Le = Integer.Parse(Lee.Text)
        Ls = Integer.Parse(Lss.Text)
        IThetaa = Double.Parse(Thetaa.Text)
        IPhii = Double.Parse(Phii.Text)

        wtypee = Double.Parse(Wtype.Text)
        Depthh = Double.Parse(Depth.Text)
        It1 = Double.Parse(Period1.Text)
        wh1 = Double.Parse(Wheight1.Text)
        phase1 = Double.Parse(Phasee1.Text)
        incident1 = Double.Parse(Me.Incident1.Text)
        It2 = Double.Parse(Period2.Text)
        wh2 = Double.Parse(Wheight2.Text)
        phase2 = Double.Parse(Phasee2.Text)
        incident2 = Double.Parse(Me.Incident2.Text)

        ' 32 frames per period of the first wave: a period of 8 gives dt = 0.25.
        dt = It1 / 32.0
        Dim Wave As New Wave
        Wave.Newton(Depthh, It1)
        Dim k1 As Double = Wave.k
        Dim C1 As Double = Wave.C
        Dim kd1 As Double = Wave.kd
        Wave.Newton3(wh1, It1, kd1, k1, C1)
        Dim L13 As Double = Wave.L3
        dL.Text = (Depthh / L13).ToString("f3")
        Wave.Newton(Depthh, It2)
        Dim k2 As Double = Wave.k
        Dim C2 As Double = Wave.C
        Dim kd2 As Double = Wave.kd
        Wave.Newton3(wh2, It2, kd2, k2, C2)
        dL.Text = (Depthh / Wave.L3).ToString("f3")


        IThetaa = Math.PI * IThetaa / 180.0
        IPhii = Math.PI * IPhii / 180.0
        incident1 = Math.PI * incident1 / 180.0
        phase1 = Math.PI * phase1 / 180.0
        incident2 = Math.PI * incident2 / 180.0
        phase2 = Math.PI * phase2 / 180.0


        Height = PictureBox1.Height
        Width = PictureBox1.Width


        'Set center
        Sx0 = CInt(PictureBox1.Width / 2)
        Sy0 = CInt(PictureBox1.Height / 2)
        SinTheta = Math.Sin(IThetaa)
        SinPhi = Math.Sin(IPhii)
        CosTheta = Math.Cos(IThetaa)
        CosPhi = Math.Cos(IPhii)
        STheta = Math.Sin(-IThetaa)
        CTheta = Math.Cos(-IThetaa)
        NN = Width \ Stepx + 1
        R = Height \ Stepy + 1
        ReDim Ssx(NN + 1, R + 1)
        ReDim Ssy(NN + 1, R + 1)
        ReDim Qxx(Width)
        ReDim Qyy(Width)
        time = 0.0
        animation += 1
        ' Kept in a local so it holds across awaits while the field moves on with each new click.
        Dim thisAnimation As Integer = animation
' Each frame restarts here; grid sizes, wave numbers and view trig stay as set above, and only
' time changes.
RePoint:
        For ix = 0 To Width Step Stepx
            i = 1.0 + ix / Stepx
            x = Width / 2 - ix
            For iy = 0 To Height Step Stepy
                j = 1.0 + iy / Stepy
                y = Height / 2 - iy

                Wave.GetZ(wh1, It1, wh2, It2, time, x, y, incident1, phase1, incident2, phase2, kd1, k1, kd2, k2)
                retZ = Wave.retZ * ratio
                '************* perspective ****************

                xx = x * CTheta - y * STheta
                yy = x * STheta + y * CTheta

                Xe = -xx * SinTheta + yy * CosTheta
                Ye = -xx * CosTheta * CosPhi - yy * SinTheta * CosPhi + retZ * SinPhi
                Ze = -xx * CosTheta * SinPhi - yy * SinTheta * SinPhi - retZ * CosPhi + Le

                Sx = CInt(Sx0 + Ls * Xe / Ze)
                Sy = CInt(Sy0 - Ls * Ye / Ze)

                Ssx(i, j) = Sx
                Ssy(i, j) = Sy
            Next iy
        Next ix


        pen.Color = Color.Blue
        For i = 1 To NN - 1
            Dim x1, y1, x2, y2 As Integer
            x1 = Ssx(i, R)
            y1 = Ssy(i, R)
            x2 = Ssx(i + 1, R)
            y2 = Ssy(i + 1, R)
            g.DrawLine(pen, x1, y1, x2, y2)

            x1 = Ssx(i, 1)
            y1 = Ssy(i, 1)
            x2 = Ssx(i + 1, 1)
            y2 = Ssy(i + 1, 1)
            g.DrawLine(pen, x1, y1, x2, y2)

        Next
        For j = 1 To R - 1
            Dim x1, y1, x2, y2 As Integer
            x1 = Ssx(NN, j)
            y1 = Ssy(NN, j)
            x2 = Ssx(NN, j + 1)
            y2 = Ssy(NN, j + 1)
            g.DrawLine(pen, x1, y1, x2, y2)

            x1 = Ssx(1, j)
            y1 = Ssy(1, j)
            x2 = Ssx(1, j + 1)
            y2 = Ssy(1, j + 1)
            g.DrawLine(pen, x1, y1, x2, y2)
        Next

        For i = 0 To Width
            Qxx(i) = 0
            Qyy(i) = PictureBox1.Height

        Next i

        pen.Color = Color.Blue
        If wtypee = 1 Then
            For i = 1 To NN
                For j = 1 To R - 1
                    Dim x1, y1, x2, y2 As Integer
                    x1 = Ssx(i, j)
                    y1 = Ssy(i, j)
                    x2 = Ssx(i, j + 1)
                    y2 = Ssy(i, j + 1)
                    If x2 < 0 Or x2 > Width Then
                        g.DrawLine(pen, x1, y1, x2, y2)
                    ElseIf y2 < Qyy(x2) Or y2 > Qxx(x2) Then
                        Qyy(x2) = Math.Min(Qyy(x2), y2)
                        Qxx(x2) = Math.Max(Qxx(x2), y2)
                        g.DrawLine(pen, x1, y1, x2, y2)
                    End If

                Next
            Next
        End If

        If wtypee = 2 Then
            For j = 1 To R
                For i = 1 To NN - 1
                    Dim x1, y1, x2, y2 As Integer
                    x1 = Ssx(i, j)
                    y1 = Ssy(i, j)
                    x2 = Ssx(i + 1, j)
                    y2 = Ssy(i + 1, j)
                    If x2 < 0 Or x2 > Width Then
                        g.DrawLine(pen, x1, y1, x2, y2)
                    ElseIf y2 < Qyy(x2) Or y2 > Qxx(x2) Then
                        Qyy(x2) = Math.Min(Qyy(x2), y2)
                        Qxx(x2) = Math.Max(Qxx(x2), y2)
                        g.DrawLine(pen, x1, y1, x2, y2)
                    End If
                Next
            Next
        End If

        If wtypee = 3 Then
            For i = 1 To NN
                For j = 1 To R - 1
                    Dim x1, y1, x2, y2 As Integer
                    x1 = Ssx(i, j)
                    y1 = Ssy(i, j)
                    x2 = Ssx(i, j + 1)
                    y2 = Ssy(i, j + 1)
                    If x2 < 0 Or x2 > Width Then
                        g.DrawLine(pen, x1, y1, x2, y2)
                    ElseIf y2 < Qyy(x2) Or y2 > Qxx(x2) Then
                        Qyy(x2) = Math.Min(Qyy(x2), y2)
                        Qxx(x2) = Math.Max(Qxx(x2), y2)
                        g.DrawLine(pen, x1, y1, x2, y2)
                    End If

                Next
            Next
            ' The direction lines get fresh horizons, or the crest lines would hide them all.
            For i = 0 To Width
                Qxx(i) = 0
                Qyy(i) = PictureBox1.Height
            Next i
            For j = 1 To R
                For i = 1 To NN - 1
                    Dim x1, y1, x2, y2 As Integer
                    x1 = Ssx(i, j)
                    y1 = Ssy(i, j)
                    x2 = Ssx(i + 1, j)
                    y2 = Ssy(i + 1, j)
                    If x2 < 0 Or x2 > Width Then
                        g.DrawLine(pen, x1, y1, x2, y2)
                    ElseIf y2 < Qyy(x2) Or y2 > Qxx(x2) Then
                        Qyy(x2) = Math.Min(Qyy(x2), y2)
                        Qxx(x2) = Math.Max(Qxx(x2), y2)
                        g.DrawLine(pen, x1, y1, x2, y2)
                    End If
                Next
            Next
        End If


        ' The delay frees the UI thread, so clicks and closing can happen between frames.
        Await Task.Delay(500)
        ' A later click of this button, or closing the form, ends this animation.
        If thisAnimation <> animation Or IsDisposed Then Exit Sub
        ' The clear comes only after the check, so a stopped animation leaves its last frame on
        ' screen.
        g.Clear(SystemColors.Control)


        time += dt
        ' Time wraps to 0 once it comes within 0.1 of the first period. With period 8 and dt 0.25,
        ' that happens after 32 steps, when time reaches 8. The second period plays no part in the
        ' wrap.
        If Math.Abs(time - It1) < 0.1 Then time = 0.0
        ' Back to RePoint for the next frame; the loop ends only through the check above.
        GoTo RePoint


    End Sub

End Class
