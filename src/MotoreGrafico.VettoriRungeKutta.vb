' Draws onto the shared surface Graf in world coordinates, mapping a point to pixel X = scalaX·(x
' − x1) and pixel Y = altezza − scalaY·(y − y1), so y1 is the bottom row and y2 the top. One
' routine traces a horizontal-axis parabola x = a·y² + b·y + c, and two draw arrows whose heads
' keep a fixed pixel size whatever the arrow's length. Two routines integrate the planar system
' dx/dt = FunzX, dy/dt = FunzY with fourth-order Runge–Kutta and draw one segment per step. The
' shared pen miaPenna1 keeps its colour, width and dash between calls, so each routine that uses
' it sets all three on entry. The Integer rendering flags are tested as Booleans: any nonzero
' value selects soft-edged multi-pass drawing with width-1 pens.
Imports System.Math
Imports System.Drawing.Drawing2D
Imports System.Runtime.InteropServices
Imports System.Drawing.Text
Imports System.Drawing.Printing

Partial Module MotoreGrafico


    ''' <summary>
    ''' Samples the parabola at 201 values of y spaced evenly from y1 to y2 and joins consecutive
    ''' samples with 200 segments; x is the computed value. spessore and tratteggio only affect the
    ''' non-rendering path, because the rendering path draws with its own width-1 pens.
    ''' </summary>
    Public Sub TracciaParabola2(ByVal a As Double, ByVal b As Double, ByVal c As Double, ByVal colore As Color, ByRef spessore As Integer, ByVal tratteggio As Integer, ByVal rendering As Integer)
        ' The alpha-50 pen draws the faint passes and the opaque pen the inner ones; both are
        ' disposed at the end, unlike the shared miaPenna1.
        Dim MiaPennaSect As New Pen(Color.FromArgb(50, colore), 1)
        Dim MiaPenna As New Pen(colore, 1)

        ' tratteggio is cast straight to a DashStyle value, so 0 gives Solid and 1 gives Dash.
        miaPenna1.Color = colore : miaPenna1.Width = spessore : miaPenna1.DashStyle = CType(tratteggio, Drawing2D.DashStyle)
        ' With y1 = −10 and y2 = 10, step_grafico = 0.1, and sample i lies at y = −10 + 0.1·i.
        Dim step_grafico As Double = (y2 - y1) / 200
        Dim scalaX As Double = base / (x2 - x1)
        ' Below, (y2 − y1)/2·scalaY equals altezza/2, so the vertical pixel is altezza −
        ' scalaY·i·step. With altezza = 400 on that range, scalaY = 20: i = 0 maps to 400 (bottom)
        ' and i = 200 maps to 0 (top).
        Dim scalaY As Double = altezza / (y2 - y1)
        With Graf
            .SmoothingMode = Drawing2D.SmoothingMode.AntiAlias
            Dim funz, funz_add, X_1, Y_1, X_2, Y_2 As Double
            Dim i1, i2, i3, i4 As Single
            ' Seven passes over the same 200 segments, each shifted by whole pixels. The +1
            ' horizontal and +1 vertical passes are opaque, while the −1 and −2 shifts and the
            ' unshifted pass use alpha 50, giving a band several pixels wide with soft edges.
            If rendering Then
                For i As Integer = 0 To 199
                    ' funz is x at the start of segment i and funz_add x at its end; this pass
                    ' shifts the horizontal pixel one to the left.
                    funz = a * ((y1 + i * step_grafico) ^ 2) + b * (y1 + i * step_grafico) + c
                    funz_add = a * ((y1 + (i + 1) * step_grafico) ^ 2) + b * (y1 + (i + 1) * step_grafico) + c
                    i1 = scalaX * (funz - x1) - 1 : i2 = -scalaY * (i * step_grafico) + (y2 - y1) / 2 * scalaY + altezza / 2 : i3 = scalaX * (funz_add - x1) - 1 : i4 = -scalaY * ((i + 1) * step_grafico) + (y2 - y1) / 2 * scalaY + altezza / 2 'sx
                    .DrawLine(MiaPennaSect, i1, i2, i3, i4)
                Next i
                For i As Integer = 0 To 199
                    funz = a * ((y1 + i * step_grafico) ^ 2) + b * (y1 + i * step_grafico) + c
                    funz_add = a * ((y1 + (i + 1) * step_grafico) ^ 2) + b * (y1 + (i + 1) * step_grafico) + c
                    i1 = scalaX * (funz - x1) + 1 : i2 = -scalaY * (i * step_grafico) + (y2 - y1) / 2 * scalaY + altezza / 2 : i3 = scalaX * (funz_add - x1) + 1 : i4 = -scalaY * ((i + 1) * step_grafico) + (y2 - y1) / 2 * scalaY + altezza / 2 ' dx
                    .DrawLine(MiaPenna, i1, i2, i3, i4)
                Next i
                For i As Integer = 0 To 199
                    funz = a * ((y1 + i * step_grafico) ^ 2) + b * (y1 + i * step_grafico) + c
                    funz_add = a * ((y1 + (i + 1) * step_grafico) ^ 2) + b * (y1 + (i + 1) * step_grafico) + c
                    i1 = scalaX * (funz - x1) : i2 = -scalaY * (i * step_grafico) + (y2 - y1) / 2 * scalaY + altezza / 2 + 1 : i3 = scalaX * (funz_add - x1) : i4 = -scalaY * ((i + 1) * step_grafico) + (y2 - y1) / 2 * scalaY + altezza / 2 + 1 'up
                    .DrawLine(MiaPenna, i1, i2, i3, i4)
                Next i
                For i As Integer = 0 To 199
                    funz = a * ((y1 + i * step_grafico) ^ 2) + b * (y1 + i * step_grafico) + c
                    funz_add = a * ((y1 + (i + 1) * step_grafico) ^ 2) + b * (y1 + (i + 1) * step_grafico) + c
                    i1 = scalaX * (funz - x1) : i2 = -scalaY * (i * step_grafico) + (y2 - y1) / 2 * scalaY + altezza / 2 - 1 : i3 = scalaX * (funz_add - x1) : i4 = -scalaY * ((i + 1) * step_grafico) + (y2 - y1) / 2 * scalaY + altezza / 2 - 1 'dw
                    .DrawLine(MiaPennaSect, i1, i2, i3, i4)
                Next i
                For i As Integer = 0 To 199
                    funz = a * ((y1 + i * step_grafico) ^ 2) + b * (y1 + i * step_grafico) + c
                    funz_add = a * ((y1 + (i + 1) * step_grafico) ^ 2) + b * (y1 + (i + 1) * step_grafico) + c
                    i1 = scalaX * (funz - x1) : i2 = -scalaY * (i * step_grafico) + (y2 - y1) / 2 * scalaY + altezza / 2 : i3 = scalaX * (funz_add - x1) : i4 = -scalaY * ((i + 1) * step_grafico) + (y2 - y1) / 2 * scalaY + altezza / 2
                    .DrawLine(MiaPennaSect, i1, i2, i3, i4)
                Next i
                For i As Integer = 0 To 199
                    funz = a * ((y1 + i * step_grafico) ^ 2) + b * (y1 + i * step_grafico) + c
                    funz_add = a * ((y1 + (i + 1) * step_grafico) ^ 2) + b * (y1 + (i + 1) * step_grafico) + c
                    i1 = scalaX * (funz - x1) : i2 = -scalaY * (i * step_grafico) + (y2 - y1) / 2 * scalaY + altezza / 2 - 2 : i3 = scalaX * (funz_add - x1) : i4 = -scalaY * ((i + 1) * step_grafico) + (y2 - y1) / 2 * scalaY + altezza / 2 - 2 'dw
                    .DrawLine(MiaPennaSect, i1, i2, i3, i4)
                Next i
                For i As Integer = 0 To 199
                    funz = a * ((y1 + i * step_grafico) ^ 2) + b * (y1 + i * step_grafico) + c
                    funz_add = a * ((y1 + (i + 1) * step_grafico) ^ 2) + b * (y1 + (i + 1) * step_grafico) + c
                    i1 = scalaX * (funz - x1) - 2 : i2 = -scalaY * (i * step_grafico) + (y2 - y1) / 2 * scalaY + altezza / 2 : i3 = scalaX * (funz_add - x1) - 2 : i4 = -scalaY * ((i + 1) * step_grafico) + (y2 - y1) / 2 * scalaY + altezza / 2 'sx-sx
                    .DrawLine(MiaPennaSect, i1, i2, i3, i4)
                Next i
            Else
                ' Plain path: a single pass with the caller's width and dash style through
                ' miaPenna1.
                For i As Integer = 0 To 199
                    funz = a * ((y1 + i * step_grafico) ^ 2) + b * (y1 + i * step_grafico) + c
                    funz_add = a * ((y1 + (i + 1) * step_grafico) ^ 2) + b * (y1 + (i + 1) * step_grafico) + c
                    i1 = scalaX * (funz - x1) : i2 = -scalaY * (i * step_grafico) + (y2 - y1) / 2 * scalaY + altezza / 2 : i3 = scalaX * (funz_add - x1) : i4 = -scalaY * ((i + 1) * step_grafico) + (y2 - y1) / 2 * scalaY + altezza / 2
                    .DrawLine(miaPenna1, i1, i2, i3, i4)
                Next i
            End If
        End With

        ' Assigns the shared bitmap to the form's picture box once drawing is done.
        FrmGrafico.PictureBox1.Image = ImBitMap
        MiaPennaSect.Dispose() : MiaPenna.Dispose()
    End Sub

    ''' <summary>
    ''' Draws an arrow from (a, b) to (a + c, b + d), so c and d are components relative to the
    ''' tail. The head is two barbs at ±PI/10 (18°) from the shaft.
    ''' </summary>
    Public Sub TracciaVettore(ByVal a As Double, ByVal b As Double, ByVal c As Double, ByVal d As Double, ByVal colore As Color, ByVal spessore As Integer, ByVal tratteggio As Integer, ByVal rendering As Integer)
        Dim MiaPennaSect As New Pen(Color.FromArgb(50, colore), 1)
        Dim MiaPennaSect2 As New Pen(Color.FromArgb(60, colore), 1)
        Dim MiaPenna As New Pen(colore, 1)
        ' Any runtime error jumps to errore, which only disposes the local pens, so a failed draw
        ' leaves the picture box image unassigned.
        On Error GoTo errore
        Dim X1_pixel, Y1_pixel, X2_pixel, Y2_pixel, lmunu2, AlphaGraf, BetaGraf, XF_pixel, Yf_pixel, Xbase1_pixel, Ybase1_pixel, Xbase2_pixel, Ybase2_pixel, SpessorePunta, CoefSpessore, CoefLunghezza, Lcritica As Double
        Dim Lunghpunta As Double
        miaPenna1.Color = colore : miaPenna1.Width = spessore : miaPenna1.DashStyle = CType(tratteggio, Drawing2D.DashStyle)
        Dim scalaX As Double = base / (x2 - x1)
        Dim scalaY As Double = altezza / (y2 - y1)
        ' A collapsed window skips drawing. scalaX and scalaY were already computed, but Double
        ' division by zero yields infinity rather than an error, so computing them first raises
        ' nothing.
        If Abs(x2 - x1) < 0.0001 OrElse Abs(y2 - y1) < 0.0001 Then GoTo errore
        ' CoefSpessore is the inverse of the barb length in pixels. Rendering uses 1/11.2, i.e.
        ' 11.2 px; otherwise the length is 8·(0.5 + spessore/2) = 4 + 4·spessore, e.g. 12 px for
        ' spessore 2.
        If rendering Then CoefSpessore = 0.08928571428571429 Else CoefSpessore = (1 / (8 * (0.5 + spessore / 2)))
        CoefLunghezza = 10
        With Graf
            .SmoothingMode = Drawing2D.SmoothingMode.AntiAlias

            ' Turns the components into the absolute tip: a = 1, c = 2 puts the tip at x = 3.
            c = a + c : d = b + d

            ' (y1 + y2)/2·scalaY + altezza/2 simplifies to altezza + scalaY·y1, so Y = altezza −
            ' scalaY·(b − y1), the same mapping the parabola uses.
            X1_pixel = scalaX * (a - x1) : Y1_pixel = -scalaY * b + (y1 + y2) / 2 * scalaY + altezza / 2
            X2_pixel = scalaX * (c - x1) : Y2_pixel = -scalaY * d + (y1 + y2) / 2 * scalaY + altezza / 2


            ' The expanded root is the shaft length L in pixels, sqrt((X1 − X2)² + (Y1 − Y2)²), so
            ' lmunu2 = CoefSpessore·L.
            lmunu2 = CoefSpessore * Sqrt((X1_pixel) ^ 2 - 2 * (X1_pixel) * X2_pixel + (Y1_pixel) ^ 2 - 2 * Y1_pixel * Y2_pixel + (X2_pixel) ^ 2 + (Y2_pixel) ^ 2)
            ' Tail and tip on the same pixel point would make the divisions by lmunu2 below divide
            ' by zero, so nothing is drawn.
            If Abs(lmunu2) < 0.00001 Then GoTo errore
            Lunghpunta = lmunu2 * CoefLunghezza 'dà la lunghezza della punta in funzione del modulo
            SpessorePunta = Atan(PI / CoefLunghezza)
            ' Each barb end is the tip plus the tail-ward vector (P1 − P2)/lmunu2, rotated by
            ' +PI/10 here and by −PI/10 for base2. Dividing by CoefSpessore·L leaves length
            ' 1/CoefSpessore: for a 200 px shaft with CoefSpessore = 1/12, lmunu2 ≈ 16.67 and the
            ' barb is 12 px.
            Xbase1_pixel = (X1_pixel - X2_pixel) * Cos(PI / CoefLunghezza) / lmunu2 + (Y2_pixel - Y1_pixel) * Sin(PI / CoefLunghezza) / lmunu2 + X2_pixel
            Ybase1_pixel = (Y1_pixel - Y2_pixel) * Cos(PI / CoefLunghezza) / lmunu2 + (X1_pixel - X2_pixel) * Sin(PI / CoefLunghezza) / lmunu2 + Y2_pixel
            Xbase2_pixel = (X1_pixel - X2_pixel) * Cos(PI / CoefLunghezza) / lmunu2 + (Y1_pixel - Y2_pixel) * Sin(PI / CoefLunghezza) / lmunu2 + X2_pixel
            Ybase2_pixel = (Y1_pixel - Y2_pixel) * Cos(PI / CoefLunghezza) / lmunu2 + (X2_pixel - X1_pixel) * Sin(PI / CoefLunghezza) / lmunu2 + Y2_pixel

            ' The whole arrow is drawn three times: offset (−1, +1) at alpha 50, (−1, 0) at alpha
            ' 60, then exactly with the opaque pen, softening the left and lower edges.
            If rendering Then
                .DrawLine(MiaPennaSect, CSng(X1_pixel - 1), CSng(Y1_pixel + 1), CSng(X2_pixel - 1), CSng(Y2_pixel + 1))
                .DrawLine(MiaPennaSect, CSng(X2_pixel - 1), CSng(Y2_pixel + 1), CSng(Xbase1_pixel - 1), CSng(Ybase1_pixel + 1))
                .DrawLine(MiaPennaSect, CSng(X2_pixel - 1), CSng(Y2_pixel + 1), CSng(Xbase2_pixel - 1), CSng(Ybase2_pixel + 1))
                .DrawLine(MiaPennaSect2, CSng(X1_pixel - 1), CSng(Y1_pixel), CSng(X2_pixel - 1), CSng(Y2_pixel))
                .DrawLine(MiaPennaSect2, CSng(X2_pixel - 1), CSng(Y2_pixel), CSng(Xbase1_pixel - 1), CSng(Ybase1_pixel))
                .DrawLine(MiaPennaSect2, CSng(X2_pixel - 1), CSng(Y2_pixel), CSng(Xbase2_pixel - 1), CSng(Ybase2_pixel))
                .DrawLine(MiaPenna, CSng(X1_pixel), CSng(Y1_pixel), CSng(X2_pixel), CSng(Y2_pixel))
                .DrawLine(MiaPenna, CSng(X2_pixel), CSng(Y2_pixel), CSng(Xbase1_pixel), CSng(Ybase1_pixel))
                .DrawLine(MiaPenna, CSng(X2_pixel), CSng(Y2_pixel), CSng(Xbase2_pixel), CSng(Ybase2_pixel))
            Else
                .DrawLine(miaPenna1, CSng(X1_pixel), CSng(Y1_pixel), CSng(X2_pixel), CSng(Y2_pixel))
                ' Only the shaft uses the dash style; the head is forced solid. The pen stays
                ' solid after return until the next routine sets it again.
                miaPenna1.DashStyle = Drawing2D.DashStyle.Solid
                .DrawLine(miaPenna1, CSng(X2_pixel), CSng(Y2_pixel), CSng(Xbase1_pixel), CSng(Ybase1_pixel))
                .DrawLine(miaPenna1, CSng(X2_pixel), CSng(Y2_pixel), CSng(Xbase2_pixel), CSng(Ybase2_pixel))
            End If
        End With


        FrmGrafico.PictureBox1.Image = ImBitMap
' Reached after normal drawing and from every error or degenerate-case jump, so the local pens are
' released on all paths.
errore:
        MiaPennaSect.Dispose() : MiaPennaSect2.Dispose() : MiaPenna.Dispose()
    End Sub

    ''' <summary>
    ''' Non-rendering form of TracciaVettore with barbs at ±PI/12 (15°) and barb length 4 +
    ''' 4·spessore pixels. It draws only with the shared pen, so degenerate cases just exit and
    ''' nothing needs disposing.
    ''' </summary>
    Public Sub TracciaFreccina(ByVal a As Double, ByVal b As Double, ByVal c As Double, ByVal d As Double, ByVal colore As Color, ByVal spessore As Integer, ByVal tratteggio As Integer)
        On Error GoTo errore
        miaPenna1.Color = colore : miaPenna1.Width = spessore : miaPenna1.DashStyle = CType(tratteggio, Drawing2D.DashStyle)
        Dim scalaX As Double = base / (x2 - x1)
        Dim scalaY As Double = altezza / (y2 - y1)
        If Abs(x2 - x1) < 0.0001 OrElse Abs(y2 - y1) < 0.0001 Then Exit Sub
        Dim CoefSpessore As Double = (1 / (8 * (0.5 + spessore / 2)))
        Dim CoefLunghezza As Double = 12
        With Graf
            .SmoothingMode = Drawing2D.SmoothingMode.AntiAlias

            c = a + c : d = b + d
            Dim X1_pixel As Double = scalaX * (a - x1)
            Dim Y1_pixel As Double = -scalaY * b + (y1 + y2) / 2 * scalaY + altezza / 2
            Dim X2_pixel As Double = scalaX * (c - x1)
            Dim Y2_pixel As Double = -scalaY * d + (y1 + y2) / 2 * scalaY + altezza / 2

            ' As in TracciaVettore, lmunu2 scales the shaft length by CoefSpessore, so the barbs
            ' computed below keep a fixed pixel length.
            Dim lmunu2 As Double = CoefSpessore * Sqrt((X1_pixel) ^ 2 - 2 * (X1_pixel) * X2_pixel + (Y1_pixel) ^ 2 - 2 * Y1_pixel * Y2_pixel + (X2_pixel) ^ 2 + (Y2_pixel) ^ 2)
            ' Returns without updating the picture box when tail and tip coincide in pixels.
            If Abs(lmunu2) < 0.00001 Then Exit Sub
            Dim Lunghpunta As Double = CoefLunghezza * lmunu2 'dà la lunghezza della punta in funzione del modulo
            Dim SpessorePunta As Double = Atan(PI / CoefLunghezza)
            Dim Xbase1_pixel As Double = (X1_pixel - X2_pixel) * Cos(PI / CoefLunghezza) / lmunu2 + (Y2_pixel - Y1_pixel) * Sin(PI / CoefLunghezza) / lmunu2 + X2_pixel
            Dim Ybase1_pixel As Double = (Y1_pixel - Y2_pixel) * Cos(PI / CoefLunghezza) / lmunu2 + (X1_pixel - X2_pixel) * Sin(PI / CoefLunghezza) / lmunu2 + Y2_pixel
            Dim Xbase2_pixel As Double = (X1_pixel - X2_pixel) * Cos(PI / CoefLunghezza) / lmunu2 + (Y1_pixel - Y2_pixel) * Sin(PI / CoefLunghezza) / lmunu2 + X2_pixel
            Dim Ybase2_pixel As Double = (Y1_pixel - Y2_pixel) * Cos(PI / CoefLunghezza) / lmunu2 + (X2_pixel - X1_pixel) * Sin(PI / CoefLunghezza) / lmunu2 + Y2_pixel

            .DrawLine(miaPenna1, CSng(X1_pixel), CSng(Y1_pixel), CSng(X2_pixel), CSng(Y2_pixel))
            miaPenna1.DashStyle = Drawing2D.DashStyle.Solid
            .DrawLine(miaPenna1, CSng(X2_pixel), CSng(Y2_pixel), CSng(Xbase1_pixel), CSng(Ybase1_pixel))
            .DrawLine(miaPenna1, CSng(X2_pixel), CSng(Y2_pixel), CSng(Xbase2_pixel), CSng(Ybase2_pixel))
        End With

        FrmGrafico.PictureBox1.Image = ImBitMap
errore:
    End Sub

    ''' <summary>
    ''' Integrates dx/dt = FunzX(x, y), dy/dt = FunzY(x, y) from (x0, y0) with n RK4 steps of size
    ''' passo, drawing one segment per step. Values travel as strings: each stage substitutes them
    ''' into the expression text, evaluates it with Parser.valuta, and formats the new point back
    ''' into x0 and y0. Time never enters the expressions.
    ''' </summary>
    Public Sub TracciaCurvaIntegraleRK(ByVal FunzX As String, ByVal FunzY As String, ByVal x0 As String, ByVal y0 As String, ByVal passo As String, ByVal n As Integer, ByVal colore As Color, ByVal spessore As Integer, ByVal tratteggio As Integer, ByVal TipoGrafico As Integer, ByVal rendering As Integer)
        Dim funz, funz1 As String, Erore As Integer
        Dim K1x As Double, K1y As Double, K2x As Double, K2y As Double, K3x As Double, K3y As Double, K4x As Double, K4y As Double, incX As Double, incY As Double, i As Integer, risX As Double, risY As Double, x1 As String, y1 As String
        ' n ≤ 0 runs no step and draws nothing. Erore is reset each step and sums the parser error
        ' after every call; a nonzero total ends the loop, and segments already drawn stay.
        For i = 1 To n
            Erore = 0
            'CALCOLO DEL PRIMO K1
            funz = Replace(FunzX, "x", "(" & x0 & ")", , , CompareMethod.Binary)
            ' Substitution is textual and case-sensitive: every lowercase x, then every lowercase
            ' y, becomes the current value in parentheses, so signs survive powers (x^2 with x0 =
            ' −2 becomes (−2)^2). Expressions must name their variables in lowercase.
            funz = Replace(funz, "y", "(" & y0 & ")", , , CompareMethod.Binary)
            ' The result comes back as a string; Parser.Errore_Parser is read right after each
            ' call.
            funz = Parser.valuta(funz, "1")
            Erore = Erore + Parser.Errore_Parser
            funz1 = Replace(FunzY, "x", "(" & x0 & ")", , , CompareMethod.Binary)
            funz1 = Replace(funz1, "y", "(" & y0 & ")", , , CompareMethod.Binary)
            funz1 = Parser.valuta(funz1, "1")
            Erore = Erore + Parser.Errore_Parser
            ' A failed stage stops the loop before CDbl converts its result.
            If Erore > 0 Then Exit For
            K1x = CDbl(passo) * CDbl(funz)
            ' K1 = passo·f(P0). The midpoint P0 + K1/2 is formatted with up to 12 decimals and
            ' later stage points with up to 14, which caps the precision carried between stages.
            K1y = CDbl(passo) * CDbl(funz1) : x1 = Format(CDbl(x0) + K1x / 2, "0.############") : y1 = Format(CDbl(y0) + K1y / 2, "0.############")


            'CALCOLO DEL SECONDO K2
            funz = Replace(FunzX, "x", "(" & x1 & ")", , , CompareMethod.Binary)
            funz = Replace(funz, "y", "(" & y1 & ")", , , CompareMethod.Binary)
            funz = Parser.valuta(funz, "1")
            Erore = Erore + Parser.Errore_Parser
            funz1 = Replace(FunzY, "x", "(" & x1 & ")", , , CompareMethod.Binary)
            funz1 = Replace(funz1, "y", "(" & y1 & ")", , , CompareMethod.Binary)
            funz1 = Parser.valuta(funz1, "1")
            Erore = Erore + Parser.Errore_Parser
            If Erore > 0 Then Exit For
            K2x = CDbl(passo) * CDbl(funz)
            ' K2 is taken at the first midpoint; the next stage point is P0 + K2/2.
            K2y = CDbl(passo) * CDbl(funz1) : x1 = Format(CDbl(x0) + K2x / 2, "0.##############") : y1 = Format(CDbl(y0) + K2y / 2, "0.##############")


            'CALCOLO DEL TERZO K3

            funz = Replace(FunzX, "x", "(" & x1 & ")", , , CompareMethod.Binary)
            funz = Replace(funz, "y", "(" & y1 & ")", , , CompareMethod.Binary)

            funz = Parser.valuta(funz, "1")
            Erore = Erore + Parser.Errore_Parser

            funz1 = Replace(FunzY, "x", "(" & x1 & ")", , , CompareMethod.Binary)
            funz1 = Replace(funz1, "y", "(" & y1 & ")", , , CompareMethod.Binary)

            funz1 = Parser.valuta(funz1, "1")
            Erore = Erore + Parser.Errore_Parser
            If Erore > 0 Then Exit For
            K3x = CDbl(passo) * CDbl(funz)
            ' K3 is taken at the second midpoint; K4 is evaluated at the full-step point P0 + K3.
            K3y = CDbl(passo) * CDbl(funz1) : x1 = Format(CDbl(x0) + K3x, "0.##############") : y1 = Format(CDbl(y0) + K3y, "0.##############")

            'CALCOLO DELL'ULTIMO K4
            funz = Replace(FunzX, "x", "(" & x1 & ")", , , CompareMethod.Binary)
            funz = Replace(funz, "y", "(" & y1 & ")", , , CompareMethod.Binary)
            funz = Parser.valuta(funz, "1")
            Erore = Erore + Parser.Errore_Parser

            funz1 = Replace(FunzY, "x", "(" & x1 & ")", , , CompareMethod.Binary)
            funz1 = Replace(funz1, "y", "(" & y1 & ")", , , CompareMethod.Binary)
            funz1 = Parser.valuta(funz1, "1")
            Erore = Erore + Parser.Errore_Parser
            If Erore > 0 Then Exit For
            K4x = CDbl(passo) * CDbl(funz)
            K4y = CDbl(passo) * CDbl(funz1)

            'CALCOLO DELL'INCREMENTO
            incX = (1 / 6) * (K1x + 2 * K2x + 2 * K3x + K4x)
            ' Weighted increment (K1 + 2K2 + 2K3 + K4)/6. Example with FunzX = "x", FunzY = "0",
            ' x0 = 1, passo = 0.1: K1 = 0.1, K2 = 0.105, K3 = 0.10525, K4 = 0.110525, so incX =
            ' 0.631025/6 ≈ 0.1051708 and x becomes about 1.1051708.
            incY = (1 / 6) * (K1y + 2 * K2y + 2 * K3y + K4y)
            risX = CDbl(x0) + CDbl(incX)
            risY = CDbl(y0) + CDbl(incY)
            'Tracciamento di ogni segmento
            If TipoGrafico = 1 Then
                ' TipoGrafico 1 draws the trajectory in the x–y plane.
                TracciaSegmento(CDbl(x0), CDbl(y0), risX, risY, colore, spessore, tratteggio, rendering)
            ElseIf TipoGrafico = 2 Then
                ' TipoGrafico 2 plots x against time counted from 0: step i spans passo·(i − 1) to
                ' passo·i, e.g. 0.2 to 0.3 for passo 0.1 and i = 3. Any other value plots y
                ' against time the same way.
                TracciaSegmento(CDbl(passo) * (i - 1), CDbl(x0), CDbl(passo) * i, risX, colore, spessore, tratteggio, rendering)
            Else
                TracciaSegmento(CDbl(passo) * (i - 1), CDbl(y0), CDbl(passo) * i, risY, colore, spessore, tratteggio, rendering)
            End If
            ' The new point starts the next step; x0 and y0 are ByVal, so the caller's strings are
            ' unchanged.
            x0 = Format(risX, "0.##############") : y0 = Format(risY, "0.##############")
        Next i
    End Sub

    ''' <summary>
    ''' Same RK4 integration as TracciaCurvaIntegraleRK, drawing each step with
    ''' TracciaSegmentoEstremi and, when every step succeeds, marking the first and last points of
    ''' the curve.
    ''' </summary>
    Public Sub TracciaCurvaIntegraleRK_Punti(ByVal FunzX As String, ByVal FunzY As String, ByVal x0 As String, ByVal y0 As String, ByVal passo As String, ByVal n As Integer, ByVal colore As Color, ByVal spessore As Integer, ByVal tratteggio As Integer, ByVal TipoGrafico As Integer)
        Dim funz, funz1 As String, Erore As Integer
        Dim K1x As Double, K1y As Double, K2x As Double, K2y As Double, K3x As Double, K3y As Double, K4x As Double, K4y As Double, incX As Double, incY As Double, i As Integer, risX As Double, risY As Double, x1 As String, y1 As String, xr As String, yr As String
        ' Keeps the initial point, because x0 and y0 are overwritten every step.
        xr = x0 : yr = y0
        For i = 1 To n
            Erore = 0
            'CALCOLO DEL PRIMO K1
            funz = Replace(FunzX, "x", "(" & x0 & ")", , , CompareMethod.Binary)
            funz = Replace(funz, "y", "(" & y0 & ")", , , CompareMethod.Binary)
            funz = Parser.valuta(funz, "1")
            Erore = Erore + Parser.Errore_Parser
            funz1 = Replace(FunzY, "x", "(" & x0 & ")", , , CompareMethod.Binary)
            funz1 = Replace(funz1, "y", "(" & y0 & ")", , , CompareMethod.Binary)
            funz1 = Parser.valuta(funz1, "1")
            Erore = Erore + Parser.Errore_Parser
            If Erore > 0 Then Exit For
            K1x = CDbl(passo) * CDbl(funz)
            K1y = CDbl(passo) * CDbl(funz1) : x1 = Format(CDbl(x0) + K1x / 2, "0.############") : y1 = Format(CDbl(y0) + K1y / 2, "0.############")


            'CALCOLO DEL SECONDO K2
            funz = Replace(FunzX, "x", "(" & x1 & ")", , , CompareMethod.Binary)
            funz = Replace(funz, "y", "(" & y1 & ")", , , CompareMethod.Binary)
            funz = Parser.valuta(funz, "1")
            Erore = Erore + Parser.Errore_Parser
            funz1 = Replace(FunzY, "x", "(" & x1 & ")", , , CompareMethod.Binary)
            funz1 = Replace(funz1, "y", "(" & y1 & ")", , , CompareMethod.Binary)
            funz1 = Parser.valuta(funz1, "1")
            Erore = Erore + Parser.Errore_Parser
            If Erore > 0 Then Exit For
            K2x = CDbl(passo) * CDbl(funz)
            K2y = CDbl(passo) * CDbl(funz1) : x1 = Format(CDbl(x0) + K2x / 2, "0.##############") : y1 = Format(CDbl(y0) + K2y / 2, "0.##############")


            'CALCOLO DEL TERZO K3

            funz = Replace(FunzX, "x", "(" & x1 & ")", , , CompareMethod.Binary)
            funz = Replace(funz, "y", "(" & y1 & ")", , , CompareMethod.Binary)

            funz = Parser.valuta(funz, "1")
            Erore = Erore + Parser.Errore_Parser

            funz1 = Replace(FunzY, "x", "(" & x1 & ")", , , CompareMethod.Binary)
            funz1 = Replace(funz1, "y", "(" & y1 & ")", , , CompareMethod.Binary)

            funz1 = Parser.valuta(funz1, "1")
            Erore = Erore + Parser.Errore_Parser
            If Erore > 0 Then Exit For
            K3x = CDbl(passo) * CDbl(funz)
            K3y = CDbl(passo) * CDbl(funz1) : x1 = Format(CDbl(x0) + K3x, "0.##############") : y1 = Format(CDbl(y0) + K3y, "0.##############")

            'CALCOLO DELL'ULTIMO K4
            funz = Replace(FunzX, "x", "(" & x1 & ")", , , CompareMethod.Binary)
            funz = Replace(funz, "y", "(" & y1 & ")", , , CompareMethod.Binary)
            funz = Parser.valuta(funz, "1")
            Erore = Erore + Parser.Errore_Parser

            funz1 = Replace(FunzY, "x", "(" & x1 & ")", , , CompareMethod.Binary)
            funz1 = Replace(funz1, "y", "(" & y1 & ")", , , CompareMethod.Binary)
            funz1 = Parser.valuta(funz1, "1")
            Erore = Erore + Parser.Errore_Parser
            ' A parser error here leaves Erore positive, which also suppresses the end markers.
            If Erore > 0 Then Exit For
            K4x = CDbl(passo) * CDbl(funz)
            K4y = CDbl(passo) * CDbl(funz1)

            'CALCOLO DELL'INCREMENTO
            incX = (1 / 6) * (K1x + 2 * K2x + 2 * K3x + K4x)
            incY = (1 / 6) * (K1y + 2 * K2y + 2 * K3y + K4y)
            risX = CDbl(x0) + CDbl(incX)
            risY = CDbl(y0) + CDbl(incY)
            'Tracciamento di ogni segmento
            If TipoGrafico = 1 Then
                ' The same three plot kinds as TracciaCurvaIntegraleRK, chosen by TipoGrafico.
                TracciaSegmentoEstremi(CDbl(x0), CDbl(y0), risX, risY, colore, spessore, tratteggio)
            ElseIf TipoGrafico = 2 Then
                TracciaSegmentoEstremi(CDbl(passo) * (i - 1), CDbl(x0), CDbl(passo) * i, risX, colore, spessore, tratteggio)
            Else
                TracciaSegmentoEstremi(CDbl(passo) * (i - 1), CDbl(y0), CDbl(passo) * i, risY, colore, spessore, tratteggio)
            End If
            x0 = Format(risX, "0.##############") : y0 = Format(risY, "0.##############")
        Next i
        ' Markers are drawn only after a full run; an aborted integration leaves Erore above zero.
        If Erore = 0 Then

            ' Markers take a contrasting colour: dark blue on a red curve, red otherwise.
            ' System.Drawing colour equality also compares how the colour was created, so only
            ' Color.Red itself, not an ARGB-built red, selects dark blue.
            If colore = Color.Red Then colore = Color.DarkBlue Else colore = Color.Red
            If TipoGrafico = 1 Then
                ' Start marker at the saved initial point, end marker at the last computed point.
                TracciaPunto(CDbl(xr), CDbl(yr), 3, colore, 0)
                TracciaPunto(risX, risY, 3, colore, 0) : Exit Sub
            ElseIf TipoGrafico = 2 Then
                TracciaPunto(0, CDbl(xr), 3, colore, 0)
                ' After a complete loop i is n + 1, so passo·(i − 1) = passo·n is the time of the
                ' last point; the start marker sits at time 0.
                TracciaPunto(CDbl(passo) * (i - 1), risX, 3, colore, 0) : Exit Sub
            Else
                TracciaPunto(0, CDbl(yr), 3, colore, 0)
                TracciaPunto(CDbl(passo) * (i - 1), risY, 3, colore, 0) : Exit Sub
            End If
        End If
    End Sub

End Module
