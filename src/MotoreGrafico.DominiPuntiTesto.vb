' Draws onto the shared graphics surface Graf: double-integral domains as clouds of dots, single
' point markers, text labels, labelled values, and the grid with its axes. Every routine maps a
' graph point (ascissa, ordinata) to pixels the same way, x = base/(x2-x1)·(ascissa-x1) and y =
' altezza/(y2-y1)·(y2-ordinata), using the module's window x1..x2, y1..y2 and the picture size
' base by altezza. The two domain routines sample a 31 by 31 grid of parameter values and pass
' each resulting point to TracciaPunto. The point, text and axis routines finish by assigning
' ImBitMap to FrmGrafico.PictureBox1.Image so the form shows the updated picture.
Imports System.Drawing.Drawing2D
Imports System.Drawing.Printing

Partial Module MotoreGrafico

    ''' <summary>
    ''' Fills a polar domain. The angle runs from x1_str to x2_str, and at each angle the radius
    ''' runs from cond1 to cond2, both evaluated at that angle. Each point is passed to TracciaPunto
    ''' with radius 2 around the pole (xpolo, ypolo). The local x1 and x2 shadow the module's window
    ''' bounds only inside this routine, so TracciaPunto still maps points with the window.
    ''' </summary>
    Sub TracciaDominioPolare(x1_str As String, x2_str As String, cond1 As String, cond2 As String, colore As Color, rendering As Integer, xpolo As String, ypolo As String)

        Dim raggio1, raggio2, angolo, nx, i_raggio, i_angolo As Double
        Dim risultato_raggio1 As String
        Dim risultato_raggio2 As String
        Dim stepR As Integer = 30
        Dim stepA As Integer = 30
        Dim i_x As Integer
        Dim i_y As Integer

        Dim x1 As Double = Parser.valuta(x1_str, "1")
        Dim x2 As Double = Parser.valuta(x2_str, "1")
        Dim CoordinataPoloX As Double = Parser.valuta(xpolo, "1")
        Dim CoordinataPoloY As Double = Parser.valuta(ypolo, "1")

        ' Every letter t in the bounds becomes x before evaluation, so the bounds may be written
        ' in t or in x.
        cond1 = Replace(cond1, "t", "x")
        cond2 = Replace(cond2, "t", "x")

        ' The angle step uses 30 intervals, so the loop visits 31 angles including both ends; for
        ' example, x1 = 0 and x2 = π give a step of about 0.1047.
        i_angolo = (x2 - x1) / stepR
        For i_y = 0 To stepR
            angolo = x1 + i_y * i_angolo 'variabile di integrazione esterna

            ' The angle is formatted with up to 12 decimals and wrapped in parentheses, so a
            ' negative angle such as -0.5 is passed as "(-0.5)".
            risultato_raggio1 = Parser.valuta(cond1, "(" & Format(angolo, "0.############") & ")")
            ' An evaluation error stops the whole outer loop; dots already drawn stay on the
            ' picture.
            If Parser.Errore_Parser > 0 Then Exit For
            raggio1 = CDbl(risultato_raggio1)

            risultato_raggio2 = Parser.valuta(cond2, "(" & Format(angolo, "0.############") & ")")
            If Parser.Errore_Parser > 0 Then Exit For

            raggio2 = CDbl(risultato_raggio2)


            ' The radius step also uses 30 intervals: bounds 1 and 2 give a step of 1/30, so 31
            ' radii from 1 to 2 are plotted.
            i_raggio = (raggio2 - raggio1) / stepA
            ' At angles where the outer bound is below the inner one, every dot is skipped and
            ' nothing is drawn.
            For i_x = 0 To stepA
                'variabile di integrazione interna
                nx = raggio1 + i_x * i_raggio
                'calcolo le coordinate cartesiane dall'angolo e dal raggio
                'tracciamento 
                If raggio2 >= raggio1 Then TracciaPunto(CoordinataPoloX + nx * Math.Cos(angolo), CoordinataPoloY + nx * Math.Sin(angolo), 2, colore, rendering)
            Next
        Next

    End Sub
    ''' <summary>
    ''' Fills an elliptical region centred at (m, n) with semi-axes a and b. A scale factor s runs
    ''' from 0 to 1 and an angle from t1 to t2, and each point (m + a·s·cos, n + b·s·sin) becomes a
    ''' radius-2 marker via TracciaPunto.
    ''' </summary>
    Sub TracciaDominioEllittico(m_str As String, n_str As String, a_str As String, b_str As String, colore As Color, rendering As Integer, t1_str As String, t2_str As String)

        Dim nx, angolo As Double
        Dim stepR As Integer = 30
        Dim stepA As Integer = 30
        Dim i_x As Integer
        Dim i_y As Integer
        Dim m, n, a, b, t1, t2 As Double

        a = Parser.valuta(a_str, "1")
        b = Parser.valuta(b_str, "1")
        m = Parser.valuta(m_str, "1")
        n = Parser.valuta(n_str, "1")

        ' The angle bounds go through FrmIntegraleDoppioDomEllittico.teta, together with the a and
        ' b strings, before evaluation; the results are then used directly as the parameter angle.
        t1_str = FrmIntegraleDoppioDomEllittico.teta(t1_str, a_str, b_str)
        t2_str = FrmIntegraleDoppioDomEllittico.teta(t2_str, a_str, b_str)
        t1 = Parser.valuta(t1_str, "1")
        t2 = Parser.valuta(t2_str, "1")

        Dim i_s, i_t As Double

        ' s steps by 1/30, giving 31 values from the centre (s = 0) to the boundary (s = 1).
        i_s = 1 / stepR

        i_t = (t2 - t1) / stepA

        For i_y = 0 To stepA
            angolo = t1 + i_y * i_t 'variabile di integrazione esterna

            For i_x = 0 To stepR
                ' For example, a = 2, b = 1, s = 0.5 and angle 0 give the point (m + 1, n).
                nx = i_x * i_s
                'variabile di integrazione interna
                'calcolo le coordinate cartesiane dall'angolo e dal raggio
                'tracciamento 
                TracciaPunto(m + a * nx * Math.Cos(angolo), n + b * nx * Math.Sin(angolo), 2, colore, rendering)
            Next
        Next

    End Sub


    ''' <summary>
    ''' Draws one marker centred at (ascissa, ordinata). A nonzero rendering draws a layered bead;
    ''' otherwise raggio -1 gives an 8-pixel ring, and any other raggio gives a filled disc with
    ''' that pixel radius.
    ''' </summary>
    Sub TracciaPunto(ascissa As Double, ordinata As Double, raggio As Integer, colore As Color, rendering As Integer)

        Dim nX, nY As Double
        Dim raggio1, raggio2, raggio3, raggio4 As Integer
        Dim x, y As Single
        Dim MiaBrush As SolidBrush = New SolidBrush(colore)
        Dim mioSfondo As SolidBrush = New SolidBrush(Color.FromArgb(50, Color.White))
        Dim mioSfondo2 As SolidBrush = New SolidBrush(Color.FromArgb(60, Color.White))
        Dim mioSfondo3 As SolidBrush = New SolidBrush(Color.FromArgb(70, Color.White))
        Dim MiaPenna As New Pen(colore)

        ' Any drawing error jumps to uscita, which still disposes the five brushes and pens
        ' created above.
        On Error GoTo uscita

        ' This is pixels per graph unit; for example, a window from -5 to 5 on a 500-pixel base
        ' gives 50.
        nX = base / (x2 - x1)
        nY = altezza / (y2 - y1)
        MiaPenna.Width = 2


        With Graf
            .SmoothingMode = Drawing2D.SmoothingMode.AntiAlias
            ' rendering is an Integer, so any nonzero value takes this branch.
            If rendering Then
                ' Four concentric discs with radii 7, 5, 3 and 1: the first in colore, then white
                ' at alpha 50, 60 and 70 stacked on top, so the centre is lighter.
                raggio1 = 7
                raggio2 = 5
                raggio3 = 3
                raggio4 = 1
                x = CSng(nX * (ascissa - x1) - raggio1)
                ' This equals nY·(y2 - ordinata); with y from -5 to 5 on 500 pixels, ordinata 2
                ' lands 150 pixels from the top. Subtracting the radius gives the top-left corner
                ' of the disc's bounding box.
                y = CSng(-nY * (ordinata) + (y1 + y2) / 2 * nY + altezza / 2 - raggio1)
                .FillEllipse(MiaBrush, x, y, 2 * raggio1, 2 * raggio1)
                x = CSng(nX * (ascissa - x1) - raggio2)
                y = CSng(-nY * (ordinata) + (y1 + y2) / 2 * nY + altezza / 2 - raggio2)
                .FillEllipse(mioSfondo, x, y, 2 * raggio2, 2 * raggio2)
                x = CSng(nX * (ascissa - x1) - raggio3)
                y = CSng(-nY * (ordinata) + (y1 + y2) / 2 * nY + altezza / 2 - raggio3)
                .FillEllipse(mioSfondo2, x, y, 2 * raggio3, 2 * raggio3)
                x = CSng(nX * (ascissa - x1) - raggio4)
                y = CSng(-nY * (ordinata) + (y1 + y2) / 2 * nY + altezza / 2 - raggio4)
                ' The innermost disc is shifted one pixel to the left.
                .FillEllipse(mioSfondo3, x - 1, y, 2 * raggio4, 2 * raggio4)
            Else
                ' -1 selects a hollow marker: an 8-by-8 ellipse filled with translucent white and
                ' outlined with the 2-pixel pen.
                If raggio = -1 Then
                    x = CSng(nX * (ascissa - x1) - 4)
                    y = CSng(-nY * (ordinata) + (y1 + y2) / 2 * nY + altezza / 2 - 4)
                    .FillEllipse(mioSfondo, x, y, 8, 8)
                    .DrawEllipse(MiaPenna, x, y, 8, 8)
                Else
                    x = CSng(nX * (ascissa - x1) - raggio)
                    y = CSng(-nY * (ordinata) + (y1 + y2) / 2 * nY + altezza / 2 - raggio)
                    .FillEllipse(MiaBrush, x, y, 2 * raggio, 2 * raggio)
                End If

            End If

        End With

        FrmGrafico.PictureBox1.Image = ImBitMap

uscita:
        MiaBrush.Dispose()
        mioSfondo.Dispose()
        mioSfondo2.Dispose()
        mioSfondo3.Dispose()
        MiaPenna.Dispose()

    End Sub

    ''' <summary>
    ''' Writes testo near the point, with posizione choosing the pixel offset. "BASSO" puts the
    ''' text's top-left just below and right of the point. "COORDINATE" does the same and also
    ''' writes "(x; y)" above the point. Any other value puts the text above the point.
    ''' </summary>
    Sub TracciaTesto(ascissa As Double, ordinata As Double, testo As String, colore As Color, DimCarattere As String, posizione As String)

        Dim nX, nY As Double
        Dim m, n As Single
        Dim x, y, xc, yc As Single
        Dim MiaBrush As SolidBrush = New SolidBrush(colore)
        Dim mioFontalternativo As Font

        On Error GoTo uscita

        nX = base / (x2 - x1)
        nY = altezza / (y2 - y1)

        ' Each | in testo becomes a CR LF pair, so one argument can carry several lines.
        testo = Replace(testo, "|", Chr(13) + Chr(10))
        ' Only "PICCOLO" selects mioFont; every other value gets mioFontPiùGrande.
        If DimCarattere = "PICCOLO" Then
            mioFontalternativo = mioFont
        Else
            mioFontalternativo = mioFontPiùGrande
        End If

        If posizione = "BASSO" Then
            ' Offsets are 3 pixels for "NORMALE" and 2 for anything else.
            If DimCarattere = "NORMALE" Then
                m = 3
                n = 3
            Else
                m = 2
                n = 2
            End If
        ElseIf posizione = "COORDINATE" Then
            If DimCarattere = "NORMALE" Then
                m = 3
                n = 3
                xc = 3
                ' A negative yc places the coordinate pair above the point, while the text itself
                ' sits below it.
                yc = -23
            Else
                m = 2
                n = 2
                xc = 2
                yc = -15
            End If

        Else
            If DimCarattere = "NORMALE" Then
                m = 3
                ' A negative n lifts the text above the point: by 23 pixels for "NORMALE" and by
                ' 17 otherwise.
                n = -23
            Else
                m = 2
                n = -17
            End If

        End If

        With Graf
            .SmoothingMode = Drawing2D.SmoothingMode.AntiAlias

            x = CSng(nX * (ascissa - x1) + m)
            y = CSng(-nY * (ordinata) + (y1 + y2) / 2 * nY + altezza / 2 + n)
            .DrawString(testo, mioFontalternativo, MiaBrush, x, y)
            If posizione = "COORDINATE" Then
                x = CSng(nX * (ascissa - x1) + xc)
                y = CSng(-nY * (ordinata) + (y1 + y2) / 2 * nY + altezza / 2 + yc)
                ' Coordinates show up to three decimals; for example, 1.23456 shows as 1.235.
                .DrawString("(" & Format(ascissa, "0.###") & "; " & Format(ordinata, "0.###") & ")", mioFontalternativo, MiaBrush, x, y)
            End If
        End With

        FrmGrafico.PictureBox1.Image = ImBitMap

' An error skips the rest of the drawing and the picture box update.
uscita:

    End Sub

    ''' <summary>
    ''' Writes dicitura, a space, and espressione with up to three decimals, with the text's
    ''' top-left at the mapped point; for example, "I =" and 2.5 give "I = 2.5".
    ''' </summary>
    Sub TracciaEspressione(ascissa As Double, ordinata As Double, DimCarattere As String, dicitura As String, espressione As Double, colore As Color)

        Dim nX, nY As Double
        Dim x, y As Single
        Dim MiaBrush As SolidBrush = New SolidBrush(colore)
        Dim mioFontalternativo As Font

        On Error GoTo uscita

        nX = base / (x2 - x1)
        nY = altezza / (y2 - y1)

        If DimCarattere = "PICCOLO" Then
            mioFontalternativo = mioFont
        Else
            mioFontalternativo = mioFontPiùGrande
        End If

        With Graf
            .SmoothingMode = Drawing2D.SmoothingMode.AntiAlias
            x = CSng(nX * (ascissa - x1))
            y = CSng(-nY * (ordinata) + (y1 + y2) / 2 * nY + altezza / 2)
            .DrawString(dicitura & " " & Format(espressione, "0.###"), mioFontalternativo, MiaBrush, x, y)
        End With

        FrmGrafico.PictureBox1.Image = ImBitMap

uscita:

    End Sub

    ''' <summary>
    ''' Draws NumGradY+1 horizontal and NumGradX+1 vertical grid lines with their values. It then
    ''' draws the x axis at ordinata 0 and the y axis at ascissa 0, each with an arrowhead and the
    ''' label typed in FrmImpostazioni.
    ''' </summary>
    Sub assi()

        Dim Difx, Dify As Single
        Dim StringaDiX, StringaDiY, MiaStringaY As String
        Dim fontEtichette As Font
        Dim OffsetY As Integer

        On Error GoTo uscita

        Dim nX, nY As Double

        nX = base / (x2 - x1)
        nY = altezza / (y2 - y1)
        ' These are the pixel spacings between grid lines.
        Difx = base / NumGradX
        Dify = altezza / NumGradY
        ' Difx / nX reduces to (x2-x1)/NumGradX, the graph units between grid lines. Above 1,
        ' labels get two decimals, otherwise six; for example, a range of 20 over 10 lines gives
        ' 2, so "0.##". MiaStringaY holds the x-label format and StringaDiY the y-label format.
        If Difx / nX > 1 Then
            MiaStringaY = "0.##"
        Else
            MiaStringaY = "0.######"
        End If
        If Dify / nY > 1 Then
            StringaDiY = "0.##"
        Else
            StringaDiY = "0.######"
        End If
        ' 2 selects mioFont, 1 selects mioFontPiccolo, and any other value selects mioFontGrande.
        If EtichetteGraduazioni = 2 Then fontEtichette = mioFont Else If EtichetteGraduazioni = 1 Then fontEtichette = mioFontPiccolo Else fontEtichette = mioFontGrande

        With Graf
            ' Antialiasing is off so one-pixel grid lines stay sharp.
            .SmoothingMode = Drawing2D.SmoothingMode.None

            For i As Integer = 0 To NumGradY
                .DrawLine(miaPenna2, 0, CInt(i * Dify), base, CInt(i * Dify))
                ' Lines count down from the top: i = 0 is labelled y2 and i = NumGradY is labelled
                ' y1, in red at the left edge.
                StringaDiX = (y2 - (y2 - y1) / NumGradY * i).ToString(StringaDiY)
                .DrawString(StringaDiX, fontEtichette, System.Drawing.Brushes.Red, 0, i * Dify)
            Next

            For i As Integer = 0 To NumGradX
                .DrawLine(miaPenna2, CInt(i * Difx), 0, CInt(i * Difx), altezza)
                StringaDiX = (x1 + (x2 - x1) / NumGradX * i).ToString(MiaStringaY)
                ' The x labels are drawn in black, 12 pixels above the bottom edge.
                .DrawString(StringaDiX, fontEtichette, System.Drawing.Brushes.Black, i * Difx, CInt(altezza - 12))
            Next

            ' The label width is measured so the label's right end stays 6 pixels left of the
            ' arrow tip.
            OffsetY = CInt(.MeasureString(FrmImpostazioni.TextBoxEtichettaX.Text, fontEtichette).Width)
            ' y2·altezza/(y2-y1) is the pixel row where ordinata 0 falls, the same mapping
            ' TracciaPunto uses.
            .DrawLine(miaPenna3, 0, CInt(y2 * altezza / (y2 - y1)), base, CInt(y2 * altezza / (y2 - y1)))
            ' These two 4-pixel strokes form the arrowhead at the right edge.
            .DrawLine(miaPenna3, base, CInt(y2 * altezza / (y2 - y1)), base - 4, CInt(y2 * altezza / (y2 - y1)) - 4)
            .DrawLine(miaPenna3, base, CInt(y2 * altezza / (y2 - y1)), base - 4, CInt(y2 * altezza / (y2 - y1)) + 4)
            .DrawString(FrmImpostazioni.TextBoxEtichettaX.Text, fontEtichette, System.Drawing.Brushes.Black, base - 6 - OffsetY, CInt(y2 * altezza / (y2 - y1)))

            OffsetY = CInt(.MeasureString(FrmImpostazioni.TextBoxEtichettaY.Text, fontEtichette).Width)

            ' -x1·base/(x2-x1) is the pixel column of ascissa 0; for example, a window from -5 to
            ' 5 on 500 pixels puts it at 250.
            .DrawLine(miaPenna3, CInt(-x1 * base / (x2 - x1)), 0, CInt(-x1 * base / (x2 - x1)), altezza)
            .DrawLine(miaPenna3, CInt(-x1 * base / (x2 - x1)), 0, CInt(-x1 * base / (x2 - x1)) + 4, 4)
            .DrawLine(miaPenna3, CInt(-x1 * base / (x2 - x1)), 0, CInt(-x1 * base / (x2 - x1)) - 4, 4)
            .DrawString(FrmImpostazioni.TextBoxEtichettaY.Text, fontEtichette, System.Drawing.Brushes.Black, CInt(-x1 * base / (x2 - x1)) - 6 - OffsetY, -2)

        End With

        FrmGrafico.PictureBox1.Image = ImBitMap
        ' Exit Sub keeps the normal path out of the error handler.
        Exit Sub

uscita:
        ' The failing statement is skipped and drawing continues, so one failed call does not stop
        ' the rest of the grid.
        Resume Next

    End Sub

End Module
