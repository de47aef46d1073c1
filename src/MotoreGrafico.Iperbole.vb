' Draws both branches of a hyperbola, given as x = a·cosh(t), y = b·sinh(t), onto the module's
' Graf surface and then shows ImBitMap in the picture box of FrmGrafico. The procedure reads
' module-level state that it never sets: the view window x1, x2, y1, y2, the canvas size base and
' altezza, miaPenna1 and Graf. Callers must fill these in before calling. A single linear mapping
' turns world coordinates into pixels, each branch is sampled as a chain of short segments, and
' segments lying too far outside the canvas are dropped. A flag chooses between one pass with the
' caller's pen and a wider stroke built from shifted 1-pixel lines.
Option Explicit On
Imports System.Drawing.Drawing2D
Partial Module MotoreGrafico
#Region "Tracciamento funzione"
#Region "Procedura di tracciamento iperbole generica"
    ''' <summary>
    ''' a and b arrive as text, and CDbl converts them on every iteration, so parsing follows the
    ''' current culture and non-numeric text raises InvalidCastException at the first sample.
    ''' rendering is an Integer tested as a Boolean: any nonzero value selects the shifted-stroke
    ''' path and zero selects the plain path. spessore and tratteggio only matter on the plain path,
    ''' because only that path draws with miaPenna1.
    ''' </summary>
    Public Sub TracciaIperbole1(ByVal a As String, ByVal b As String, ByVal colore As System.Drawing.Color, ByVal spessore As Integer, ByVal tratteggio As Integer, ByVal rendering As Integer)
        ' The shared pen is reconfigured on every call, so its colour, width and dash style stay
        ' changed after return for any other code that uses miaPenna1.
        miaPenna1.Color = colore
        miaPenna1.Width = spessore
        ' The Integer is assigned to the DashStyle enum, so it must be a DashStyle member value;
        ' the Pen setter rejects values outside the enum.
        miaPenna1.DashStyle = tratteggio

        Dim xpers As Double
        Dim ypers As Double
        Dim passot As Double
        Dim x01, y01, x02, y02 As Single
        ' These are two 1-pixel helper pens for the shifted stroke. myP1 is the colour at alpha 50
        ' of 255, so overlapping passes build up density, while myP2 is fully opaque. Both are
        ' created on each call and disposed at the end.
        Dim myP1 As Pen = New Pen(Color.FromArgb(50, colore), 1)
        Dim myP2 As Pen = New Pen(colore, 1)

        ' These are pixels per world unit. For example, base 600 with x1 = -10 and x2 = 10 gives
        ' xpers = 30, and altezza 400 with y1 = -10 and y2 = 10 gives ypers = 20. Equal bounds
        ' divide by zero in Double arithmetic, which yields an infinite scale rather than an
        ' exception.
        xpers = base / (x2 - x1)
        ypers = altezza / (y2 - y1)
        ' With t running from -20 to 20, each loop draws about 8000 segments, so the shifted path
        ' issues roughly 112000 DrawLine calls. cosh(20) is about 2.4e8, so the ends of the range
        ' fall far outside any ordinary window and the clip test discards them.
        passot = 0.005

        With Graf
            ' Anti-aliasing applies to both paths and stays set on Graf after the call returns.
            .SmoothingMode = SmoothingMode.AntiAlias
            If rendering Then
                ' This first pass draws the right branch (+a·cosh t) shifted one pixel left, with
                ' the translucent pen. The passes that follow repeat this sampling for the shifts
                ' x−1, x+1, y+1, y−1, none, y−2 and x−2, each for the right and then the left
                ' branch. Only the x+1 and y+1 pairs use the opaque pen. Together the overlapping
                ' lines form a stroke several pixels wide.
                For t As Double = -20 To 20 Step passot
                    ' The horizontal map sends x1 to column 0. Example with xpers = 30, x1 = -10,
                    ' a = 2 and t = 0: 30·(2+10) − 1 = 359.
                    x01 = CSng(xpers * (CDbl(a) * Math.Cosh(t) - x1) - 1)
                    ' The vertical map flips the axis so y2 lands on row 0 and y1 on row altezza.
                    ' With ypers = 20, y1 = -10, y2 = 10, altezza = 400 and sinh(0) = 0, the
                    ' result is row 200, the middle. Because sinh is odd, negative t traces the
                    ' half of the branch below y = 0.
                    y01 = CSng(-ypers * CDbl(b) * Math.Sinh(t) + (y1 + y2) / 2 * ypers + altezza / 2)
                    ' The end point is recomputed from t + passot rather than carried over from
                    ' the previous iteration, so neighbouring segments meet only up to
                    ' floating-point rounding.
                    x02 = CSng(xpers * (CDbl(a) * Math.Cosh(t + passot) - x1) - 1)
                    y02 = CSng(-ypers * CDbl(b) * Math.Sinh(t + passot) + (y1 + y2) / 2 * ypers + altezza / 2)
                    ' A segment is drawn only when both end points lie within one world unit
                    ' (xpers or ypers pixels) of the canvas on every side; for the example scale,
                    ' x must lie between −30 and 630. The empty Then branch is the skip. Whole
                    ' segments are dropped rather than cut, and the one-unit margin keeps segments
                    ' that cross an edge.
                    If (x01 + xpers < 0 Or x01 > base + xpers) _
                        OrElse (y01 + ypers < 0 Or y01 > altezza + ypers) _
                        OrElse (x02 + xpers < 0 Or x02 > base + xpers) _
                        OrElse (y02 + ypers < 0 Or y02 > altezza + ypers) Then
                    Else
                        .DrawLine(myP1, x01, y01, x02, y02)
                    End If
                Next
                ' This pass draws the left branch with the same one-pixel left shift; the minus
                ' before a mirrors every x about world x = 0.
                For t As Double = -20 To 20 Step passot
                    x01 = CSng(xpers * (-CDbl(a) * Math.Cosh(t) - x1) - 1)
                    y01 = CSng(-ypers * CDbl(b) * Math.Sinh(t) + (y1 + y2) / 2 * ypers + altezza / 2)
                    x02 = CSng(xpers * (-CDbl(a) * Math.Cosh(t + passot) - x1) - 1)
                    y02 = CSng(-ypers * CDbl(b) * Math.Sinh(t + passot) + (y1 + y2) / 2 * ypers + altezza / 2)
                    If (x01 + xpers < 0 Or x01 > base + xpers) _
                        OrElse (y01 + ypers < 0 Or y01 > altezza + ypers) _
                        OrElse (x02 + xpers < 0 Or x02 > base + xpers) _
                        OrElse (y02 + ypers < 0 Or y02 > altezza + ypers) Then
                    Else
                        .DrawLine(myP1, x01, y01, x02, y02)
                    End If
                Next
                ' The one-pixel right shift is drawn with the opaque pen, unlike the left shift
                ' above.
                For t As Double = -20 To 20 Step passot
                    x01 = CSng(xpers * (CDbl(a) * Math.Cosh(t) - x1) + 1)
                    y01 = CSng(-ypers * CDbl(b) * Math.Sinh(t) + (y1 + y2) / 2 * ypers + altezza / 2)
                    x02 = CSng(xpers * (CDbl(a) * Math.Cosh(t + passot) - x1) + 1)
                    y02 = CSng(-ypers * CDbl(b) * Math.Sinh(t + passot) + (y1 + y2) / 2 * ypers + altezza / 2)
                    If (x01 + xpers < 0 Or x01 > base + xpers) _
                        OrElse (y01 + ypers < 0 Or y01 > altezza + ypers) _
                        OrElse (x02 + xpers < 0 Or x02 > base + xpers) _
                        OrElse (y02 + ypers < 0 Or y02 > altezza + ypers) Then
                    Else
                        .DrawLine(myP2, x01, y01, x02, y02)
                    End If
                Next
                For t As Double = -20 To 20 Step passot
                    x01 = CSng(xpers * (-CDbl(a) * Math.Cosh(t) - x1) + 1)
                    y01 = CSng(-ypers * CDbl(b) * Math.Sinh(t) + (y1 + y2) / 2 * ypers + altezza / 2)
                    x02 = CSng(xpers * (-CDbl(a) * Math.Cosh(t + passot) - x1) + 1)
                    y02 = CSng(-ypers * CDbl(b) * Math.Sinh(t + passot) + (y1 + y2) / 2 * ypers + altezza / 2)
                    If (x01 + xpers < 0 Or x01 > base + xpers) _
                        OrElse (y01 + ypers < 0 Or y01 > altezza + ypers) _
                        OrElse (x02 + xpers < 0 Or x02 > base + xpers) _
                        OrElse (y02 + ypers < 0 Or y02 > altezza + ypers) Then
                    Else
                        .DrawLine(myP2, x01, y01, x02, y02)
                    End If
                Next
                ' Vertical shifts are added after the axis flip, so +1 moves the curve one pixel
                ' down on screen.
                For t As Double = -20 To 20 Step passot
                    x01 = CSng(xpers * (CDbl(a) * Math.Cosh(t) - x1))
                    y01 = CSng(-ypers * CDbl(b) * Math.Sinh(t) + (y1 + y2) / 2 * ypers + altezza / 2 + 1)
                    x02 = CSng(xpers * (CDbl(a) * Math.Cosh(t + passot) - x1))
                    y02 = CSng(-ypers * CDbl(b) * Math.Sinh(t + passot) + (y1 + y2) / 2 * ypers + altezza / 2 + 1)
                    If (x01 + xpers < 0 Or x01 > base + xpers) _
                        OrElse (y01 + ypers < 0 Or y01 > altezza + ypers) _
                        OrElse (x02 + xpers < 0 Or x02 > base + xpers) _
                        OrElse (y02 + ypers < 0 Or y02 > altezza + ypers) Then
                    Else
                        .DrawLine(myP2, x01, y01, x02, y02)
                    End If
                Next
                For t As Double = -20 To 20 Step passot
                    x01 = CSng(xpers * (-CDbl(a) * Math.Cosh(t) - x1))
                    y01 = CSng(-ypers * CDbl(b) * Math.Sinh(t) + (y1 + y2) / 2 * ypers + altezza / 2 + 1)
                    x02 = CSng(xpers * (-CDbl(a) * Math.Cosh(t + passot) - x1))
                    y02 = CSng(-ypers * CDbl(b) * Math.Sinh(t + passot) + (y1 + y2) / 2 * ypers + altezza / 2 + 1)
                    If (x01 + xpers < 0 Or x01 > base + xpers) _
                        OrElse (y01 + ypers < 0 Or y01 > altezza + ypers) _
                        OrElse (x02 + xpers < 0 Or x02 > base + xpers) _
                        OrElse (y02 + ypers < 0 Or y02 > altezza + ypers) Then
                    Else
                        .DrawLine(myP2, x01, y01, x02, y02)
                    End If
                Next
                For t As Double = -20 To 20 Step passot
                    x01 = CSng(xpers * (CDbl(a) * Math.Cosh(t) - x1))
                    y01 = CSng(-ypers * CDbl(b) * Math.Sinh(t) + (y1 + y2) / 2 * ypers + altezza / 2 - 1)
                    x02 = CSng(xpers * (CDbl(a) * Math.Cosh(t + passot) - x1))
                    y02 = CSng(-ypers * CDbl(b) * Math.Sinh(t + passot) + (y1 + y2) / 2 * ypers + altezza / 2 - 1)
                    If (x01 + xpers < 0 Or x01 > base + xpers) _
                        OrElse (y01 + ypers < 0 Or y01 > altezza + ypers) _
                        OrElse (x02 + xpers < 0 Or x02 > base + xpers) _
                        OrElse (y02 + ypers < 0 Or y02 > altezza + ypers) Then
                    Else
                        .DrawLine(myP1, x01, y01, x02, y02)
                    End If
                Next
                For t As Double = -20 To 20 Step passot
                    x01 = CSng(xpers * (-CDbl(a) * Math.Cosh(t) - x1))
                    y01 = CSng(-ypers * CDbl(b) * Math.Sinh(t) + (y1 + y2) / 2 * ypers + altezza / 2 - 1)
                    x02 = CSng(xpers * (-CDbl(a) * Math.Cosh(t + passot) - x1))
                    y02 = CSng(-ypers * CDbl(b) * Math.Sinh(t + passot) + (y1 + y2) / 2 * ypers + altezza / 2 - 1)
                    If (x01 + xpers < 0 Or x01 > base + xpers) _
                        OrElse (y01 + ypers < 0 Or y01 > altezza + ypers) _
                        OrElse (x02 + xpers < 0 Or x02 > base + xpers) _
                        OrElse (y02 + ypers < 0 Or y02 > altezza + ypers) Then
                    Else
                        .DrawLine(myP1, x01, y01, x02, y02)
                    End If
                Next
                ' The unshifted centre line still uses the translucent pen, so its final shade
                ' comes from blending with the overlapping shifted passes.
                For t As Double = -20 To 20 Step passot
                    x01 = CSng(xpers * (CDbl(a) * Math.Cosh(t) - x1))
                    y01 = CSng(-ypers * CDbl(b) * Math.Sinh(t) + (y1 + y2) / 2 * ypers + altezza / 2)
                    x02 = CSng(xpers * (CDbl(a) * Math.Cosh(t + passot) - x1))
                    y02 = CSng(-ypers * CDbl(b) * Math.Sinh(t + passot) + (y1 + y2) / 2 * ypers + altezza / 2)
                    If (x01 + xpers < 0 Or x01 > base + xpers) _
                        OrElse (y01 + ypers < 0 Or y01 > altezza + ypers) _
                        OrElse (x02 + xpers < 0 Or x02 > base + xpers) _
                        OrElse (y02 + ypers < 0 Or y02 > altezza + ypers) Then
                    Else
                        .DrawLine(myP1, x01, y01, x02, y02)
                    End If
                Next
                For t As Double = -20 To 20 Step passot
                    x01 = CSng(xpers * (-CDbl(a) * Math.Cosh(t) - x1))
                    y01 = CSng(-ypers * CDbl(b) * Math.Sinh(t) + (y1 + y2) / 2 * ypers + altezza / 2)
                    x02 = CSng(xpers * (-CDbl(a) * Math.Cosh(t + passot) - x1))
                    y02 = CSng(-ypers * CDbl(b) * Math.Sinh(t + passot) + (y1 + y2) / 2 * ypers + altezza / 2)
                    If (x01 + xpers < 0 Or x01 > base + xpers) _
                        OrElse (y01 + ypers < 0 Or y01 > altezza + ypers) _
                        OrElse (x02 + xpers < 0 Or x02 > base + xpers) _
                        OrElse (y02 + ypers < 0 Or y02 > altezza + ypers) Then
                    Else
                        .DrawLine(myP1, x01, y01, x02, y02)
                    End If
                Next
                ' This pass shifts the curve two pixels up on screen.
                For t As Double = -20 To 20 Step passot
                    x01 = CSng(xpers * (CDbl(a) * Math.Cosh(t) - x1))
                    y01 = CSng(-ypers * CDbl(b) * Math.Sinh(t) + (y1 + y2) / 2 * ypers + altezza / 2 - 2)
                    x02 = CSng(xpers * (CDbl(a) * Math.Cosh(t + passot) - x1))
                    y02 = CSng(-ypers * CDbl(b) * Math.Sinh(t + passot) + (y1 + y2) / 2 * ypers + altezza / 2 - 2)
                    If (x01 + xpers < 0 Or x01 > base + xpers) _
                        OrElse (y01 + ypers < 0 Or y01 > altezza + ypers) _
                        OrElse (x02 + xpers < 0 Or x02 > base + xpers) _
                        OrElse (y02 + ypers < 0 Or y02 > altezza + ypers) Then
                    Else
                        .DrawLine(myP1, x01, y01, x02, y02)
                    End If
                Next
                For t As Double = -20 To 20 Step passot
                    x01 = CSng(xpers * (-CDbl(a) * Math.Cosh(t) - x1))
                    y01 = CSng(-ypers * CDbl(b) * Math.Sinh(t) + (y1 + y2) / 2 * ypers + altezza / 2 - 2)
                    x02 = CSng(xpers * (-CDbl(a) * Math.Cosh(t + passot) - x1))
                    y02 = CSng(-ypers * CDbl(b) * Math.Sinh(t + passot) + (y1 + y2) / 2 * ypers + altezza / 2 - 2)
                    If (x01 + xpers < 0 Or x01 > base + xpers) _
                        OrElse (y01 + ypers < 0 Or y01 > altezza + ypers) _
                        OrElse (x02 + xpers < 0 Or x02 > base + xpers) _
                        OrElse (y02 + ypers < 0 Or y02 > altezza + ypers) Then
                    Else
                        .DrawLine(myP1, x01, y01, x02, y02)
                    End If
                Next
                ' The two-pixel left shift, together with y−2, makes the stroke reach further up
                ' and left than down and right.
                For t As Double = -20 To 20 Step passot
                    x01 = CSng(xpers * (CDbl(a) * Math.Cosh(t) - x1) - 2)
                    y01 = CSng(-ypers * CDbl(b) * Math.Sinh(t) + (y1 + y2) / 2 * ypers + altezza / 2)
                    x02 = CSng(xpers * (CDbl(a) * Math.Cosh(t + passot) - x1) - 2)
                    y02 = CSng(-ypers * CDbl(b) * Math.Sinh(t + passot) + (y1 + y2) / 2 * ypers + altezza / 2)
                    If (x01 + xpers < 0 Or x01 > base + xpers) _
                        OrElse (y01 + ypers < 0 Or y01 > altezza + ypers) _
                        OrElse (x02 + xpers < 0 Or x02 > base + xpers) _
                        OrElse (y02 + ypers < 0 Or y02 > altezza + ypers) Then
                    Else
                        .DrawLine(myP1, x01, y01, x02, y02)
                    End If
                Next
                For t As Double = -20 To 20 Step passot
                    x01 = CSng(xpers * (-CDbl(a) * Math.Cosh(t) - x1) - 2)
                    y01 = CSng(-ypers * CDbl(b) * Math.Sinh(t) + (y1 + y2) / 2 * ypers + altezza / 2)
                    x02 = CSng(xpers * (-CDbl(a) * Math.Cosh(t + passot) - x1) - 2)
                    y02 = CSng(-ypers * CDbl(b) * Math.Sinh(t + passot) + (y1 + y2) / 2 * ypers + altezza / 2)
                    If (x01 + xpers < 0 Or x01 > base + xpers) _
                        OrElse (y01 + ypers < 0 Or y01 > altezza + ypers) _
                        OrElse (x02 + xpers < 0 Or x02 > base + xpers) _
                        OrElse (y02 + ypers < 0 Or y02 > altezza + ypers) Then
                    Else
                        .DrawLine(myP1, x01, y01, x02, y02)
                    End If
                Next
            Else
                ' On the plain path the same sampling runs with no shift, once per branch, using
                ' miaPenna1 so the caller's width and dash style apply.
                For t As Double = -20 To 20 Step passot
                    x01 = CSng(xpers * (CDbl(a) * Math.Cosh(t) - x1))
                    y01 = CSng(-ypers * CDbl(b) * Math.Sinh(t) + (y1 + y2) / 2 * ypers + altezza / 2)
                    x02 = CSng(xpers * (CDbl(a) * Math.Cosh(t + passot) - x1))
                    y02 = CSng(-ypers * CDbl(b) * Math.Sinh(t + passot) + (y1 + y2) / 2 * ypers + altezza / 2)
                    If (x01 + xpers < 0 Or x01 > base + xpers) _
                        OrElse (y01 + ypers < 0 Or y01 > altezza + ypers) _
                        OrElse (x02 + xpers < 0 Or x02 > base + xpers) _
                        OrElse (y02 + ypers < 0 Or y02 > altezza + ypers) Then
                    Else
                        .DrawLine(miaPenna1, x01, y01, x02, y02)
                    End If
                Next
                For t As Double = -20 To 20 Step passot
                    x01 = CSng(xpers * (-CDbl(a) * Math.Cosh(t) - x1))
                    y01 = CSng(-ypers * CDbl(b) * Math.Sinh(t) + (y1 + y2) / 2 * ypers + altezza / 2)
                    x02 = CSng(xpers * (-CDbl(a) * Math.Cosh(t + passot) - x1))
                    y02 = CSng(-ypers * CDbl(b) * Math.Sinh(t + passot) + (y1 + y2) / 2 * ypers + altezza / 2)
                    If (x01 + xpers < 0 Or x01 > base + xpers) _
                        OrElse (y01 + ypers < 0 Or y01 > altezza + ypers) _
                        OrElse (x02 + xpers < 0 Or x02 > base + xpers) _
                        OrElse (y02 + ypers < 0 Or y02 > altezza + ypers) Then
                    Else
                        .DrawLine(miaPenna1, x01, y01, x02, y02)
                    End If
                Next
            End If
        End With
        ' Only the helper pens created in this call are disposed; miaPenna1 is shared module state
        ' and stays alive.
        myP1.Dispose()
        myP2.Dispose()
        ' This runs on both paths after all drawing and makes the default FrmGrafico instance
        ' display ImBitMap.
        My.Forms.FrmGrafico.PictureBox1.Image = ImBitMap
    End Sub
#End Region
#End Region
End Module
