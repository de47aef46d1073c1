Imports System.Math

Partial Module MotoreGrafico

    'Ricordati che l'angolo nei punti immagine è il L-A. Cioè: Alto-Sinistro (come in Visual Basic)

#Region "Conica generica"

    ''' <summary>
    ''' Draws x = a·sinh t, y = ±b·cosh t, the hyperbola y²/b² - x²/a² = 1 centred on the origin,
    ''' with one branch opening up and one down. a and b are strings converted to numbers in every
    ''' expression, so text that does not parse throws at the first use.
    ''' </summary>
    Public Sub TracciaIperbole2(ByVal a As String, ByVal b As String, ByVal colore As Color, _
                               ByVal spessore As Integer, ByVal tratteggio As Integer, _
                               ByVal rendering As Integer)

        ' miaPenna1 is shared module state, so these settings persist after return. Inside this
        ' routine they only affect the plain branch. tratteggio should be a DashStyle value.
        miaPenna1.Color = colore                    'selezione il colore
        miaPenna1.Width = spessore                  'selezione lo spessore
        miaPenna1.DashStyle = tratteggio            'selezione il tipo di linea del tratto

        Dim dimx0, dimy0 As Single                  'x e y in pixel del punto iniziale 
        Dim dimx1, dimy1 As Single                  'x e y in pixel del punto finale 
        Dim i As Double

        'Definisco le penne
        Dim miapennag As New Pen(Color.FromArgb(50, colore), 1.0!)      'pennasfocata
        ' Both local pens are 1 px wide. The faint one keeps the RGB of colore but replaces its
        ' alpha with 50 out of 255.
        Dim miapenna As New Pen(colore, 1.0!)

        Dim fatx, faty, dx As Double             'fattore di scala x, fattore di scala y

        ' The bounds must satisfy x2 > x1 and y2 > y1. Equal bounds make the scale factors
        ' infinite in Double arithmetic rather than raising an exception.
        fatx = base / (x2 - x1)
        faty = altezza / (y2 - y1)
        ' t runs from -20 to 20, which is 8000 segments per pass. Rendering makes fourteen passes,
        ' so about 112,000 DrawLine calls, against two passes without it.
        dx = 0.005

        With Graf
            ' SmoothingMode is set on the shared Graf and is not restored afterwards, so later
            ' drawing on the same surface stays antialiased.
            .SmoothingMode = Drawing2D.SmoothingMode.AntiAlias          'fa l'antialiasing
            ' rendering is an Integer used as a Boolean, so any nonzero value selects the soft
            ' multi-pass stroke.
            If rendering Then
                ' The rendering branch draws each branch fourteen times with 1 px pens shifted by
                ' -1, +1 or -2 px in x or +1, -1 or -2 px in y. The +1 shifts use the solid pen
                ' and the rest the faint one, giving a stroke a few pixels wide with soft edges,
                ' so spessore and tratteggio have no effect here.
                For i = -20 To 20 Step dx
                    ' x maps to the column fatx·(x - x1), and y maps to the row -faty·y + faty·(y1
                    ' + y2)/2 + altezza/2. Example: base = 600, altezza = 400, window -10..10 on
                    ' both axes give fatx = 30 and faty = 20, so the point (2, 3) lands at column
                    ' 360, row 140.
                    dimx0 = fatx * (a * Sinh(i) - x1) - 1               'calcola il punto x in coordinate immagine per la linea
                    dimy0 = -faty * b * Cosh(i) + (y1 + y2) / 2 * faty + altezza / 2       'calcola il punto y in coordinate immagine per la linea
                    dimx1 = fatx * (a * Sinh(i + dx) - x1) - 1      'calcola il punto x in coordinate immagine per la linea
                    dimy1 = -faty * b * Cosh(i + dx) + (y1 + y2) / 2 * faty + altezza / 2       'calcola il punto y in coordinate immagine per la linea

                    ' A segment is skipped when either end lies more than one real unit (fatx or
                    ' faty pixels) beyond the image edge. This keeps the huge coordinates of the
                    ' far tails, where Cosh(20) is about 2.4e8, out of DrawLine.
                    If (dimx0 + fatx) < 0.0 Or dimx0 > (base + fatx) Then GoTo s53
                    If (dimy0 + faty) < 0.0 Or dimy0 > (altezza + faty) Then GoTo s53
                    If (dimx1 + fatx) < 0.0 Or dimx1 > (base + fatx) Then GoTo s53
                    If (dimy1 + faty) < 0.0 Or dimy1 > (altezza + faty) Then GoTo s53
                    .DrawLine(miapennag, dimx0, dimy0, dimx1, dimy1)            'traccia il punto
s53:            Next

                ' -faty·-b equals faty·b, so this pass draws the lower branch, the mirror image of
                ' the previous one.
                For i = -20 To 20 Step dx
                    dimx0 = fatx * (a * Sinh(i) - x1) - 1               'calcola il punto x in coordinate immagine per la linea
                    dimy0 = -faty * -b * Cosh(i) + (y1 + y2) / 2 * faty + altezza / 2       'calcola il punto y in coordinate immagine per la linea
                    dimx1 = fatx * (a * Sinh(i + dx) - x1) - 1      'calcola il punto x in coordinate immagine per la linea
                    dimy1 = -faty * -b * Cosh(i + dx) + (y1 + y2) / 2 * faty + altezza / 2       'calcola il punto y in coordinate immagine per la linea

                    If (dimx0 + fatx) < 0.0 Or dimx0 > (base + fatx) Then GoTo s53a
                    If (dimy0 + faty) < 0.0 Or dimy0 > (altezza + faty) Then GoTo s53a
                    If (dimx1 + fatx) < 0.0 Or dimx1 > (base + fatx) Then GoTo s53a
                    If (dimy1 + faty) < 0.0 Or dimy1 > (altezza + faty) Then GoTo s53a
                    .DrawLine(miapennag, dimx0, dimy0, dimx1, dimy1)            'traccia il punto
s53a:           Next

                For i = -20 To 20 Step dx
                    dimx0 = fatx * (a * Sinh(i) - x1) + 1               'calcola il punto x in coordinate immagine per la linea
                    dimy0 = -faty * b * Cosh(i) + (y1 + y2) / 2 * faty + altezza / 2       'calcola il punto y in coordinate immagine per la linea
                    dimx1 = fatx * (a * Sinh(i + dx) - x1) + 1      'calcola il punto x in coordinate immagine per la linea
                    dimy1 = -faty * b * Cosh(i + dx) + (y1 + y2) / 2 * faty + altezza / 2       'calcola il punto y in coordinate immagine per la linea

                    If (dimx0 + fatx) < 0.0 Or dimx0 > (base + fatx) Then GoTo a533
                    If (dimy0 + faty) < 0.0 Or dimy0 > (altezza + faty) Then GoTo a533
                    If (dimx1 + fatx) < 0.0 Or dimx1 > (base + fatx) Then GoTo a533
                    If (dimy1 + faty) < 0.0 Or dimy1 > (altezza + faty) Then GoTo a533
                    .DrawLine(miapenna, dimx0, dimy0, dimx1, dimy1)            'traccia il punto

a533:           Next

                For i = -20 To 20 Step dx
                    dimx0 = fatx * (a * Sinh(i) - x1) + 1               'calcola il punto x in coordinate immagine per la linea
                    dimy0 = -faty * -b * Cosh(i) + (y1 + y2) / 2 * faty + altezza / 2       'calcola il punto y in coordinate immagine per la linea
                    dimx1 = fatx * (a * Sinh(i + dx) - x1) + 1      'calcola il punto x in coordinate immagine per la linea
                    dimy1 = -faty * -b * Cosh(i + dx) + (y1 + y2) / 2 * faty + altezza / 2       'calcola il punto y in coordinate immagine per la linea

                    If (dimx0 + fatx) < 0.0 Or dimx0 > (base + fatx) Then GoTo a533a
                    If (dimy0 + faty) < 0.0 Or dimy0 > (altezza + faty) Then GoTo a533a
                    If (dimx1 + fatx) < 0.0 Or dimx1 > (base + fatx) Then GoTo a533a
                    If (dimy1 + faty) < 0.0 Or dimy1 > (altezza + faty) Then GoTo a533a
                    .DrawLine(miapenna, dimx0, dimy0, dimx1, dimy1)            'traccia il punto

a533a:          Next

                For i = -20 To 20 Step dx
                    dimx0 = fatx * (a * Sinh(i) - x1)                        'calcola il punto x in coordinate immagine per la linea
                    dimy0 = -faty * b * Cosh(i) + (y1 + y2) / 2 * faty + altezza / 2 + 1       'calcola il punto y in coordinate immagine per la linea
                    dimx1 = fatx * (a * Sinh(i + dx) - x1)                   'calcola il punto x in coordinate immagine per la linea
                    dimy1 = -faty * b * Cosh(i + dx) + (y1 + y2) / 2 * faty + altezza / 2 + 1       'calcola il punto y in coordinate immagine per la linea

                    If (dimx0 + fatx) < 0.0 Or dimx0 > (base + fatx) Then GoTo a533b
                    If (dimy0 + faty) < 0.0 Or dimy0 > (altezza + faty) Then GoTo a533b
                    If (dimx1 + fatx) < 0.0 Or dimx1 > (base + fatx) Then GoTo a533b
                    If (dimy1 + faty) < 0.0 Or dimy1 > (altezza + faty) Then GoTo a533b
                    .DrawLine(miapenna, dimx0, dimy0, dimx1, dimy1)            'traccia il punto

a533b:          Next

                For i = -20 To 20 Step dx
                    dimx0 = fatx * (a * Sinh(i) - x1)                        'calcola il punto x in coordinate immagine per la linea
                    dimy0 = -faty * -b * Cosh(i) + (y1 + y2) / 2 * faty + altezza / 2 + 1       'calcola il punto y in coordinate immagine per la linea
                    dimx1 = fatx * (a * Sinh(i + dx) - x1)                   'calcola il punto x in coordinate immagine per la linea
                    dimy1 = -faty * -b * Cosh(i + dx) + (y1 + y2) / 2 * faty + altezza / 2 + 1       'calcola il punto y in coordinate immagine per la linea

                    If (dimx0 + fatx) < 0.0 Or dimx0 > (base + fatx) Then GoTo a533c
                    If (dimy0 + faty) < 0.0 Or dimy0 > (altezza + faty) Then GoTo a533c
                    If (dimx1 + fatx) < 0.0 Or dimx1 > (base + fatx) Then GoTo a533c
                    If (dimy1 + faty) < 0.0 Or dimy1 > (altezza + faty) Then GoTo a533c
                    .DrawLine(miapenna, dimx0, dimy0, dimx1, dimy1)            'traccia il punto

a533c:          Next

                For i = -20 To 20 Step dx
                    dimx0 = fatx * (a * Sinh(i) - x1)                        'calcola il punto x in coordinate immagine per la linea
                    dimy0 = -faty * b * Cosh(i) + (y1 + y2) / 2 * faty + altezza / 2 - 1      'calcola il punto y in coordinate immagine per la linea
                    dimx1 = fatx * (a * Sinh(i + dx) - x1)                   'calcola il punto x in coordinate immagine per la linea
                    dimy1 = -faty * b * Cosh(i + dx) + (y1 + y2) / 2 * faty + altezza / 2 - 1       'calcola il punto y in coordinate immagine per la linea

                    If (dimx0 + fatx) < 0.0 Or dimx0 > (base + fatx) Then GoTo a533d
                    If (dimy0 + faty) < 0.0 Or dimy0 > (altezza + faty) Then GoTo a533d
                    If (dimx1 + fatx) < 0.0 Or dimx1 > (base + fatx) Then GoTo a533d
                    If (dimy1 + faty) < 0.0 Or dimy1 > (altezza + faty) Then GoTo a533d
                    .DrawLine(miapennag, dimx0, dimy0, dimx1, dimy1)            'traccia il punto

a533d:          Next

                For i = -20 To 20 Step dx
                    dimx0 = fatx * (a * Sinh(i) - x1)                        'calcola il punto x in coordinate immagine per la linea
                    dimy0 = -faty * -b * Cosh(i) + (y1 + y2) / 2 * faty + altezza / 2 - 1      'calcola il punto y in coordinate immagine per la linea
                    dimx1 = fatx * (a * Sinh(i + dx) - x1)                   'calcola il punto x in coordinate immagine per la linea
                    dimy1 = -faty * -b * Cosh(i + dx) + (y1 + y2) / 2 * faty + altezza / 2 - 1       'calcola il punto y in coordinate immagine per la linea

                    If (dimx0 + fatx) < 0.0 Or dimx0 > (base + fatx) Then GoTo a533e
                    If (dimy0 + faty) < 0.0 Or dimy0 > (altezza + faty) Then GoTo a533e
                    If (dimx1 + fatx) < 0.0 Or dimx1 > (base + fatx) Then GoTo a533e
                    If (dimy1 + faty) < 0.0 Or dimy1 > (altezza + faty) Then GoTo a533e
                    .DrawLine(miapennag, dimx0, dimy0, dimx1, dimy1)            'traccia il punto

a533e:          Next

                For i = -20 To 20 Step dx
                    dimx0 = fatx * (a * Sinh(i) - x1)                        'calcola il punto x in coordinate immagine per la linea
                    dimy0 = -faty * b * Cosh(i) + (y1 + y2) / 2 * faty + altezza / 2        'calcola il punto y in coordinate immagine per la linea
                    dimx1 = fatx * (a * Sinh(i + dx) - x1)                   'calcola il punto x in coordinate immagine per la linea
                    dimy1 = -faty * b * Cosh(i + dx) + (y1 + y2) / 2 * faty + altezza / 2      'calcola il punto y in coordinate immagine per la linea

                    If (dimx0 + fatx) < 0.0 Or dimx0 > (base + fatx) Then GoTo a533f
                    If (dimy0 + faty) < 0.0 Or dimy0 > (altezza + faty) Then GoTo a533f
                    If (dimx1 + fatx) < 0.0 Or dimx1 > (base + fatx) Then GoTo a533f
                    If (dimy1 + faty) < 0.0 Or dimy1 > (altezza + faty) Then GoTo a533f
                    .DrawLine(miapennag, dimx0, dimy0, dimx1, dimy1)            'traccia il punto

a533f:          Next

                For i = -20 To 20 Step dx
                    dimx0 = fatx * (a * Sinh(i) - x1)                        'calcola il punto x in coordinate immagine per la linea
                    dimy0 = -faty * -b * Cosh(i) + (y1 + y2) / 2 * faty + altezza / 2       'calcola il punto y in coordinate immagine per la linea
                    dimx1 = fatx * (a * Sinh(i + dx) - x1)                   'calcola il punto x in coordinate immagine per la linea
                    dimy1 = -faty * -b * Cosh(i + dx) + (y1 + y2) / 2 * faty + altezza / 2       'calcola il punto y in coordinate immagine per la linea

                    If (dimx0 + fatx) < 0.0 Or dimx0 > (base + fatx) Then GoTo a533g
                    If (dimy0 + faty) < 0.0 Or dimy0 > (altezza + faty) Then GoTo a533g
                    If (dimx1 + fatx) < 0.0 Or dimx1 > (base + fatx) Then GoTo a533g
                    If (dimy1 + faty) < 0.0 Or dimy1 > (altezza + faty) Then GoTo a533g
                    .DrawLine(miapennag, dimx0, dimy0, dimx1, dimy1)            'traccia il punto

a533g:          Next

                For i = -20 To 20 Step dx
                    dimx0 = fatx * (a * Sinh(i) - x1)                        'calcola il punto x in coordinate immagine per la linea
                    dimy0 = -faty * b * Cosh(i) + (y1 + y2) / 2 * faty + altezza / 2 - 2       'calcola il punto y in coordinate immagine per la linea
                    dimx1 = fatx * (a * Sinh(i + dx) - x1)                   'calcola il punto x in coordinate immagine per la linea
                    dimy1 = -faty * b * Cosh(i + dx) + (y1 + y2) / 2 * faty + altezza / 2 - 2       'calcola il punto y in coordinate immagine per la linea

                    If (dimx0 + fatx) < 0.0 Or dimx0 > (base + fatx) Then GoTo a533h
                    If (dimy0 + faty) < 0.0 Or dimy0 > (altezza + faty) Then GoTo a533h
                    If (dimx1 + fatx) < 0.0 Or dimx1 > (base + fatx) Then GoTo a533h
                    If (dimy1 + faty) < 0.0 Or dimy1 > (altezza + faty) Then GoTo a533h
                    .DrawLine(miapennag, dimx0, dimy0, dimx1, dimy1)            'traccia il punto

a533h:          Next

                For i = -20 To 20 Step dx
                    dimx0 = fatx * (a * Sinh(i) - x1)                        'calcola il punto x in coordinate immagine per la linea
                    dimy0 = -faty * -b * Cosh(i) + (y1 + y2) / 2 * faty + altezza / 2 - 2       'calcola il punto y in coordinate immagine per la linea
                    dimx1 = fatx * (a * Sinh(i + dx) - x1)                   'calcola il punto x in coordinate immagine per la linea
                    dimy1 = -faty * -b * Cosh(i + dx) + (y1 + y2) / 2 * faty + altezza / 2 - 2       'calcola il punto y in coordinate immagine per la linea

                    If (dimx0 + fatx) < 0.0 Or dimx0 > (base + fatx) Then GoTo a533i
                    If (dimy0 + faty) < 0.0 Or dimy0 > (altezza + faty) Then GoTo a533i
                    If (dimx1 + fatx) < 0.0 Or dimx1 > (base + fatx) Then GoTo a533i
                    If (dimy1 + faty) < 0.0 Or dimy1 > (altezza + faty) Then GoTo a533i
                    .DrawLine(miapennag, dimx0, dimy0, dimx1, dimy1)            'traccia il punto

a533i:          Next

                For i = -20 To 20 Step dx
                    dimx0 = fatx * (a * Sinh(i) - x1) - 2
                    dimy0 = -faty * b * Cosh(i) + (y1 + y2) / 2 * faty + altezza / 2
                    dimx1 = fatx * (a * Sinh(i + dx) - x1) - 2
                    dimy1 = -faty * b * Cosh(i + dx) + (y1 + y2) / 2 * faty + altezza / 2

                    If (dimx0 + fatx) < 0.0 Or dimx0 > (base + fatx) Then GoTo a533l
                    If (dimy0 + faty) < 0.0 Or dimy0 > (altezza + faty) Then GoTo a533l
                    If (dimx1 + fatx) < 0.0 Or dimx1 > (base + fatx) Then GoTo a533l
                    If (dimy1 + faty) < 0.0 Or dimy1 > (altezza + faty) Then GoTo a533l
                    .DrawLine(miapennag, dimx0, dimy0, dimx1, dimy1)

a533l:          Next

                For i = -20 To 20 Step dx
                    dimx0 = fatx * (a * Sinh(i) - x1) - 2
                    dimy0 = -faty * -b * Cosh(i) + (y1 + y2) / 2 * faty + altezza / 2
                    dimx1 = fatx * (a * Sinh(i + dx) - x1) - 2
                    dimy1 = -faty * -b * Cosh(i + dx) + (y1 + y2) / 2 * faty + altezza / 2

                    If (dimx0 + fatx) < 0.0 Or dimx0 > (base + fatx) Then GoTo a533m
                    If (dimy0 + faty) < 0.0 Or dimy0 > (altezza + faty) Then GoTo a533m
                    If (dimx1 + fatx) < 0.0 Or dimx1 > (base + fatx) Then GoTo a533m
                    If (dimy1 + faty) < 0.0 Or dimy1 > (altezza + faty) Then GoTo a533m
                    .DrawLine(miapennag, dimx0, dimy0, dimx1, dimy1)

a533m:          Next
            Else
                ' The plain branch draws each branch once with miaPenna1, so spessore and
                ' tratteggio apply here. Each DrawLine is a separate line, so a dash pattern
                ' starts over on every short segment.
                For i = -20 To 20 Step dx
                    dimx0 = fatx * (a * Sinh(i) - x1)                               'calcola il punto x in coordinate immagine per la linea
                    dimy0 = -faty * b * Cosh(i) + (y1 + y2) / 2 * faty + altezza / 2      'calcola il punto y in coordinate immagine per la linea
                    dimx1 = fatx * (a * Sinh(i + dx) - x1)                          'calcola il punto x in coordinate immagine per la linea
                    dimy1 = -faty * b * Cosh(i + dx) + (y1 + y2) / 2 * faty + altezza / 2      'calcola il punto y in coordinate immagine per la linea

                    If (dimx0 + fatx) < 0.0 Or dimx0 > (base + fatx) Then GoTo s53m
                    If (dimy0 + faty) < 0.0 Or dimy0 > (altezza + faty) Then GoTo s53m
                    If (dimx1 + fatx) < 0.0 Or dimx1 > (base + fatx) Then GoTo s53m
                    If (dimy1 + faty) < 0.0 Or dimy1 > (altezza + faty) Then GoTo s53m
                    .DrawLine(miaPenna1, dimx0, dimy0, dimx1, dimy1)
s53m:           Next
                For i = -20 To 20 Step dx
                    dimx0 = fatx * (a * Sinh(i) - x1)                               'calcola il punto x in coordinate immagine per la linea
                    dimy0 = -faty * -b * Cosh(i) + (y1 + y2) / 2 * faty + altezza / 2    'calcola il punto y in coordinate immagine per la linea
                    dimx1 = fatx * (a * Sinh(i + dx) - x1)                          'calcola il punto x in coordinate immagine per la linea
                    dimy1 = -faty * -b * Cosh(i + dx) + (y1 + y2) / 2 * faty + altezza / 2      'calcola il punto y in coordinate immagine per la linea
                    If (dimx0 + fatx) < 0.0 Or dimx0 > (base + fatx) Then GoTo a533n
                    If (dimy0 + faty) < 0.0 Or dimy0 > (altezza + faty) Then GoTo a533n
                    If (dimx1 + fatx) < 0.0 Or dimx1 > (base + fatx) Then GoTo a533n
                    If (dimy1 + faty) < 0.0 Or dimy1 > (altezza + faty) Then GoTo a533n
                    .DrawLine(miaPenna1, dimx0, dimy0, dimx1, dimy1)
a533n:          Next
            End If
        End With

        miapennag.Dispose()
        miapenna.Dispose()

        'fine del disegno e visualizzazione risultati

        FrmGrafico.PictureBox1.Image = ImBitMap

    End Sub

#End Region

#Region "Coniche Circonferenza e Parabola"

    ''' <summary>
    ''' Draws the circle through (a,b), (c,d) and (m,n) by solving x² + y² + a0·x + a1·y + a2 = 0.
    ''' </summary>
    Public Sub TracciaCircPerTrePunti(ByVal a As Double, ByVal b As Double, ByVal c As Double, ByVal d As Double, ByVal m As Double, ByVal n As Double, ByVal colore As Color, ByVal spessore As Integer, ByVal tratteggio As Integer, ByVal r_punto As Integer, ByVal opacità As Integer, ByVal rendering As Integer, ByVal traccia_punti As Integer)

        miaPenna1.Color = colore                    'selezione il colore
        miaPenna1.Width = spessore                  'selezione lo spessore
        miaPenna1.DashStyle = tratteggio            'selezione il tipo di linea del tratto

        Dim fatx, faty As Double                       'fattore di scala x, fattore di scala y
        fatx = base / (x2 - x1)
        faty = altezza / (y2 - y1)

        With Graf
            .SmoothingMode = Drawing2D.SmoothingMode.AntiAlias          'fa l'antialiasing

            Dim a0, a1, a2, delta As Single

            ' delta is the determinant of the three points, twice the signed triangle area. It is
            ' zero for collinear or repeated points, and then nothing is drawn, not even the
            ' points.
            delta = a * (d - n) + b * (m - c) + c * n - d * m
            ' The coefficients are stored as Single, so they keep only about seven significant
            ' digits before the division.
            a0 = a ^ 2 * (n - d) + b ^ 2 * (n - d) + b * (c ^ 2 + d ^ 2 - m ^ 2 - n ^ 2) - c ^ 2 * n - d * (d * n - m ^ 2 - n ^ 2)
            a1 = a ^ 2 * (c - m) - a * (c ^ 2 + d ^ 2 - m ^ 2 - n ^ 2) + b ^ 2 * (c - m) + c ^ 2 * m - c * (m ^ 2 + n ^ 2) + d ^ 2 * m
            a2 = a ^ 2 * (d * m - c * n) + a * (c ^ 2 * n + d * (d * n - m ^ 2 - n ^ 2)) - b * (b * (c * n - d * m) + c ^ 2 * m - c * (m ^ 2 + n ^ 2) + d ^ 2 * m)

            ' The test is exact, so nearly collinear points pass it and produce a very large
            ' circle.
            If delta <> 0 Then
                a0 /= delta
                a1 /= delta
                a2 /= delta

                Dim x0, y0, raggio, aa As Single

                ' The circle x² + y² + a0·x + a1·y + a2 = 0 has centre (-a0/2, -a1/2) and radius²
                ' = a0²/4 + a1²/4 - a2. Example: (0,0), (2,0), (0,2) give delta = 4, a0 = -2, a1 =
                ' -2, a2 = 0, so the centre is (1,1) and radius² is 2.
                aa = (a0 ^ 2) / 4 + (a1 ^ 2) / 4 - a2
                x0 = -a0 / 2
                y0 = -a1 / 2
                ' If radius² is zero or negative, nothing is drawn.
                If aa > 0 Then
                    raggio = CSng(Math.Sqrt(aa))
                    TracciaEllisse(x0, y0, raggio, raggio, colore, spessore, tratteggio, opacità, rendering)
                    ' The centre is always marked once a circle is drawn, whatever traccia_punti
                    ' says.
                    TracciaPunto(x0, y0, r_punto, colore, rendering)

                    ' traccia_punti is an Integer used as a Boolean; any nonzero value also marks
                    ' the three given points.
                    If traccia_punti Then
                        TracciaPunto(a, b, r_punto, colore, rendering)
                        TracciaPunto(c, d, r_punto, colore, rendering)
                        TracciaPunto(m, n, r_punto, colore, rendering)
                    End If
                End If
            End If

        End With

        'fine del disegno e visualizzazione risultati

        FrmGrafico.PictureBox1.Image = ImBitMap

    End Sub

    ''' <summary>
    ''' Draws the vertical-axis parabola y = a0·x² + a1·x + a2 through (a,b), (c,d) and (m,n), then
    ''' optionally marks the points.
    ''' </summary>
    Public Sub TracciaParabPerTrePunti(ByVal a As Double, ByVal b As Double, ByVal c As Double, ByVal d As Double, ByVal m As Double, ByVal n As Double, ByVal colore As Color, ByVal spessore As Integer, ByVal tratteggio As Integer, ByVal r_punto As Integer, ByVal opacità As Integer, ByVal rendering As Integer, ByVal traccia_punti As Integer)

        miaPenna1.Color = colore                    'selezione il colore
        miaPenna1.Width = spessore                  'selezione lo spessore
        miaPenna1.DashStyle = tratteggio            'selezione il tipo di linea del tratto

        Dim fatx, faty As Double                       'fattore di scala x, fattore di scala y
        fatx = base / (x2 - x1)
        faty = altezza / (y2 - y1)

        With Graf
            .SmoothingMode = Drawing2D.SmoothingMode.AntiAlias          'fa l'antialiasing

            Dim delta, a0, a1, a2 As Single

            ' delta is zero when any two of the x-coordinates a, c, m are equal, since no parabola
            ' y = f(x) passes through both. Example: (0,0), (1,1), (2,4) give delta =
            ' (0-1)(0-2)(2-1) = 2, a0 = 1, a1 = 0, a2 = 0, which is y = x².
            delta = (a - c) * (a - m) * (m - c)
            ' All three divisions run before the delta check. With Double operands, dividing by
            ' zero gives infinity or NaN rather than an exception, and the If below then discards
            ' those values.
            a0 = (a * (d - n) + b * (m - c) + c * n - d * m) / delta
            a1 = (a ^ 2 * (d - n) + b * (c + m) * (m - c) + c ^ 2 * n - d * m ^ 2) / -delta
            a2 = (a ^ 2 * (c * n - d * m) + a * (d * m ^ 2 - c ^ 2 * n) + b * c * m * (c - m)) / -delta

            If delta <> 0 Then
                TracciaParabola1(a0, a1, a2, colore, spessore, tratteggio, rendering)
                If traccia_punti Then
                    TracciaPunto(a, b, r_punto, colore, rendering)
                    TracciaPunto(c, d, r_punto, colore, rendering)
                    TracciaPunto(m, n, r_punto, colore, rendering)
                End If
            End If

        End With

        'fine del disegno e visualizzazione risultati

        FrmGrafico.PictureBox1.Image = ImBitMap

    End Sub

    ''' <summary>
    ''' Draws y = a·x² + b·x + c across the whole window width [x1, x2] in 200 straight segments.
    ''' Unlike the hyperbola, y values far outside the window are passed to DrawLine unclipped.
    ''' </summary>
    Public Sub TracciaParabola1(ByVal a As Double, ByVal b As Double, ByVal c As Double, ByVal colore As Color, ByRef spessore As Integer, ByVal tratteggio As Integer, ByVal rendering As Integer)

        miaPenna1.Color = colore                    'selezione il colore
        miaPenna1.Width = spessore                  'selezione lo spessore
        miaPenna1.DashStyle = tratteggio            'selezione il tipo di linea del tratto

        Dim dx, fatx, faty As Double                    'fattore di scala x, fattore di scala y
                                             'dx punto x, variazione per i cambiamenti in x
        Dim dimx0, dimy0 As Single                  'x e y in pixel del punto iniziale 
        Dim dimx1, dimy1 As Single                  'x e y in pixel del punto finale 

        Dim fy0, fy1 As Double
        Dim i As Integer

        'Definisco le penne
        Dim miapennag As New Pen(Color.FromArgb(50, colore), 1.0!)      'pennasfocata
        Dim miapenna As New Pen(colore, 1.0!)

        ' The window is always split into 200 segments whatever its size. Example: x1 = -10, x2 =
        ' 10, base = 600 give dx = 0.1 and segments 3 px wide.
        dx = (x2 - x1) / 200
        fatx = base / (x2 - x1)
        faty = altezza / (y2 - y1)

        ' The empty Catch swallows every exception raised while drawing. Segments already drawn
        ' stay on the bitmap, and the picture box is still updated below.
        Try

            With Graf
                .SmoothingMode = Drawing2D.SmoothingMode.AntiAlias          'fa l'antialiasing
                If rendering Then

                    ' The rendering branch uses the same offset pattern as the hyperbola, once per
                    ' pass, making seven passes in all.
                    For i = 0 To 199
                        fy0 = a * (x1 + i * dx) ^ 2 + b * (x1 + i * dx) + c
                        fy1 = a * (x1 + (i + 1) * dx) ^ 2 + b * (x1 + (i + 1) * dx) + c
                        ' The column is measured from x1, so i = 0 starts at column 0 and i = 199
                        ' ends at x2, at column base.
                        dimx0 = fatx * (i * dx) - 1                      'calcola il punto x in coordinate immagine per la linea
                        dimy0 = -faty * fy0 + (y1 + y2) / 2 * faty + altezza / 2      'calcola il punto y in coordinate immagine per la linea
                        dimx1 = fatx * ((i + 1) * dx) - 1                        'calcola il punto x in coordinate immagine per la linea
                        dimy1 = -faty * fy1 + (y1 + y2) / 2 * faty + altezza / 2      'calcola il punto y in coordinate immagine per la linea
                        .DrawLine(miapennag, dimx0, dimy0, dimx1, dimy1)            'traccia il punto
                    Next i
                    For i = 0 To 199
                        fy0 = a * (x1 + i * dx) ^ 2 + b * (x1 + i * dx) + c
                        fy1 = a * (x1 + (i + 1) * dx) ^ 2 + b * (x1 + (i + 1) * dx) + c
                        dimx0 = fatx * (i * dx) + 1                              'calcola il punto x in coordinate immagine per la linea
                        dimy0 = -faty * fy0 + (y1 + y2) / 2 * faty + altezza / 2      'calcola il punto y in coordinate immagine per la linea
                        dimx1 = fatx * ((i + 1) * dx) + 1                        'calcola il punto x in coordinate immagine per la linea
                        dimy1 = -faty * fy1 + (y1 + y2) / 2 * faty + altezza / 2      'calcola il punto y in coordinate immagine per la linea
                        .DrawLine(miapenna, dimx0, dimy0, dimx1, dimy1)            'traccia il punto

                    Next i
                    For i = 0 To 199
                        fy0 = a * (x1 + i * dx) ^ 2 + b * (x1 + i * dx) + c
                        fy1 = a * (x1 + (i + 1) * dx) ^ 2 + b * (x1 + (i + 1) * dx) + c
                        dimx0 = fatx * (i * dx)                                  'calcola il punto x in coordinate immagine per la linea
                        dimy0 = -faty * fy0 + (y1 + y2) / 2 * faty + altezza / 2 + 1  'calcola il punto y in coordinate immagine per la linea
                        dimx1 = fatx * ((i + 1) * dx)                            'calcola il punto x in coordinate immagine per la linea
                        dimy1 = -faty * fy1 + (y1 + y2) / 2 * faty + altezza / 2 + 1  'calcola il punto y in coordinate immagine per la linea
                        .DrawLine(miapenna, dimx0, dimy0, dimx1, dimy1)            'traccia il punto

                    Next i
                    For i = 0 To 199
                        fy0 = a * (x1 + i * dx) ^ 2 + b * (x1 + i * dx) + c
                        fy1 = a * (x1 + (i + 1) * dx) ^ 2 + b * (x1 + (i + 1) * dx) + c
                        dimx0 = fatx * (i * dx)                                  'calcola il punto x in coordinate immagine per la linea
                        dimy0 = -faty * fy0 + (y1 + y2) / 2 * faty + altezza / 2 - 1  'calcola il punto y in coordinate immagine per la linea
                        dimx1 = fatx * ((i + 1) * dx)                            'calcola il punto x in coordinate immagine per la linea
                        dimy1 = -faty * fy1 + (y1 + y2) / 2 * faty + altezza / 2 - 1  'calcola il punto y in coordinate immagine per la linea
                        .DrawLine(miapennag, dimx0, dimy0, dimx1, dimy1)
                    Next i
                    For i = 0 To 199
                        fy0 = a * (x1 + i * dx) ^ 2 + b * (x1 + i * dx) + c
                        fy1 = a * (x1 + (i + 1) * dx) ^ 2 + b * (x1 + (i + 1) * dx) + c
                        dimx0 = fatx * (i * dx)                                  'calcola il punto x in coordinate immagine per la linea
                        dimy0 = -faty * fy0 + (y1 + y2) / 2 * faty + altezza / 2      'calcola il punto y in coordinate immagine per la linea
                        dimx1 = fatx * ((i + 1) * dx)                            'calcola il punto x in coordinate immagine per la linea
                        dimy1 = -faty * fy1 + (y1 + y2) / 2 * faty + altezza / 2      'calcola il punto y in coordinate immagine per la linea
                        .DrawLine(miapennag, dimx0, dimy0, dimx1, dimy1)
                    Next i
                    For i = 0 To 199
                        fy0 = a * (x1 + i * dx) ^ 2 + b * (x1 + i * dx) + c
                        fy1 = a * (x1 + (i + 1) * dx) ^ 2 + b * (x1 + (i + 1) * dx) + c
                        dimx0 = fatx * (i * dx)                                  'calcola il punto x in coordinate immagine per la linea
                        dimy0 = -faty * fy0 + (y1 + y2) / 2 * faty + altezza / 2 - 2  'calcola il punto y in coordinate immagine per la linea
                        dimx1 = fatx * ((i + 1) * dx)                            'calcola il punto x in coordinate immagine per la linea
                        dimy1 = -faty * fy1 + (y1 + y2) / 2 * faty + altezza / 2 - 2  'calcola il punto y in coordinate immagine per la linea
                        .DrawLine(miapennag, dimx0, dimy0, dimx1, dimy1)
                    Next i
                    For i = 0 To 199
                        fy0 = a * (x1 + i * dx) ^ 2 + b * (x1 + i * dx) + c
                        fy1 = a * (x1 + (i + 1) * dx) ^ 2 + b * (x1 + (i + 1) * dx) + c
                        dimx0 = fatx * (i * dx) - 2                              'calcola il punto x in coordinate immagine per la linea
                        dimy0 = -faty * fy0 + (y1 + y2) / 2 * faty + altezza / 2      'calcola il punto y in coordinate immagine per la linea
                        dimx1 = fatx * ((i + 1) * dx) - 2                        'calcola il punto x in coordinate immagine per la linea
                        dimy1 = -faty * fy1 + (y1 + y2) / 2 * faty + altezza / 2      'calcola il punto y in coordinate immagine per la linea
                        .DrawLine(miapennag, dimx0, dimy0, dimx1, dimy1)
                    Next i
                Else

                    ' The plain branch makes a single pass with miaPenna1, so only here do
                    ' spessore and tratteggio take effect.
                    For i = 0 To 199
                        fy0 = a * (x1 + i * dx) ^ 2 + b * (x1 + i * dx) + c
                        fy1 = a * (x1 + (i + 1) * dx) ^ 2 + b * (x1 + (i + 1) * dx) + c
                        dimx0 = fatx * (i * dx)                                 'calcola il punto x in coordinate immagine per la linea
                        dimy0 = -faty * fy0 + (y1 + y2) / 2 * faty + altezza / 2     'calcola il punto y in coordinate immagine per la linea
                        dimx1 = fatx * ((i + 1) * dx)                           'calcola il punto x in coordinate immagine per la linea
                        dimy1 = -faty * fy1 + (y1 + y2) / 2 * faty + altezza / 2     'calcola il punto y in coordinate immagine per la linea
                        .DrawLine(miaPenna1, dimx0, dimy0, dimx1, dimy1)            'traccia il punto
                    Next i

                End If
            End With

        Catch
        End Try

        miapennag.Dispose()
        miapenna.Dispose()

        'fine del disegno e visualizzazione risultati

        FrmGrafico.PictureBox1.Image = ImBitMap

    End Sub

#End Region

End Module
