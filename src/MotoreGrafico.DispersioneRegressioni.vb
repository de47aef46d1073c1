' Draws onto the shared graphics surface Graf: a cubic curve, and scatter plots or least-squares
' regression fits read from a text list of points, then puts ImBitMap into FrmGrafico's picture
' box. All of them map world coordinates to pixels through the module-level view limits x1, x2,
' y1, y2 and the pixel sizes base and altezza. The point lists use the form "x|y;" for every
' record. The regression methods compute coefficients from sums over the parsed points and pass
' the drawing to traccia, TracciaParabola1, TracciaSegmento, TracciaPunto and TracciaQuad.
Option Strict Off
Option Explicit On

Imports System.Math
Imports System.Drawing.Drawing2D

Partial Module MotoreGrafico

    '-------PROCEDURE PER IL DISEGNO-----------------------------------
    Public Sub TracciaCubica(ByVal a As Double, ByVal b As Double, ByVal c As Double, ByVal d As Double, ByVal e1 As Double, ByVal e2 As Double, ByVal colore As Color, ByVal spessore As Integer, ByVal tratteggio As Integer, ByVal raggio As Integer, ByVal rendering As Integer)
        ' Draws y = a*x^3 + b*x^2 + c*x + d over [e1, e2], cut to the visible x range, as 50
        ' straight segments. Each segment is evaluated at both ends, so the 51 samples run from e1
        ' to e1 + 50*deltax = e2.
        Dim h As Double
        Dim deltax As Double
        Dim deltay As Double
        Dim yp1 As Double
        Dim yp2 As Double
        Dim ScalaX1 As Single
        Dim ScalaY1 As Single
        Dim ScalaX2 As Single
        Dim ScalaY2 As Single
        Dim i As Integer
        ' p stays True unless e1 has to be moved to x1, so the red start marker is drawn only when
        ' the real start of the interval is visible.
        Dim p As Boolean = True
        ' miaPenna1 is shared and is only drawn with in the non-rendering branch, so width and
        ' dash style take effect only there; tratteggio is converted implicitly under Option
        ' Strict Off.
        miaPenna1.Color = colore
        miaPenna1.Width = spessore
        miaPenna1.DashStyle = tratteggio
        ' penna1 is the translucent pen (alpha 50) and penna2 the opaque 1-pixel pen for the
        ' rendering passes; both are disposed on the early exit and at the end.
        Dim penna1 = New Pen(Color.FromArgb(50, colore), 1.0!)
        Dim penna2 = New Pen(colore, 1.0!)
        ' An interval lying wholly left or right of the view draws nothing and leaves the picture
        ' box untouched.
        If (e1 > x2) Or (e2 < x1) Then
            penna1.Dispose()
            penna2.Dispose()
            Exit Sub
        End If
        ' Example: view x1=-5, x2=5 and interval e1=-10, e2=2 gives e1=-5 with p=False, e2 stays
        ' 2, and deltax = 7/50 = 0.14.
        If x1 > e1 Then
            e1 = x1
            p = False
        End If
        If x2 < e2 Then
            e2 = x2
        End If
        deltax = (e2 - e1) / 50
        ' deltay holds horizontal pixels per x unit and h holds vertical pixels per y unit.
        deltay = base / (x2 - x1)            'num pixel sulla X
        h = altezza / (y2 - y1)             'num pixel sulla Y 
        'SMOOTHING
        With Graf
            .SmoothingMode = SmoothingMode.AntiAlias
            ' A nonzero rendering value draws the curve seven times with antialiasing, each copy
            ' shifted by one or two pixels. Opaque copies go at x+1 and y+1, translucent ones at
            ' x-1, x-2, y-1, y-2 and unshifted, which builds a thickened edge; spessore and
            ' tratteggio play no part here.
            If rendering Then
                'primo disegno: ombra
                For i = 0 To 49
                    yp1 = a * (e1 + i * deltax) ^ 3 + b * (e1 + i * deltax) ^ 2 + c * (e1 + i * deltax) + d
                    yp2 = a * (e1 + (i + 1) * deltax) ^ 3 + b * (e1 + (i + 1) * deltax) ^ 2 + c * (e1 + (i + 1) * deltax) + d
                    ScalaX1 = (e1 - x1 + i * deltax) * deltay - 1
                    ' Screen Y is altezza/2 - h*(y - (y1+y2)/2), so y=y2 maps to row 0 and y=y1 to
                    ' row altezza. Example: y1=-10, y2=10, altezza=400 gives h=20, and y=5 maps to
                    ' 200 - 100 = 100.
                    ScalaY1 = -h * yp1 + (y1 + y2) / 2 * h + altezza / 2
                    ScalaX2 = (e1 - x1 + (i + 1) * deltax) * deltay - 1
                    ScalaY2 = -h * yp2 + (y1 + y2) / 2 * h + altezza / 2
                    .DrawLine(penna1, ScalaX1, ScalaY1, ScalaX2, ScalaY2)
                Next i
                'secondo disegno: evidenziatore
                For i = 0 To 49
                    yp1 = a * (e1 + i * deltax) ^ 3 + b * (e1 + i * deltax) ^ 2 + c * (e1 + i * deltax) + d
                    yp2 = a * (e1 + (i + 1) * deltax) ^ 3 + b * (e1 + (i + 1) * deltax) ^ 2 + c * (e1 + (i + 1) * deltax) + d
                    ScalaX1 = (e1 - x1 + i * deltax) * deltay + 1
                    ScalaY1 = -h * yp1 + (y1 + y2) / 2 * h + altezza / 2
                    ScalaX2 = (e1 - x1 + (i + 1) * deltax) * deltay + 1
                    ScalaY2 = -h * yp2 + (y1 + y2) / 2 * h + altezza / 2
                    .DrawLine(penna2, ScalaX1, ScalaY1, ScalaX2, ScalaY2)
                Next i
                'terzo disegno: evidenziatore
                For i = 0 To 49
                    yp1 = a * (e1 + i * deltax) ^ 3 + b * (e1 + i * deltax) ^ 2 + c * (e1 + i * deltax) + d
                    yp2 = a * (e1 + (i + 1) * deltax) ^ 3 + b * (e1 + (i + 1) * deltax) ^ 2 + c * (e1 + (i + 1) * deltax) + d
                    ScalaX1 = (e1 - x1 + i * deltax) * deltay
                    ScalaY1 = -h * yp1 + (y1 + y2) / 2 * h + altezza / 2 + 1
                    ScalaX2 = (e1 - x1 + (i + 1) * deltax) * deltay
                    ScalaY2 = -h * yp2 + (y1 + y2) / 2 * h + altezza / 2 + 1
                    .DrawLine(penna2, ScalaX1, ScalaY1, ScalaX2, ScalaY2)
                Next i
                'quarto disegno: ombra
                For i = 0 To 49
                    yp1 = a * (e1 + i * deltax) ^ 3 + b * (e1 + i * deltax) ^ 2 + c * (e1 + i * deltax) + d
                    yp2 = a * (e1 + (i + 1) * deltax) ^ 3 + b * (e1 + (i + 1) * deltax) ^ 2 + c * (e1 + (i + 1) * deltax) + d
                    ScalaX1 = (e1 - x1 + i * deltax) * deltay
                    ScalaY1 = -h * yp1 + (y1 + y2) / 2 * h + altezza / 2 - 1
                    ScalaX2 = (e1 - x1 + (i + 1) * deltax) * deltay
                    ScalaY2 = -h * yp2 + (y1 + y2) / 2 * h + altezza / 2 - 1
                    .DrawLine(penna1, ScalaX1, ScalaY1, ScalaX2, ScalaY2)
                Next i
                'quinto disegno: ombra
                For i = 0 To 49
                    yp1 = a * (e1 + i * deltax) ^ 3 + b * (e1 + i * deltax) ^ 2 + c * (e1 + i * deltax) + d
                    yp2 = a * (e1 + (i + 1) * deltax) ^ 3 + b * (e1 + (i + 1) * deltax) ^ 2 + c * (e1 + (i + 1) * deltax) + d
                    ScalaX1 = (e1 - x1 + i * deltax) * deltay
                    ScalaY1 = -h * yp1 + (y1 + y2) / 2 * h + altezza / 2
                    ScalaX2 = (e1 - x1 + (i + 1) * deltax) * deltay
                    ScalaY2 = -h * yp2 + (y1 + y2) / 2 * h + altezza / 2
                    .DrawLine(penna1, ScalaX1, ScalaY1, ScalaX2, ScalaY2)
                Next i
                'sesto disegno: ombra
                For i = 0 To 49
                    yp1 = a * (e1 + i * deltax) ^ 3 + b * (e1 + i * deltax) ^ 2 + c * (e1 + i * deltax) + d
                    yp2 = a * (e1 + (i + 1) * deltax) ^ 3 + b * (e1 + (i + 1) * deltax) ^ 2 + c * (e1 + (i + 1) * deltax) + d
                    ScalaX1 = (e1 - x1 + i * deltax) * deltay
                    ScalaY1 = -h * yp1 + (y1 + y2) / 2 * h + altezza / 2 - 2
                    ScalaX2 = (e1 - x1 + (i + 1) * deltax) * deltay
                    ScalaY2 = -h * yp2 + (y1 + y2) / 2 * h + altezza / 2 - 2
                    .DrawLine(penna1, ScalaX1, ScalaY1, ScalaX2, ScalaY2)
                Next i
                'settimo disegno: ombra
                For i = 0 To 49
                    yp1 = a * (e1 + i * deltax) ^ 3 + b * (e1 + i * deltax) ^ 2 + c * (e1 + i * deltax) + d
                    yp2 = a * (e1 + (i + 1) * deltax) ^ 3 + b * (e1 + (i + 1) * deltax) ^ 2 + c * (e1 + (i + 1) * deltax) + d
                    ScalaX1 = (e1 - x1 + i * deltax) * deltay - 2
                    ScalaY1 = -h * yp1 + (y1 + y2) / 2 * h + altezza / 2
                    ScalaX2 = (e1 - x1 + (i + 1) * deltax) * deltay - 2
                    ScalaY2 = -h * yp2 + (y1 + y2) / 2 * h + altezza / 2
                    .DrawLine(penna1, ScalaX1, ScalaY1, ScalaX2, ScalaY2)
                Next i
            Else
                'NO RENDERING
                For i = 0 To 49
                    ' Single pass with miaPenna1, so the caller's width and dash style apply.
                    yp1 = a * (e1 + i * deltax) ^ 3 + b * (e1 + i * deltax) ^ 2 + c * (e1 + i * deltax) + d
                    yp2 = a * (e1 + (i + 1) * deltax) ^ 3 + b * (e1 + (i + 1) * deltax) ^ 2 + c * (e1 + (i + 1) * deltax) + d
                    ScalaX1 = (e1 - x1 + i * deltax) * deltay
                    ScalaY1 = -h * yp1 + (y1 + y2) / 2 * h + altezza / 2
                    ScalaX2 = (e1 - x1 + (i + 1) * deltax) * deltay
                    ScalaY2 = -h * yp2 + (y1 + y2) / 2 * h + altezza / 2
                    .DrawLine(miaPenna1, ScalaX1, ScalaY1, ScalaX2, ScalaY2)
                Next i
            End If
            If p And (raggio > 0) Then
                ' The marker takes world coordinates and is drawn in red, at the curve's value at
                ' e1.
                TracciaPunto(e1, a * e1 ^ 3 + b * e1 ^ 2 + c * e1 + d, raggio, Color.Red, rendering)
            End If
        End With
        penna1.Dispose()
        penna2.Dispose()
        ' Runs after every drawing path except the early exit.
        FrmGrafico.PictureBox1.Image = ImBitMap
    End Sub

    '------------------------------------------------------------------
    Public Sub TracciaDispersione(ByVal Dati As String, ByVal colore As Color, ByVal spessore As Integer, ByVal tratteggio As Integer, ByVal raggio As Integer, ByVal collega As Integer, ByVal rendering As Integer)
        ' Reads Dati as records that each end in ';', with x and y separated by '|'; any text
        ' after the last ';' is ignored. Example: "1|2;3|4;" gives x(0)=1, y(0)=2, x(1)=3, y(1)=4
        ' and ultimo=2.
        Dim testo As String
        Dim separatore As Integer
        Dim Ycapo As Integer
        Dim posizione As Integer
        Dim ultimo As Integer
        ' Indices 0 to 15002. The parse loop has no Try, so a record past that bound, or one
        ' without '|' (Ycapo=0 makes Mid get length -1), raises out of the method.
        Dim x(15002), y(15002) As Double
        ultimo = 0
        posizione = 1
        separatore = InStr(posizione, Dati, ";", CompareMethod.Binary)
        Do While separatore > 0
            testo = Mid(Dati, posizione, separatore - posizione)
            Ycapo = InStr(testo, "|", CompareMethod.Binary)
            ' The text is converted to Double implicitly under Option Strict Off.
            x(ultimo) = Mid(testo, 1, Ycapo - 1)
            y(ultimo) = Mid(testo, Ycapo + 1)
            posizione = separatore + 1
            separatore = InStr(posizione, Dati, ";", CompareMethod.Binary)
            ultimo = ultimo + 1
        Loop
        ' Without one complete record nothing is drawn.
        If ultimo = 0 Then Exit Sub

        ' The limit is taken once from the count, and the For loop leaves ultimo at the last
        ' index. Example: 3 records run 0..1 and exit with ultimo=2. One record skips the loop and
        ' ultimo stays 0, so the final point below is always the last record.
        For ultimo = 0 To ultimo - 2
            ' Each point has its own Try, so one failed draw skips only that point.
            Try
                ' collega=0 draws dots only, -1 draws segments only, and any other nonzero value
                ' draws both.
                If collega Then
                    TracciaSegmento(x(ultimo), y(ultimo), x(ultimo + 1), y(ultimo + 1), colore, spessore, tratteggio, rendering)
                End If
                If Not (collega = -1) Then
                    TracciaPunto(x(ultimo), y(ultimo), raggio, colore, rendering)
                End If
            Catch ex As Exception
            End Try
        Next
        Try
            If Not (collega = -1) Then
                TracciaPunto(x(ultimo), y(ultimo), raggio, colore, rendering)
            End If
        Catch ex As Exception
        End Try
    End Sub
    Public Sub TracciaRettaRegres(ByVal Dati As String, ByVal colore As Color, ByVal spessore As Integer, ByVal tratteggio As Integer, ByVal raggio As Integer, ByVal MostraPunti As Integer, ByVal baricentro As Integer, ByVal scarti As Integer, ByVal qscarti As Integer, ByVal opacità As Integer, ByVal rendering As Integer)
        Dim testo As String
        Dim separatore As Integer
        Dim Ycapo As Integer
        Dim posizione As Integer
        Dim i As Integer
        ' Holds up to 2001 points; the parse loop is the same as in TracciaDispersione, with i as
        ' the character position and posizione as the record count.
        Dim x(2000), y(2000) As Double
        Dim Num As Integer
        posizione = 0
        i = 1
        separatore = InStr(i, Dati, ";", CompareMethod.Binary)
        Do While separatore > 0
            testo = Mid(Dati, i, separatore - i)
            Ycapo = InStr(testo, "|", CompareMethod.Binary)
            x(posizione) = Mid(testo, 1, Ycapo - 1)
            y(posizione) = Mid(testo, Ycapo + 1)
            i = separatore + 1
            separatore = InStr(i, Dati, ";", CompareMethod.Binary)
            posizione = posizione + 1
        Loop
        Num = posizione
        Dim Ny As Double = Num
        ' During the fit S1=Σx, S2=Σx², Sxy=Σy and Scarto=Σxy; Scarto is reused later for the
        ' residual of each point.
        Dim S1, S2, Sxy, A, B, Scarto As Double
        For posizione = 0 To Num - 1
            S1 = S1 + x(posizione)
        Next
        For posizione = 0 To Num - 1
            S2 = S2 + x(posizione) ^ 2
        Next
        For posizione = 0 To Num - 1
            Sxy = Sxy + y(posizione)
        Next
        For posizione = 0 To Num - 1
            Scarto = Scarto + x(posizione) * y(posizione)
        Next
        ' Least-squares slope and intercept. Example: (0,1), (1,3), (2,5) give n=3, Σx=3, Σx²=5,
        ' Σy=9, Σxy=13 and denominator 15-9=6, so A=(39-27)/6=2 and B=(45-39)/6=1, i.e. y=2x+1.
        ' All x equal makes the denominator zero.
        A = (Ny * Scarto - S1 * Sxy) / (Ny * S2 - S1 * S1)
        B = (S2 * Sxy - S1 * Scarto) / (Ny * S2 - S1 * S1)
        Try
            ' The line goes to traccia as text such as "(2)*x+(1)", with up to eight decimals.
            traccia(("(" & Format(A, "0.########") & ")*x+(" & Format(B, "0.########") & ")"), colore, spessore, tratteggio, 3, 0, 0, "-INF", "+INF", 0, rendering)
        Catch ex As Exception
        End Try
        ' qscarti takes precedence: squares of the residuals are drawn when it is set, and
        ' vertical residual segments only otherwise.
        If qscarti Then
            For posizione = 0 To Num - 1
                Try
                    Dim C As Double = A * x(posizione) + B
                    Scarto = Abs(C - y(posizione))
                    ' The square's side is |residual| and it always extends right of the point,
                    ' downward when the point lies above the line. Example: x=1, y=4, C=3 gives
                    ' corners (1,4), (2,4), (2,3), (1,3).
                    If C < y(posizione) Then
                        TracciaQuad(x(posizione), y(posizione), x(posizione) + Scarto, y(posizione), x(posizione) + Scarto, y(posizione) - Scarto, x(posizione), y(posizione) - Scarto, Color.Red, 1, 0, opacità, 0)
                    Else
                        TracciaQuad(x(posizione), y(posizione), x(posizione), y(posizione) + Scarto, x(posizione) + Scarto, y(posizione) + Scarto, x(posizione) + Scarto, y(posizione), Color.Red, 1, 0, opacità, 0)
                    End If
                Catch ex As Exception
                End Try
            Next
        ElseIf scarti Then
            For posizione = 0 To Num - 1
                Try
                    TracciaSegmento(x(posizione), y(posizione), x(posizione), A * x(posizione) + B, Color.Red, 1, 0, 0)
                Catch ex As Exception
                End Try
            Next
        End If
        If MostraPunti Then
            For posizione = 0 To Num - 1
                Try
                    TracciaPunto(x(posizione), y(posizione), raggio, Color.Red, rendering)
                Catch ex As Exception
                End Try
            Next
        End If
        If baricentro Then
            Try
                ' Draws the centroid (mean x, mean y) in dark blue.
                TracciaPunto(S1 / Num, Sxy / Num, raggio, Color.DarkBlue, rendering)
            Catch ex As Exception
            End Try
        End If
    End Sub
    Public Sub TracciaParabolaRegres(ByVal Dati As String, ByVal colore As Color, ByVal spessore As Integer, ByVal tratteggio As Integer, ByVal raggio As Integer, ByVal MostraPunti As Integer, ByVal baricentro As Integer, ByVal scarti As Integer, ByVal qscarti As Integer, ByVal opacità As Integer, ByVal rendering As Integer)
        Dim testo As String
        Dim separatore As Integer
        Dim Ycapo As Integer
        Dim posizione As Integer
        Dim i As Integer
        Dim x(2000), y(2000) As Double
        Dim Num As Integer
        posizione = 0
        i = 1
        separatore = InStr(i, Dati, ";", CompareMethod.Binary)
        Do While separatore > 0
            testo = Mid(Dati, i, separatore - i)
            Ycapo = InStr(testo, "|", CompareMethod.Binary)
            x(posizione) = Mid(testo, 1, Ycapo - 1)
            y(posizione) = Mid(testo, Ycapo + 1)
            i = separatore + 1
            separatore = InStr(i, Dati, ";", CompareMethod.Binary)
            posizione = posizione + 1
        Loop
        Num = posizione
        Dim Ny As Double = Num
        ' Solves the normal equations of y = ad*x² + bd*x + cd, whose matrix is [[n, Σx, Σx²],
        ' [Σx, Σx², Σx³], [Σx², Σx³, Σx⁴]], by Cramer's rule; s0=Σy, Sxy=Σxy, x2y=Σx²y.
        Dim s0, s1, s2, s2b, s3, s4, Sxy, x2y, s2x, Scarto As Double
        For posizione = 0 To Num - 1
            s1 = s1 + x(posizione)
            s2 = s2 + x(posizione) ^ 2
        Next
        ' s2x, s2b, a and c are copies of s1, s2, s2 and s3 that fill the matrix positions in the
        ' determinants below.
        s2x = s1
        s2b = s2

        For posizione = 0 To Num - 1
            s3 = s3 + x(posizione) ^ 3
        Next
        Dim a As Double = s2
        Dim c As Double = s3
        For posizione = 0 To Num - 1
            s4 = s4 + x(posizione) ^ 4
        Next
        For posizione = 0 To Num - 1
            s0 = s0 + y(posizione)
        Next
        For posizione = 0 To Num - 1
            Sxy = Sxy + x(posizione) * y(posizione)
        Next
        For posizione = 0 To Num - 1
            x2y = x2y + (x(posizione) ^ 2) * y(posizione)
        Next
        Dim ad, bd, cd As Double
        ' Format rounds each coefficient to eight decimals, and the text is converted back to
        ' Double, so the residuals below use the rounded values. Example: (0,1), (1,2), (2,5) give
        ' denominator 4 and numerators 4, 0 and 4, so ad=1, bd=0, cd=1.
        ad = Format(((Ny * (s2b * x2y - c * Sxy) + s1 * (a * Sxy - s2x * x2y) + s0 * (s2x * c - s2b * a)) / (Ny * (s2b * s4 - s3 * c) + s1 * (s3 * a - s2x * s4) + s2 * (s2x * c - s2b * a))), "0.########")
        bd = Format(-(Ny * (s3 * x2y - s4 * Sxy) + s2 * (a * Sxy - s2x * x2y) + s0 * (s2x * s4 - s3 * a)) / (Ny * (s2b * s4 - s3 * c) + s1 * (s3 * a - s2x * s4) + s2 * (s2x * c - s2b * a)), "0.########")
        cd = Format((s1 * (s3 * x2y - s4 * Sxy) + s2 * (c * Sxy - s2b * x2y) + s0 * (s2b * s4 - s3 * c)) / (Ny * (s2b * s4 - s3 * c) + s1 * (s3 * a - s2x * s4) + s2 * (s2x * c - s2b * a)), "0.########")
        Try
            TracciaParabola1(ad, bd, cd, colore, spessore, tratteggio, rendering)
        Catch ex As Exception
        End Try
        If qscarti Then
            For posizione = 0 To Num - 1
                Try
                    ' Same square layout as for the line, measured from the parabola.
                    Dim Yc As Double = ad * (x(posizione) ^ 2) + bd * x(posizione) + cd
                    Scarto = Abs(Yc - y(posizione))
                    If Yc < y(posizione) Then
                        TracciaQuad(x(posizione), y(posizione), x(posizione) + Scarto, y(posizione), x(posizione) + Scarto, y(posizione) - Scarto, x(posizione), y(posizione) - Scarto, Color.Red, 1, 0, opacità, 0)
                    Else
                        TracciaQuad(x(posizione), y(posizione), x(posizione), y(posizione) + Scarto, x(posizione) + Scarto, y(posizione) + Scarto, x(posizione) + Scarto, y(posizione), Color.Red, 1, 0, opacità, 0)
                    End If
                Catch ex As Exception
                End Try
            Next
        ElseIf scarti Then
            For posizione = 0 To Num - 1
                Try
                    TracciaSegmento(x(posizione), y(posizione), x(posizione), ad * (x(posizione) ^ 2) + bd * x(posizione) + cd, Color.Red, 1, 0, 0)
                Catch ex As Exception
                End Try
            Next
        End If
        If MostraPunti Then
            For posizione = 0 To Num - 1
                Try
                    TracciaPunto(x(posizione), y(posizione), raggio, Color.Red, rendering)
                Catch ex As Exception
                End Try
            Next
        End If
        If baricentro Then
            Try
                ' s1 and s0 are Σx and Σy, so this is the centroid of the original points.
                TracciaPunto(s1 / Num, s0 / Num, raggio, Color.DarkBlue, rendering)
            Catch ex As Exception
            End Try
        End If
    End Sub
    ''' <summary>
    ''' Fits y = A*e^(B*x) by a straight-line fit to (x, ln y) and draws the curve, residuals,
    ''' points and centroid against the original y values.
    ''' </summary>
    Public Sub TracciaRegresEsp(ByVal Dati As String, ByVal colore As Color, ByVal spessore As Integer, ByVal tratteggio As Integer, ByVal raggio As Integer, ByVal MostraPunti As Integer, ByVal baricentro As Integer, ByVal scarti As Integer, ByVal qscarti As Integer, ByVal opacità As Integer, ByVal rendering As Integer)
        Dim testo, A, B As String
        Dim separatore As Integer
        Dim Ycapo As Integer
        Dim posizione As Integer
        Dim i, Num As Integer
        Dim x(2000), y(2000) As Double
        ' Yorig keeps the raw y values because y is overwritten with ln y.
        Dim Yorig(2000) As Double
        posizione = 0
        i = 1
        separatore = InStr(i, Dati, ";", CompareMethod.Binary)
        'Carica dati
        Do While separatore > 0
            testo = Mid(Dati, i, separatore - i)
            Ycapo = InStr(testo, "|", CompareMethod.Binary)
            x(posizione) = Mid(testo, 1, Ycapo - 1)
            y(posizione) = Mid(testo, Ycapo + 1)
            i = separatore + 1
            separatore = InStr(i, Dati, ";", CompareMethod.Binary)
            posizione = posizione + 1
        Loop
        Num = posizione

        Dim sy, sx, sxy, sx2, saux, Scarto As Double
        'LN(y)
        For posizione = 0 To Num - 1
            Yorig(posizione) = y(posizione)
            ' Log of zero gives negative infinity and of a negative value NaN; these carry into
            ' the sums without raising.
            y(posizione) = Log(y(posizione))
        Next
        For posizione = 0 To Num - 1
            saux = saux + Yorig(posizione)
        Next
        Dim value As Double = Num
        For posizione = 0 To Num - 1
            sx = sx + x(posizione)
        Next
        Dim b1 As Double = sx
        For posizione = 0 To Num - 1
            sx2 = sx2 + x(posizione) ^ 2
        Next
        For posizione = 0 To Num - 1
            ' sxy is Σ ln y and sy is Σ x*ln y, while value and b1 are copies of n and Σx.
            sxy = sxy + y(posizione)
        Next
        For posizione = 0 To Num - 1
            sy = sy + x(posizione) * y(posizione)
        Next
        ' B is the slope of the log fit and A is e raised to its intercept, both kept as
        ' eight-decimal text. Example: (0,1), (1,e) give ln y = 0, 1 and denominator 1, so B=1 and
        ' A=e^0=1, i.e. y=e^x.
        B = Format((value * sy - b1 * sxy) / (value * sx2 - sx * b1), "0.########")
        A = Format(E ^ ((sx2 * sxy - sx * sy) / (value * sx2 - sx * b1)), "0.########")
        Try
            traccia(A & "*E^(" & B & "*x)", colore, spessore, tratteggio, 150, 0, 0, "-INF", "+INF", 0, rendering)
        Catch ex As Exception
        End Try
        If qscarti Then
            For posizione = 0 To Num - 1
                Try
                    ' A and B are Strings here and are converted implicitly to Double for the
                    ' arithmetic.
                    Dim C As Double = A * E ^ (B * x(posizione))
                    Scarto = Abs(C - Yorig(posizione))
                    If C < Yorig(posizione) Then
                        TracciaQuad(x(posizione), Yorig(posizione), x(posizione) + Scarto, Yorig(posizione), x(posizione) + Scarto, Yorig(posizione) - Scarto, x(posizione), Yorig(posizione) - Scarto, Color.Red, 1, 0, opacità, 0)
                    Else
                        TracciaQuad(x(posizione), Yorig(posizione), x(posizione), Yorig(posizione) + Scarto, x(posizione) + Scarto, Yorig(posizione) + Scarto, x(posizione) + Scarto, Yorig(posizione), Color.Red, 1, 0, opacità, 0)
                    End If
                Catch ex As Exception
                End Try
            Next
        ElseIf scarti Then
            For posizione = 0 To Num - 1
                Try
                    TracciaSegmento(x(posizione), Yorig(posizione), x(posizione), A * E ^ (B * x(posizione)), Color.Red, 1, 0, 0)
                Catch ex As Exception
                End Try
            Next
        End If
        If MostraPunti Then
            For posizione = 0 To Num - 1
                Try
                    TracciaPunto(x(posizione), Yorig(posizione), raggio, Color.Red, rendering)
                Catch ex As Exception
                End Try
            Next
        End If
        If baricentro Then
            Try
                ' saux sums the original y values, so the centroid uses the mean of y, not of ln
                ' y.
                TracciaPunto(sx / Num, saux / Num, raggio, Color.DarkBlue, rendering)
            Catch ex As Exception
            End Try
        End If
    End Sub
    '-----------------------------------------------------------------------------------------------------------------------------------------------------------------------
End Module
