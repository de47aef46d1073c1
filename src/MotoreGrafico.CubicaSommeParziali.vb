' Fits a cubic polynomial to sample points by least squares, and plots the running partial sums of
' an expression over whole-number indices. Regressione_cubica builds the 4×4 normal-equation sums
' in Decimal and solves them by determinants. It returns the coefficients as formatted strings, or
' empty strings when solving fails. TracciaSommeParziali first substitutes parameter values from
' the parameter grid into the expression. It then evaluates the expression with valuta, draws with
' TracciaSegmento and TracciaPunto on the shared bitmap, and finally shows that bitmap in the
' graph form's PictureBox.
Imports System.Drawing.Drawing2D

Partial Module MotoreGrafico
#Region "Dichiarazione Variabili Pubbliche"

    ' Numero di parametri da utilizzare in TracciaFunzioneParametrica


    ' Bitmap sul quale verranno eseguiti tutti i tracciamenti

    ' Oggetto Graphics sul quale verranno eseguiti tutti i Metodi di Disegno


    ' Oggetti Pen (Penne) da utilizzare

    ' Numero di divisioni per la determinazione delle aree e per il tracciamento di funzioni parametriche

#End Region

#Region "RegrCubica"

    ' Funzione di regressione cubica; fornisce coefficinti che meglio approssimano
    ' i dati Y col polinio y = a3*x^3+a2*x^2+a1*x+ao
    Public Sub Regressione_cubica(ByVal x() As Double, ByVal y() As Double, ByVal n As Integer, _
        ByRef a As String, ByRef b As String, ByRef c As String, ByRef d As String)

        ' trasferisco i valori di n da integer a decimal; lavoro in decimal
        ' per evitare overflow

        Dim ND As Decimal = n

        ' variabili intere
        Dim i As Integer

        ' variabili reali
        Dim D1 As Decimal
        Dim D2 As Decimal
        Dim D3 As Decimal
        Dim D4 As Decimal
        Dim D5 As Decimal
        Dim D6 As Decimal
        Dim T1 As Decimal
        Dim T2 As Decimal
        Dim T3 As Decimal
        Dim T4 As Decimal
        Dim Q1 As Decimal
        Dim Q2 As Decimal
        Dim Q3 As Decimal


        ' formula richiesta
        Dim XS1, XS2, XS3, Y1, Y2, Y3 As Decimal


        ' Power sums of x up to the sixth: for x = 0,1,2,3 they give D1=6, D2=14, D3=36, D4=98,
        ' D5=276, D6=794.
        For i = 0 To n - 1
            D1 = D1 + CDec(x(i))
        Next


        For i = 0 To n - 1
            D2 = D2 + CDec(x(i)) ^ 2
        Next


        For i = 0 To n - 1
            D3 = D3 + CDec(x(i)) ^ 3
        Next


        ' The XS, Y and Q copies name the rows of the symmetric matrix
        ' [[n,D1,D2,D3],[D1,D2,D3,D4],[D2,D3,D4,D5],[D3,D4,D5,D6]], so the determinant expansions
        ' below read row by row.
        XS1 = D1
        XS2 = D2
        XS3 = D3

        For i = 0 To n - 1
            D4 = D4 + CDec(x(i)) ^ 4
        Next


        Y1 = D2
        Y2 = D3
        Y3 = D4

        For i = 0 To n - 1
            D5 = D5 + CDec(x(i)) ^ 5
        Next


        Q1 = D3
        Q2 = D4
        Q3 = D5


        For i = 0 To n - 1
            D6 = D6 + CDec(x(i)) ^ 6
        Next


        ' T1..T4 are the right-hand side of the normal equations: sums of y, y·x, y·x² and y·x³.
        For i = 0 To n - 1
            T1 = T1 + CDec(y(i))
        Next


        For i = 0 To n - 1
            T2 = T2 + CDec(y(i)) * CDec(x(i))
        Next


        For i = 0 To n - 1
            T3 = T3 + CDec(y(i)) * CDec(x(i)) ^ 2
        Next


        For i = 0 To n - 1
            T4 = T4 + CDec(y(i)) * CDec(x(i)) ^ 3
        Next

        ' try per verificare le divisioni per 0
        Try
            ' calcolo delle soluzioni

            a = Format((ND * (XS2 * (Y3 * T4 - Q3 * T3) + XS3 * (Q2 * T3 - Y2 * T4) + T2 * (Y2 * Q3 - Y3 * Q2)) - _
                        D1 * (XS1 * (Y3 * T4 - Q3 * T3) + XS3 * (Q1 * T3 - Y1 * T4) + T2 * (Y1 * Q3 - Y3 * Q1)) + _
                        D2 * (XS1 * (Y2 * T4 - Q2 * T3) + XS2 * (Q1 * T3 - Y1 * T4) + T2 * (Y1 * Q2 - Y2 * Q1)) - _
                        T1 * (XS1 * (Y2 * Q3 - Y3 * Q2) + XS2 * (Y3 * Q1 - Y1 * Q3) + XS3 * (Y1 * Q2 - Y2 * Q1))) / _
                       (ND * (XS2 * (Y3 * D6 - D5 * Q3) + XS3 * (D5 * Q2 - Y2 * D6) + D4 * (Y2 * Q3 - Y3 * Q2)) - _
                        D1 * (XS1 * (Y3 * D6 - D5 * Q3) + XS3 * (D5 * Q1 - Y1 * D6) + D4 * (Y1 * Q3 - Y3 * Q1)) + _
                        D2 * (XS1 * (Y2 * D6 - D5 * Q2) + XS2 * (D5 * Q1 - Y1 * D6) + D4 * (Y1 * Q2 - Y2 * Q1)) - _
                        D3 * (XS1 * (Y2 * Q3 - Y3 * Q2) + XS2 * (Y3 * Q1 - Y1 * Q3) + XS3 * (Y1 * Q2 - Y2 * Q1))), "0.######")

            ' All four results share one denominator, the determinant of the matrix above. Each
            ' numerator is that determinant with one column replaced by T1..T4 (Cramer's rule). a
            ' swaps the x³ column, b the x² column, c the x column and d the constant column.
            ' "0.######" rounds to at most six decimals and drops trailing zeros.
            b = Format(-(ND * (XS2 * (D5 * T4 - D6 * T3) + D4 * (Q2 * T3 - Y2 * T4) + T2 * (Y2 * D6 - D5 * Q2)) - _
                         D1 * (XS1 * (D5 * T4 - D6 * T3) + D4 * (Q1 * T3 - Y1 * T4) + T2 * (Y1 * D6 - D5 * Q1)) + _
                         D3 * (XS1 * (Y2 * T4 - Q2 * T3) + XS2 * (Q1 * T3 - Y1 * T4) + T2 * (Y1 * Q2 - Y2 * Q1)) - _
                         T1 * (XS1 * (Y2 * D6 - D5 * Q2) + XS2 * (D5 * Q1 - Y1 * D6) + D4 * (Y1 * Q2 - Y2 * Q1))) / _
                       (ND * (XS2 * (Y3 * D6 - D5 * Q3) + XS3 * (D5 * Q2 - Y2 * D6) + D4 * (Y2 * Q3 - Y3 * Q2)) - _
                        D1 * (XS1 * (Y3 * D6 - D5 * Q3) + XS3 * (D5 * Q1 - Y1 * D6) + D4 * (Y1 * Q3 - Y3 * Q1)) + _
                        D2 * (XS1 * (Y2 * D6 - D5 * Q2) + XS2 * (D5 * Q1 - Y1 * D6) + D4 * (Y1 * Q2 - Y2 * Q1)) - _
                        D3 * (XS1 * (Y2 * Q3 - Y3 * Q2) + XS2 * (Y3 * Q1 - Y1 * Q3) + XS3 * (Y1 * Q2 - Y2 * Q1))), "0.######")

            c = Format((ND * (XS3 * (D5 * T4 - D6 * T3) + D4 * (Q3 * T3 - Y3 * T4) + T2 * (Y3 * D6 - D5 * Q3)) - _
                        D2 * (XS1 * (D5 * T4 - D6 * T3) + D4 * (Q1 * T3 - Y1 * T4) + T2 * (Y1 * D6 - D5 * Q1)) + _
                        D3 * (XS1 * (Y3 * T4 - Q3 * T3) + XS3 * (Q1 * T3 - Y1 * T4) + Y1 * Q3 * T2 - Y3 * Q1 * T2) - _
                        T1 * (XS1 * (Y3 * D6 - D5 * Q3) + XS3 * (D5 * Q1 - Y1 * D6) + D4 * (Y1 * Q3 - Y3 * Q1))) / _
                       (ND * (XS2 * (Y3 * D6 - D5 * Q3) + XS3 * (D5 * Q2 - Y2 * D6) + D4 * (Y2 * Q3 - Y3 * Q2)) - _
                        D1 * (XS1 * (Y3 * D6 - D5 * Q3) + XS3 * (D5 * Q1 - Y1 * D6) + D4 * (Y1 * Q3 - Y3 * Q1)) + _
                        D2 * (XS1 * (Y2 * D6 - D5 * Q2) + XS2 * (D5 * Q1 - Y1 * D6) + D4 * (Y1 * Q2 - Y2 * Q1)) - _
                        D3 * (XS1 * (Y2 * Q3 - Y3 * Q2) + XS2 * (Y3 * Q1 - Y1 * Q3) + XS3 * (Y1 * Q2 - Y2 * Q1))), "0.######")

            d = Format(-(D1 * (XS3 * (D5 * T4 - D6 * T3) + D4 * (Q3 * T3 - Y3 * T4) + T2 * (Y3 * D6 - D5 * Q3)) - _
                         D2 * (XS2 * (D5 * T4 - D6 * T3) + D4 * (Q2 * T3 - Y2 * T4) + T2 * (Y2 * D6 - D5 * Q2)) + _
                         D3 * (XS2 * (Y3 * T4 - Q3 * T3) + XS3 * (Q2 * T3 - Y2 * T4) + T2 * (Y2 * Q3 - Y3 * Q2)) - _
                         T1 * (XS2 * (Y3 * D6 - D5 * Q3) + XS3 * (D5 * Q2 - Y2 * D6) + D4 * (Y2 * Q3 - Y3 * Q2))) / _
                       (ND * (XS2 * (Y3 * D6 - D5 * Q3) + XS3 * (D5 * Q2 - Y2 * D6) + D4 * (Y2 * Q3 - Y3 * Q2)) - _
                        D1 * (XS1 * (Y3 * D6 - D5 * Q3) + XS3 * (D5 * Q1 - Y1 * D6) + D4 * (Y1 * Q3 - Y3 * Q1)) + _
                        D2 * (XS1 * (Y2 * D6 - D5 * Q2) + XS2 * (D5 * Q1 - Y1 * D6) + D4 * (Y1 * Q2 - Y2 * Q1)) - _
                        D3 * (XS1 * (Y2 * Q3 - Y3 * Q2) + XS2 * (Y3 * Q1 - Y1 * Q3) + XS3 * (Y1 * Q2 - Y2 * Q1))), "0.######")

        Catch ex As Exception
            ' A zero determinant makes the Decimal division throw; this happens for n = 0 or fewer
            ' than four distinct x values. All four outputs are then blanked, including any
            ' already assigned before the failure.
            a = ""
            b = ""
            c = ""
            d = ""
        End Try


    End Sub

#End Region

#Region "Definizione Sub TracciaSommeParziali"

    ' Calcola e visualizza somme parziali

    Public Sub TracciaSommeParziali(ByVal s As String, ByVal j As Integer, ByVal colore As Color, _
                                    ByVal spessore As Integer, ByVal tratteggio As Integer, ByVal raggio As Integer, ByVal rendering As Integer)

        ' Pen settings are applied before drawing; tratteggio is assigned directly as the
        ' DashStyle value.
        miaPenna1.Color = colore
        miaPenna1.Width = spessore
        miaPenna1.DashStyle = tratteggio

        Dim z As String
        Dim z1 As String

        Dim n As Integer
        Dim k As Integer
        Dim Y1 As Double
        Dim YY1 As Double

        ' sostituzione della variabili
        Dim D As DataGridView = FrmDefFunz.DataGridParametri
        ' Each grid row's name (column 0) is replaced as plain text by its value in parentheses
        ' (column 4), so the parser receives a parameter-free expression.
        For k = 0 To NumeroParametri - 1
            s = Replace(s, D.Item(0, k).Value, "(" & D.Item(4, k).Value.ToString & ")")
        Next

        D = Nothing

        ' Int floors x2, so the last index plotted is n; for x2 = 10.7, n = 10.
        n = Int(x2)

        ' Attiva l'antialiasing
        Graf.SmoothingMode = SmoothingMode.AntiAlias

        Y1 = 0

        ' Shows a wait cursor for long loops only.
        If n > 1000 Then
            Cursor.Current = Cursors.WaitCursor
        End If

        ' Y1 accumulates terms j..k, and YY1 adds term k+1 to it. For terms 1, 2, 3 with j = 1:
        ' k=1 gives Y1=1, YY1=3; k=2 gives Y1=3, YY1=6.
        For k = j To n - 1

            Dim i As Integer = 0

            z = valuta(s, Format(k, "0.############"))
            Dim i1 As Integer = i + Errore_Parser
            z1 = valuta(s, Format(k + 1, "0.############"))
            If i1 + Errore_Parser <> 0 Then GoTo ExitSub

            Y1 = Y1 + CDbl(z)

            YY1 = Y1 + CDbl(z1)

            ' The gray segment joins consecutive partial sums; both endpoints are then marked in
            ' the chosen colour.
            TracciaSegmento(k, Y1, k + 1, YY1, Color.Gray, spessore, tratteggio, rendering)

            TracciaPunto(k, Y1, raggio, colore, rendering)
            TracciaPunto(k + 1, YY1, raggio, colore, rendering)

        Next

        ' When the range is a single index, the loop does not run, so that lone term is drawn as
        ' one point. If n < j, nothing is drawn, but the image is still refreshed.
        If n = j Then
            z = valuta(s, Format(j, "0.############"))
            If Errore_Parser = 0 Then
                TracciaPunto(j, CDbl(z), raggio, colore, rendering)
            End If
        End If

        ' Visualizza nel PictureBox

        FrmGrafico.PictureBox1.Image = ImBitMap

' A parser error jumps here and skips the PictureBox refresh, though segments drawn before the
' error remain on the bitmap.
ExitSub:

    End Sub


#End Region
    ''' <summary>
    ''' A point radius of exactly 1 is raised to 5 and the matching radio button on the settings
    ''' form is selected; other radii are left unchanged.
    ''' </summary>
    Public Sub ControllaPuntoForzato()
        If raggio_punto = 1 Then
            raggio_punto = 5
            FrmImpostazioni.RadioButton4.Checked = True
        End If
    End Sub
End Module
