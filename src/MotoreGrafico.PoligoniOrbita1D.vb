' Draws filled polygons and one-dimensional iteration plots on the module's shared graphics
' object, mapping world coordinates to pixels with the window x1..x2, y1..y2 and the pixel size
' base by altezza, all held at module level. The three polygon routines follow one pattern:
' compute the scale factors, convert each vertex to a Point, then either outline once with the
' shared miaPenna1 and fill, or, when rendering is nonzero, stroke several one-pixel offset copies
' with a faint and an opaque pen before filling. TracciaOrbita1D substitutes parameter values into
' an expression, iterates it with Parser.valuta, and passes each step to the segment, point and
' vector helpers. On normal completion each routine points FrmGrafico's picture box at ImBitMap.
Partial Module MotoreGrafico

    ''' <summary>
    ''' Vertices arrive in world units. The two extra pens and the brush are created per call and
    ''' disposed at the end, while miaPenna1 is module-level and only reconfigured here. spessore
    ''' and tratteggio reach only miaPenna1, so they affect the drawing only when rendering is zero.
    ''' </summary>
    Public Sub TracciaTriangolo(ByVal a As Double, ByVal b As Double, ByVal c As Double, ByVal d As Double, ByVal e As Double, ByVal f As Double, ByVal colore As Color, ByVal spessore As Integer, ByVal tratteggio As Integer, ByVal opacità As Integer, ByVal rendering As Integer)
        'disegna un triangolo di vertici (a,b), (c,d), (e,f)
        Dim Punto1 As Point, Punto2 As Point, Punto3 As Point 'i tre punti
        Dim Triangol(2) As Point 'il triangolo
        Dim miaPenna2 As Pen
        Dim miaPenna3 As Pen
        Dim MioPennello As SolidBrush
        Dim MioColore As Color
        ' Alpha 50 out of 255 makes this pen faint; the high-quality path alternates it with the
        ' opaque miaPenna3 to build a soft edge a few pixels wide.
        miaPenna2 = New Pen(Color.FromArgb(50, colore), 1)
        miaPenna3 = New Pen(colore, 1)
        'imposta le penne
        MioColore = Color.FromArgb(opacità, colore)
        miaPenna1.Color = colore
        miaPenna1.Width = spessore
        ' tratteggio is assigned straight to DashStyle, so it must be one of the DashStyle
        ' enumeration values.
        miaPenna1.DashStyle = tratteggio
        ' opacità becomes the fill's alpha channel; Color.FromArgb throws ArgumentException if it
        ' lies outside 0 to 255.
        MioPennello = New SolidBrush(MioColore)
        Dim XminVal As Double, YminVal As Double, xm As Single, ym As Single, xn As Single, yn As Single, xt As Single, yt As Single

        ' Pixels per world unit horizontally and vertically. Example: base 400 with x1 = -10 and
        ' x2 = 10 gives 20, so a = 0 maps to pixel column 200. If x2 equals x1 the division yields
        ' infinity and the later conversion to Integer throws OverflowException.
        XminVal = base / (x2 - x1)
        YminVal = altezza / (y2 - y1)

        With Graf
            .SmoothingMode = Drawing2D.SmoothingMode.AntiAlias
            ' Assigning a Double to Point.X converts it to Integer with round-half-to-even, so
            ' vertices snap to whole pixels.
            Punto1.X = XminVal * (a - x1)
            ' Rewritten, Y = altezza/2 - YminVal*(b - (y1+y2)/2): the window's vertical midpoint
            ' lands on the middle row, and the sign flip is needed because pixel rows grow
            ' downward. Example: altezza 300, y1 = -5, y2 = 5 gives YminVal 30, and b = 2 gives
            ' row 150 - 60 = 90.
            Punto1.Y = -YminVal * b + (y1 + y2) / 2 * YminVal + altezza / 2
            Punto2.X = XminVal * (c - x1)
            Punto2.Y = -YminVal * d + (y1 + y2) / 2 * YminVal + altezza / 2
            Punto3.X = XminVal * (e - x1)
            Punto3.Y = -YminVal * f + (y1 + y2) / 2 * YminVal + altezza / 2
            Triangol(0) = Punto1 : Triangol(1) = Punto2 : Triangol(2) = Punto3
            ' rendering is an Integer used as a Boolean: any nonzero value selects the multi-pass
            ' path.
            If rendering Then
                'traccia in alta qualità
                xm = Punto1.X : ym = Punto1.Y : xn = Punto2.X : yn = Punto2.Y : xt = Punto3.X : yt = Punto3.Y
                ' The pixel coordinates are saved so each pass can rebuild the vertices at a fixed
                ' offset from them; Triangol must be refilled after every change because it holds
                ' copies of the Point structures.
                Punto1.X = xm - 1 : Punto2.X = xn - 1 : Punto3.X = xt - 1
                Triangol(0) = Punto1 : Triangol(1) = Punto2 : Triangol(2) = Punto3
                .DrawPolygon(miaPenna2, Triangol)
                Punto1.X = xm + 1 : Punto2.X = xn + 1 : Punto3.X = xt + 1
                Triangol(0) = Punto1 : Triangol(1) = Punto2 : Triangol(2) = Punto3
                .DrawPolygon(miaPenna3, Triangol)
                ' Passes so far are x-1 faint and x+1 opaque; next come y+1 opaque, y-1 faint, the
                ' unshifted outline faint, y-2 faint and x-2 faint.
                Punto1.X = xm : Punto2.X = xn : Punto3.X = xt
                Punto1.Y = ym + 1 : Punto2.Y = yn + 1 : Punto3.Y = yt + 1
                Triangol(0) = Punto1 : Triangol(1) = Punto2 : Triangol(2) = Punto3
                .DrawPolygon(miaPenna3, Triangol)
                Punto1.Y = ym - 1 : Punto2.Y = yn - 1 : Punto3.Y = yt - 1
                Triangol(0) = Punto1 : Triangol(1) = Punto2 : Triangol(2) = Punto3
                .DrawPolygon(miaPenna2, Triangol)
                Punto1.X = xm : Punto2.X = xn : Punto3.X = xt
                Punto1.Y = ym : Punto2.Y = yn : Punto3.Y = yt
                Triangol(0) = Punto1 : Triangol(1) = Punto2 : Triangol(2) = Punto3
                .DrawPolygon(miaPenna2, Triangol)
                Punto1.Y = ym - 2 : Punto2.Y = yn - 2 : Punto3.Y = yt - 2
                Triangol(0) = Punto1 : Triangol(1) = Punto2 : Triangol(2) = Punto3
                .DrawPolygon(miaPenna2, Triangol)
                Punto1.X = xm - 2 : Punto2.X = xn - 2 : Punto3.X = xt - 2
                Punto1.Y = ym : Punto2.Y = yn : Punto3.Y = yt
                Triangol(0) = Punto1 : Triangol(1) = Punto2 : Triangol(2) = Punto3
                .DrawPolygon(miaPenna2, Triangol)
                ' The fill reuses the array from the last pass, so it covers the triangle shifted
                ' two pixels left and is painted over the outlines.
                .FillPolygon(MioPennello, Triangol)
            Else
                'traccio in normale qualità
                .DrawPolygon(miaPenna1, Triangol)
                .FillPolygon(MioPennello, Triangol)
            End If
        End With
        ' Only the objects created in this call are disposed; miaPenna1 belongs to the module and
        ' stays alive for later calls.
        miaPenna2.Dispose() : miaPenna3.Dispose() : MioPennello.Dispose()
        ' Points the form's picture box at the module bitmap once drawing is done.
        FrmGrafico.PictureBox1.Image = ImBitMap
    End Sub

    ''' <summary>
    ''' Same mapping and two drawing modes as TracciaTriangolo with a fourth vertex (g,h);
    ''' DrawPolygon joins the vertices in argument order, so passing them out of order around the
    ''' shape makes the outline cross itself.
    ''' </summary>
    Public Sub TracciaQuad(ByVal a As Double, ByVal b As Double, ByVal c As Double, ByVal d As Double, ByVal e As Double, ByVal f As Double, ByVal g As Double, ByVal h As Double, ByVal colore As Color, ByVal spessore As Integer, ByVal tratteggio As Integer, ByVal opacità As Integer, ByVal rendering As Integer)
        'disegna un quadrilatero di vertici (a,b), (c,d), (e,f), (g,h)
        Dim Punto1 As Point, Punto2 As Point, Punto3 As Point, Punto4 As Point 'i quattro punti
        Dim Quadr(3) As Point 'il quadrilatero
        Dim miaPenna2 As Pen
        Dim miaPenna3 As Pen
        Dim MioPennello As SolidBrush
        Dim MioColore As Color
        miaPenna2 = New Pen(Color.FromArgb(50, colore), 1)
        miaPenna3 = New Pen(colore, 1)
        'imposta le penne
        MioColore = Color.FromArgb(opacità, colore)
        miaPenna1.Color = colore
        miaPenna1.Width = spessore
        miaPenna1.DashStyle = tratteggio
        MioPennello = New SolidBrush(MioColore)
        Dim XminVal As Double, YminVal As Double
        ' Same pixels-per-unit factors as in TracciaTriangolo; here every pass recomputes the full
        ' mapping from the world coordinates instead of reusing saved pixels.
        XminVal = base / (x2 - x1)
        YminVal = altezza / (y2 - y1)
        With Graf
            .SmoothingMode = Drawing2D.SmoothingMode.AntiAlias
            ' Nonzero rendering selects seven outline passes in the order x-1 faint, x+1 opaque,
            ' y+1 opaque, y-1 faint, unshifted faint, y-2 faint, x-2 faint; each pass applies
            ' Math.Round before adding its shift, so the offset lands on a whole pixel.
            If rendering Then
                'traccia in alta qualità
                Punto1.X = Math.Round(XminVal * (a - x1)) - 1 : Punto1.Y = -YminVal * b + (y1 + y2) / 2 * YminVal + altezza / 2
                Punto2.X = Math.Round(XminVal * (c - x1)) - 1 : Punto2.Y = -YminVal * d + (y1 + y2) / 2 * YminVal + altezza / 2
                Punto3.X = Math.Round(XminVal * (e - x1)) - 1 : Punto3.Y = -YminVal * f + (y1 + y2) / 2 * YminVal + altezza / 2
                Punto4.X = Math.Round(XminVal * (g - x1)) - 1 : Punto4.Y = -YminVal * h + (y1 + y2) / 2 * YminVal + altezza / 2
                Quadr(0) = Punto1 : Quadr(1) = Punto2 : Quadr(2) = Punto3 : Quadr(3) = Punto4
                ' The faint pen has alpha 50 and miaPenna3 full alpha, so the opaque passes
                ' dominate toward the right and bottom edges.
                .DrawPolygon(miaPenna2, Quadr)
                '-----------------------------------------------'
                Punto1.X = Math.Round(XminVal * (a - x1)) + 1 : Punto1.Y = -YminVal * b + (y1 + y2) / 2 * YminVal + altezza / 2
                Punto2.X = Math.Round(XminVal * (c - x1)) + 1 : Punto2.Y = -YminVal * d + (y1 + y2) / 2 * YminVal + altezza / 2
                Punto3.X = Math.Round(XminVal * (e - x1)) + 1 : Punto3.Y = -YminVal * f + (y1 + y2) / 2 * YminVal + altezza / 2
                Punto4.X = Math.Round(XminVal * (g - x1)) + 1 : Punto4.Y = -YminVal * h + (y1 + y2) / 2 * YminVal + altezza / 2
                Quadr(0) = Punto1 : Quadr(1) = Punto2 : Quadr(2) = Punto3 : Quadr(3) = Punto4
                .DrawPolygon(miaPenna3, Quadr)
                '-----------------------------------------------'
                Punto1.X = XminVal * (a - x1) : Punto1.Y = Math.Round(-YminVal * b + (y1 + y2) / 2 * YminVal + altezza / 2) + 1
                Punto2.X = XminVal * (c - x1) : Punto2.Y = Math.Round(-YminVal * d + (y1 + y2) / 2 * YminVal + altezza / 2) + 1
                Punto3.X = XminVal * (e - x1) : Punto3.Y = Math.Round(-YminVal * f + (y1 + y2) / 2 * YminVal + altezza / 2) + 1
                Punto4.X = XminVal * (g - x1) : Punto4.Y = Math.Round(-YminVal * h + (y1 + y2) / 2 * YminVal + altezza / 2) + 1
                Quadr(0) = Punto1 : Quadr(1) = Punto2 : Quadr(2) = Punto3 : Quadr(3) = Punto4
                .DrawPolygon(miaPenna3, Quadr)
                '-----------------------------------------------'
                Punto1.X = XminVal * (a - x1) : Punto1.Y = Math.Round(-YminVal * b + (y1 + y2) / 2 * YminVal + altezza / 2) - 1
                Punto2.X = XminVal * (c - x1) : Punto2.Y = Math.Round(-YminVal * d + (y1 + y2) / 2 * YminVal + altezza / 2) - 1
                Punto3.X = XminVal * (e - x1) : Punto3.Y = Math.Round(-YminVal * f + (y1 + y2) / 2 * YminVal + altezza / 2) - 1
                Punto4.X = XminVal * (g - x1) : Punto4.Y = Math.Round(-YminVal * h + (y1 + y2) / 2 * YminVal + altezza / 2) - 1
                Quadr(0) = Punto1 : Quadr(1) = Punto2 : Quadr(2) = Punto3 : Quadr(3) = Punto4
                .DrawPolygon(miaPenna2, Quadr)
                '-----------------------------------------------'
                Punto1.X = XminVal * (a - x1) : Punto1.Y = -YminVal * b + (y1 + y2) / 2 * YminVal + altezza / 2
                Punto2.X = XminVal * (c - x1) : Punto2.Y = -YminVal * d + (y1 + y2) / 2 * YminVal + altezza / 2
                Punto3.X = XminVal * (e - x1) : Punto3.Y = -YminVal * f + (y1 + y2) / 2 * YminVal + altezza / 2
                Punto4.X = XminVal * (g - x1) : Punto4.Y = -YminVal * h + (y1 + y2) / 2 * YminVal + altezza / 2
                Quadr(0) = Punto1 : Quadr(1) = Punto2 : Quadr(2) = Punto3 : Quadr(3) = Punto4
                .DrawPolygon(miaPenna2, Quadr)
                '-----------------------------------------------'
                Punto1.X = XminVal * (a - x1) : Punto1.Y = Math.Round(-YminVal * b + (y1 + y2) / 2 * YminVal + altezza / 2) - 2
                Punto2.X = XminVal * (c - x1) : Punto2.Y = Math.Round(-YminVal * d + (y1 + y2) / 2 * YminVal + altezza / 2) - 2
                Punto3.X = XminVal * (e - x1) : Punto3.Y = Math.Round(-YminVal * f + (y1 + y2) / 2 * YminVal + altezza / 2) - 2
                Punto4.X = XminVal * (g - x1) : Punto4.Y = Math.Round(-YminVal * h + (y1 + y2) / 2 * YminVal + altezza / 2) - 2
                Quadr(0) = Punto1 : Quadr(1) = Punto2 : Quadr(2) = Punto3 : Quadr(3) = Punto4
                .DrawPolygon(miaPenna2, Quadr)
                '-----------------------------------------------'
                Punto1.X = Math.Round(XminVal * (a - x1)) - 2 : Punto1.Y = -YminVal * b + (y1 + y2) / 2 * YminVal + altezza / 2
                Punto2.X = Math.Round(XminVal * (c - x1)) - 2 : Punto2.Y = -YminVal * d + (y1 + y2) / 2 * YminVal + altezza / 2
                Punto3.X = Math.Round(XminVal * (e - x1)) - 2 : Punto3.Y = -YminVal * f + (y1 + y2) / 2 * YminVal + altezza / 2
                Punto4.X = Math.Round(XminVal * (g - x1)) - 2 : Punto4.Y = -YminVal * h + (y1 + y2) / 2 * YminVal + altezza / 2
                Quadr(0) = Punto1 : Quadr(1) = Punto2 : Quadr(2) = Punto3 : Quadr(3) = Punto4
                ' After this pass Quadr holds the shape shifted two pixels left, and the fill that
                ' follows uses that same array.
                .DrawPolygon(miaPenna2, Quadr)
                '-----------------------------------------------'
                .FillPolygon(MioPennello, Quadr)
            Else
                'traccia in normale qualità
                Punto1.X = XminVal * (a - x1)
                Punto2.X = XminVal * (c - x1)
                Punto3.X = XminVal * (e - x1)
                Punto4.X = XminVal * (g - x1)
                Punto1.Y = -YminVal * b + (y1 + y2) / 2 * YminVal + altezza / 2
                Punto2.Y = -YminVal * d + (y1 + y2) / 2 * YminVal + altezza / 2
                Punto3.Y = -YminVal * f + (y1 + y2) / 2 * YminVal + altezza / 2
                Punto4.Y = -YminVal * h + (y1 + y2) / 2 * YminVal + altezza / 2
                Quadr(0) = Punto1 : Quadr(1) = Punto2 : Quadr(2) = Punto3 : Quadr(3) = Punto4
                ' Normal quality: a single outline with the shared miaPenna1, so spessore and
                ' tratteggio apply, followed by the translucent fill.
                .DrawPolygon(miaPenna1, Quadr)
                '-----------------------------------------------'
                .FillPolygon(MioPennello, Quadr)
            End If
        End With
        miaPenna2.Dispose() : miaPenna3.Dispose() : MioPennello.Dispose()
        FrmGrafico.PictureBox1.Image = ImBitMap
    End Sub

    ''' <summary>
    ''' Builds a regular polygon by rotating the radius vector from centre (a,b) to vertex (c,d)
    ''' about the centre in equal steps of 2π/n. n is a Double; the Dim statements convert n - 1 to
    ''' Integer for the array upper bound.
    ''' </summary>
    Public Sub TracciaPoliReg(ByVal a As Double, ByVal b As Double, ByVal c As Double, ByVal d As Double, ByVal n As Double, ByVal colore As Color, ByVal spessore As Integer, ByVal tratteggio As Integer, ByVal opacità As Integer, ByVal rendering As Integer)
        'disegna un pol. reg di n lati di centro (a,b) e vertice (c,d)
        Dim Punti(n - 1) As Point 'i punti esterni del poligono
        Dim Poli(n - 1) As Point 'il poligono
        Dim miaPenna2 As Pen
        Dim miaPenna3 As Pen
        Dim MioPennello As SolidBrush
        Dim MioColore As Color
        ' Angle between consecutive vertices in radians; for n = 6 it is π/3, that is 60 degrees.
        Dim perom As Double = 2 * Math.PI / (n)
        miaPenna2 = New Pen(Color.FromArgb(50, colore), 1)
        miaPenna3 = New Pen(colore, 1)
        'imposta le penne
        MioColore = Color.FromArgb(opacità, colore)
        miaPenna1.Color = colore
        miaPenna1.Width = spessore
        miaPenna1.DashStyle = tratteggio
        MioPennello = New SolidBrush(MioColore)
        Dim XminVal As Double, YminVal As Double, i As Integer
        Dim xq As Double, yq As Double

        XminVal = base / (x2 - x1)
        YminVal = altezza / (y2 - y1)

        With Graf
            .SmoothingMode = Drawing2D.SmoothingMode.AntiAlias
            If rendering Then
                'traccia in alta qualità
                For i = 0 To n - 1
                    ' Rotates (c-a, d-b) by i*perom and translates back by (a,b). Example: centre
                    ' (0,0), vertex (1,0), n = 4: i = 1 gives (cos 90°, sin 90°) = (0,1), and the
                    ' four vertices are (1,0), (0,1), (-1,0), (0,-1) up to floating-point error.
                    ' Vertex 0 is always (c,d) itself.
                    xq = (c - a) * Math.Cos(i * perom) - (d - b) * Math.Sin(i * perom) + a
                    yq = (c - a) * Math.Sin(i * perom) + (d - b) * Math.Cos(i * perom) + b
                    ' As in TracciaQuad, rounding happens before the one-pixel shift; each of the
                    ' seven passes recomputes every vertex from scratch with its own offset.
                    Punti(i).X = Math.Round(XminVal * (xq - x1)) - 1
                    Punti(i).Y = -YminVal * yq + (y1 + y2) / 2 * YminVal + altezza / 2
                    Poli(i) = Punti(i) 'cosi non sono collegati (cioè il cabiamento in punti(i) non varia Poli(i))
                Next
                .DrawPolygon(miaPenna2, Poli)
                '--------------------------------------------------------'
                For i = 0 To n - 1
                    xq = (c - a) * Math.Cos(i * perom) - (d - b) * Math.Sin(i * perom) + a
                    yq = (c - a) * Math.Sin(i * perom) + (d - b) * Math.Cos(i * perom) + b
                    Punti(i).X = Math.Round(XminVal * (xq - x1)) + 1
                    Punti(i).Y = -YminVal * yq + (y1 + y2) / 2 * YminVal + altezza / 2
                    Poli(i) = Punti(i)
                Next
                .DrawPolygon(miaPenna3, Poli)
                '--------------------------------------------------------'
                For i = 0 To n - 1
                    xq = (c - a) * Math.Cos(i * perom) - (d - b) * Math.Sin(i * perom) + a
                    yq = (c - a) * Math.Sin(i * perom) + (d - b) * Math.Cos(i * perom) + b
                    Punti(i).X = XminVal * (xq - x1)
                    Punti(i).Y = Math.Round(-YminVal * yq + (y1 + y2) / 2 * YminVal + altezza / 2) + 1
                    Poli(i) = Punti(i)
                Next
                .DrawPolygon(miaPenna3, Poli)
                '--------------------------------------------------------'
                For i = 0 To n - 1
                    xq = (c - a) * Math.Cos(i * perom) - (d - b) * Math.Sin(i * perom) + a
                    yq = (c - a) * Math.Sin(i * perom) + (d - b) * Math.Cos(i * perom) + b
                    Punti(i).X = XminVal * (xq - x1)
                    Punti(i).Y = Math.Round(-YminVal * yq + (y1 + y2) / 2 * YminVal + altezza / 2) - 1
                    Poli(i) = Punti(i)
                Next
                .DrawPolygon(miaPenna2, Poli)
                '--------------------------------------------------------'
                For i = 0 To n - 1
                    xq = (c - a) * Math.Cos(i * perom) - (d - b) * Math.Sin(i * perom) + a
                    yq = (c - a) * Math.Sin(i * perom) + (d - b) * Math.Cos(i * perom) + b
                    Punti(i).X = XminVal * (xq - x1)
                    Punti(i).Y = -YminVal * yq + (y1 + y2) / 2 * YminVal + altezza / 2
                    Poli(i) = Punti(i)
                Next
                .DrawPolygon(miaPenna2, Poli)
                '--------------------------------------------------------'
                For i = 0 To n - 1
                    xq = (c - a) * Math.Cos(i * perom) - (d - b) * Math.Sin(i * perom) + a
                    yq = (c - a) * Math.Sin(i * perom) + (d - b) * Math.Cos(i * perom) + b
                    Punti(i).X = XminVal * (xq - x1)
                    Punti(i).Y = Math.Round(-YminVal * yq + (y1 + y2) / 2 * YminVal + altezza / 2) - 2
                    Poli(i) = Punti(i)
                Next
                .DrawPolygon(miaPenna2, Poli)
                '--------------------------------------------------------'
                For i = 0 To n - 1
                    xq = (c - a) * Math.Cos(i * perom) - (d - b) * Math.Sin(i * perom) + a
                    yq = (c - a) * Math.Sin(i * perom) + (d - b) * Math.Cos(i * perom) + b
                    Punti(i).X = Math.Round(XminVal * (xq - x1)) - 2
                    Punti(i).Y = -YminVal * yq + (y1 + y2) / 2 * YminVal + altezza / 2
                    Poli(i) = Punti(i)
                Next
                .DrawPolygon(miaPenna2, Poli)
                ' The fill reuses Poli from the x-2 pass and is painted last, over the outlines.
                .FillPolygon(MioPennello, Poli)
            Else
                'traccia in normale qualità
                For i = 0 To n - 1
                    ' The plain path computes each vertex once, with no offset.
                    xq = (c - a) * Math.Cos(i * perom) - (d - b) * Math.Sin(i * perom) + a
                    yq = (c - a) * Math.Sin(i * perom) + (d - b) * Math.Cos(i * perom) + b
                    Punti(i).X = XminVal * (xq - x1)
                    Punti(i).Y = -YminVal * yq + (y1 + y2) / 2 * YminVal + altezza / 2
                    Poli(i) = Punti(i)
                Next
                .DrawPolygon(miaPenna1, Poli)
                .FillPolygon(MioPennello, Poli)
            End If
        End With
        miaPenna2.Dispose() : miaPenna3.Dispose() : MioPennello.Dispose()
        FrmGrafico.PictureBox1.Image = ImBitMap
    End Sub

    ''' <summary>
    ''' Plots the orbit of the map defined by s, starting from x0, for n steps. s, x0, n and scala
    ''' arrive as text; parameter names are substituted first, then x0 and n are evaluated once and
    ''' the map is applied repeatedly, carrying the current value in x0. TipoGrafico 2 draws value
    ''' against step; any other value draws alternating vertical and horizontal moves plus the gray
    ''' graph of x.
    ''' </summary>
    Public Sub TracciaOrbita1D(ByVal s As String, ByVal colore As Color, ByVal spessore As Integer, ByVal tratteggio As Integer, ByVal x0 As String, ByVal n As String, ByVal TipoGrafico As Integer, ByVal attributi As String, ByVal rendering As Integer, ByVal scala As String)
        Dim x As String, i As Integer
        Dim TracciarePunti As Boolean = True, yy0 As Double, SpaziaturaX As Double

        ' Only the text SOLO PUNTI switches off the connecting segments; the points are drawn
        ' either way.
        If attributi = "SOLO PUNTI" Then TracciarePunti = False

        miaPenna1.Color = colore
        miaPenna1.Width = spessore
        miaPenna1.DashStyle = tratteggio

        'sostituisco nella funzione da valutare al posto del nome della variabile il suo valore
        With FrmDefFunz.DataGridParametri
            ' Each grid row pairs a parameter name in column 0 with its value in column 4; every
            ' occurrence of the name in s and x0 is replaced by the value in parentheses, so 2*k
            ' with k = -3 becomes 2*(-3) and keeps its precedence. Rows are applied in grid order.
            For i = 0 To NumeroParametri - 1
                s = Replace(s, .Item(0, i).Value, "(" & .Item(4, i).Value.ToString & ")", 1)
                x0 = Replace(x0, .Item(0, i).Value, "(" & .Item(4, i).Value.ToString & ")", 1)
            Next i
        End With
        'calcola il valore delle incognite
        x0 = Parser.valuta(x0, 1)
        ' x0 and n hold the evaluated results as text; the For loops below convert n to a number
        ' implicitly.
        n = Parser.valuta(n, 1)

        With Graf
            .SmoothingMode = Drawing2D.SmoothingMode.AntiAlias

            ' Time-series mode: step i sits at horizontal position i*SpaziaturaX and its value is
            ' plotted vertically.
            If TipoGrafico = 2 Then
                ' scala is evaluated to the horizontal distance between successive steps; with
                ' 0.5, step 4 is drawn at horizontal position 2.
                SpaziaturaX = Parser.valuta(scala, 1)
                yy0 = 0
                For i = 0 To n - 1
                    ' Applies the map to the current value; Errore_Parser is checked after every
                    ' call, and a failure leaves at once, skipping the final point and the
                    ' picture-box update.
                    x = Parser.valuta(s, x0)
                    If Parser.Errore_Parser = 0 Then
                        If TracciarePunti Then
                            ' Gray segment from (i*SpaziaturaX, current value) to
                            ' ((i+1)*SpaziaturaX, next value), joining consecutive points.
                            TracciaSegmento(i * SpaziaturaX, x0, (i + 1) * SpaziaturaX, x, Color.Gray, spessore, tratteggio, rendering)
                        End If
                        TracciaPunto(i * SpaziaturaX, x0, 3, colore, rendering) 'Uso come numero codice 3 per evitare di disegnare due punti uguali compreso tra il punto (x0,y0) e quello (x0,x)
                        ' The new value becomes the input of the next step.
                        x0 = x
                        yy0 = x
                    Else
                        Exit Sub
                    End If
                Next i
                ' The loop plots steps 0 to n-1, so the value reached after n applications is
                ' plotted here at position n*SpaziaturaX. Example: n = 3 plots four points.
                TracciaPunto(n * SpaziaturaX, x0, 3, colore, rendering)
            Else
                ' Staircase mode starts from height 0, so the first vertical move rises from the
                ' horizontal axis at x0.
                yy0 = 0
                ' The loop performs n-1 steps and the block after it one more, n evaluations in
                ' total. Example with s = x/2, x0 = 4, n = 2: the loop evaluates 2 and draws from
                ' (4,0) by (0,2) and from (4,2) by (-2,0); the final block evaluates 1 and draws
                ' from (2,2) by (0,-1) and from (2,1) by (-1,0).
                For i = 1 To n - 1
                    x = Parser.valuta(s, x0)
                    If Parser.Errore_Parser = 0 Then
                        ' The arguments give the start (x0, yy0) and the displacement (0, x -
                        ' yy0), a vertical move to height x; the next call moves horizontally from
                        ' (x0, x) by x - x0, ending where the horizontal coordinate equals the
                        ' height.
                        TracciaVettore(x0, yy0, 0, x - yy0, colore, spessore, tratteggio, rendering)
                        TracciaVettore(x0, x, x - x0, 0, colore, spessore, tratteggio, rendering)
                    Else
                        ' On a parser error the gray graph of the expression x is still drawn
                        ' before leaving, but the picture-box update below is skipped.
                        traccia("x", Color.Gray, spessore, 1, 1, 0, 0, "-INF", "+INF", 0, rendering)
                        Exit Sub
                    End If
                    ' x and x0 are Strings, so each new value is carried as text, converted back
                    ' to a number by the arithmetic above and handed to the parser on the next
                    ' step.
                    x0 = x
                    yy0 = x
                Next i
                'Completo l'ultimo tratto
                x = Parser.valuta(s, x0)
                ' An error on this last evaluation skips only its two moves; the gray graph and
                ' the picture-box update still follow.
                If Parser.Errore_Parser = 0 Then
                    TracciaVettore(x0, yy0, 0, x - yy0, colore, spessore, tratteggio, rendering)
                    TracciaVettore(x0, x, x - x0, 0, colore, spessore, tratteggio, rendering)
                End If
                'Completo il grafico col tracciare la bisettrice
                traccia("x", Color.Gray, spessore, 1, 1, 0, 0, "-INF", "+INF", 0, rendering)
            End If
        End With
        ' Reached only when no parser error ended the time-series loop or the staircase loop
        ' early.
        FrmGrafico.PictureBox1.Image = ImBitMap
        Exit Sub
        Resume Next
    End Sub

End Module
