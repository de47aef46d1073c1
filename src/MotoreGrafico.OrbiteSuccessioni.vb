' Draws iterated maps and sequences onto the shared bitmap: orbits of a two-variable map, orbit
' diagrams of a one-variable map swept over a parameter or over the starting value, the terms of a
' sequence, and a natural cubic spline through listed points. Numbers are substituted as text into
' the expression strings and evaluated by valuta, with Errore_Parser checked after every call. All
' routines draw through Graf with miaPenna1, setting its colour (and mostly width and dash) first.
' The two diagram routines disable the form's controls with DisabilitaComandi and call
' AbilitaComandi on each of their return paths.
Option Strict Off
Option Explicit On

Imports System.Drawing.Imaging
Imports System.Drawing.Drawing2D
Partial Module MotoreGrafico


    ''' <summary>
    ''' Iterates (x,y) -&gt; (s1,s2) n times from (x0,y0), drawing either the orbit in the plane or
    ''' the time series of x or of y, depending on TipoGrafico.
    ''' </summary>
    Public Sub TracciaOrbita2D(ByVal s1 As String, ByVal s2 As String, ByVal colore As Color, ByVal spessore As Integer, ByVal tratteggio As Integer, _
   ByVal x0 As String, ByVal y0 As String, ByVal n As String, ByVal TipoGrafico As String, ByVal SoloPunti As String, ByVal DimPunti As String, _
   ByVal rendering As Integer, ByVal m As String)

        Dim iii As Integer
        Dim eliminapunto As Integer
        Dim valoreX As String, valoreY As String, k As Integer

        ' m is how many leading iterates are computed but not drawn; an empty string draws from
        ' the first.
        If m <> "" Then
            k = CInt(m)
        Else
            k = 0
        End If
        miaPenna1.Color = colore
        miaPenna1.Width = spessore
        miaPenna1.DashStyle = tratteggio

        With Graf
            .SmoothingMode = SmoothingMode.AntiAlias
            ' Only these three exact TipoGrafico strings draw anything; any other value leaves the
            ' bitmap as it was and only reassigns it to the picture box.
            If TipoGrafico = "; GRAFICO: ORBITA" Then
                For iii = 0 To CDbl(n) - 1
                    eliminapunto = 0

                    ' Every letter x and then y in the expression text is replaced by the current
                    ' value in parentheses, so the string handed to valuta is purely numeric.
                    valoreX = Replace(s1, "x", "(" & x0 & ")")
                    valoreX = Replace(valoreX, "y", "(" & y0 & ")")
                    valoreX = valuta(valoreX, "1")
                    ' Errors from both coordinates are summed, so a failure in either one ends the
                    ' whole orbit at this step.
                    eliminapunto = eliminapunto + Errore_Parser

                    valoreY = Replace(s2, "x", "(" & x0 & ")")
                    valoreY = Replace(valoreY, "y", "(" & y0 & ")")
                    valoreY = valuta(valoreY, "1")
                    eliminapunto = eliminapunto + Errore_Parser

                    If eliminapunto = 0 Then
                        ' With m = "3", iterations 0, 1 and 2 only move the point; drawing starts
                        ' at iteration 3.
                        If iii > k - 1 Then
                            If SoloPunti = "0" Then
                                ' The grey arrow runs from the current point to the next one; its
                                ' components are the differences, with the strings coerced to
                                ' numbers because Option Strict is off.
                                TracciaVettore(x0, y0, valoreX - x0, valoreY - y0, Color.Gray, spessore, tratteggio, rendering)
                            End If
                            TracciaPunto(x0, y0, DimPunti, colore, rendering)
                        End If
                        ' Both coordinates are updated only after both were computed, so the new y
                        ' is evaluated from the old x, not the new one.
                        x0 = valoreX : y0 = valoreY
                    Else
                        Exit Sub
                    End If
                Next
                ' After the loop (x0,y0) holds the n-th iterate, which no loop pass draws, so it
                ' is drawn here regardless of m.
                TracciaPunto(x0, y0, DimPunti, colore, rendering)

            ElseIf TipoGrafico = "; GRAFICO: X" Then
                ' Time-series mode: the horizontal axis is the iteration index and the vertical
                ' axis is x; m is not used here and the point size is fixed at 3.
                For iii = 0 To CDbl(n) - 1
                    eliminapunto = 0

                    valoreX = Replace(s1, "x", "(" & x0 & ")")
                    valoreX = Replace(valoreX, "y", "(" & y0 & ")")
                    valoreX = valuta(valoreX, "1")
                    eliminapunto = eliminapunto + Errore_Parser

                    valoreY = Replace(s2, "x", "(" & x0 & ")")
                    valoreY = Replace(valoreY, "y", "(" & y0 & ")")
                    valoreY = valuta(valoreY, "1")
                    eliminapunto = eliminapunto + Errore_Parser

                    If eliminapunto = 0 Then
                        If SoloPunti = 0 Then
                            TracciaSegmento(iii, x0, iii + 1, valoreX, Color.Gray, spessore, tratteggio, rendering)
                        End If
                        TracciaPunto(iii, x0, 3, colore, rendering)
                        x0 = valoreX : y0 = valoreY
                    Else
                        Exit Sub
                    End If
                Next
                ' The final x value is placed at index n, the end of the last segment.
                TracciaPunto(n, x0, 3, colore, rendering)

            ElseIf TipoGrafico = "; GRAFICO: Y" Then
                ' Same as the x mode, but plots the y coordinate against the iteration index.
                For iii = 0 To CDbl(n) - 1
                    eliminapunto = 0

                    valoreX = Replace(s1, "x", "(" & x0 & ")")
                    valoreX = Replace(valoreX, "y", "(" & y0 & ")")
                    valoreX = valuta(valoreX, "1")
                    eliminapunto = eliminapunto + Errore_Parser

                    valoreY = Replace(s2, "x", "(" & x0 & ")")
                    valoreY = Replace(valoreY, "y", "(" & y0 & ")")
                    valoreY = valuta(valoreY, "1")
                    eliminapunto = eliminapunto + Errore_Parser

                    If eliminapunto = 0 Then
                        If SoloPunti = 0 Then
                            TracciaSegmento(iii, y0, iii + 1, valoreY, Color.Gray, spessore, tratteggio, rendering)
                        End If
                        TracciaPunto(iii, y0, 3, colore, rendering)
                        x0 = valoreX : y0 = valoreY
                    Else
                        Exit Sub
                    End If
                Next
                TracciaPunto(n, y0, 3, colore, rendering)
            End If
        End With
        FrmGrafico.PictureBox1.Image = ImBitMap
        Exit Sub
        Resume Next

    End Sub


    ''' <summary>
    ''' Orbit diagram in the parameter: for each r from min to max, r is substituted into funz, the
    ''' map is iterated m times from x0, and the iterates after the first n are plotted above r.
    ''' </summary>
    Public Sub TracciaDiagOrbite(ByVal funz As String, ByVal x0 As String, ByVal colore As Color, _
    ByVal spessore As Integer, ByVal tratteggio As Integer, ByVal min As Double, ByVal max As Double, _
    ByVal passo As Double, ByVal m As Integer, ByVal n As Integer)

        Dim contapti As Integer, r As Double
        Dim Errore As Integer, eliminapunto As Integer
        Dim Risultato, Dominio_X0 As String, TEMPO As Integer, Condizione_Iniziale As String
        Dim contacicli As Integer

        contapti = 0
        FrmGrafico.ProgressBar1.Value = 0
        FrmGrafico.Panel1.Visible = True
        FrmGrafico.LabelElaborazioneInCorso.Text = " Elaborazione in corso:  0%"
        Application.DoEvents()

        DisabilitaComandi()
        miaPenna1.Color = colore
        miaPenna1.Width = spessore
        miaPenna1.DashStyle = tratteggio

        ' The sweep is clipped to the visible range x1..x2; for example min 0, max 4 with a window
        ' of 2..3 sweeps only 2..3, and no overlap returns at once.
        If x1 > min Then min = x1
        If x2 < max Then max = x2
        If min > x2 Or max < x1 Then
            FrmGrafico.Panel1.Visible = False
            AbilitaComandi()
            Exit Sub
        End If

        With Graf
            .SmoothingMode = SmoothingMode.AntiAlias

            For r = min To max Step passo
                contapti = contapti + 1

                Condizione_Iniziale = x0
                ' Every letter r becomes the value in fixed-point form with up to twelve decimals;
                ' the text still contains x, which valuta fills from its second argument.
                Dominio_X0 = Replace(funz, "r", "(" & Format(r, "0.############") & ")")

                Errore = 0

                For TEMPO = 1 To m
                    Risultato = valuta(Dominio_X0, Condizione_Iniziale)
                    Errore = Errore + Errore_Parser
                    ' An evaluation error abandons only this r; the sweep continues with the next
                    ' one.
                    If Errore <> 0 Then
                        Exit For
                    End If
                    ' With m = 200 and n = 100, iterates 101 to 200 are drawn, one-pixel points,
                    ' so the first hundred act as transient.
                    If TEMPO > n Then
                        TracciaPunto(r, Risultato, 1, colore, 0)
                    End If
                    Condizione_Iniziale = Risultato
                Next

                ' The flag is only seen here, once per r, and is reset so the next run is not
                ' stopped at its first value.
                If FrmGrafico.InterrompeElaborazione = True Then
                    FrmGrafico.InterrompeElaborazione = False
                    FrmGrafico.Panel1.Visible = False
                    AbilitaComandi()
                    Exit Sub
                End If
                ' Only the remainder is used: every tenth r updates the progress display and pumps
                ' messages, which is when a stop request can arrive.
                eliminapunto = Math.DivRem(contapti, 10, contacicli)

                If contacicli = 0 Then
                    Cursor.Current = Cursors.WaitCursor
                    ' Progress is the fraction of the range covered, so r = 2.5 in a 2..3 sweep
                    ' shows 50%.
                    FrmGrafico.LabelElaborazioneInCorso.Text = " Elaborazione in corso:  " & Format((r - min) / (max - min) * 100, "0") & "%"
                    FrmGrafico.ProgressBar1.Value = (r - min) / (max - min) * 100
                    Application.DoEvents()
                End If
            Next
        End With

        FrmGrafico.Panel1.Visible = False
        AbilitaComandi()

    End Sub

    ''' <summary>
    ''' Same sweep as TracciaDiagOrbite, but the swept value r is the starting point of the
    ''' iteration and funz is used unchanged; only the pen colour is set.
    ''' </summary>
    Public Sub TracciaDiagOrbiteX0(ByVal funz As String, ByVal colore As Color, ByVal min As Double, ByVal max As Double, _
     ByVal passo As Double, ByVal m As Integer, ByVal n As Integer)

        Dim contapti, TEMPO As Integer, r As Double
        Dim Errore As Integer, eliminapunto As Integer
        Dim Risultato, Condizione_Iniziale As String
        Dim contacicli As Integer

        contapti = 0
        FrmGrafico.ProgressBar1.Value = 0
        FrmGrafico.Panel1.Visible = True
        FrmGrafico.LabelElaborazioneInCorso.Text = " Elaborazione in corso:  0%"
        Application.DoEvents()

        DisabilitaComandi()
        miaPenna1.Color = colore

        If x1 > min Then min = x1
        If x2 < max Then max = x2
        If min > x2 Or max < x1 Then
            FrmGrafico.Panel1.Visible = False
            AbilitaComandi()
            Exit Sub
        End If

        With Graf
            .SmoothingMode = SmoothingMode.AntiAlias

            For r = min To max Step passo

                contapti = contapti + 1

                ' Each orbit starts from r itself, converted to text for valuta.
                Condizione_Iniziale = r 'condizione iniziale

                Errore = 0

                For TEMPO = 1 To m
                    Risultato = valuta(funz, Condizione_Iniziale) 'in x viene messo x0
                    Errore = Errore + Errore_Parser
                    If Errore <> 0 Then
                        Exit For
                    End If
                    If TEMPO > n Then
                        TracciaPunto(r, Risultato, 1, colore, 0)
                    End If
                    Condizione_Iniziale = Risultato
                Next

                If FrmGrafico.InterrompeElaborazione = True Then
                    FrmGrafico.InterrompeElaborazione = False
                    FrmGrafico.Panel1.Visible = False
                    AbilitaComandi()
                    Exit Sub
                End If

                eliminapunto = Math.DivRem(contapti, 10, contacicli)

                If contacicli = 0 Then
                    Cursor.Current = Cursors.WaitCursor
                    FrmGrafico.LabelElaborazioneInCorso.Text = " Elaborazione in corso:  " & Format((r - min) / (max - min) * 100, "0") & "%"
                    FrmGrafico.ProgressBar1.Value = (r - min) / (max - min) * 100
                    Application.DoEvents()
                End If
            Next
        End With

        FrmGrafico.Panel1.Visible = False
        AbilitaComandi()
    End Sub

    ''' <summary>
    ''' Disables the form's commands while a diagram is being computed, so that during
    ''' Application.DoEvents the user cannot start other actions through them; AbilitaComandi
    ''' restores the same set.
    ''' </summary>
    Public Sub DisabilitaComandi()

        FrmGrafico.GroupBox1.Enabled = False
        FrmGrafico.GroupBox2.Enabled = False
        FrmGrafico.GroupBox3.Enabled = False
        FrmGrafico.PulsDefFunz.Enabled = False
        FrmGrafico.PulsImposta.Enabled = False
        FrmGrafico.PulsCancSel.Enabled = False
        FrmGrafico.PulsTracciaSel.Enabled = False
        FrmGrafico.PulsReset.Enabled = False
        FrmGrafico.ListBoxOggetti.Enabled = False
        FrmGrafico.ToolStripDropDownButton1.Enabled = False
        FrmGrafico.ToolStripDropDownButton3.Enabled = False
        FrmGrafico.ToolStripDropDownButton5.Enabled = False
        FrmGrafico.CheckBox1.Enabled = False
        FrmGrafico.Label2.Enabled = False

    End Sub

    Public Sub AbilitaComandi()
        FrmGrafico.GroupBox1.Enabled = True
        FrmGrafico.GroupBox2.Enabled = True
        FrmGrafico.GroupBox3.Enabled = True
        FrmGrafico.PulsDefFunz.Enabled = True
        FrmGrafico.PulsImposta.Enabled = True
        FrmGrafico.PulsCancSel.Enabled = True
        FrmGrafico.PulsReset.Enabled = True
        FrmGrafico.PulsTracciaSel.Enabled = True
        FrmGrafico.ListBoxOggetti.Enabled = True
        FrmGrafico.ToolStripDropDownButton1.Enabled = True
        FrmGrafico.ToolStripDropDownButton3.Enabled = True
        FrmGrafico.ToolStripDropDownButton5.Enabled = True
        FrmGrafico.CheckBox1.Enabled = True
        FrmGrafico.Label2.Enabled = True
    End Sub

    ''' <summary>
    ''' Draws the terms of the sequence s over the visible index range, after substituting the
    ''' current parameter values.
    ''' </summary>
    Public Sub TracciaSuccessione(ByVal s As String, ByVal SoloPunti As String, ByVal colore As Color, ByVal spessore As Integer, ByVal tratteggio As Integer, ByVal raggio As Integer, ByVal rendering As Integer)
        Dim i As Integer, intx1 As Integer, intx2 As Integer, dx As Integer, v1 As String, v2 As String
        Dim Errore As Integer

        miaPenna1.Color = colore
        miaPenna1.Width = spessore
        miaPenna1.DashStyle = tratteggio

        ' Column 0 holds each parameter's name and column 4 its value; every occurrence of the
        ' name in s is replaced by the parenthesised value.
        With FrmDefFunz.DataGridParametri
            For i = 0 To NumeroParametri - 1
                s = Replace(s, .Item(0, i).Value, "(" & .Item(4, i).Value.ToString & ")")
            Next
        End With

        ' Indices come from the window bounds truncated toward minus infinity; negative indices
        ' are clamped to 0, so a window entirely left of 0 draws nothing.
        intx1 = CInt(Int(x1))
        intx2 = CInt(Int(x2))

        If intx1 < 0 Then intx1 = 0
        If intx2 < 0 Then intx2 = 0
        ' The step keeps the count near 100 terms: a window 0..1000 gives dx = 10, while 0..50
        ' gives 0, raised to 1.
        dx = CInt(Int((intx2 - intx1) / 100))
        If dx = 0 Then dx = 1

        With Graf
            .SmoothingMode = SmoothingMode.AntiAlias
            ' Each step evaluates the terms at i and i + dx and joins them, so interior points are
            ' drawn twice, once as each segment's end.
            For i = intx1 To intx2 - 1 Step dx
                Errore = 0
                v1 = valuta(s, Format(i, "0.############"))
                Errore = Errore + Errore_Parser
                v2 = valuta(s, Format(i + dx, "0.############"))
                Errore = Errore + Errore_Parser
                ' A failed evaluation skips only this pair of terms.
                If Errore = 0 Then
                    If SoloPunti = 0 Then
                        TracciaSegmento(i, v1, i + dx, v2, Color.Gray, spessore, tratteggio, rendering)
                    End If
                    TracciaPunto(i, v1, raggio, colore, rendering)
                    TracciaPunto(i + dx, v2, raggio, colore, rendering)
                End If
            Next

        End With
        FrmGrafico.PictureBox1.Image = ImBitMap
    End Sub

    ''' <summary>
    ''' Draws a natural cubic spline through points given as "x|y;" pairs, one cubic per interval
    ''' between consecutive x values.
    ''' </summary>
    Public Sub TracciaSpline(ByVal Dati As String, ByVal colore As Color, ByVal spessore As Integer, ByVal tratteggio As Integer, ByVal raggio As Integer, ByVal rendering As Integer)

        Dim s As String, i As Integer, cont As Integer, iniziopunto As Integer, finepunto As Integer, lunghezzadati As Integer, finestringa As Integer

        ' The fixed arrays bound the number of points the routine can hold.
        Dim x(2002) As Double, y(2002) As Double, h(2002) As Double, w(2002) As Double
        Dim riga1(2002) As Double, riga2(2002) As Double, m(2002) As Double, a(2002) As Double
        Dim b As Double, c As Double, d As Double, termineNoto As Double
        ' OPERAZIONI PRELIMINARI

        cont = 0
        ' Each pair must end with ";" and use "|" between x and y; for "0|1;2|3;" the loop reads
        ' two points, and text after the last ";" is ignored.
        iniziopunto = 1
        finestringa = InStr(iniziopunto, Dati, ";")
        Do Until finestringa = 0
            s = Mid(Dati, iniziopunto, finestringa - iniziopunto)
            finepunto = InStr(s, "|")
            x(cont) = CDbl(Mid(s, 1, finepunto - 1))
            y(cont) = CDbl(Mid(s, finepunto + 1))
            iniziopunto = finestringa + 1
            finestringa = InStr(iniziopunto, Dati, ";")
            cont = cont + 1
        Loop
        lunghezzadati = cont

        ' CALCOLO FUNZIONI CUBICHE

        For i = 0 To lunghezzadati - 1

            ' h holds interval widths and w the slope of the chord over each interval.
            h(i) = x(i + 1) - x(i)
            w(i) = 1 / h(i) * (y(i + 1) - y(i))
        Next i


        ' Forward elimination of the tridiagonal system for the second derivatives at the interior
        ' points; riga1 is the reduced diagonal and riga2 the reduced right-hand side.
        riga1(1) = 2 * (h(0) + h(1))
        riga2(1) = 6 * (w(1) - w(0))

        For i = 2 To lunghezzadati - 2
            riga1(i) = 2 * (h(i) + h(i - 1)) - (h(i - 1) ^ 2) / riga1(i - 1)
            riga2(i) = 6 * (w(i) - w(i - 1)) - h(i - 1) * riga2(i - 1) / riga1(i - 1)
        Next i

        ' Natural end conditions: the second derivative is zero at the first and last point.
        m(lunghezzadati - 1) = 0

        m(0) = 0
        ' Back substitution recovers each interior second derivative from the one to its right.
        For i = lunghezzadati - 2 To 1 Step -1
            m(i) = (riga2(i) - h(i) * m(i + 1)) / riga1(i)
        Next i

        For i = 0 To lunghezzadati - 1
            ' a(i) is the spline's first derivative at x(i): chord slope minus h/3 of m(i) and h/6
            ' of m(i+1).
            a(i) = -h(i) / 6 * m(i + 1) - h(i) / 3 * m(i) + 1 / h(i) * (y(i + 1) - y(i))
        Next i

        For i = 0 To lunghezzadati - 2

            Try
                ' The local form y(i) + a(x-xi) + m(i)/2 (x-xi)^2 + d (x-xi)^3 is expanded into
                ' plain powers of x, so TracciaCubica receives d, c, b and a constant term valid
                ' over x(i)..x(i+1).
                d = (m(i + 1) - m(i)) / (6 * h(i))
                c = x(i) * (m(i) - m(i + 1)) / (2 * h(i)) + m(i) / 2
                b = a(i) + x(i) ^ 2 * (m(i + 1) - m(i)) / (2 * h(i)) - x(i) * m(i)
                termineNoto = -(6 * a(i) * h(i) * x(i) - 3 * h(i) * (x(i) ^ 2 * m(i) + 2 * y(i)) + x(i) ^ 3 * (m(i + 1) - m(i))) / (6 * h(i))

                TracciaCubica(d, c, b, termineNoto, x(i), x(i + 1), colore, spessore, tratteggio, raggio, rendering)
            Catch ex As Exception

            End Try
        Next i
        ' The last point is marked in red by evaluating the coefficients left by the final loop
        ' pass at the last x; it is drawn only when raggio is positive.
        Try
            If raggio > 0 Then
                TracciaPunto(x(lunghezzadati - 1), d * (x(lunghezzadati - 1) ^ 3) + c * (x(lunghezzadati - 1) ^ 2) + b * x(lunghezzadati - 1) + termineNoto, raggio, Color.Red, rendering)
            End If
        Catch ex As Exception
        End Try
    End Sub

End Module
