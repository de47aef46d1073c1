' Holds the shared plotting state and the routines that draw user-defined functions onto an
' off-screen bitmap shown in FrmGrafico.PictureBox1. Module fields keep the world window x1..x2,
' y1..y2, the pixel area base by altezza, and the pens and fonts the drawing code uses through
' Graf. Expressions become numbers through Parser.valuta, with Parser.errore_parser read after
' each call as the success test. traccia and TracciaPlurirettangolo map a world point to pixels
' with h = base/(x2-x1) and k = altezza/(y2-y1). When y1 and y2 should fit a curve,
' ImpostaIntervalloY or its sequence variant must run before drawing, since the drawing routines
' read them to build k.
Imports System.Math
Imports System.Drawing.Drawing2D

Partial Module MotoreGrafico

    Public cont_grafici As Integer

#Region "VARIABILI DI DEFINIZIONE FUNZIONE DA SCRIVERE NELLA FINESTRA FRMDEFFUNZ"
    'Numero delle funzioni e del parametri:
    Public NumeroParametri As Integer = 0
    'Definite da DataGridFunzioni e DataGridParametrti:D

    'Numbero di punti grafico:
    Public n_punti As Integer = 200

#End Region

#Region "Variabili di inizializzazione Grafico"
    'Variabili di impaginazione Grafico:
    Public base As Integer = FrmGrafico.PictureBox1.Width - 20
    ''' <summary>
    ''' Both are read from the picture box size when the module fields are initialised; base and
    ''' altezza are the pixel spans given to the x and y ranges, leaving a 20-pixel strip on the
    ''' right and bottom that Ritaglia paints white.
    ''' </summary>
    Public altezza As Integer = FrmGrafico.PictureBox1.Height - 20

    'Variabili definite da MenuItem della FrmGrafico:
    Public colore_grafico As Color = System.Drawing.Color.DarkBlue
    ''' <summary>
    ''' Integer value of a DashStyle, where 0 is DashStyle.Solid; traccia casts its tratteggio
    ''' argument straight to DashStyle.
    ''' </summary>
    Public tratteggio_grafico As Integer = 0
    Public spessore_grafico As Integer = 1 'SpessoreGrafico
    Public TestContinuità As Integer = 1
    Public punti_visibili As Integer = 0
    Public rapporto_aspetto As Integer = 0
    Public raggio_punto As Integer = 5 'Raggio punto trovato e cliccato con mouse

    'Variabili rivolte a CheckBox griglia
    Public NumGradX As Integer = 8 'Numero graduazioni asse x
    Public NumGradY As Integer = 8 'Numero graduazioni asse y

    ''' <summary>
    ''' Ritaglia picks the label font from this: 2 gives mioFont, 1 gives mioFontPiccolo, and any
    ''' other value gives mioFontGrande.
    ''' </summary>
    Public EtichetteGraduazioni As Integer = 2

    'Definizione intervallo delle funzioni
    Public x1 As Double = -4
    Public x2 As Double = 4
    Public y1 As Double = -4
    ''' <summary>
    ''' Default window is [-4,4] on both axes; the scale factors divide by x2-x1 and y2-y1, so each
    ''' pair must stay distinct, which ImpostaIntervalloY respects by only assigning when its
    ''' minimum and maximum differ.
    ''' </summary>
    Public y2 As Double = 4

    'Variabili di zoom e traslazione
    Public Tx As Integer = 0 'Variabile di traslazione con mouse
    Public Ty As Integer = 0 'Variabile di traslazione con mouse
    Public zoomX As Double = 0 'Variabile di zoom
    Public zoomY As Double = 0 'Variabile di zoom
    Public zoom_d As Integer = 4

    'Valori assegnati dopo inizializzazione
    Public ResetX1 As Double = -4
    Public ResetY1 As Double = -4
    Public ResetX2 As Double = 4
    Public ResetY2 As Double = 4

    Public ResetNGradX As Integer = 8
    Public ResetNGradY As Integer = 8
#End Region

#Region "Variabili grafiche:Bitmap, Graf, Penne, Font"
    'Variabili riferite allo schermo del PictureBox1
    Public ImBitMap As New System.Drawing.Bitmap(FrmGrafico.PictureBox1.Width, FrmGrafico.PictureBox1.Height)
    ''' <summary>
    ''' All drawing goes into ImBitMap through Graf, so the picture box shows the new strokes only
    ''' once its Image is assigned the bitmap again.
    ''' </summary>
    Public Graf As Graphics = System.Drawing.Graphics.FromImage(ImBitMap)

    'Dichiaro le penne per disegnare
    Public miaPenna1 As New Pen(colore_grafico, 1)   'Penna per tracciare la funzione
    Public miaPenna2 As New Pen(Brushes.LightGray, 1)   'Penna per tracciare le graduazioni nella griglia
    Public miaPenna3 As New Pen(Brushes.Black, 1)   'Penna per tracciare gli assi cartesiani
    Public miaPenna4 As New Pen(Brushes.Red, 1)   'Penna per mettere in evidenza l'Insieme di Definizione
    ''' <summary>
    ''' traccia sets this to the function colour at alpha 50 and uses it for the translucent side
    ''' strokes of the rendering mode.
    ''' </summary>
    Public miaPenna5 As New Pen(colore_grafico, 1)   'Penna per tracciare la funzione

    'Dichiaro font per le scritte nel grafico 
    Public mioFont As New Font("Microsoft Sans Serif", 8)
    Public mioFontPiccolo As New Font("Century Gothic", 6)
    Public mioFontGrande As New Font("Microsoft Sans Serif", 10)
    Public mioFontPiùGrande As New Font("Microsoft Sans Serif", 14)
#End Region

    ''' <summary>
    ''' Waits s seconds by polling DateAndTime.Timer, calling DoEvents on every pass so the form
    ''' keeps handling input and repainting while it waits.
    ''' </summary>
    Public Sub Pausa(ByVal s As Single)
        Dim iniziotempo As Single
        iniziotempo = Microsoft.VisualBasic.DateAndTime.Timer
        Do Until (Microsoft.VisualBasic.DateAndTime.Timer >= (iniziotempo + s))
            System.Windows.Forms.Application.DoEvents()
        Loop
    End Sub

    ''' <summary>
    ''' Fits y1 and y2 to the curve by sampling n_punti+1 evenly spaced x values from x1 to x2 and
    ''' keeping the smallest and largest values that evaluate without a parser error; with x1=-4,
    ''' x2=4 and n_punti=200 the step C0 is 0.04, giving samples -4, -3.96, ..., 4.
    ''' </summary>
    Public Sub ImpostaIntervalloY(ByVal s As String)
        'C0 e Ci sono i punti calcolati
        Dim Min, Max, C0, Ci As Double
        Dim Inizio As Boolean = True

        ' An empty expression, or one with no x in it, leaves the range as it is.
        If s = "" Or InStr(s, "x") = 0 Then Exit Sub

        C0 = (x2 - x1) / n_punti

        Dim i, k As Integer
        Dim TempS As String

        With FrmDefFunz.DataGridParametri

            For i = 0 To NumeroParametri - 1
                ' Plain text substitution, row by row in grid order, of the parameter name in
                ' column 0 by its value in column 4 wrapped in parentheses, so a*x with a=-2
                ' becomes (-2)*x and the sign cannot merge with the operator before it.
                s = Replace(s, .Item(0, i).Value, "(" + .Item(4, i).Value.ToString + ")")
            Next

        End With

        For k = 0 To n_punti
            ' The fixed-point format writes x with up to 14 decimals and no exponent, so k=1 gives
            ' "-3.96".
            TempS = Parser.valuta(s, (x1 + k * C0).ToString("0.##############"))
            ' Values of 0 or below count as success; failed samples are skipped, so poles or
            ' undefined stretches do not disturb the minimum and maximum.
            If Parser.errore_parser <= 0 Then
                If Inizio Then
                    ' The first successful sample seeds both bounds, so the comparisons below
                    ' never start from the zero defaults.
                    Max = CDbl(TempS)
                    Min = Max
                    Inizio = False
                End If
                If CDbl(TempS) > Max Then Max = CDbl(TempS)
                If CDbl(TempS) < Min Then Min = CDbl(TempS)
            End If
        Next

        ' If every sample failed, Min and Max both stay 0; if the function is constant they are
        ' equal. Either way y1 and y2 are left unchanged, which keeps y2-y1 non-zero for the k
        ' scale.
        If Min <> Max Then
            y1 = Min
            y2 = Max
        End If

    End Sub

    ''' <summary>
    ''' Same fitting as ImpostaIntervalloY, but the expression is evaluated only at whole numbers,
    ''' for sequences; the index runs from Int(x1) to Int(x2), each clamped to at least 0.
    ''' </summary>
    Public Sub ImpostaIntervalloYSuccessione(ByVal s As String)
        Dim Min, Max, C0, Ci As Double
        Dim Inizio As Boolean = True

        If s = "" Or InStr(s, "x") = 0 Then Exit Sub

        Dim MinInt As Integer = Int(x1)
        ' Int rounds down, so x1=-3.5 gives -4, which the clamp then turns into 0; x1=-4 with
        ' x2=4.7 samples the integers 0 through 4.
        Dim MaxInt As Integer = Int(x2)

        If MinInt < 0 Then MinInt = 0
        ' When x2 is negative both ends become 0 and only the term at 0 is evaluated, so Min
        ' equals Max and the range stays unchanged.
        If MaxInt < 0 Then MaxInt = 0

        Dim i, k As Integer
        Dim TempS As String

        With FrmDefFunz.DataGridParametri

            For i = 0 To NumeroParametri - 1
                s = Replace(s, .Item(0, i).Value, "(" + .Item(4, i).Value.ToString + ")")
            Next

        End With

        For k = MinInt To MaxInt
            ' k is passed as the x value, so a sequence written in x is evaluated at the index.
            TempS = Parser.valuta(s, k.ToString("0.##############"))
            If Parser.errore_parser <= 0 Then
                If Inizio Then
                    Max = CDbl(TempS)
                    Min = Max
                    Inizio = False
                End If
                If CDbl(TempS) > Max Then Max = CDbl(TempS)
                If CDbl(TempS) < Min Then Min = CDbl(TempS)
            End If
        Next

        If Min <> Max Then
            y1 = Min
            y2 = Max
        End If

    End Sub


    ''' <summary>
    ''' Plots expression s as a chain of NPunti straight segments across the current window,
    ''' optionally restricted to the domain [a,b], where "-INF" and "+INF" stand for unbounded ends.
    ''' TipoIntervallo chooses which domain ends get a marker, and a non-zero rendering replaces the
    ''' chosen thickness and dash with a fixed multi-stroke soft line.
    ''' </summary>
    Public Sub traccia(ByVal s As String, ByVal colore As System.Drawing.Color, ByVal spessore As Integer, ByVal tratteggio As Integer, _
                        ByVal NPunti As Integer, ByVal test_cont As Integer, ByVal visibili As Integer, ByVal a As String, ByVal b As String, ByVal TipoIntervallo As Integer, ByVal rendering As Integer)
        ' Any runtime error resumes at the statement after the failing one, so the routine carries
        ' on drawing instead of stopping.
        On Error GoTo errore

        'verifica se c'è stato trascinamento per velocizzare il render
        If tratteggio <> 0 Then
            ' Each DrawLine call starts the dash pattern again, so halving the sample count (200
            ' becomes 100) gives segments twice as long and leaves room for the dashes to show.
            NPunti /= 2
        End If

        If FrmGrafico.Trascinato Or FrmGrafico.DilatazioneGraduale Then
            ' While the view is being dragged or zoomed step by step, at most 60 segments are
            ' computed, so each intermediate redraw is cheap.
            If NPunti > 60 Then NPunti = 60
        End If

        '******************************************
        miaPenna1.Color = colore
        ' Same colour at alpha 50 out of 255, used for the halo strokes in the rendering mode.
        miaPenna5.Color = System.Drawing.Color.FromArgb(50, colore)


        ' The rendering mode builds its thickness from several offset one-pixel strokes, so it
        ' forces width 1, a solid line and no caps.
        If rendering <> 0 Then
            miaPenna1.Width = 1
        Else
            miaPenna1.Width = spessore
        End If

        If rendering <> 0 Then
            miaPenna1.DashStyle = DashStyle.Solid
            miaPenna1.EndCap = LineCap.NoAnchor
            miaPenna1.StartCap = LineCap.NoAnchor
        Else
            ' The integer maps straight onto DashStyle: 0 Solid, 1 Dash, 2 Dot, 3 DashDot, 4
            ' DashDotDot.
            miaPenna1.DashStyle = CType(tratteggio, DashStyle)

            ' Any non-zero visibili puts square anchors at both ends of every segment, and since
            ' every segment is a separate DrawLine, each sampled point gets a visible square.
            If visibili Then
                miaPenna1.EndCap = System.Drawing.Drawing2D.LineCap.SquareAnchor
                miaPenna1.StartCap = LineCap.SquareAnchor
            Else
                miaPenna1.EndCap = System.Drawing.Drawing2D.LineCap.NoAnchor
                miaPenna1.StartCap = LineCap.NoAnchor
            End If
        End If


        ' Pixels per world unit on each axis; with base=580 and x from -4 to 4, h is 72.5.
        Dim h As Double = (CDbl(base) / (x2 - x1))
        Dim k As Double = (CDbl(altezza) / (y2 - y1))
        Dim pcord1, pcord2, xnew, ynew, xc, yc, Pendenza, y_punt, y_corr As Double

        'variabili legate al dominio
        Dim modx1, Modx2, max_val, min_val As Double
        Dim val_a, val_b As Double
        'variabile che memorizza errore di valuta
        Dim i, n_errore_valuta As Integer

        Dim x, y As Single
        Dim precx, precy As Single

        '=========================================================
        'creazione della stringa corrispondente alla funzione
        '=========================================================
        With FrmDefFunz.DataGridParametri
            For i = 0 To NumeroParametri - 1
                s = Replace(s, .Item(0, i).Value, "(" + .Item(4, i).Value.ToString + ")")
            Next
        End With

        '=========================================================
        'fase di eventuale ridimensione dell'intervallo su X
        '=========================================================
        modx1 = x1
        ' The original bounds are saved because the domain restriction below overwrites the shared
        ' x1 and x2; every early Exit Sub below happens before either has changed, and the restore
        ' after drawing puts them back.
        Modx2 = x2
        'potrebbe essere che la funzione sia definita in modo
        'parziale, allora restringe l'intervallo
        'It happens quando sono definite  più funzioni
        'definiti in modo parziale
        val_a = CDbl(a)
        ' For an unbounded end the converted value is not read by the branch chosen below, which
        ' tests the strings first.
        val_b = CDbl(b)

        ' Example with window [-4,4]: domain [1,+INF) moves x1 to 1 so sampling starts there,
        ' while (-INF,-5] lies left of the window and draws nothing.
        If a = "-INF" And b = "+INF" Then
            'nessuna restrizione
        ElseIf a = "-INF" Then
            If val_b <= x1 Then Exit Sub
            If val_b <= x2 Then x2 = val_b
        ElseIf b = "+INF" Then
            ' The domain already covers the left edge of the window, so x1 is kept.
            If val_a <= x1 Then
            ElseIf val_a <= x2 Then
                x1 = val_a
            ElseIf val_a >= x2 Then
                Exit Sub
            End If
        Else
            ' A finite domain inside the window replaces both bounds, so [0,2] in a [-4,4] window
            ' puts all NPunti samples on [0,2]; a domain wider than the window on both sides
            ' matches none of the inner cases and leaves the window unchanged.
            If modx1 <= val_a And Modx2 >= val_b Then
                x1 = val_a
                x2 = val_b
            Else
                If val_b <= modx1 Then Exit Sub
                If modx1 >= val_a And Modx2 >= val_b Then
                    x2 = val_b
                ElseIf modx1 <= val_a And Modx2 <= val_b Then
                    x1 = val_a
                ElseIf Modx2 <= val_a Then
                    Exit Sub
                End If
            End If
        End If

        '=========================================================
        'calcolo della cordinate del punto RIPETO !!!
        '=========================================================

        pcord1 = (x2 - x1) / NPunti
        ' Slope of the window diagonal, the reference steepness for the jump test; a square window
        ' of 8 by 8 gives 1, so a segment is tested when its difference quotient exceeds 2 in
        ' absolute value.
        Pendenza = (y2 - y1) / (x2 - x1)

        With Graf
            .SmoothingMode = Drawing2D.SmoothingMode.AntiAlias

        Dim Ldy As Double

        'calcolo il valore di y e y precedenti
        y_corr = f(s, x1)

        If rendering <> 0 Then
            For i = 0 To NPunti - 1
                    'calcolo del  punto adiacente
                    'gestione della continuità
                    y_punt = f(s, x1 + (i + 1) * pcord1)
                    '=======================================================
                    'qui va fatto il controllo della continuità della funzione
                    'se è dichiarato che la curva è continua
                    '=========================================================
                    Ldy = (y_punt - y_corr) / pcord1
                    ' controllo flessi e discontinuità
                    If test_cont And Abs(Ldy) > (2 * Pendenza) Then

                        'sistemazione punto a metà 
                        yc = f(s, x1 + pcord1 * i + pcord1 / 2)
                        If y_corr <= y_punt Then
                            If y_corr < yc And yc < y_punt Then
                            Else
                                y_corr = y_punt
                                ' Skipping still carries y_punt forward, so the next segment
                                ' starts on the far side of the jump.
                                Continue For
                            End If
                        Else
                            If y_punt < yc And yc < y_corr Then
                            Else
                                y_corr = y_punt
                                Continue For
                            End If
                        End If

                    End If

                    ' A segment is drawn only when both ends are numbers, so where the function is
                    ' undefined the plot shows a gap.
                    If Double.IsNaN(y_corr) = False And Double.IsNaN(y_punt) = False Then

                        ' Pixel x is measured from the saved left edge modx1, not the narrowed x1,
                        ' so a restricted domain lands at its true place in the window.
                        precx = CSng(h * (x1 - modx1 + CDbl(i) * pcord1))
                        ' Pixel y flips the axis and puts the middle of the y range at altezza/2;
                        ' with y from -4 to 4 and altezza=380, k is 47.5, so y=0 maps to row 190
                        ' and y=4 to row 0.
                        precy = CSng(-k * y_corr + (y1 + y2) / 2 * k + altezza / 2)
                        x = CSng(h * (x1 - modx1 + CDbl(i + 1) * pcord1))
                        y = CSng(-k * y_punt + (y1 + y2) / 2 * k + altezza / 2)

                        ' Each segment is drawn seven times with offsets of one or two pixels: two
                        ' opaque strokes shifted right and down, and five translucent ones around
                        ' them, giving a thicker line with softened edges whatever spessore is.
                        .DrawLine(miaPenna5, precx - 1, precy, x - 1, y)
                        .DrawLine(miaPenna1, precx + 1, precy, x + 1, y)

                        .DrawLine(miaPenna1, precx, precy + 1, x, y + 1)
                        .DrawLine(miaPenna5, precx, precy - 1, x, y - 1)

                        .DrawLine(miaPenna5, precx, precy, x, y)
                        .DrawLine(miaPenna5, precx, precy - 2, x, y - 2)
                        .DrawLine(miaPenna5, precx - 2, precy, x - 2, y)

                    End If

                    ' The end value of this segment becomes the start of the next, so each sample
                    ' is evaluated only once in the main loop.
                    y_corr = y_punt

                Next
            Else
                ' Same walk and jump test as the rendering branch, but each segment is one
                ' DrawLine with the configured width, dash and caps.
                For i = 0 To NPunti - 1
                    'calcolo del  punto adiacente
                    'gestione della continuità
                    y_punt = f(s, x1 + (i + 1) * pcord1)
                    '=======================================================
                    'qui va fatto il controllo della continuità della funzione
                    'se è dichiarato che la curva è continua
                    '=========================================================
                    Ldy = (y_punt - y_corr) / pcord1
                    ' controllo flessi e discontinuità
                    If test_cont And Abs(Ldy) > (2 * Pendenza) Then

                        'sistemazione punto a metà 
                        yc = f(s, x1 + pcord1 * i + pcord1 / 2)
                        If y_corr <= y_punt Then
                            If y_corr < yc And yc < y_punt Then
                            Else
                                y_corr = y_punt
                                Continue For
                            End If
                        Else
                            If y_punt < yc And yc < y_corr Then
                            Else
                                y_corr = y_punt
                                Continue For
                            End If
                        End If

                    End If

                    If Double.IsNaN(y_corr) = False And Double.IsNaN(y_punt) = False Then

                        precx = CSng(h * (x1 - modx1 + CDbl(i) * pcord1))
                        precy = CSng(-k * y_corr + (y1 + y2) / 2 * k + altezza / 2)
                        x = CSng(h * (x1 - modx1 + CDbl(i + 1) * pcord1))
                        y = CSng(-k * y_punt + (y1 + y2) / 2 * k + altezza / 2)

                        .DrawLine(miaPenna1, precx, precy, x, y)
                    End If

                    y_corr = y_punt

                Next
            End If

        End With

        ' Puts the window back so later calls and the axes see the full range again.
        x1 = modx1
        x2 = Modx2

        Dim ValY As String

        ' 0 marks nothing; 1 and 3 mark only b, 2 and 4 only a, and 5 to 8 mark both. The size
        ' argument is 4 or -1 per end: 5 uses 4 at both, 6 uses 4 at a and -1 at b, 7 the reverse,
        ' 8 uses -1 at both. Every call with -1 passes rendering 0. A marker is drawn only when
        ' errore_parser is exactly 0, stricter than the test used in the range fitting.
        If TipoIntervallo = 0 Then
        ElseIf TipoIntervallo = 1 Then
            ' The end is evaluated on the substituted expression, using CStr of the number rather
            ' than the fixed-point format used for sampling.
            ValY = Parser.valuta(s, CStr(val_b))
            If Parser.errore_parser = 0 Then
                MotoreGrafico.TracciaPunto(val_b, CDbl(ValY), 4, colore, rendering)
            End If
        ElseIf TipoIntervallo = 2 Then
            ValY = Parser.valuta(s, CStr(val_a))
            If Parser.errore_parser = 0 Then
                MotoreGrafico.TracciaPunto(val_a, CDbl(ValY), 4, colore, rendering)
            End If
        ElseIf TipoIntervallo = 3 Then
            ValY = Parser.valuta(s, CStr(val_b))
            If Parser.errore_parser = 0 Then
                MotoreGrafico.TracciaPunto(val_b, CDbl(ValY), -1, colore, 0)
            End If
        ElseIf TipoIntervallo = 4 Then
            ValY = Parser.valuta(s, CStr(val_a))
            If Parser.errore_parser = 0 Then
                MotoreGrafico.TracciaPunto(val_a, CDbl(ValY), -1, colore, 0)
            End If
        ElseIf TipoIntervallo = 5 Then
            ValY = Parser.valuta(s, CStr(val_a))
            If Parser.errore_parser = 0 Then
                MotoreGrafico.TracciaPunto(val_a, CDbl(ValY), 4, colore, rendering)
            End If
            ValY = Parser.valuta(s, CStr(val_b))
            If Parser.errore_parser = 0 Then
                MotoreGrafico.TracciaPunto(val_b, CDbl(ValY), 4, colore, rendering)
            End If
        ElseIf TipoIntervallo = 6 Then
            ValY = Parser.valuta(s, CStr(val_a))
            If Parser.errore_parser = 0 Then
                MotoreGrafico.TracciaPunto(val_a, CDbl(ValY), 4, colore, rendering)
            End If
            ValY = Parser.valuta(s, CStr(val_b))
            If Parser.errore_parser = 0 Then
                MotoreGrafico.TracciaPunto(val_b, CDbl(ValY), -1, colore, 0)
            End If
        ElseIf TipoIntervallo = 7 Then
            ValY = Parser.valuta(s, CStr(val_a))
            If Parser.errore_parser = 0 Then
                MotoreGrafico.TracciaPunto(val_a, CDbl(ValY), -1, colore, 0)
            End If
            ValY = Parser.valuta(s, CStr(val_b))
            If Parser.errore_parser = 0 Then
                MotoreGrafico.TracciaPunto(val_b, CDbl(ValY), 4, colore, rendering)
            End If
        ElseIf TipoIntervallo = 8 Then
            ValY = Parser.valuta(s, CStr(val_a))
            If Parser.errore_parser = 0 Then
                MotoreGrafico.TracciaPunto(val_a, CDbl(ValY), -1, colore, 0)
            End If
            ValY = Parser.valuta(s, CStr(val_b))
            If Parser.errore_parser = 0 Then
                MotoreGrafico.TracciaPunto(val_b, CDbl(ValY), -1, colore, 0)
            End If
        End If

        ' Assigning the bitmap again is what makes the new strokes appear in the picture box.
        FrmGrafico.PictureBox1.Image = ImBitMap
        ' The square caps are cleared here because TracciaPlurirettangolo sets colour, width and
        ' dash style on this shared pen but not its caps.
        miaPenna1.EndCap = System.Drawing.Drawing2D.LineCap.NoAnchor
        miaPenna1.StartCap = LineCap.NoAnchor


        Exit Sub

errore:
        ' Resumes at the statement after the one that raised the error.
        Resume Next
    End Sub

    ''' <summary>
    ''' Paints white over the right and bottom margins, covering curve pieces that spilled past the
    ''' plotting area, then writes y1 in red at the bottom-left corner with up to three decimals, so
    ''' -3.14159 shows as -3.142 and -4 as -4. The picture box is not reassigned here, so the result
    ''' shows with the next assignment of ImBitMap.
    ''' </summary>
    Public Sub Ritaglia()
        Dim mioFontInUso As Font

        If MotoreGrafico.EtichetteGraduazioni = 2 Then
            mioFontInUso = mioFont
        ElseIf MotoreGrafico.EtichetteGraduazioni = 1 Then
            mioFontInUso = mioFontPiccolo
        Else
            mioFontInUso = mioFontGrande
        End If

        With Graf
            ' Bottom strip: starts one row below the plotting area, spans the full width including
            ' the 20-pixel right margin, and is 20 pixels high.
            .FillRectangle(Brushes.White, CType(0, Integer), CType(altezza + 1, Integer), CType(base + 20, Integer), CType(20, Integer))
            ' Right strip: starts one column past the plotting area and stops 10 pixels short of
            ' altezza.
            .FillRectangle(Brushes.White, CType(base + 1, Integer), CType(0, Integer), CType(20, Integer), CType(altezza - 10, Integer))
            .DrawString(y1.ToString("0.###"), mioFontInUso, Brushes.Red, 0, CType(altezza, Single))
        End With

    End Sub

    ''' <summary>
    ''' Draws n rectangles of equal width over [min, max], each as tall as the function at a chosen
    ''' point of its interval: tipo "1" left end, "2" right end, "3" midpoint, anything else a
    ''' random point. Tipo 4 also marks that random point on the x axis with a red segment up to the
    ''' curve. Every string argument may be an expression using the parameters, and opacità is the
    ''' alpha of the fill.
    ''' </summary>
    Public Sub TracciaPlurirettangolo(ByVal funz As String, ByVal min As String, ByVal max As String, ByVal n As String, ByVal tipo As String, _
                                ByVal colore As Color, ByVal spessore As Integer, ByVal opacità As Integer)

        Dim j As Integer
        Dim s As String  'conterrà la misura della base 
        Dim x_i, x_i2, max_d, min_d, n_d, y0 As Double
        Dim x, y, base_r, min_f, max_f, alt_r, ymax, xmisura2, ymisura As Single

        ' Seeds Rnd from the system timer so each call picks different random points.
        Randomize()

        miaPenna1.Color = colore

        miaPenna1.Width = spessore

        miaPenna1.DashStyle = Drawing2D.DashStyle.Solid

        Dim colore_fill As Color
        colore_fill = System.Drawing.Color.FromArgb(opacità, colore)
        ' The brush is disposed on both exit paths: the early exit on a non-positive width, and
        ' the errore label, which normal completion also falls into.
        Dim pennello As New SolidBrush(colore_fill)

        'all'errore
        On Error GoTo errore

        Dim h As Double = (CDbl(base) / (x2 - x1))
        Dim k As Double = (CDbl(altezza) / (y2 - y1))

        With FrmDefFunz.DataGridParametri
            For j = 0 To NumeroParametri - 1
                funz = Replace(funz, .Item(0, j).Value, "(" + .Item(4, j).Value.ToString + ")")
                min = Replace(min, .Item(0, j).Value, "(" + .Item(4, j).Value.ToString + ")")
                max = Replace(max, .Item(0, j).Value, "(" + .Item(4, j).Value.ToString + ")")
                n = Replace(n, .Item(0, j).Value, "(" + .Item(4, j).Value.ToString + ")")
            Next
        End With

        ' Sums the errors of the three evaluations below, so one failure is enough to draw
        ' nothing.
        Dim errore_parser As Integer = 0

        ' n, max and min are evaluated with x set to 1, so an x inside them is read as 1.
        n = Parser.valuta(n, "1") : errore_parser += Parser.errore_parser
        max = Parser.valuta(max, "1") : errore_parser += Parser.errore_parser
        min = Parser.valuta(min, "1") : errore_parser += Parser.errore_parser

        'non sono stati definiti errori e N>0 
        If errore_parser <= 0 AndAlso CDbl(n) > 0 Then

            ' Pixel row of y=0, where rectangles rest: with y from -4 to 4 and altezza=380 it is
            ' 190.
            ymax = (y1 + y2) / 2 * k + altezza / 2
            ' Width of one rectangle in world units; min 0, max 2 and n 4 give 0.5.
            base_r = (CDbl(max) - CDbl(min)) / CDbl(n)

            ' A max not greater than min gives no width, so nothing is drawn.
            If base_r <= 0 Then pennello.Dispose() : Exit Sub

            With Graf

                .SmoothingMode = Drawing2D.SmoothingMode.AntiAlias
                'left-center
                If tipo = "1" Then
                    'traccio i rettangoli
                    For j = 0 To CDbl(n) - 1 Step 1
                        min_f = CDbl(min) + base_r * j
                        s = Parser.valuta(funz, Format(min_f, "0.############"))
                        If Parser.errore_parser = 0 Then
                            alt_r = CSng(s)
                            x = h * (min_f - x1)
                            ' Top edge for a positive height; the rectangle reaches down k*alt_r
                            ' pixels to the axis row, so alt_r=2 with k=47.5 runs from row 95 to
                            ' row 190.
                            y = -k * (alt_r) + (y1 + y2) / 2 * k + altezza / 2
                            xmisura2 = h * CSng(base_r)
                            ymisura = k * alt_r
                            ' A rectangle is drawn from its top-left corner with positive size, so
                            ' a negative height starts at the axis row and is drawn downward with
                            ' its sign flipped.
                            If alt_r >= 0 Then
                                .DrawRectangle(miaPenna1, x, y, xmisura2, ymisura)
                                .FillRectangle(pennello, x, y, xmisura2, ymisura)
                            Else
                                .DrawRectangle(miaPenna1, x, ymax, xmisura2, -ymisura)
                                .FillRectangle(pennello, x, ymax, xmisura2, -ymisura)
                            End If

                        End If
                    Next
                ElseIf tipo = "2" Then  'right-center
                    For j = 0 To CDbl(n) - 1 Step 1
                        min_f = CDbl(min) + base_r * j
                        ' Right end of the interval, where the tipo "2" height is taken.
                        max_f = CDbl(min) + base_r * (j + 1)
                        s = Parser.valuta(funz, Format(max_f, "0.############"))

                        If Parser.errore_parser = 0 Then
                            alt_r = CSng(s)
                            x = h * (min_f - x1)
                            y = -k * (alt_r) + (y1 + y2) / 2 * k + altezza / 2
                            xmisura2 = h * CSng(base_r)
                            ymisura = k * alt_r
                            If alt_r >= 0 Then
                                .DrawRectangle(miaPenna1, x, y, xmisura2, ymisura)
                                .FillRectangle(pennello, x, y, xmisura2, ymisura)
                            Else
                                .DrawRectangle(miaPenna1, x, ymax, xmisura2, -ymisura)
                                .FillRectangle(pennello, x, ymax, xmisura2, -ymisura)
                            End If
                        End If
                    Next

                ElseIf tipo = "3" Then ' middle-point

                    For j = 0 To CDbl(n) - 1 Step 1
                        min_f = CDbl(min) + base_r * j
                        max_f = CDbl(min) + base_r * (j + 1)
                        ' Midpoint of the interval, where the tipo "3" height is taken.
                        s = Parser.valuta(funz, Format((min_f + max_f) / 2, "0.############"))

                        If Parser.errore_parser = 0 Then
                            alt_r = CSng(s)
                            x = h * (min_f - x1)
                            y = -k * (alt_r) + (y1 + y2) / 2 * k + altezza / 2
                            xmisura2 = h * CSng(base_r)
                            ymisura = k * alt_r
                            If alt_r >= 0 Then
                                .DrawRectangle(miaPenna1, x, y, xmisura2, ymisura)
                                .FillRectangle(pennello, x, y, xmisura2, ymisura)
                            Else
                                .DrawRectangle(miaPenna1, x, ymax, xmisura2, -ymisura)
                                .FillRectangle(pennello, x, ymax, xmisura2, -ymisura)
                            End If
                        End If
                    Next
                Else  ' disegna i Plurirettangoli e crea per ciascuno di essi un punto casuale nell'intervallo
                    For j = 0 To CDbl(n) - 1 Step 1
                        min_f = CDbl(min) + base_r * j
                        ' Random point in [min_f, min_f+base_r), since Rnd returns a value at
                        ' least 0 and below 1.
                        max_f = min_f + base_r * Rnd()
                        s = Parser.valuta(funz, Format(max_f, "0.############"))

                        If Parser.errore_parser = 0 Then
                            alt_r = CSng(s)
                            x = h * (min_f - x1)
                            y = -k * (alt_r) + (y1 + y2) / 2 * k + altezza / 2
                            xmisura2 = h * CSng(base_r)
                            ymisura = k * alt_r
                            ' Only tipo 4 adds the red marker and segment from the axis up to the
                            ' sampled height; other values reaching this branch just draw the
                            ' rectangles.
                            If tipo = 4 Then
                                MotoreGrafico.TracciaPunto(max_f, 0, 3, System.Drawing.Color.Red, 0)
                                MotoreGrafico.TracciaSegmento(max_f, 0, max_f, alt_r, System.Drawing.Color.Red, 1, 1, 0)
                                ' Puts the caller's colour, width and dash style back on the
                                ' shared pen before the rectangle is drawn, so the rectangles keep
                                ' their own style after the red marker calls.
                                miaPenna1.Color = colore
                                miaPenna1.Width = spessore
                                miaPenna1.DashStyle = Drawing2D.DashStyle.Solid
                            End If
                            If alt_r >= 0 Then
                                .DrawRectangle(miaPenna1, x, y, xmisura2, ymisura)
                                .FillRectangle(pennello, x, y, xmisura2, ymisura)
                            Else
                                .DrawRectangle(miaPenna1, x, ymax, xmisura2, -ymisura)
                                .FillRectangle(pennello, x, ymax, xmisura2, -ymisura)
                            End If
                        End If
                    Next
                End If
            End With
            ' Publishing the bitmap happens only when the evaluations succeeded and n was
            ' positive.
            FrmGrafico.PictureBox1.Image = ImBitMap
        End If

errore:
        pennello.Dispose()
        Exit Sub
    End Sub

    ''' <summary>
    ''' Fills a region with a grid of dots: the horizontal coordinate runs from x1_str to x2_str in
    ''' 30 equal steps, and at each value cond1 and cond2 give the lower and upper vertical bounds,
    ''' split into 30 steps. Each of the 31 by 31 points goes to TracciaPunto, with the outer
    ''' variable as the horizontal coordinate and the inner one as the vertical.
    ''' </summary>
    Public Sub TracciaDominioX(ByVal x1_str As String, ByVal x2_str As String, ByVal cond1 As String, ByVal cond2 As String, ByVal colore As System.Drawing.Color, ByVal rendering As Integer)
        Dim gradazione_y1, gradazione_y2 As Double
        Dim punti_x, punti_y As Integer
        Dim dist_y, ext_y1, ext_y2 As Double
        Dim Dist_x As Double
        Dim str, ValStr As String
        Dim errore_int As Integer
        Dim x, y As Double
        Dim i, k As Integer


        'calcolo del minimo e massimo grezzo sperando che siano variabili
        gradazione_y1 = CDbl(Parser.valuta(x1_str, "1"))
        ' Both ends are evaluated with x set to 1; with ends 0 and 3 the step below is 0.1, giving
        ' columns at 0, 0.1, ..., 3.
        gradazione_y2 = CDbl(Parser.valuta(x2_str, "1"))

        'definizione per ora della gradazione del dominio
        punti_x = 30
        punti_y = 30

        'calcolo della distanza fra i punti del dominio y
        'Distanza fra 2 punti est
        dist_x = (gradazione_y2 - gradazione_y1) / (punti_x)

        'innesco dei due cicli FOR
        For i = 0 To punti_x
            y = gradazione_y1 + i * dist_x

            ' Parentheses keep a negative value intact when it replaces x inside the bound
            ' expressions.
            str = "(" + Format(y, "0.############") + ")"


            'estremo 1
            ValStr = Parser.valuta(cond1, str)
            errore_int = Parser.errore_parser
            ' A parser error on either bound stops the outer loop, so no later columns are drawn.
            If errore_int > 0 Then Exit For
            ext_y1 = CDbl(ValStr)

            'estremo 2
            ValStr = Parser.valuta(cond2, str)
            errore_int = Parser.errore_parser
            If errore_int > 0 Then Exit For
            ext_y2 = CDbl(ValStr)

            'calcolo la distanza "interna fra i punti"
            dist_y = (ext_y2 - ext_y1) / punti_y


            For k = 0 To punti_y
                x = ext_y1 + k * dist_y

                'verifico la congruenza 
                If ext_y2 >= ext_y1 Then
                    MotoreGrafico.TracciaPunto(y, x, 2, colore, rendering)

                End If
            Next
        Next
    End Sub

    ''' <summary>
    ''' Same dot fill as TracciaDominioX with the roles of the axes swapped: the vertical coordinate
    ''' runs from y1_str to y2_str in 30 steps, and cond1 and cond2, written in y, bound the
    ''' horizontal coordinate at each level. Here the outer variable x holds the vertical coordinate
    ''' and the inner y the horizontal, matching the order of TracciaPunto's arguments.
    ''' </summary>
    Public Sub TracciaDominioY(ByVal y1_str As String, ByVal y2_str As String, ByVal cond1 As String, ByVal cond2 As String, ByVal colore As System.Drawing.Color, ByVal rendering As Integer)
        Dim gradazione_x1, gradazione_x2 As Double
        Dim punti_x, punti_y As Integer
        Dim dist_x, ext_x1, ext_x2 As Double
        Dim Dist_y As Double
        Dim str, ValStr As String
        Dim errore_int As Integer
        Dim x, y As Double
        Dim i, k As Integer

        'calcolo del minimo e massimo grezzo sperando che siano variabili
        gradazione_x1 = CDbl(Parser.valuta(y1_str, "1"))
        gradazione_x2 = CDbl(Parser.valuta(y2_str, "1"))

        ' The bounds are written in y, but the value passed as valuta's second argument is used
        ' for x, so every "y" in them is rewritten to "x".
        cond1 = Replace(cond1, "y", "x")
        cond2 = Replace(cond2, "y", "x")

        'definizione per ora della gradazione del dominio
        punti_x = 30
        punti_y = 30

        'calcolo della distanza fra i punti del dominio x
        'Distanza fra 2 punti est
        Dist_y = (gradazione_x2 - gradazione_x1) / (punti_y)

        'innesco dei due cicli FOR
        For i = 0 To punti_y
            x = gradazione_x1 + i * Dist_y

            str = "(" + Format(x, "0.############") + ")"

            'estremo 1
            ValStr = Parser.valuta(cond1, str)
            errore_int = Parser.errore_parser
            If errore_int > 0 Then Exit For
            ext_x1 = CDbl(ValStr)

            'estremo 2
            ValStr = Parser.valuta(cond2, str)
            errore_int = Parser.errore_parser
            If errore_int > 0 Then Exit For
            ext_x2 = CDbl(ValStr)

            'calcolo la distanza "interna fra i punti"
            dist_x = (ext_x2 - ext_x1) / punti_x

            For k = 0 To punti_x
                y = ext_x1 + k * dist_x

                'verifico la congruenza 
                If ext_x2 >= ext_x1 Then
                    MotoreGrafico.TracciaPunto(y, x, 2, colore, rendering)

                End If
            Next
        Next
    End Sub

End Module
