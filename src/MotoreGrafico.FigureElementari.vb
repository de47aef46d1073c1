' Draws the plotter's elementary figures into the shared bitmap ImBitMap through its Graphics
' Graf, and shows them in FrmGrafico.PictureBox1. Every drawing routine maps a world point to
' pixel x = Scaleg*(X - x1) and pixel y = Scalec*(y2 - Y), with Scaleg = base/(x2 - x1) and Scalec
' = altezza/(y2 - y1). Ridimensiona builds Graf, ImBitMap, base and altezza, which the drawing
' routines need, then clears and redraws everything. Several routines leave colour, width and dash
' on the shared pen miaPenna1. TracciaSemipiano and TracciaIntorno are built from the simpler
' routines, while f and TracciaCurva evaluate expression strings with valuta.
Partial Module MotoreGrafico

    '--------------------------------------------------------------------------------------------
    'CANCELLAZIONE DELL'AREA DI DISEGNO
    '--------------------------------------------------------------------------------------------
    Public Sub cancella()
        ' Clearing also wipes the axes, so assi must run after Clear. Figures already drawn are
        ' lost, and the caller must redraw them, as Ridimensiona does through TracciaTutto.
        Graf.Clear(Color.White)
        assi()
    End Sub

    '--------------------------------------------------------------------------------------------
    'CALCOLO DELLE FUNZIONI
    '--------------------------------------------------------------------------------------------
    Public Function f(ByVal s As String, ByVal x As Double) As Double
        Dim yStr As String, s_val As String

        ' The custom format writes up to 14 decimals and no exponent, so valuta receives a plain
        ' decimal string; x = 2.5 becomes "2.5", and very tiny magnitudes round to "0".
        yStr = CStr(x.ToString("0.##############"))
        s_val = valuta(s, yStr)
        ' Errore_Parser is shared state set by valuta, so the returned string is converted with
        ' CDbl only when the parser reported no error; otherwise the point is undefined and the
        ' result is NaN.
        If Errore_Parser > 0 Then
            f = Double.NaN
        Else
            f = CDbl(s_val)
        End If
    End Function

    '--------------------------------------------------------------------------------------------
    'RIDIMENSIONAMENTO GRAFICO
    '--------------------------------------------------------------------------------------------
    Public Sub Ridimensiona()
        Dim NuovaBitMap As Drawing.Bitmap, NuovaGraf As Drawing.Graphics

        ' A failure, such as Bitmap throwing for a zero-sized PictureBox, jumps to loc_exit and
        ' skips the redraw. The new bitmap and Graphics are created before the old ones are
        ' disposed, so a failure while creating them leaves the previous Graf and ImBitMap in
        ' place.
        On Error GoTo loc_exit

        With FrmGrafico

            ' When rapporto_aspetto is 0 the bitmap takes the full PictureBox size. Otherwise it
            ' is a square whose side is the PictureBox height, which gives Scaleg equal to Scalec
            ' whenever the window spans the same range on x and y.
            If rapporto_aspetto = 0 Then
                NuovaBitMap = New Drawing.Bitmap(.PictureBox1.Width, .PictureBox1.Height)
                NuovaGraf = Drawing.Graphics.FromImage(NuovaBitMap)
                ' Graf draws into ImBitMap, so the Graphics is disposed before its bitmap. The new
                ' pair then replaces them, and the image is reassigned so the PictureBox shows the
                ' new bitmap.
                If Graf IsNot Nothing Then Graf.Dispose()
                If ImBitMap IsNot Nothing Then ImBitMap.Dispose()
                ImBitMap = NuovaBitMap
                Graf = NuovaGraf
                .PictureBox1.Image = ImBitMap
                ' base and altezza are the drawable area, 20 pixels smaller than the bitmap each
                ' way, and every scale in this module divides them by the window span; a 620×420
                ' PictureBox gives base 600 and altezza 400.
                base = .PictureBox1.Width - 20
                altezza = .PictureBox1.Height - 20
                .ListBoxOggetti.Width = .PictureBox1.Width - 200

            Else
                ' In the square case both sizes come from the height: a 620×420 PictureBox gives a
                ' 420×420 bitmap with base = altezza = 400. The list box width still follows the
                ' full PictureBox width.
                NuovaBitMap = New Drawing.Bitmap(.PictureBox1.Height, .PictureBox1.Height)
                NuovaGraf = Drawing.Graphics.FromImage(NuovaBitMap)
                If Graf IsNot Nothing Then Graf.Dispose()
                If ImBitMap IsNot Nothing Then ImBitMap.Dispose()
                ImBitMap = NuovaBitMap
                Graf = NuovaGraf
                .PictureBox1.Image = ImBitMap
                base = .PictureBox1.Height - 20
                altezza = .PictureBox1.Height - 20
                .ListBoxOggetti.Width = .PictureBox1.Width - 200
            End If
        End With
        ' The new bitmap starts blank, so it is cleared to white with axes and then every object
        ' is redrawn at the new scale.
        cancella()
        TracciaTutto()
loc_exit:
    End Sub

    '--------------------------------------------------------------------------------------------
    'TRACCIAMENTO DELLE ELLISSI
    '--------------------------------------------------------------------------------------------
    Public Sub TracciaEllisse(ByVal ascissa As Double, ByVal ordinata As Double, ByVal raggio1 As Double, ByVal raggio2 As Double, ByVal colore As Drawing.Color, ByVal spessore As Integer, ByVal tratteggio As Integer, ByVal opacità As Integer, ByVal rendering As Integer)
        ' Draws an axis-aligned ellipse centred at (ascissa, ordinata) with world semi-axes
        ' raggio1 and raggio2, outlined and then filled with colore at alpha opacità. Each
        ' semi-axis uses its own axis scale, so equal radii look circular only when Scaleg equals
        ' Scalec.
        Dim ColoreNotte As Drawing.Color
        Dim Scaleg, Scalec As Double
        Dim Spx, Spy, raggio01, raggio02 As Single
        Dim SolidBrush1 As Drawing.SolidBrush
        ' These local pens, at alpha 80, 40 and full, serve only the layered outline. They are
        ' created before the handler is set and disposed at loc_exit on both the normal and the
        ' error path.
        Dim miaPennaGrigia As Drawing.Pen = New Drawing.Pen(Drawing.Color.FromArgb(80, colore), 1)
        Dim miaPennaGrigiaChiara As Drawing.Pen = New Drawing.Pen(Drawing.Color.FromArgb(40, colore), 1)
        Dim miaPennaOpaca As Drawing.Pen = New Drawing.Pen(colore, 1)

        On Error GoTo loc_exit
        ' miaPenna1 is module-wide, so the alpha-200 colour, width and dash set here stay on it
        ' for the next routine that uses it. tratteggio is stored as a DashStyle value, where 0 is
        ' Solid.
        miaPenna1.Color = Drawing.Color.FromArgb(200, colore)
        miaPenna1.Width = spessore
        miaPenna1.DashStyle = tratteggio
        ' opacità is the fill's alpha and must lie in 0..255; otherwise FromArgb throws and the
        ' handler skips all drawing.
        ColoreNotte = Drawing.Color.FromArgb(opacità, colore)
        SolidBrush1 = New Drawing.SolidBrush(ColoreNotte)
        Scaleg = base / (x2 - x1)
        Scalec = altezza / (y2 - y1)
        With Graf
            .SmoothingMode = Drawing2D.SmoothingMode.AntiAlias
            ' Spx and Spy are the top-left corner of the bounding box: the mapped centre minus one
            ' radius in pixels. With base 400, x1 = -10, x2 = 10 (Scaleg 20), centre x 0 and
            ' raggio1 1, Spx = 200 - 20 = 180, and raggio01 gives a width of 40.
            Spx = CSng(Scaleg * (ascissa - x1) - raggio1 * Scaleg)
            ' With altezza 300, y1 = -5, y2 = 5 (Scalec 30), centre y 2 and raggio2 1, the centre
            ' maps to 30*(5 - 2) = 90, so Spy = 90 - 30 = 60.
            Spy = CSng(-Scalec * ordinata + (y1 + y2) / 2 * Scalec + altezza / 2 - raggio2 * Scalec)
            raggio01 = CSng(2 * raggio1 * Scaleg)
            raggio02 = CSng(2 * raggio2 * Scalec)
            ' A nonzero rendering draws nine 1-pixel outlines, shifted by up to 2 pixels and with
            ' graded alpha, and ignores spessore and tratteggio. A rendering of 0 draws one
            ' outline with miaPenna1.
            If rendering <> 0 Then
                'Rendering 3
                .DrawEllipse(miaPennaGrigiaChiara, Spx, Spy + 2, raggio01, raggio02)
                .DrawEllipse(miaPennaGrigiaChiara, Spx - 2, Spy, raggio01, raggio02)
                .DrawEllipse(miaPennaGrigia, Spx - 1, Spy, raggio01, raggio02)
                .DrawEllipse(miaPennaOpaca, Spx + 1, Spy, raggio01, raggio02)
                .DrawEllipse(miaPennaGrigia, Spx, Spy, raggio01, raggio02)
                .DrawEllipse(miaPennaGrigia, Spx, Spy + 1, raggio01, raggio02)
                .DrawEllipse(miaPennaGrigia, Spx, Spy - 1, raggio01, raggio02)
                .DrawEllipse(miaPennaGrigiaChiara, Spx + 2, Spy, raggio01, raggio02)
                .DrawEllipse(miaPennaGrigiaChiara, Spx, Spy - 2, raggio01, raggio02)
                ' The fill is painted last, over the inner side of the outlines.
                .FillEllipse(SolidBrush1, Spx, Spy, raggio01, raggio02)
            Else
                'Rendering 1
                .DrawEllipse(miaPenna1, Spx, Spy, raggio01, raggio02)
                .FillEllipse(SolidBrush1, Spx, Spy, raggio01, raggio02)
            End If
        End With
        FrmGrafico.PictureBox1.Image = ImBitMap
' Both the normal path and the error path reach this point. SolidBrush1 is still Nothing if the
' error came before it was created, hence the check.
loc_exit:
        miaPennaGrigia.Dispose()
        miaPennaGrigiaChiara.Dispose()
        miaPennaOpaca.Dispose()
        If SolidBrush1 IsNot Nothing Then SolidBrush1.Dispose()
    End Sub

    '--------------------------------------------------------------------------------------------
    'TRACCIAMENTO DEI SEGMENTI CON ESTREMI
    '--------------------------------------------------------------------------------------------
    Public Sub TracciaSegmentoEstremi(ByVal a As Double, ByVal b As Double, ByVal c As Double, ByVal d As Double, ByVal colore As Drawing.Color, ByVal spessore As Integer, ByVal tratteggio As Integer)
        ' Draws the segment from (a, b) to (c, d) with round anchors on both ends, using miaPenna1
        ' with the given colour, width and dash.
        Dim Scaleg, Scalec As Double
        Dim n1, n2, m1, m2 As Single

        On Error GoTo loc_exit
        miaPenna1.Color() = colore
        miaPenna1.Width = spessore
        miaPenna1.DashStyle = tratteggio
        ' The anchors are put on the shared pen only for this one line. They are reset to NoAnchor
        ' on both the normal and the error path, so later users of miaPenna1 draw plain ends.
        miaPenna1.EndCap = Drawing2D.LineCap.RoundAnchor
        miaPenna1.StartCap = Drawing2D.LineCap.RoundAnchor
        Scaleg = base / (x2 - x1)
        Scalec = altezza / (y2 - y1)
        With Graf
            .SmoothingMode = Drawing2D.SmoothingMode.AntiAlias
            ' With Scaleg 20 and x1 = -10, and with Scalec 30 and y2 = 5, the point (1, 2) lands
            ' at pixel (220, 90).
            n1 = CSng(Scaleg * (a - x1))
            m1 = CSng(-Scalec * b + (y1 + y2) / 2 * Scalec + altezza / 2)
            n2 = CSng(Scaleg * (c - x1))
            m2 = CSng(-Scalec * d + (y1 + y2) / 2 * Scalec + altezza / 2)
            .DrawLine(miaPenna1, n1, m1, n2, m2)
        End With
        FrmGrafico.PictureBox1.Image = ImBitMap
        miaPenna1.EndCap = Drawing2D.LineCap.NoAnchor
        miaPenna1.StartCap = Drawing2D.LineCap.NoAnchor
        ' Exit Sub keeps the normal path out of the handler, which only repeats the cap reset.
        Exit Sub
loc_exit:
        miaPenna1.EndCap = Drawing2D.LineCap.NoAnchor
        miaPenna1.StartCap = Drawing2D.LineCap.NoAnchor
    End Sub

    '--------------------------------------------------------------------------------------------
    'TRACCIAMENTO DEI SEGMENTI DI RETTA
    '--------------------------------------------------------------------------------------------
    Public Sub TracciaSegmento(ByVal a As Double, ByVal b As Double, ByVal c As Double, ByVal d As Double, ByVal colore As Drawing.Color, ByVal spessore As Integer, ByVal tratteggio As Integer, ByVal rendering As Integer)
        ' Draws the segment from (a, b) to (c, d). The two 1-pixel local pens, at alpha 50 and
        ' full, serve only the nonzero rendering branch and are disposed at loc_exit on both
        ' paths.
        Dim miaPennaVerde1 As Drawing.Pen = New Drawing.Pen(Drawing.Color.FromArgb(50, colore), 1)
        Dim miaPennaVerde2 As Drawing.Pen = New Drawing.Pen(colore, 1)
        Dim Scaleg, Scalec As Double
        Dim n1, n2, m1, m2 As Single

        On Error GoTo loc_exit
        miaPenna1.Color() = colore
        miaPenna1.Width = spessore
        miaPenna1.DashStyle = tratteggio
        Scaleg = base / (x2 - x1)
        Scalec = altezza / (y2 - y1)
        With Graf
            .SmoothingMode = Drawing2D.SmoothingMode.AntiAlias
            n1 = CSng(Scaleg * (a - x1))
            m1 = CSng(-Scalec * b + (y1 + y2) / 2 * Scalec + altezza / 2)
            n2 = CSng(Scaleg * (c - x1))
            m2 = CSng(-Scalec * d + (y1 + y2) / 2 * Scalec + altezza / 2)
            ' A nonzero rendering draws seven 1-pixel copies shifted up to 2 pixels left or up and
            ' 1 pixel right or down, two of them in full colour, and ignores spessore and
            ' tratteggio. A rendering of 0 draws one line with miaPenna1.
            If rendering <> 0 Then
                'triplo anti-aliasing
                .DrawLine(miaPennaVerde1, n1 - 1, m1, n2 - 1, m2)
                .DrawLine(miaPennaVerde2, n1 + 1, m1, n2 + 1, m2)
                .DrawLine(miaPennaVerde2, n1, m1 + 1, n2, m2 + 1)
                .DrawLine(miaPennaVerde1, n1, m1 - 1, n2, m2 - 1)
                .DrawLine(miaPennaVerde1, n1, m1, n2, m2)
                .DrawLine(miaPennaVerde1, n1, m1 - 2, n2, m2 - 2)
                .DrawLine(miaPennaVerde1, n1 - 2, m1, n2 - 2, m2)
            Else
                .DrawLine(miaPenna1, n1, m1, n2, m2)
            End If
        End With
        FrmGrafico.PictureBox1.Image = ImBitMap
loc_exit:
        miaPennaVerde1.Dispose()
        miaPennaVerde2.Dispose()
    End Sub

    '--------------------------------------------------------------------------------------------
    'CALCOLO DEL SEMIPIANO RELATIVO AD UNA IMMAGINAZIONE LINEARE
    '--------------------------------------------------------------------------------------------
    Public Sub TracciaSemipiano(ByVal a As Double, ByVal b As Double, ByVal tipo As String, ByVal colore As Drawing.Color)
        ' For tipo "1" to "4", shades one side of the line y = a*x + b with short hatch ticks in
        ' colore at alpha 60, then draws the line itself. For tipo 5 to 8 it does the same for the
        ' vertical line x = b, and a plays no part in the drawing.
        Dim i As Integer, IncrementoPixelX, IncrementoPixelY, PassoY As Double, ColoreGrig As Drawing.Color
        Dim carX1, carY1, carX2, carY2 As Double
        ColoreGrig = Drawing.Color.FromArgb(60, colore)
        ' The tick length is one twelfth of the window span on each axis; with y from -5 to 5, a
        ' vertical tick is 10/12 ≈ 0.83 world units long.
        carY2 = (y2 - y1) / 12
        carX2 = (x2 - x1) / 12
        ' The x span is split into 80 steps, so the loops from 0 to 80 place 81 ticks from x1 to
        ' x2.
        IncrementoPixelX = (x2 - x1) / 80
        ' For steep lines the ticks are spaced along y instead: an x step of (y2 - y1)/(80*a)
        ' raises a*x + b by exactly (y2 - y1)/80. For a negative the step is negative, so x moves
        ' left while y still rises.
        IncrementoPixelY = (y2 - y1) / (80 * a)
        PassoY = (y2 - y1) / 80
        ' With |a| below 2 the ticks are spaced along x and drawn vertically. From 2 upward they
        ' are spaced along y and drawn horizontally, since a steep line crosses the window within
        ' a narrow x range.
        If Math.Abs(a) < 2 Then
            ' Tipo "1" and "2" tick upward from the line, and "3" and "4" downward. "1" and "3"
            ' pass 2, 1 to traccia where "2" and "4" pass 1, 0, the same pairs TracciaRettaVert
            ' takes as width and dash. The line reaches traccia as the text (a)*x+(b), with up to
            ' 12 decimals.
            If tipo = "1" Then
                For i = 0 To 80
                    carX1 = x1 + i * IncrementoPixelX
                    carY1 = a * carX1 + b
                    Call TracciaSegmento(carX1, carY1, carX1, carY1 + carY2, ColoreGrig, 1, 0, 0)
                Next
                Call traccia("(" & Format(a, "0.############") & ")*x+(" & Format(b, "0.############") & ")", colore, 2, 1, 3, 0, 0, "-INF", "+INF", 0, 0)
            ElseIf tipo = "2" Then
                For i = 0 To 80
                    carX1 = x1 + i * IncrementoPixelX
                    carY1 = a * carX1 + b
                    Call TracciaSegmento(carX1, carY1, carX1, carY1 + carY2, ColoreGrig, 1, 0, 0)
                Next
                Call traccia("(" & Format(a, "0.############") & ")*x+(" & Format(b, "0.############") & ")", colore, 1, 0, 3, 0, 0, "-INF", "+INF", 0, 0)
            ElseIf tipo = "3" Then
                For i = 0 To 80
                    carX1 = x1 + i * IncrementoPixelX
                    carY1 = a * carX1 + b
                    Call TracciaSegmento(carX1, carY1, carX1, carY1 - carY2, ColoreGrig, 1, 0, 0)
                Next
                Call traccia("(" & Format(a, "0.############") & ")*x+(" & Format(b, "0.############") & ")", colore, 2, 1, 3, 0, 0, "-INF", "+INF", 0, 0)
            ElseIf tipo = "4" Then
                For i = 0 To 80
                    carX1 = x1 + i * IncrementoPixelX
                    carY1 = a * carX1 + b
                    Call TracciaSegmento(carX1, carY1, carX1, carY1 - carY2, ColoreGrig, 1, 0, 0)
                Next
                Call traccia("(" & Format(a, "0.############") & ")*x+(" & Format(b, "0.############") & ")", colore, 1, 0, 3, 0, 0, "-INF", "+INF", 0, 0)
            End If
        Else
            If tipo = "1" Then
                For i = 0 To 80
                    ' Starting from the x where the line meets the bottom edge y1, tick i sits at
                    ' y = y1 + i*(y2 - y1)/80, so the ticks cover the full window height.
                    carX1 = (y1 - b) / a + i * IncrementoPixelY
                    carY1 = a * carX1 + b
                    ' A tick to the left of a rising line, or to the right of a falling one, lies
                    ' above the line in both cases. This matches the upward ticks of tipo "1" and
                    ' "2" in the shallow branch.
                    If a > 0 Then
                        Call TracciaSegmento(carX1, carY1, carX1 - carX2, carY1, ColoreGrig, 1, 0, 0)
                    Else
                        Call TracciaSegmento(carX1, carY1, carX1 + carX2, carY1, ColoreGrig, 1, 0, 0)
                    End If
                Next
                Call traccia("(" & Format(a, "0.############") & ")*x+(" & Format(b, "0.############") & ")", colore, 2, 1, 3, 0, 0, "-INF", "+INF", 0, 0)
            ElseIf tipo = "2" Then
                For i = 0 To 80
                    carX1 = (y1 - b) / a + i * IncrementoPixelY
                    carY1 = a * carX1 + b
                    If a > 0 Then
                        Call TracciaSegmento(carX1, carY1, carX1 - carX2, carY1, ColoreGrig, 1, 0, 0)
                    Else
                        Call TracciaSegmento(carX1, carY1, carX1 + carX2, carY1, ColoreGrig, 1, 0, 0)
                    End If
                Next
                Call traccia("(" & Format(a, "0.############") & ")*x+(" & Format(b, "0.############") & ")", colore, 1, 0, 3, 0, 0, "-INF", "+INF", 0, 0)
            ElseIf tipo = "3" Then
                For i = 0 To 80
                    carX1 = (y1 - b) / a + i * IncrementoPixelY
                    carY1 = a * carX1 + b
                    ' Tipo "3" and "4" use the opposite directions, which puts the ticks below the
                    ' line.
                    If a > 0 Then
                        Call TracciaSegmento(carX1, carY1, carX1 + carX2, carY1, ColoreGrig, 1, 0, 0)
                    Else
                        Call TracciaSegmento(carX1, carY1, carX1 - carX2, carY1, ColoreGrig, 1, 0, 0)
                    End If
                Next
                Call traccia("(" & Format(a, "0.############") & ")*x+(" & Format(b, "0.############") & ")", colore, 2, 1, 3, 0, 0, "-INF", "+INF", 0, 0)
            ElseIf tipo = "4" Then
                For i = 0 To 80
                    carX1 = (y1 - b) / a + i * IncrementoPixelY
                    carY1 = a * carX1 + b
                    If a > 0 Then
                        Call TracciaSegmento(carX1, carY1, carX1 + carX2, carY1, ColoreGrig, 1, 0, 0)
                    Else
                        Call TracciaSegmento(carX1, carY1, carX1 - carX2, carY1, ColoreGrig, 1, 0, 0)
                    End If
                Next
                Call traccia("(" & Format(a, "0.############") & ")*x+(" & Format(b, "0.############") & ")", colore, 1, 0, 3, 0, 0, "-INF", "+INF", 0, 0)
            End If
        End If
        ' The String tipo is compared with numbers here, so the comparison is numeric. Tipo 5 and
        ' 6 tick to the right of x = b, and 7 and 8 to the left; 5 and 7 draw the boundary with
        ' width 2 and dash style 1, while 6 and 8 draw it width 1 and solid.
        If tipo = 5 Then
            For i = 1 To 80
                ' Ticks start one step above y1 and end at y2, 80 in all.
                carY1 = y1 + i * PassoY
                Call TracciaSegmento(b, carY1, b + carX2, carY1, ColoreGrig, 1, 0, 0)
            Next
            Call TracciaRettaVert(b, colore, 2, 1, 0)
        ElseIf tipo = 6 Then
            For i = 1 To 80
                carY1 = y1 + i * PassoY
                Call TracciaSegmento(b, carY1, b + carX2, carY1, ColoreGrig, 1, 0, 0)
            Next
            Call TracciaRettaVert(b, colore, 1, 0, 0)
        ElseIf tipo = 7 Then
            For i = 1 To 80
                carY1 = y1 + i * PassoY
                Call TracciaSegmento(b, carY1, b - carX2, carY1, ColoreGrig, 1, 0, 0)
            Next
            Call TracciaRettaVert(b, colore, 2, 1, 0)
        ElseIf tipo = 8 Then
            For i = 1 To 80
                carY1 = y1 + i * PassoY
                Call TracciaSegmento(b, carY1, b - carX2, carY1, ColoreGrig, 1, 0, 0)
            Next
            Call TracciaRettaVert(b, colore, 1, 0, 0)
        End If
    End Sub

    '--------------------------------------------------------------------------------------------
    'CALCOLO DELL'INTORNO
    '--------------------------------------------------------------------------------------------
    Public Sub TracciaIntorno(ByVal p As Double, ByVal r As Double, ByVal tipo As String, ByVal striscia As String, ByVal colore As Drawing.Color, ByVal opacità As Integer)
        ' Marks the neighbourhood of p with radius r on one axis: the y axis for tipo "y", the x
        ' axis for tipo "x". It draws a width-3 segment from p - r to p + r along that axis. Only
        ' when striscia is exactly "; VISUALIZZA STRISCIA" does it first fill the matching strip
        ' across the window at alpha opacità.
        Dim Scaleg, Scalec As Double
        Dim miaLuce As Drawing.Rectangle
        Dim ColoreNotte As Drawing.Color
        Dim SolidBrush1 As Drawing.SolidBrush

        On Error GoTo loc_exit

        'evita di elaborare raggio negativo
        If CSng(r) < 0 Then GoTo loc_exit

        ' An opacità outside 0..255 makes FromArgb throw, and the handler then skips all drawing.
        ColoreNotte = Drawing.Color.FromArgb(opacità, colore)
        SolidBrush1 = New Drawing.SolidBrush(ColoreNotte)
        Scaleg = base / (x2 - x1)
        Scalec = altezza / (y2 - y1)
        With Graf
            .SmoothingMode = Drawing2D.SmoothingMode.AntiAlias
            If tipo = "y" Then
                miaLuce.X() = 0
                ' The strip's top is the pixel row of p + r, and its height is 2r in pixels. With
                ' Scalec 30, y2 = 5, p = 1 and r = 0.5, the top is 30*(5 - 1.5) = 105 and the
                ' height 30, both rounded by CInt.
                miaLuce.Y() = CInt(-Scalec * (p + r) + (y1 + y2) / 2 * Scalec + altezza / 2)
                ' Scaleg*(x2 - x1) equals base, so the strip spans the whole drawable width from
                ' pixel 0.
                miaLuce.Width() = CInt(Scaleg * (x2 - x1))
                miaLuce.Height() = CInt(2 * r * Scalec)
                If striscia = "; VISUALIZZA STRISCIA" Then .FillRectangle(SolidBrush1, miaLuce)
                ' The segment lies on the y axis itself, at x = 0, and is drawn with
                ' TracciaSegmento's plain, solid, width-3 style.
                Call TracciaSegmento(0, p - r, 0, p + r, colore, 3, 0, 0)
            ElseIf tipo = "x" Then
                ' The strip's left edge is the pixel column of p - r, and its width is 2r in
                ' pixels. With Scaleg 20, x1 = -10, p = 2 and r = 1, it starts at 220 and is 40
                ' wide; its height Scalec*(y2 - y1) equals altezza.
                miaLuce.X() = CInt((p - r - x1) * Scaleg)
                miaLuce.Y() = 0
                miaLuce.Width() = CInt(2 * r * Scaleg)
                miaLuce.Height() = CInt(Scalec * (y2 - y1))
                If striscia = "; VISUALIZZA STRISCIA" Then .FillRectangle(SolidBrush1, miaLuce)
                Call TracciaSegmento(p - r, 0, p + r, 0, colore, 3, 0, 0)
            End If
        End With
        FrmGrafico.PictureBox1.Image = ImBitMap
loc_exit:
        If SolidBrush1 IsNot Nothing Then SolidBrush1.Dispose()
    End Sub

    '--------------------------------------------------------------------------------------------
    'CALCOLO DELLA RETTA VERTICALE
    '--------------------------------------------------------------------------------------------
    Public Sub TracciaRettaVert(ByVal x As Double, ByVal colore As Drawing.Color, ByVal spessore As Integer, ByVal tratteggio As Integer, ByVal rendering As Integer)
        ' Draws the vertical line at world x from pixel row 0 to altezza. The column x*Scaleg -
        ' x1*base/(x2 - x1) equals Scaleg*(x - x1); with Scaleg 20, x1 = -10 and x = 3, that is
        ' column 260.
        Dim Scaleg As Double
        Dim miaPennaGrigia As Drawing.Pen = New Drawing.Pen(Drawing.Color.FromArgb(50, colore), 1)
        Dim miaPennaGrigiaChiara As Drawing.Pen = New Drawing.Pen(Drawing.Color.FromArgb(80, colore), 1)
        Dim miaPennaOpaca As Drawing.Pen = New Drawing.Pen(colore, 1)

        Scaleg = base / (x2 - x1)
        On Error GoTo loc_exit
        miaPenna1.Color() = colore
        miaPenna1.Width() = spessore
        miaPenna1.DashStyle = tratteggio
        With Graf
            .SmoothingMode = Drawing2D.SmoothingMode.AntiAlias
            ' A nonzero rendering draws three 1-pixel lines at columns -1, 0 and +1 around the
            ' position, with alpha 50, 80 and full, and ignores spessore and tratteggio. A
            ' rendering of 0 draws one line with miaPenna1's width and dash.
            If rendering <> 0 Then
                'Rendering 3
                .DrawLine(miaPennaGrigia, CSng(x * Scaleg - x1 * base / (x2 - x1)) - 1, 0, CSng(x * Scaleg - x1 * base / (x2 - x1)) - 1, altezza)
                .DrawLine(miaPennaGrigiaChiara, CSng(x * Scaleg - x1 * base / (x2 - x1)), 0, CSng(x * Scaleg - x1 * base / (x2 - x1)), altezza)
                .DrawLine(miaPennaOpaca, CSng(x * Scaleg - x1 * base / (x2 - x1)) + 1, 0, CSng(x * Scaleg - x1 * base / (x2 - x1)) + 1, altezza)
            Else
                .DrawLine(miaPenna1, CSng(x * Scaleg - x1 * base / (x2 - x1)), 0, CSng(x * Scaleg - x1 * base / (x2 - x1)), altezza)
            End If
        End With
        FrmGrafico.PictureBox1.Image = ImBitMap
loc_exit:
        miaPennaGrigia.Dispose()
        miaPennaGrigiaChiara.Dispose()
        miaPennaOpaca.Dispose()
    End Sub

    '--------------------------------------------------------------------------------------------
    'TRACCIAMENTO GRAFICO RAPPRESENTAZIONA PARAMETRICA O POLARE
    '--------------------------------------------------------------------------------------------
    Public Sub TracciaCurva(ByVal xStr As String, ByVal yStr As String, ByVal min As Double, ByVal max As Double, ByVal colore As Drawing.Color, ByVal spessore As Integer, ByVal tratteggio As Integer, ByVal NPunti As Integer, ByVal visibili As Integer, ByVal test_cont As Integer, ByVal rendering As Integer)
        ' Draws the curve (x(t), y(t)) for t from min to max, sampled at NPunti + 1 evenly spaced
        ' values and joined by straight segments. Samples that fail to parse break the curve, and
        ' the optional discontinuity test drops segments whose midpoint shows a jump.
        Dim Scaleg, Scalec, incT As Double, Trasl_x1 As Single, Trasl_y1 As Single
        Dim Trasl_x2 As Single, Trasl_y2 As Single
        ' The arrays are sized from NPunti before the cap below, so a lowered NPunti keeps every
        ' index in range.
        Dim dataX(NPunti) As String, dataY(NPunti) As String
        Dim x0, y0, xm, ym As String, aa As Integer
        Dim miaPennaVerde1 As Drawing.Pen = New Drawing.Pen(Drawing.Color.FromArgb(50, colore), 1)
        Dim miaPennaVerde2 As Drawing.Pen = New Drawing.Pen(colore, 1)

        On Error GoTo loc_exit

        'evita che il procedimento si impantani nei plot punto-punto
        If (FrmGrafico.Trascinato Or FrmGrafico.DilatazioneGraduale) Then
            If NPunti > 60 Then NPunti = 60
        End If

        ' incT is computed after the cap, so the whole range is still covered. min 0, max 6.28 and
        ' NPunti 100 give steps of 0.0628, while the 60 points used during dragging give about
        ' 0.1047.
        incT = (max - min) / NPunti

        miaPenna1.Color() = colore
        miaPenna1.Width() = spessore
        miaPenna1.DashStyle = tratteggio
        Scaleg = base / (x2 - x1)
        Scalec = altezza / (y2 - y1)

        ' Every letter t becomes x, so the value passed as valuta's second argument, which f uses
        ' for x, stands for t.
        xStr = Replace(xStr, "t", "x")
        yStr = Replace(yStr, "t", "x")
        ' Each of the first NumeroParametri grid rows replaces every occurrence of its name, taken
        ' from column 0, with its column-4 value in parentheses. This runs after the t-to-x
        ' rewrite, so names are matched against the rewritten text.
        With FrmDefFunz.DataGridParametri
            For i As Integer = 0 To NumeroParametri - 1
                xStr = Replace(xStr, .Item(0, i).Value(), "(" & .Item(4, i).Value.ToString() & ")")
                yStr = Replace(yStr, .Item(0, i).Value(), "(" & .Item(4, i).Value.ToString() & ")")
            Next
        End With
        With Graf
            .SmoothingMode = Drawing2D.SmoothingMode.AntiAlias
            ' A nonzero visibili puts square anchors on both ends of each segment, which marks
            ' every sample point. Because miaPenna1 is shared, the caps are reset to NoAnchor
            ' after drawing.
            If visibili <> 0 Then
                miaPenna1.EndCap = Drawing2D.LineCap.SquareAnchor
                miaPenna1.StartCap = Drawing2D.LineCap.SquareAnchor
            Else
                miaPenna1.EndCap = Drawing2D.LineCap.NoAnchor
                miaPenna1.StartCap = Drawing2D.LineCap.NoAnchor
            End If

            ' Both coordinates are evaluated at t = min + j*incT, and Errore_Parser is read after
            ' each call and summed in aa. A sample where either call fails is stored as two empty
            ' strings, so the segments on both sides of it are skipped.
            For j As Integer = 0 To NPunti
                aa = 0
                xm = valuta(xStr, CStr((min + j * incT).ToString("0.##############")))
                aa = aa + Errore_Parser
                ym = valuta(yStr, CStr((min + j * incT).ToString("0.##############")))
                aa = aa + Errore_Parser
                If aa = 0 Then
                    dataX(j) = xm
                    dataY(j) = ym
                Else
                    dataX(j) = ""
                    dataY(j) = ""
                End If
            Next

            'Test discontinuità opzionale
            If (test_cont <> 0) Then

                ' A segment is drawn only when the curve at the midpoint parameter t + incT/2 lies
                ' between its two ends, ends included, in both x and y. For example, y values 10
                ' and -10 with 1000 at the midpoint leave both ends below the midpoint, so the
                ' segment is skipped.
                For j As Integer = 0 To (NPunti) - 1
                    If (dataX(j) <> "" And dataX(j + 1) <> "" And dataY(j) <> "" And dataY(j + 1) <> "") Then
                        x0 = valuta(xStr, CStr((min + j * incT + incT / 2).ToString("0.##############")))
                        y0 = valuta(yStr, CStr((min + j * incT + incT / 2).ToString("0.##############")))

                        If (CDbl(dataX(j)) < CDbl(x0) And CDbl(dataX(j + 1)) < CDbl(x0)) Or (CDbl(dataX(j)) > CDbl(x0) And CDbl(dataX(j + 1)) > CDbl(x0)) Then
                            'skip

                        ElseIf (CDbl(dataY(j)) < CDbl(y0) And CDbl(dataY(j + 1)) < CDbl(y0)) Or (CDbl(dataY(j)) > CDbl(y0) And CDbl(dataY(j + 1)) > CDbl(y0)) Then
                            'skip

                        Else
                            ' The same world-to-pixel mapping as the other routines, done in
                            ' Double and narrowed to Single for DrawLine.
                            Trasl_x1 = CSng(Scaleg * (CDbl(dataX(j)) - x1))
                            Trasl_y1 = CSng(-Scalec * CDbl(dataY(j)) + (y1 + y2) / 2 * Scalec + altezza / 2)
                            Trasl_x2 = CSng(Scaleg * (CDbl(dataX(j + 1)) - x1))
                            Trasl_y2 = CSng(-Scalec * CDbl(dataY(j + 1)) + (y1 + y2) / 2 * Scalec + altezza / 2)

                            If rendering <> 0 Then
                                'triplo anti-aliasing
                                .DrawLine(miaPennaVerde1, Trasl_x1 - 1, Trasl_y1, Trasl_x2 - 1, Trasl_y2)
                                .DrawLine(miaPennaVerde2, Trasl_x1 + 1, Trasl_y1, Trasl_x2 + 1, Trasl_y2)
                                .DrawLine(miaPennaVerde2, Trasl_x1, Trasl_y1 + 1, Trasl_x2, Trasl_y2 + 1)
                                .DrawLine(miaPennaVerde1, Trasl_x1, Trasl_y1 - 1, Trasl_x2, Trasl_y2 - 1)
                                .DrawLine(miaPennaVerde1, Trasl_x1, Trasl_y1, Trasl_x2, Trasl_y2)
                                .DrawLine(miaPennaVerde1, Trasl_x1, Trasl_y1 - 2, Trasl_x2, Trasl_y2 - 2)
                                .DrawLine(miaPennaVerde1, Trasl_x1 - 2, Trasl_y1, Trasl_x2 - 2, Trasl_y2)
                            Else
                                .DrawLine(miaPenna1, Trasl_x1, Trasl_y1, Trasl_x2, Trasl_y2)
                            End If
                        End If
                    End If
                Next

            Else

                ' Without the test, every pair of valid neighbouring samples is joined, so a jump
                ' in value is drawn as a steep connecting line.
                For j As Integer = 0 To (NPunti) - 1
                    If (dataX(j) <> "" And dataX(j + 1) <> "" And dataY(j) <> "" And dataY(j + 1) <> "") Then
                        Trasl_x1 = CSng(Scaleg * (CDbl(dataX(j)) - x1))
                        Trasl_y1 = CSng(-Scalec * CDbl(dataY(j)) + (y1 + y2) / 2 * Scalec + altezza / 2)
                        Trasl_x2 = CSng(Scaleg * (CDbl(dataX(j + 1)) - x1))
                        Trasl_y2 = CSng(-Scalec * CDbl(dataY(j + 1)) + (y1 + y2) / 2 * Scalec + altezza / 2)

                        If rendering <> 0 Then
                            'triplo anti-aliasing
                            .DrawLine(miaPennaVerde1, Trasl_x1 - 1, Trasl_y1, Trasl_x2 - 1, Trasl_y2)
                            .DrawLine(miaPennaVerde2, Trasl_x1 + 1, Trasl_y1, Trasl_x2 + 1, Trasl_y2)
                            .DrawLine(miaPennaVerde2, Trasl_x1, Trasl_y1 + 1, Trasl_x2, Trasl_y2 + 1)
                            .DrawLine(miaPennaVerde1, Trasl_x1, Trasl_y1 - 1, Trasl_x2, Trasl_y2 - 1)
                            .DrawLine(miaPennaVerde1, Trasl_x1, Trasl_y1, Trasl_x2, Trasl_y2)
                            .DrawLine(miaPennaVerde1, Trasl_x1, Trasl_y1 - 2, Trasl_x2, Trasl_y2 - 2)
                            .DrawLine(miaPennaVerde1, Trasl_x1 - 2, Trasl_y1, Trasl_x2 - 2, Trasl_y2)
                        Else
                            .DrawLine(miaPenna1, Trasl_x1, Trasl_y1, Trasl_x2, Trasl_y2)
                        End If
                    End If
                Next

            End If 'test_cont
        End With
        FrmGrafico.PictureBox1.Image = ImBitMap
        miaPenna1.EndCap = Drawing2D.LineCap.NoAnchor
        miaPenna1.StartCap = Drawing2D.LineCap.NoAnchor
        miaPennaVerde1.Dispose()
        miaPennaVerde2.Dispose()
        Exit Sub
loc_exit:
        ' Resume Next continues with the statement after the one that failed. A failing sample or
        ' segment is therefore skipped, and the routine normally goes on to reset the caps and
        ' dispose the pens.
        Resume Next
    End Sub


End Module
