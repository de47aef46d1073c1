' Fits a curve to point data given as text and draws it together with optional overlays. Three
' fits are covered: a power fit by least squares on ln x and ln y, a logarithmic fit by least
' squares on ln x against raw y, and a cubic fit whose coefficients come from Regressione_cubica.
' Each routine first parses "x|y;" records into arrays, then computes the coefficients as text. It
' then hands a formula string to traccia. Finally it optionally draws residual squares or
' segments, red data points and a dark blue centroid through TracciaQuad, TracciaSegmento and
' TracciaPunto.
Imports System.Math

Partial Module MotoreGrafico


    ''' <summary>
    ''' Fits y = a*x^b by taking logs of both coordinates and running a straight-line least-squares
    ''' fit on them; the original values are kept for drawing.
    ''' </summary>
    Public Sub TracciaRegresFPot(ByVal Dati As String, ByVal colore As Color, ByVal spessore As Integer, ByVal tratteggio As Integer, ByVal raggio As Integer, ByVal MostraPunti As Integer, ByVal baricentro As Integer, ByVal scarti As Integer, ByVal qscarti As Integer, ByVal opacità As Integer, ByVal rendering As Integer)

        Dim altro As String, N_strumenti As String, txt As String
        Dim p1 As Integer, p2 As Integer
        Dim l1 As Integer, l2 As Integer, i As Integer, sumn As Integer
        ' Indices run 0 to 2000, so at most 2001 records fit; one more raises an exception that
        ' nothing here catches.
        Dim DatiX(2000) As Double, DatiY(2000) As Double, DatiXorig(2000) As Double, DatiYorig(2000) As Double
        Dim sumx As Double, sumy As Double, sumx2 As Double, sumy2 As Double, sumxy As Double, sumlx2 As Double
        Dim precisione As Double, valore As Double

        l1 = 0
        p1 = 1
        ' Only text ending in ';' counts as a record, so anything after the last ';' is dropped;
        ' the text on each side of '|' is converted to Double on assignment.
        p2 = InStr(p1, Dati, ";")

        Do While p2 > 0
            altro = Mid(Dati, p1, p2 - p1)
            l2 = InStr(altro, "|")
            DatiX(l1) = Mid(altro, 1, l2 - 1)
            DatiY(l1) = Mid(altro, l2 + 1)
            p1 = p2 + 1
            p2 = InStr(p1, Dati, ";")
            l1 = l1 + 1
        Loop
        sumn = l1


        ' The working arrays are overwritten with logarithms below, so the raw values are copied
        ' first for plotting and residuals.
        For i = 0 To sumn - 1
            DatiXorig(i) = DatiX(i)
            DatiYorig(i) = DatiY(i)
        Next

        ' Raw sums are used only for the centroid.
        For i = 0 To sumn - 1
            sumx = sumx + DatiX(i)
        Next

        For i = 0 To sumn - 1
            sumy = sumy + DatiY(i)
        Next

        ' Log of zero gives -Infinity and of a negative number NaN, and these values flow on into
        ' every sum.
        For i = 0 To sumn - 1
            DatiX(i) = Log(DatiX(i))
        Next

        For i = 0 To sumn - 1
            DatiY(i) = Log(DatiY(i))
        Next

        ' Despite the names, sumx2 is the sum of ln x, sumy2 the sum of ln y, and sumlx2 the sum
        ' of (ln x)^2.
        For i = 0 To sumn - 1
            sumx2 = sumx2 + DatiX(i)
        Next

        For i = 0 To sumn - 1
            sumy2 = sumy2 + DatiY(i)
        Next

        For i = 0 To sumn - 1
            sumxy = sumxy + DatiX(i) * DatiY(i)
        Next

        For i = 0 To sumn - 1
            sumlx2 = sumlx2 + (DatiX(i) ^ 2)
        Next

        ' The exponent b is the slope of ln y on ln x. For (1,2),(2,8): sums ln x=0.693, ln
        ' y=2.773, products=1.441, squares=0.480, so b=(2*1.441-0.693*2.773)/(2*0.480-0.480^2)=2.
        N_strumenti = Format((sumn * sumxy - sumx2 * sumy2) / (sumn * sumlx2 - sumx2 ^ 2), "0.########")
        ' The coefficient a is e raised to the intercept: e^((2.773-2*0.693)/2)=2, giving y=2x^2;
        ' both values are rounded to 8 decimals, and residuals reuse these rounded strings.
        txt = Format(E ^ ((sumy2 - N_strumenti * sumx2) / sumn), "0.########")

        Try
            ' Each drawing call sits in its own empty Try, so a failure skips only that element
            ' and never stops the routine.
            traccia(txt + "*x^" + N_strumenti, colore, spessore, tratteggio, 150, 0, 0, "-INF", "+INF", 0, rendering)
        Catch excpt As Exception
        End Try

        ' Residual squares take priority, and segments are drawn only when squares are off; each
        ' square's side equals the distance between the observed and fitted y.
        If qscarti Then
            For i = 0 To sumn - 1
                Try
                    valore = txt * DatiXorig(i) ^ N_strumenti
                    precisione = Abs(valore - DatiYorig(i))
                    ' The square always extends right of the point and vertically toward the
                    ' curve: downward when the curve lies below the point, upward otherwise.
                    If valore < DatiYorig(i) Then
                        TracciaQuad(DatiXorig(i), DatiYorig(i), DatiXorig(i) + precisione, DatiYorig(i), DatiXorig(i) + precisione, DatiYorig(i) - precisione, DatiXorig(i), DatiYorig(i) - precisione, Color.Red, 1, 0, opacità, 0)
                    Else
                        TracciaQuad(DatiXorig(i), DatiYorig(i), DatiXorig(i), DatiYorig(i) + precisione, DatiXorig(i) + precisione, DatiYorig(i) + precisione, DatiXorig(i) + precisione, DatiYorig(i), Color.Red, 1, 0, opacità, 0)
                    End If
                Catch excpt As Exception
                End Try
            Next i
        ElseIf scarti Then
            For i = 0 To sumn - 1
                Try
                    ' The vertical segment joins each original point to the fitted curve at the
                    ' same x.
                    TracciaSegmento(DatiXorig(i), DatiYorig(i), DatiXorig(i), txt * DatiXorig(i) ^ N_strumenti, Color.Red, 1, 0, 0)
                Catch excpt As Exception
                End Try
            Next i
        End If

        If MostraPunti Then
            For i = 0 To sumn - 1
                Try
                    TracciaPunto(DatiXorig(i), DatiYorig(i), raggio, Color.Red, rendering)
                Catch excpt As Exception
                End Try
            Next i
        End If

        If baricentro Then
            Try
                ' The centroid uses the means of the raw coordinates; with no records this is 0/0,
                ' which gives NaN rather than an exception.
                TracciaPunto(sumx / sumn, sumy / sumn, raggio, Color.DarkBlue, rendering)
            Catch excpt As Exception
            End Try
        End If

    End Sub

    ''' <summary>
    ''' Fits y = a + b*ln x by least squares, using ln x as the predictor and raw y as the response.
    ''' </summary>
    Public Sub TracciaRegresLog(ByVal Dati As String, ByVal colore As Color, ByVal spessore As Integer, ByVal tratteggio As Integer, ByVal raggio As Integer, ByVal MostraPunti As Integer, ByVal baricentro As Integer, ByVal scarti As Integer, ByVal qscarti As Integer, ByVal opacità As Integer, ByVal rendering As Integer)

        Dim altro As String, N_strumenti As String, txt As String
        Dim p1 As Integer, p2 As Integer
        Dim l1 As Integer, l2 As Integer, i As Integer, sumn As Integer
        Dim DatiX(2000) As Double, DatiY(2000) As Double, DatiXorig(2000) As Double
        Dim sumx As Double, sumy As Double, sumx2 As Double, sumy2 As Double, sumxy As Double
        Dim precisione As Double, valore As Double

        l1 = 0
        p1 = 1
        p2 = InStr(p1, Dati, ";")

        Do While p2 > 0
            altro = Mid(Dati, p1, p2 - p1)
            l2 = InStr(altro, "|")
            DatiX(l1) = Mid(altro, 1, l2 - 1)
            DatiY(l1) = Mid(altro, l2 + 1)
            p1 = p2 + 1
            p2 = InStr(p1, Dati, ";")
            l1 = l1 + 1
        Loop
        sumn = l1

        ' DatiXorig keeps raw x for drawing, while DatiX now holds ln x; DatiY stays raw.
        For i = 0 To sumn - 1
            DatiXorig(i) = DatiX(i)
            DatiX(i) = Log(DatiX(i))
        Next

        For i = 0 To sumn - 1
            sumx = sumx + DatiXorig(i)
        Next

        ' The names do not match the contents: sumy is the sum of ln x, sumy2 the sum of raw y,
        ' and sumx2 the sum of (ln x)^2.
        For i = 0 To sumn - 1
            sumy = sumy + DatiX(i)
        Next

        For i = 0 To sumn - 1
            sumxy = sumxy + DatiX(i) * DatiY(i)
        Next

        For i = 0 To sumn - 1
            sumx2 = sumx2 + (DatiX(i) ^ 2)
        Next

        For i = 0 To sumn - 1
            sumy2 = sumy2 + DatiY(i)
        Next

        ' For (1,3),(e,5): sum ln x=1, sum y=8, sum of ln x*y=5, sum of (ln x)^2=1, so
        ' b=(2*5-8*1)/(2*1-1)=2 and a=(8-2*1)/2=3, giving y=3+2 ln x.
        N_strumenti = Format((sumn * sumxy - sumy2 * sumy) / (sumn * sumx2 - sumy ^ 2), "0.########")
        txt = Format(((sumy2 - N_strumenti * sumy) / sumn), "0.########")


        Try
            traccia(txt + "+(" + N_strumenti + ")*LN(x)", colore, spessore, tratteggio, 150, 0, 0, "-INF", "+INF", 0, rendering)
        Catch excpt As Exception
        End Try

        If qscarti Then
            For i = 0 To sumn - 1
                Try
                    ' The residual compares the fitted value at raw x with raw y; the square
                    ' geometry is the same as in the power fit.
                    valore = txt + N_strumenti * Log(DatiXorig(i))
                    precisione = Abs(valore - DatiY(i))
                    If valore < DatiY(i) Then
                        TracciaQuad(DatiXorig(i), DatiY(i), DatiXorig(i) + precisione, DatiY(i), DatiXorig(i) + precisione, DatiY(i) - precisione, DatiXorig(i), DatiY(i) - precisione, Color.Red, 1, 0, opacità, 0)
                    Else
                        TracciaQuad(DatiXorig(i), DatiY(i), DatiXorig(i), DatiY(i) + precisione, DatiXorig(i) + precisione, DatiY(i) + precisione, DatiXorig(i) + precisione, DatiY(i), Color.Red, 1, 0, opacità, 0)
                    End If
                Catch excpt As Exception
                End Try
            Next i
        ElseIf scarti Then
            For i = 0 To sumn - 1
                Try
                    TracciaSegmento(DatiXorig(i), DatiY(i), DatiXorig(i), txt + N_strumenti * Log(DatiXorig(i)), Color.Red, 1, 0, 0)
                Catch excpt As Exception
                End Try
            Next i
        End If

        If MostraPunti Then
            For i = 0 To sumn - 1
                Try
                    TracciaPunto(DatiXorig(i), DatiY(i), raggio, Color.Red, rendering)
                Catch excpt As Exception
                End Try
            Next i
        End If

        If baricentro Then
            Try
                ' The mean y comes from sumy2, which holds raw y here.
                TracciaPunto(sumx / sumn, sumy2 / sumn, raggio, Color.DarkBlue, rendering)
            Catch excpt As Exception
            End Try
        End If

    End Sub


    ''' <summary>
    ''' Fits a cubic with Regressione_cubica and draws it with the same overlays as the other fits,
    ''' all on untransformed data.
    ''' </summary>
    Public Sub TracciaCubicaRegres(ByVal Dati As String, ByVal colore As Color, ByVal spessore As Integer, ByVal tratteggio As Integer, ByVal raggio As Integer, ByVal MostraPunti As Integer, ByVal baricentro As Integer, ByVal scarti As Integer, ByVal qscarti As Integer, ByVal opacità As Integer, ByVal rendering As Integer)

        Dim i As Integer
        Dim altro As String
        Dim p1 As Integer, p2 As Integer
        Dim l1 As Integer, l2 As Integer
        Dim DatiX(2000) As Double, DatiY(2000) As Double
        Dim sumx As Double, sumy As Double
        Dim sumn As Integer

        Dim Pa As String = ""
        Dim Pb As String = ""
        Dim Pc As String = ""
        Dim Pd As String = ""

        l1 = 0
        p1 = 1
        p2 = InStr(p1, Dati, ";")

        Do While p2 > 0
            altro = Mid(Dati, p1, p2 - p1)
            l2 = InStr(altro, "|")
            DatiX(l1) = Mid(altro, 1, l2 - 1)
            DatiY(l1) = Mid(altro, l2 + 1)
            p1 = p2 + 1
            p2 = InStr(p1, Dati, ";")
            l1 = l1 + 1
        Loop
        sumn = l1

        ' The fit receives the arrays and the record count; the code below reads Pa to Pd as the
        ' cubic, square, linear and constant coefficients.
        Regressione_cubica(DatiX, DatiY, sumn, Pa, Pb, Pc, Pd)

        For i = 0 To sumn - 1
            sumx = sumx + DatiX(i)
        Next

        For i = 0 To sumn - 1
            sumy = sumy + DatiY(i)
        Next

        Try
            ' Each coefficient after the first is wrapped in parentheses so that a negative value
            ' still forms a valid expression.
            traccia(Pa + "*x^3+(" + Pb + ")*x^2+(" + Pc + ")*x+(" + Pd + ")", colore, spessore, tratteggio, 150, 0, 0, "-INF", "+INF", 0, rendering)
        Catch excpt As Exception
        End Try

        If qscarti Then
            For i = 0 To sumn - 1
                Try
                    ' The fitted value is recomputed from the coefficient strings for each point;
                    ' the residual square follows the same up or down rule as above.
                    Dim valcalc As Double = Pa * DatiX(i) ^ 3 + Pb * DatiX(i) ^ 2 + Pc * DatiX(i) + Pd
                    Dim precisione As Double = Abs(valcalc - DatiY(i))
                    If valcalc < DatiY(i) Then
                        TracciaQuad(DatiX(i), DatiY(i), DatiX(i) + precisione, DatiY(i), DatiX(i) + precisione, DatiY(i) - precisione, DatiX(i), DatiY(i) - precisione, Color.Red, 1, 0, opacità, 0)
                    Else
                        TracciaQuad(DatiX(i), DatiY(i), DatiX(i), DatiY(i) + precisione, DatiX(i) + precisione, DatiY(i) + precisione, DatiX(i) + precisione, DatiY(i), Color.Red, 1, 0, opacità, 0)
                    End If
                Catch excpt As Exception
                End Try
            Next i
        ElseIf scarti Then
            For i = 0 To sumn - 1
                Try
                    TracciaSegmento(DatiX(i), DatiY(i), DatiX(i), Pa * DatiX(i) ^ 3 + Pb * DatiX(i) ^ 2 + Pc * DatiX(i) + Pd, Color.Red, 1, 0, 0)
                Catch excpt As Exception
                End Try
            Next i
        End If

        If MostraPunti Then
            For i = 0 To sumn - 1
                Try
                    TracciaPunto(DatiX(i), DatiY(i), raggio, Color.Red, rendering)
                Catch excpt As Exception
                End Try
            Next i
        End If

        If baricentro Then
            Try
                TracciaPunto(sumx / sumn, sumy / sumn, raggio, Color.DarkBlue, rendering)
            Catch excpt As Exception
            End Try
        End If

    End Sub

End Module
