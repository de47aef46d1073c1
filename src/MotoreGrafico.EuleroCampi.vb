' Draws solution curves and direction fields for planar systems of differential equations whose
' right-hand sides are text expressions. Every routine pastes numbers into the expression strings
' in place of the letters x, y and, where used, t, then evaluates them with Parser.valuta and sums
' Parser.Errore_Parser to decide whether to draw. The integral-curve routines advance by Euler or
' fourth-order Runge-Kutta steps, carrying the state between steps as formatted strings. The field
' routines sample a grid over the module's x1..x2, y1..y2 window, or points along a parametric
' curve, and draw one arrow through TracciaVettore per point.
Partial Module MotoreGrafico


    'SEZIONE CURVE INTEGRALI
    'Procedura per il tracciamento della curva integrale col metodo di Eulero
    Public Sub TracciaCurvaIntegraleE(ByVal a As String, ByVal b As String,
                        ByVal x0 As String, ByVal y0 As String, ByVal passo As String,
                        ByVal n As Integer, ByVal colore As Color, ByVal spessore As Integer,
                        ByVal tratteggio As Integer, ByVal TipoGrafico As Integer,
                        ByVal rendering As Integer)


        Dim it As Integer
        Dim a1, b1 As String, DErrore As Integer
        Dim h As Double, k As Double, x As Double, y As Double


        ' Each of the n iterations draws one segment from the current point to the next Euler
        ' estimate, so n is also the number of segments drawn.
        For it = 1 To n
            DErrore = 0

            ' The value goes in wrapped in parentheses so negative numbers keep their precedence:
            ' with x0 = "-2", "x^2" becomes "(-2)^2", not "-2^2".
            a1 = Replace(a, "x", "(" & x0 & ")")
            a1 = Replace(a1, "y", "(" & y0 & ")")
            a1 = Parser.valuta(a1, "1")
            ' Errors from both evaluations are summed so that either one stops the curve.
            DErrore += Parser.Errore_Parser

            b1 = Replace(b, "x", "(" & x0 & ")")
            b1 = Replace(b1, "y", "(" & y0 & ")")
            b1 = Parser.valuta(b1, "1")
            DErrore += Parser.Errore_Parser

            ' Leaving the loop keeps the segments already drawn, so the curve simply ends at the
            ' last point where both expressions evaluated.
            If DErrore > 0 Then Exit For


            ' Explicit Euler step, new = old + passo * slope. With a = "y", b = "-x", start (1, 0)
            ' and passo 0.1: a1 = 0 and b1 = -1, so h = 0, k = -0.1 and the segment runs from (1,
            ' 0) to (1, -0.1).
            h = CDbl(passo) * CDbl(a1)
            k = CDbl(passo) * CDbl(b1)
            x = CDbl(x0) + h
            y = CDbl(y0) + k


            ' TipoGrafico 1 draws the trajectory in the x-y plane. 2 draws x against time and any
            ' other value draws y against time. Time here is passo * (it - 1), so these plots
            ' always start at time 0.
            If TipoGrafico = 1 Then
                TracciaSegmento(CDbl(x0), CDbl(y0), x, y, colore, spessore, tratteggio, rendering)

            ElseIf TipoGrafico = 2 Then   'Tipo='Tx'
                TracciaSegmento((CDbl(passo) * (it - 1)), CDbl(x0), (CDbl(passo) * it), x, colore, spessore, tratteggio, rendering)
            Else   'Tipo='Ty'
                TracciaSegmento((CDbl(passo) * (it - 1)), CDbl(y0), (CDbl(passo) * it), y, colore, spessore, tratteggio, rendering)
            End If
            ' The new point is stored back as a string with up to 14 decimals because the next
            ' step pastes it into the expressions. Format and CDbl both follow the current
            ' culture, so the decimal separator survives the round trip.
            x0 = Format(x, "0.##############")
            y0 = Format(y, "0.##############")
        Next it


    End Sub


    ''' <summary>
    ''' Same Euler stepping and plot choices as TracciaCurvaIntegraleE, but each step is drawn with
    ''' TracciaSegmentoEstremi, which takes no rendering argument.
    ''' </summary>
    Public Sub TracciaCurvaIntegraleE_Punti(ByVal a As String, ByVal b As String,
                       ByVal x0 As String, ByVal y0 As String, ByVal passo As String,
                       ByVal n As Integer, ByVal colore As Color, ByVal spessore As Integer,
                       ByVal tratteggio As Integer, ByVal TipoGrafico As Integer)

        Dim it As Integer
        Dim a1, b1 As String, DErrore As Integer
        Dim h As Double, k As Double, x As Double, y As Double

        For it = 1 To n
            DErrore = 0

            a1 = Replace(a, "x", "(" & x0 & ")")
            a1 = Replace(a1, "y", "(" & y0 & ")")
            a1 = Parser.valuta(a1, "1")
            DErrore += Parser.Errore_Parser

            b1 = Replace(b, "x", "(" & x0 & ")")
            b1 = Replace(b1, "y", "(" & y0 & ")")
            b1 = Parser.valuta(b1, "1")
            DErrore += Parser.Errore_Parser

            If DErrore > 0 Then Exit For


            h = CDbl(passo) * CDbl(a1)
            k = CDbl(passo) * CDbl(b1)
            x = CDbl(x0) + h
            y = CDbl(y0) + k

            If TipoGrafico = 1 Then
                TracciaSegmentoEstremi(CDbl(x0), CDbl(y0), x, y, colore, spessore, tratteggio)
            ElseIf TipoGrafico = 2 Then       'Tipo='Tx'
                TracciaSegmentoEstremi((CDbl(passo) * (it - 1)), CDbl(x0), (CDbl(passo) * it), x, colore, spessore, tratteggio)
            Else       'Tipo='Ty'
                TracciaSegmentoEstremi((CDbl(passo) * (it - 1)), CDbl(y0), (CDbl(passo) * it), y, colore, spessore, tratteggio)
            End If
            x0 = Format(x, "0.##############")
            y0 = Format(y, "0.##############")
        Next it

    End Sub

    'Procedura per il tracciamento della curva integrale col metodo di Runge Kutta
    Public Sub TracciaCurvaIntegraleSistNonAut(ByVal a As String, ByVal b As String,
                ByVal t0 As String, ByVal x0 As String, ByVal y0 As String, ByVal passo As String,
                ByVal n As Integer, ByVal colore As Color, ByVal spessore As Integer,
                ByVal tratteggio As Integer, ByVal TipoGrafico As Integer, ByVal punti As Boolean,
                ByVal rendering As Integer)


        ' Classical fourth-order Runge-Kutta for a system that may depend on t. Each step
        ' evaluates both expressions at four stages (A at the start, B and C at the half step, D
        ' at the full step), and an error at any stage ends the curve.
        Dim it As Integer
        Dim Sa, Sb As String, DErrore As Integer
        Dim hA, kA, hB, kB, hC, kC, hD, kD As Double
        Dim ht As Double, d1, d2 As Double
        Dim tt0, xt0, yt0 As String
        Dim ts, Xs, Ys As String, tb, xb, yb As Double


        ' The starting strings are kept because t0, x0 and y0 are overwritten every step, and the
        ' start marker after the loop needs the original point.
        tt0 = t0 : xt0 = x0 : yt0 = y0
        ht = CDbl(passo)

        For it = 1 To n
            DErrore = 0

            Sa = Replace(a, "x", "(" & x0 & ")")
            Sa = Replace(Sa, "y", "(" & y0 & ")")
            ' t is replaced last, after x and y already hold numeric text, so the letters the
            ' parser sees are only those left in the user's expression.
            Sa = Replace(Sa, "t", "(" & t0 & ")")
            Sa = Parser.valuta(Sa, "1")
            DErrore += Parser.Errore_Parser

            Sb = Replace(b, "x", "(" & x0 & ")")
            Sb = Replace(Sb, "y", "(" & y0 & ")")
            Sb = Replace(Sb, "t", "(" & t0 & ")")
            Sb = Parser.valuta(Sb, "1")
            DErrore += Parser.Errore_Parser
            If DErrore > 0 Then Exit For


            hA = CDbl(passo) * CDbl(Sa)
            kA = CDbl(passo) * CDbl(Sb)
            ' Stage B input: time at the half step and the state moved half of stage A's
            ' increment.
            ts = Format(CDbl(t0) + CDbl(passo) / 2, "0.##############")
            Xs = Format(CDbl(x0) + hA / 2, "0.############")
            Ys = Format(CDbl(y0) + kA / 2, "0.############")

            Sa = Replace(a, "x", "(" & Xs & ")")
            Sa = Replace(Sa, "y", "(" & Ys & ")")
            Sa = Replace(Sa, "t", "(" & ts & ")")
            Sa = Parser.valuta(Sa, "1")
            DErrore += Parser.Errore_Parser

            Sb = Replace(b, "x", "(" & Xs & ")")
            Sb = Replace(Sb, "y", "(" & Ys & ")")
            Sb = Replace(Sb, "t", "(" & ts & ")")
            Sb = Parser.valuta(Sb, "1")
            DErrore += Parser.Errore_Parser
            If DErrore > 0 Then Exit For


            hB = CDbl(passo) * CDbl(Sa)
            kB = CDbl(passo) * CDbl(Sb)
            ' Stage C uses the same half-step time, but moves the state by half of stage B's
            ' increment instead.
            ts = Format(CDbl(t0) + CDbl(passo) / 2, "0.##############")
            Xs = Format(CDbl(x0) + hB / 2, "0.##############")
            Ys = Format(CDbl(y0) + kB / 2, "0.##############")

            Sa = Replace(a, "x", "(" & Xs & ")")
            Sa = Replace(Sa, "y", "(" & Ys & ")")
            Sa = Replace(Sa, "t", "(" & ts & ")")
            Sa = Parser.valuta(Sa, "1")
            DErrore += Parser.Errore_Parser

            Sb = Replace(b, "x", "(" & Xs & ")")
            Sb = Replace(Sb, "y", "(" & Ys & ")")
            Sb = Replace(Sb, "t", "(" & ts & ")")

            Sb = Parser.valuta(Sb, "1")
            DErrore += Parser.Errore_Parser
            If DErrore > 0 Then Exit For

            hC = CDbl(passo) * CDbl(Sa)
            kC = CDbl(passo) * CDbl(Sb)
            ' Stage D input is the full step in time, with the state moved by all of stage C's
            ' increment.
            ts = Format(CDbl(t0) + CDbl(passo) / 1, "0.##############")
            Xs = Format(CDbl(x0) + hC, "0.##############")
            Ys = Format(CDbl(y0) + kC, "0.##############")

            Sa = Replace(a, "x", "(" & Xs & ")")
            Sa = Replace(Sa, "y", "(" & Ys & ")")
            Sa = Replace(Sa, "t", "(" & ts & ")")
            Sa = Parser.valuta(Sa, "1")
            DErrore += Parser.Errore_Parser

            Sb = Replace(b, "x", "(" & Xs & ")")
            Sb = Replace(Sb, "y", "(" & Ys & ")")
            Sb = Replace(Sb, "t", "(" & ts & ")")
            Sb = Parser.valuta(Sb, "1")
            DErrore += Parser.Errore_Parser
            If DErrore > 0 Then Exit For

            hD = CDbl(passo) * CDbl(Sa)
            kD = CDbl(passo) * CDbl(Sb)

            ' Weighted average of the four increments, with the midpoint stages counted twice.
            ' With a = "1", every stage gives passo, so d1 = (1 + 2 + 2 + 1) / 6 * passo = passo,
            ' matching the exact solution.
            d1 = 1 / 6 * (hA + 2 * hB + 2 * hC + hD)
            d2 = 1 / 6 * (kA + 2 * kB + 2 * kC + kD)
            tb = CDbl(t0) + ht
            xb = CDbl(x0) + d1
            yb = CDbl(y0) + d2

            ' Same plot choices as the Euler routines, but time plots use the real t0 and tb.
            ' punti picks TracciaSegmentoEstremi over TracciaSegmento for each step.
            If TipoGrafico = 1 Then
                If punti Then
                    TracciaSegmentoEstremi(CDbl(x0), CDbl(y0), xb, yb, colore, spessore, tratteggio)
                Else
                    TracciaSegmento(CDbl(x0), CDbl(y0), xb, yb, colore, spessore, tratteggio, rendering)
                End If
            ElseIf TipoGrafico = 2 Then
                If punti Then
                    TracciaSegmentoEstremi(CDbl(t0), CDbl(x0), tb, xb, colore, spessore, tratteggio)
                Else
                    TracciaSegmento(CDbl(t0), CDbl(x0), tb, xb, colore, spessore, tratteggio, rendering)
                End If
            Else
                If punti Then
                    TracciaSegmentoEstremi(CDbl(t0), CDbl(y0), tb, yb, colore, spessore, tratteggio)
                Else
                    TracciaSegmento(CDbl(t0), CDbl(y0), tb, yb, colore, spessore, tratteggio, rendering)
                End If
            End If
            ' The state is again stored as text with up to 14 decimals so it can be substituted in
            ' the next iteration.
            t0 = Format(tb, "0.##############")
            x0 = Format(xb, "0.##############")
            y0 = Format(yb, "0.##############")

        Next it

        ' DErrore accumulates the errors of every evaluation in the step, so an early exit on error
        ' suppresses both the start and end markers.
        If punti And DErrore = 0 Then
            ' The markers take a color that contrasts with the curve: a red curve gets dark-blue
            ' markers, and any other color gets red ones.
            If colore = Color.Red Then
                colore = Color.DarkBlue
            Else
                colore = Color.Red
            End If

            If TipoGrafico = 1 Then
                ' The start marker uses the saved initial strings. The end marker uses the last
                ' computed point, in the same axes the curve was drawn in.
                TracciaPunto(CDbl(xt0), CDbl(yt0), 3, colore, rendering)
                TracciaPunto(xb, yb, 3, colore, rendering)
            ElseIf TipoGrafico = 2 Then
                TracciaPunto(CDbl(tt0), CDbl(xt0), 3, colore, rendering)
                TracciaPunto(tb, xb, 3, colore, rendering)
            Else
                TracciaPunto(CDbl(tt0), CDbl(yt0), 3, colore, rendering)
                TracciaPunto(tb, yb, 3, colore, rendering)
            End If
        End If
    End Sub

    'x'=a(x,y) y'=b(x,y)
    Public Sub TracciaCampo(ByVal a As String, ByVal b As String,
                           ByVal passo As Double, ByVal k As Double,
                           ByVal colore As Color, ByVal spessore As Integer,
                           ByVal tratteggio As Integer, ByVal norm As String,
                           ByVal rendering As Integer)

        ' Draws a field of arrows for x' = a(x, y), y' = b(x, y) on a grid covering the current
        ' plot window.
        Dim x, y As Double
        Dim Sa, Sb As String
        Dim PassoXCampo As Single
        Dim PassoYCampo As Single

        ' The grid spacing is passo times one axis division. With x1 = -10, x2 = 10, NumGradX = 20
        ' and passo 0.5, an arrow is placed every 0.5 units along x.
        PassoXCampo = CSng((x2 - x1) / NumGradX * passo)
        PassoYCampo = CSng((y2 - y1) / NumGradY * passo)

        ' With "NORM" every arrow is rescaled to length k, so only the direction is shown. Any
        ' other value draws arrows proportional to the field, multiplied by k.
        If norm = "NORM" Then
            For x = x1 To x2 Step PassoXCampo
                For y = y1 To y2 Step PassoYCampo
                    Sa = a
                    Sb = b
                    ' Grid coordinates are pasted with at most 6 decimals, enough for the sampling
                    ' step while keeping the expression short.
                    Sa = Replace(Sa, "x", "(" & Format(x, "0.######") & ")")
                    Sa = Replace(Sa, "y", "(" & Format(y, "0.######") & ")")
                    Sb = Replace(Sb, "x", "(" & Format(x, "0.######") & ")")
                    Sb = Replace(Sb, "y", "(" & Format(y, "0.######") & ")")

                    ' FEr is declared inside the loop and reset for every grid point, so a failure
                    ' at one point only skips that arrow.
                    Dim FEr As Integer = 0

                    Sa = Parser.valuta(Sa, "1")
                    FEr += Parser.Errore_Parser

                    Sb = Parser.valuta(Sb, "1")
                    FEr += Parser.Errore_Parser

                    If FEr = 0 Then
                        Dim vettore As Double
                        vettore = Math.Sqrt(CDbl(Sa) ^ 2 + CDbl(Sb) ^ 2)
                        ' Points where the field is exactly zero have no direction, so no arrow is
                        ' drawn there and the division by zero is avoided.
                        If vettore <> 0 Then
                            TracciaVettore(x, y, (CDbl(Sa) * k / vettore), (CDbl(Sb) * k / vettore), colore, spessore, tratteggio, rendering)
                        End If
                    End If
                Next
            Next
        Else

            For x = x1 To x2 Step PassoXCampo
                For y = y1 To y2 Step PassoYCampo
                    Sa = a
                    Sb = b
                    Sa = Replace(Sa, "x", "(" & Format(x, "0.######") & ")")
                    Sa = Replace(Sa, "y", "(" & Format(y, "0.######") & ")")
                    Sb = Replace(Sb, "x", "(" & Format(x, "0.######") & ")")
                    Sb = Replace(Sb, "y", "(" & Format(y, "0.######") & ")")

                    Dim FEr As Integer = 0

                    Sa = Parser.valuta(Sa, "1")
                    FEr += Parser.Errore_Parser
                    Sb = Parser.valuta(Sb, "1")
                    FEr += Parser.Errore_Parser

                    If FEr = 0 Then
                        ' In the non-normalized case the arrow components are the field values
                        ' times k, so arrow length grows with field strength.
                        TracciaVettore(x, y, CDbl(Sa) * k, CDbl(Sb) * k, colore, spessore, tratteggio, rendering)
                    End If
                Next
            Next

        End If
    End Sub
    'Procedura per il tracciamento di un campo di vettori inerenti al sistema di equaz. differenziali
    Public Sub TracciaCampo1(ByVal a As String, ByVal b As String, ByVal da As Double,
                            ByVal al As Double, ByVal x As String, ByVal y As String,
                            ByVal N As Integer, ByVal k As Double, ByVal s As String,
                            ByVal colore As Color, ByVal spessore As Integer,
                            ByVal tratteggio As Integer, ByVal rendering As Integer, ByVal tipo As String)

        ' Places arrows of the field (x, y) along a parametric curve (a(t), b(t)) for t from da to
        ' al. With tipo empty the full field vector is drawn. Otherwise the field is first
        ' projected onto the curve's tangent or normal.
        Dim t, Vx, Vy, Vt, Vu, VNorm As Double
        Dim t1 As String, passo As Single, FEr As Integer
        Dim Dx, Dy, dx_dt, dy_dx, Vd, Vd1, Sx, Sy, CorNor, PartePrin As String

        ' The interval is split into N parts and sampled at N + 1 points. With da = 0, al = 1 and
        ' N = 4 the samples fall at t = 0, 0.25, 0.5, 0.75 and 1.
        passo = CSng((al - da) / N)

        If tipo = "" Then
            ' t here is an integer counter running from 0 to N. The curve parameter is da + passo
            ' * t.
            For t = 0 To N
                t1 = "(" & Format(da + passo * t, "0.########") & ")"

                FEr = 0
                ' Only t is substituted here, because a and b describe the curve's coordinates,
                ' not the field.
                Sx = Parser.valuta(Replace(a, "t", t1), "1") : FEr += Parser.Errore_Parser
                Sy = Parser.valuta(Replace(b, "t", t1), "1") : FEr += Parser.Errore_Parser

                If FEr = 0 Then
                    Vt = CDbl(Sx)
                    Vu = CDbl(Sy)

                    ' The field expressions are evaluated at the curve point (Vt, Vu), which
                    ' becomes the tail of the arrow.
                    Dx = Parser.valuta(Replace(Replace(x, "x", "(" & Format(Vt, "0.########") & ")"), "y", "(" & Format(Vu, "0.########") & ")"), "1") : FEr += Parser.Errore_Parser
                    Dy = Parser.valuta(Replace(Replace(y, "x", "(" & Format(Vt, "0.########") & ")"), "y", "(" & Format(Vu, "0.########") & ")"), "1") : FEr += Parser.Errore_Parser
                    If FEr = 0 Then
                        Vx = CDbl(Dx)
                        Vy = CDbl(Dy)
                        If s = "NORM" Then
                            VNorm = Math.Sqrt(Vx ^ 2 + Vy ^ 2)
                            ' Vectors with a magnitude of 1e-6 or less are skipped, since
                            ' normalizing them would amplify rounding noise into an arbitrary
                            ' direction.
                            If VNorm > 0.000001 Then
                                TracciaVettore(Vt, Vu, (k * Vx / VNorm), (k * Vy / VNorm), colore, spessore, tratteggio, rendering)
                            End If
                        Else
                            TracciaVettore(Vt, Vu, (k * Vx), (k * Vy), colore, spessore, tratteggio, rendering)
                        End If
                    End If
                End If
            Next t
        Else
            For t = 0 To N
                t1 = "(" & Format(da + passo * t, "0.########") & ")"
                FEr = 0
                Sx = Parser.valuta(Replace(a, "t", t1), "1") : FEr += Parser.Errore_Parser
                Sy = Parser.valuta(Replace(b, "t", t1), "1") : FEr += Parser.Errore_Parser
                ' Central difference with a step of 1e-7: the derivative of a is (a(t + h) - a(t -
                ' h)) / (2h), built as one expression string for the parser. The same is then done
                ' for b.
                Dx = Replace(a, "t", "(" & t1 & "+0,0000001)")
                Dy = Replace(a, "t", "(" & t1 & "-0,0000001)")
                dx_dt = Parser.valuta("(" & Dx & "-(" & Dy & "))/0,0000002", "1") : FEr += Parser.Errore_Parser
                Dx = Replace(b, "t", "(" & t1 & "+0,0000001)")
                Dy = Replace(b, "t", "(" & t1 & "-0,0000001)")
                ' dy_dx holds the t-derivative of b, just as dx_dt holds the t-derivative of a.
                ' Together they form the tangent vector (dx_dt, dy_dx).
                dy_dx = Parser.valuta("(" & Dx & "-(" & Dy & "))/0,0000002", "1") : FEr += Parser.Errore_Parser

                If FEr = 0 Then
                    Vt = CDbl(Sx)
                    Vu = CDbl(Sy)
                    Dx = Parser.valuta(Replace(Replace(x, "x", "(" & Format(Vt, "0.########") & ")"), "y", "(" & Format(Vu, "0.########") & ")"), "1") : FEr += Parser.Errore_Parser
                    Dy = Parser.valuta(Replace(Replace(y, "x", "(" & Format(Vt, "0.########") & ")"), "y", "(" & Format(Vu, "0.########") & ")"), "1") : FEr += Parser.Errore_Parser
                    Vd = Dx
                    Vd1 = Dy
                    ' For the normal component, the field F is projected onto the vector (dy_dx,
                    ' -dx_dt): (F·n) / |T|² times n. Along the x-axis (a = "t", b = "0"), T = (1,
                    ' 0), so the field (2, 3) gives the scalar -3 times (0, -1), which is (0, 3).
                    If tipo = "COMPONENTE NORMALE" Then
                        CorNor = Parser.valuta("(" & Vd & "*(" & dy_dx & ")-(" & Vd1 & ")*(" & dx_dt & "))/((" & dx_dt & ")^2+(" & dy_dx & ")^2)*(" & dy_dx & ")", "1")
                        PartePrin = Parser.valuta("(" & Vd & "*(" & dy_dx & ")-(" & Vd1 & ")*(" & dx_dt & "))/((" & dx_dt & ")^2+(" & dy_dx & ")^2)*(-(" & dx_dt & "))", "1")
                    Else
                        ' For the tangential component, F is projected onto the tangent: (F·T) /
                        ' |T|² times T. In the same x-axis example, the field (2, 3) gives (2, 0).
                        CorNor = Parser.valuta("(" & Vd & "*(" & dx_dt & ")+(" & Vd1 & ")*(" & dy_dx & "))/((" & dx_dt & ")^2+(" & dy_dx & ")^2)*(" & dx_dt & ")", "1")
                        PartePrin = Parser.valuta("(" & Vd & "*(" & dx_dt & ")+(" & Vd1 & ")*(" & dy_dx & "))/((" & dx_dt & ")^2+(" & dy_dx & ")^2)*(" & dy_dx & ")", "1")
                    End If
                    FEr += Parser.Errore_Parser
                    If FEr = 0 Then

                        ' CorNor becomes the arrow's x component and PartePrin its y component, in
                        ' both projection branches.
                        Vx = CDbl(CorNor)
                        Vy = CDbl(PartePrin)
                        If s = "NORM" Then
                            VNorm = Math.Sqrt(Vx ^ 2 + Vy ^ 2)
                            If VNorm > 0.000001 Then
                                TracciaVettore(Vt, Vu, (k * Vx / VNorm), (k * Vy / VNorm), colore, spessore, tratteggio, rendering)
                            End If
                        Else
                            TracciaVettore(Vt, Vu, (k * Vx), (k * Vy), colore, spessore, tratteggio, rendering)
                        End If
                    End If
                End If
            Next t
        End If

    End Sub


End Module
