Option Explicit On
Imports System.Math

Public Class FrmIntegraleDoppioParametrico
    Structure PointD
        Public X As Double
        Public Y As Double

        Public Sub New(px As Double, py As Double)
            X = px : Y = py
        End Sub
    End Structure

    Dim xt_str As String      'Stringa contenete il valore di x(t)
    Dim yt_str As String      'Stringa contenete il valore di y(t)
    Dim a_str As String       'Estremo inferiore intervallo t
    Dim b_str As String       'Estremo superiore intervallo t
    Dim h_str As String       'Stringa contenente il valore della funzione da integrare h(x, y)
    Dim FlagOK As Boolean          'Indica se ci sono problemi, di convergenza o altro, durante il calcolo dell'integrale 
    Dim Messaggio As Boolean       'Se è true l'eventuale messaggio di errore a causa del mancato calcolo della derivata, viene mostrato

    'utilità   In questa subroutine viene verificato che siano stati impostati tutti i dati, il primo dato è per determinare se è noto l'estremo 
    '          superiore o quello iferiore
    '          Se tutto è corretto nella variabili f.._str vengono memorizzati i dati preventivamente preprocessati e la funzione da integrare
    '              restituisce true altrimenti false
    'INPUT     tipo:  variabile intera; se tipo vale 1 significa che è noto x1 e devono essere noti estemo superiore e inferiore
    '                         se vale 2, è nota x2 e devona essere noti estremo superiore e infieriore 
    'OUTPUT    In questa subroutine non è disponibile l'acccesso agli OUTPUT

    Private Function controllo(tipo As Integer) As Boolean
        a_str = TextBox_x1.Text
        ' An x typed here could not be told apart from the renamed t, so it is refused.
        If InStr(a_str, "x") > 0 Then
            MsgBox("Non è lecito utilizzare il simbolo x", MsgBoxStyle.Exclamation, vbNullString)
            TextBox_x1.Focus()
            Return False
        End If
        a_str = preprocessa(a_str)
        If a_str = "" Then
            MsgPreprocessore()
            TextBox_x1.Focus()
            Return False
        End If
        ' a_str now holds the numeric value of the expression as a string, which CDbl reads below.
        a_str = valuta(a_str, "1")
        If Errore_Parser > 0 Then
            MsgBox("Errore di sintassi (parser) o errore nei dati", MsgBoxStyle.Exclamation, vbNullString)
            TextBox_x1.Focus()
            Return False
        End If

        b_str = TextBox_x2.Text
        If InStr(b_str, "x") > 0 Then
            MsgBox("Non è lecito utilizzare il simbolo x", MsgBoxStyle.Exclamation, vbNullString)
            TextBox_x2.Focus()
            Return False
        End If
        b_str = preprocessa(TextBox_x2.Text)
        If b_str = "" Then
            MsgPreprocessore()
            TextBox_x2.Focus()
            Return False
        End If
        b_str = valuta(b_str, "1")
        If Errore_Parser > 0 Then
            MsgBox("Errore di sintassi (parser) o errore nei dati", MsgBoxStyle.Exclamation, vbNullString)
            TextBox_x2.Focus()
            Return False
        End If

        ' Written as Not a < b, so equal bounds are rejected too.
        If Not CDbl(a_str) < CDbl(b_str) Then
            MsgBox("Deve essere a < b", MsgBoxStyle.Exclamation, vbNullString)
            TextBox_x1.Focus()
            Return False
        End If

        'Elaborazione x(t)
        xt_str = TextBox1.Text
        If InStr(xt_str, "x") > 0 Then
            MsgBox("Non è lecito utilizzare il simbolo x", MsgBoxStyle.Exclamation, vbNullString)
            TextBox1.Focus()
            Return False
        End If
        xt_str = Da_minuscolo_a_maiuscolo(xt_str) 'Questo serve per fare in modo che "t" maiuscola e minuscola siano 
        'trattate allo stesso modo; il parser infatti tratta diversamente le lettere maiuscole da quelle minuscole
        xt_str = Replace(xt_str, "t", "x")
        xt_str = preprocessa(xt_str)
        If xt_str = "" Then
            MsgPreprocessore()
            TextBox1.Focus()
            Return False
        End If
        valuta(xt_str, "1")
        ' Questa chiamata a valuta serve solamente a controllare che non ci siano errori di sintassi
        If Errore_Parser = 1 Then
            MsgBox("Errore di sintassi (parser)", MsgBoxStyle.Exclamation, vbNullString)
            TextBox1.Focus()
            Return False
        End If

        'Elaborazione y(t) 
        yt_str = TextBox2.Text
        If InStr(yt_str, "x") > 0 Then
            MsgBox("Non è lecito utilizzare il simbolo x", MsgBoxStyle.Exclamation, vbNullString)
            TextBox2.Focus()
            Return False
        End If
        yt_str = Da_minuscolo_a_maiuscolo(yt_str) 'Questo serve per fare in modo che "t" maiuscola e minuscola siano 
        'trattate allo stesso modo; il parser infatti tratta diversamente le lettere maiuscole da quelle minuscole
        yt_str = Replace(yt_str, "t", "x")
        yt_str = preprocessa(yt_str)
        If yt_str = "" Then
            MsgPreprocessore()
            TextBox2.Focus()
            Return False
        End If
        valuta(yt_str, "1")
        ' Questa chiamata a valuta serve solamente a controllare che non ci siano errori di sintassi
        If Errore_Parser = 1 Then
            MsgBox("Errore di sintassi (parser)", MsgBoxStyle.Exclamation, vbNullString)
            TextBox2.Focus()
            Return False
        End If

        'Elaborazione funzione h(x,y)
        If tipo = 1 Then
            h_str = Da_minuscolo_a_maiuscolo(TextBoxFunz.Text) 'Questo serve per fare in modo che "x" minuscola e maiuscola siano 
            'trattate allo stesso modo; il parser infatti tratta diversamente le lettere maiuscole da quelle minuscole
            h_str = InseriscePer1(h_str)
            Dim h_str1 = h_str

            h_str1 = Replace(h_str, "x", "(1)")
            h_str1 = Replace(h_str, "y", "(1)")
            h_str1 = preprocessa(h_str1)
            If h_str1 = "" Then
                MsgPreprocessore()
                TextBoxFunz.Focus()
                Return False
            End If
            valuta(h_str1, "1") 'Anche senza la sostituzione di h con il valore fornito la chiamata a valuta, o 
            'preprocessa in questo caso, serve solo per rilevare errori di sintassi
            If Errore_Parser = 1 Then
                MsgBox("Errore di sintassi (parser)", MsgBoxStyle.Exclamation, vbNullString)
                TextBoxFunz.Focus()
                Return False
            End If

            'si verifica che effettivamente il bordo def. in modo parametrico delimita un dominio D
            'e che le funzioni delle equazioni parametrica sono effettivamente definite sull'intervallo [a, b]
            Dim x0 As Double, y0 As Double, xb As Double, yb As Double
            h_str1 = valuta(xt_str, a_str)
            If Errore_Parser = 0 Then
                x0 = CDbl(h_str1)
            Else
                MsgBox("La funzione x(t) non è definita in punti dell'intervallo [a, b]", MsgBoxStyle.Exclamation, vbNullString)
                MsgParser()
                TextBox1.Focus()
                Return False
            End If
            h_str1 = valuta(yt_str, a_str)
            If Errore_Parser = 0 Then
                y0 = CDbl(h_str1)
            Else
                MsgBox("La funzione y(t) non è definita in punti dell'intervallo [a, b]", MsgBoxStyle.Exclamation, vbNullString)
                MsgParser()
                TextBox2.Focus()
                Return False
            End If
            h_str1 = valuta(xt_str, b_str)
            If Errore_Parser = 0 Then
                xb = CDbl(h_str1)
            Else
                MsgBox("La funzione x(t) non è definita in punti dell'intervallo [a, b]", MsgBoxStyle.Exclamation, vbNullString)
                MsgParser()
                TextBox1.Focus()
                Return False
            End If
            h_str1 = valuta(yt_str, b_str)
            If Errore_Parser = 0 Then
                yb = CDbl(h_str1)
            Else
                MsgBox("La funzione y(t) non è definita in punti dell'intervallo [a, b]", MsgBoxStyle.Exclamation, vbNullString)
                MsgParser()
                TextBox2.Focus()
                Return False
            End If

            'Verifica che la curva sia chiusa
            If (((x0 - xb) ^ 2 + (y0 - yb) ^ 2)) ^ 0.5 > 10 ^ (-9) Then
                MsgBox("La curva non è chiusa. Impossibile procedere.", MsgBoxStyle.Exclamation, vbNullString)
                Return False
            End If
            'Verifica che la curva sia semplice
            Dim a = CDbl(a_str), b = CDbl(b_str), ta As Double
            ' Samples t = a + (b-a)/i for i = 2 to 100, from the midpoint down to 1% of the
            ' interval, and rejects any sample within 1e-9 of the start point. A circle run twice
            ' over [0, 4π] returns to the start at i = 2, where t = 2π.
            For i As Integer = 2 To 100
                ta = a + (b - a) / i
                h_str1 = valuta(xt_str, Format(ta, "0.##############"))
                If Errore_Parser = 0 Then
                    xb = CDbl(h_str1)
                Else
                    MsgBox("La funzione x(t) non è definita in punti dell'intervallo [a, b]", MsgBoxStyle.Exclamation, vbNullString)
                    MsgParser()
                    TextBox1.Focus()
                    Return False
                End If
                h_str1 = valuta(yt_str, Format(ta, "0.##############"))
                If Errore_Parser = 0 Then
                    yb = CDbl(h_str1)
                Else
                    MsgBox("La funzione y(t) non è definita in punti dell'intervallo [a, b]", MsgBoxStyle.Exclamation, vbNullString)
                    MsgParser()
                    TextBox2.Focus()
                    Return False
                End If

                'Verifica che la curva sia semplice
                If ((((x0 - xb) ^ 2 + (y0 - yb) ^ 2)) ^ 0.5) < 10 ^ (-9) Then
                    MsgBox("La curva non è semplice. Impossibile procedere.", MsgBoxStyle.Exclamation, vbNullString)
                    Return False
                End If
            Next
        End If
        Return True
    End Function

    Private Sub Label6_Click(sender As Object, e As EventArgs) Handles Label6.Click
        Dim M As String

        If controllo(2) = False Then Exit Sub
        'In a_str e b_str sono già contenuti i valori preprocessati, controllati e se necessario modificati 
        'dalla subroutine controllo
        a_str = preprocessa(TextBox_x1.Text)
        b_str = preprocessa(TextBox_x2.Text)


        'Nelle stringhe di x(t) e y(t) la variabile "x" viene riportata a "t"
        xt_str = Replace(xt_str, "x", "t")
        yt_str = Replace(yt_str, "x", "t")

        M = "CURVA DI EQUAZIONI x(t)=" + xt_str + "; y(t)=" + yt_str + " CON " + a_str + " ≤ t ≤ " + b_str

        'Si inserisce l'oggetto nelle Listbox e Datagrid
        With FrmGrafico
            .ListBoxOggetti.Items.Add(M)
            ' The new item's index equals cont_grafici before the increment below.
            .ListBoxOggetti.SelectedIndex = cont_grafici
            .DataGridOggetti.Rows.Add(BackColor, 0, 1, 0, 100, 0, 0, "CURVA", xt_str, yt_str, 0, a_str, b_str)
        End With
        cont_grafici += 1 'si incrementa il numero di oggetti
        'Si inserisce l'operazione nella cronologia
        FrmCronologia.ListBoxCronologia.Items.Add(M)
        FrmCronologia.num_oggetti += 1
        FrmCronologia.ListBoxCronologia.SelectedIndex = FrmCronologia.num_oggetti - 1

        FrmImpostazioni.CheckBoxContinuità.Checked = False

        FrmGrafico.Focus()
    End Sub

    Private Sub Label6_MouseEnter(sender As Object, e As EventArgs) Handles Label6.MouseEnter
        'effetto mouse che si sposta sulla scritta 
        Label6.ForeColor = Color.DodgerBlue
    End Sub

    Private Sub Label6_MouseLeave(sender As Object, e As EventArgs) Handles Label6.MouseLeave
        'effetto mouse che si sposta dalla scritta 
        Label6.ForeColor = Color.DarkBlue
    End Sub


    'Programma principale
    Private Sub PulsOk_Click(sender As Object, e As EventArgs) Handles PulsOk.Click
        FlagOK = True
        Messaggio = True

        TextBoxIntegrale.Text = ""
        If controllo(1) = False Then Exit Sub

        ' The button is disabled first because the DoEvents calls inside the loops would otherwise
        ' let a second click start a nested run.
        PulsOk.Enabled = False
        Application.UseWaitCursor = True
        ProgressBar1.Value = 0
        ProgressBar1.Visible = True
        Try
            Dim val_t As Double, n_intervalli_t As Integer
            Dim boundaryPoints As New List(Of PointD)(), a = CDbl(a_str), b = CDbl(b_str)

            ' 20000 intervals also go with 8 displayed digits, and 10000 with 6. The step is
            ' (b-a)/n, about 0.000628 for [0, 2π] with n = 10000.
            If CheckBox1.Checked Then n_intervalli_t = 20000 Else n_intervalli_t = 10000
            'Genera punti su curva (sequenzialmente: parsing non thread-safe)
            For k = 0 To n_intervalli_t
                val_t = a + (b - a) * k / n_intervalli_t
                boundaryPoints.Add(New PointD(X(val_t), Y(val_t)))
            Next

            Dim triangles = Triangulate(boundaryPoints)

            Application.UseWaitCursor = False
            Cursor.Current = Me.DefaultCursor
            Application.DoEvents()

            'Integrazione
            Dim tol As Double = 10 ^ -9           'tolleranza , se errore.. aumenta
            ' maxDepth 20 is passed here instead of the default 18.
            Dim Integrale As Double = IntegratePolygonAdaptive(triangles, AddressOf F,
                                                        tol, 20)

            If FlagOK Then
                'Mostra il risultato
                If CheckBox1.Checked = True Then
                    TextBoxIntegrale.Text = formatta(Integrale, 8)
                Else
                    TextBoxIntegrale.Text = formatta(Integrale, 6)
                End If
            Else
                TextBoxIntegrale.Text = ""
            End If
        Catch ex As Exception
            ' Exceptions from Triangulate end up here as well as those from the integration.
            MsgBox("[Errore generato da: IntegratePolygonAdaptive] Controllare che la curva sia chiusa, senza autointersezioni e non sia percorsa più volte.")
            FlagOK = False
        End Try
        Application.UseWaitCursor = False
        Cursor.Current = Me.DefaultCursor
        ProgressBar1.Visible = False
        PulsOk.Enabled = True
    End Sub

    'INPUT    n_cifre_attendibili questo è un intero che indica all'incirca il numero di cifre della variabile v che sono considerate significative;
    '                             ad esempio se n_cifre_attendibili=4 le cifre che verranno mostrate 3,1235045, Il valore mostrato sarà 3,123
    'OUTPUT   formatta  stringa formattata
    'scopo    lo scopo di questa funzione è di far sì che vengono mostrate solo il numero di cifre attendibili della variabile V
    'utilità  Formatta le variabili convertendole in stringhe in cui vengono presi solo un certo numero di cifre post la virgola in 
    '         modo che non ci sia eccesso di cifre non significative e inutili allo scopo. Queste stringhe serviranno per l'output 
    '         nelle label, messagebox o altri controlli
    Public Function formatta(v As Double, n_cifre_attendibili As Integer) As String
        Dim s1 As String, i As Integer
        s1 = Format(v, "0.#########")           'Da tenere perchè la conversione con un size successivo
        'restituisce risultati non corretti. Ad esempio val è currency =188000 allora s1=188.000
        'se è Double = 188000 allora s1=188000

        i = InStr(s1, ",")
        If i > 0 Then
            Dim ss As String, num_cifre_intera As Integer, num_cifre_dec As Integer
            ss = Mid(s1, 1, i - 1)      'ss= stringa contenete la parte intera

            num_cifre_intera = Len(ss)   'Calcola il numero di cifre della parte intera
            If ss = "0" Then num_cifre_intera -= 1
            If Mid(ss, 1, 1) = "-" Then num_cifre_intera -= 1
            ' For example, v = 0.0012345 with 4 digits gives an integer part "0" counted as 0
            ' digits, format "0.####", and the result 0,0012. When the integer digits equal
            ' n_cifre_attendibili (or more) the format is "0." and the value is rounded to an integer.
            num_cifre_dec = n_cifre_attendibili - num_cifre_intera
            Dim s1_str As String = New String("#"c, Math.Max(0, num_cifre_dec))
            formatta = Format(v, "0." + s1_str)
        Else
            formatta = s1
        End If
    End Function

    Private Sub Frmintegraledoppioparametrico_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Escape Then
            ' KeyPreview is set on the form, so Escape arrives here even while a text box has
            ' focus.
            FlagOK = False
            MsgBox("L'integrazione di alcune funzioni può richiedere molto tempo, prima di ritentare l'operazione controllare che la curva sia semplice (chiusa, priva di autointersezioni e non percorsa più volte) e che la funzione h(x, y) sia limitata sul dominio impostato", MsgBoxStyle.Exclamation, vbNullString)
        End If

    End Sub

    'Ritorna true se il punto c si trova a sinistra del segmento orientato da a->b
    'Le coordinate fanno riferimento ad un sistema di riferimento sinistrorso
    Private Function IsCCW(a As PointD, b As PointD, c As PointD) As Boolean
        If FlagOK = False Then Return False
        ' This is the sign of the cross product of a->b and a->c. Collinear points give exactly 0
        ' and return False, so a flat vertex is never taken as an ear.
        Return ((b.X - a.X) * (c.Y - a.Y) - (b.Y - a.Y) * (c.X - a.X)) > 0
    End Function

    Private Function PointInTriangle(p As PointD, a As PointD, b As PointD, c As PointD) As Boolean
        If FlagOK = False Then Return False
        'Determina tutti i campi delimitati dai lati del triangolo abc e verifica
        'se p ricade in uno di questi tre campi chiusi
        Dim s1 As Boolean = IsCCW(p, a, b)
        Dim s2 As Boolean = IsCCW(p, b, c)
        Dim s3 As Boolean = IsCCW(p, c, a)
        Return ((s1 = s2) AndAlso (s2 = s3))
    End Function

    'Metodo semplice del tipo "ear clipping" (Metodo di Meisters)
    Public Function Triangulate(poly As List(Of PointD)) As List(Of Tuple(Of PointD, PointD, PointD))
        Dim Triangles As New List(Of Tuple(Of PointD, PointD, PointD))()
        ' Lavora su una copia delle coordinate perchè verranno rimossi dei punti
        Dim pts As New List(Of PointD)(poly)

        Dim newPts As New List(Of PointD)
        Dim i As Integer
        While i < pts.Count
            If FlagOK = False Then
                Return Nothing
            End If
            Dim p As PointD = pts(i)
            Dim prev As PointD = pts(((i - 1) + pts.Count) Mod pts.Count)
            ' Points closer than 1e-7 in both coordinates to their predecessor are dropped. Index
            ' 0 wraps to the last point, which for a closed curve is the point at t = b. So the
            ' closing duplicate of the first point is dropped, and 10001 samples become 10000
            ' vertices.
            If Math.Abs(p.X - prev.X) < 1.0E-7 AndAlso Math.Abs(p.Y - prev.Y) < 1.0E-7 Then
                'Se sono punti duplicati vengono ignorati
                i += 1
            Else
                newPts.Add(p) : i += 1
            End If
        End While
        pts = newPts
        If pts.Count < 3 Then Throw New Exception("Poligono con meno di 3 vertici.")

        'Verifica che il poligono sia CCW
        Dim signed = 0.0

        For i = 0 To pts.Count - 1
            If FlagOK = False Then
                Return Nothing
            End If
            Dim a = pts(i)
            Dim b = pts((i + 1) Mod pts.Count)
            ' This is the shoelace sum, equal to twice the signed area. It is positive when the
            ' vertices run counterclockwise with y pointing up. For example
            ' (0,0),(1,0),(1,1),(0,1) gives 2.
            signed += a.X * b.Y - b.X * a.Y
        Next

        ' The convex-vertex test in the ear loop assumes counterclockwise order, so a clockwise
        ' boundary is reversed first.
        If signed < 0.0 Then pts.Reverse()

        While pts.Count > 2
            If FlagOK = False Then
                Return Nothing
            End If

            'Pensare ad un sistema xOy destrorso.. la soluzione con "ear clipping"
            Dim earFound As Boolean = False
            For i = 0 To pts.Count - 1
                If FlagOK = False Then
                    Return Nothing
                End If
                Dim prev As PointD = pts((i - 1 + pts.Count) Mod pts.Count)
                Dim curr As PointD = pts(i)
                Dim nxt As PointD = pts((i + 1) Mod pts.Count)

                ' Only convex vertices can be ears. The triangle is accepted only if no other
                ' remaining vertex lies inside it.
                If IsCCW(prev, curr, nxt) Then
                    Dim contains_others = False
                    For j As Integer = 0 To pts.Count - 1
                        If FlagOK = False Then
                            Return Nothing
                        End If

                        ' The three vertices of the candidate triangle are skipped, since they
                        ' always lie on it.
                        If j = i Or j = (i - 1 + pts.Count) Mod pts.Count Or j = (i + 1) Mod pts.Count Then Continue For
                        If PointInTriangle(pts(j), prev, curr, nxt) Then
                            contains_others = True : Exit For
                        End If
                    Next
                    If contains_others Then Continue For

                    'Triangolo valido
                    Triangles.Add(Tuple.Create(prev, curr, nxt))
                    ' One vertex is removed per pass, so n vertices give n-2 triangles, for
                    ' example 10000 vertices give 9998 triangles. Each pass restarts the scan from
                    ' index 0.
                    pts.RemoveAt(i)
                    earFound = True
                    Exit For
                End If
            Next

            'Una volta entrato nel loop, se non ne trova almeno uno da togliere, termina
            If Not earFound Then
                ' This exception and the one for fewer than 3 vertices are caught in PulsOk_Click,
                ' which shows one generic message.
                Throw New Exception("Errore di triangolazione: è possibile che la curva non sia chiusa o abbia autointersezioni o sia degenere")
            End If
            ' DoEvents lets the Escape key and the Close event run during a long triangulation.
            ' Both clear FlagOK, and every loop checks FlagOK and returns Nothing.
            Application.DoEvents()
        End While
        ' The maximum equals the number of triangles, because IntegratePolygonAdaptive adds one to
        ' Value per triangle.
        ProgressBar1.Maximum = Triangles.Count
        Return Triangles
    End Function

    Public Function TriangleArea(a As PointD, b As PointD, c As PointD) As Double
        If FlagOK = False Then Return Nothing
        ' The absolute value makes the area independent of vertex order, so the reversed or
        ' clipped triangles need no particular orientation here.
        Return 0.5 * Abs(a.X * (b.Y - c.Y) + b.X * (c.Y - a.Y) + c.X * (a.Y - b.Y))
    End Function

    'Integrazione di un triangolo con il metodo di Dunavant
    Function IntegrateTriangle_Dunavant25_impl(a As PointD, b As PointD, c As PointD, func As Func(Of Double, Double, Double)) As Double
        If FlagOK = False Then Return Nothing
        Dim weights As Double(,) = {
            {0.333333333333333, 0.333333333333333, 0.333333333333333},
            {0.028844733232685, 0.485577633383657, 0.485577633383657},
            {0.781036849029926, 0.109481575485037, 0.109481575485037},
            {0.14170721941488, 0.307939838764121, 0.550352941820999},
            {0.025003534762686, 0.246672560639903, 0.728323904597411},
            {0.009540815400299, 0.0668032510122, 0.9236559335875}
        }
        'Pesi
        Dim wvalues As Double() = {0.090817990382754, 0.036725957756467, 0.045321059435528, 0.07275791684542, 0.028327242531057, 0.009421666963733}
        ' Each row of weights is a barycentric triple that expands to 1, 3 or 6 points, so
        ' 1+3+3+6+6+6 gives 25 evaluations. The weights, wvalues and suborder arrays must stay the
        ' same length and aligned row by row.
        Dim suborder As Integer() = {1, 3, 3, 6, 6, 6}
        Dim taArea As Double = TriangleArea(a, b, c)

        Dim baryToXY = Function(l1 As Double, l2 As Double, l3 As Double) As PointD
                           Dim x = l1 * a.X + l2 * b.X + l3 * c.X
                           Dim y = l1 * a.Y + l2 * b.Y + l3 * c.Y
                           Return New PointD(x, y)
                       End Function

        Dim sum = 0.0
        For i = 0 To suborder.Length - 1
            ' FlagOK is cleared by Escape, by closing the form, or by an evaluation error. Every
            ' routine returns early so the recursion unwinds. Return Nothing in a Double function
            ' returns 0.
            If FlagOK = False Then Return Nothing
            Dim s = suborder(i)
            Dim bl1 = weights(i, 0), bl2 = weights(i, 1), bl3 = weights(i, 2)
            Dim w = wvalues(i)

            If s = 1 Then
                Dim p = baryToXY(bl1, bl2, bl3)
                sum += w * func(p.X, p.Y)
            ElseIf s = 3 Then
                ' permutazioni cicliche
                Dim p1 = baryToXY(bl1, bl2, bl3)
                Dim p2 = baryToXY(bl2, bl3, bl1)
                Dim p3 = baryToXY(bl3, bl1, bl2)
                sum += w * (func(p1.X, p1.Y) + func(p2.X, p2.Y) + func(p3.X, p3.Y))
            ElseIf s = 6 Then
                ' calcolo delle sei permutazioni distinte
                Dim p1 = baryToXY(bl1, bl2, bl3)
                Dim p2 = baryToXY(bl2, bl3, bl1)
                Dim p3 = baryToXY(bl3, bl1, bl2)
                Dim p4 = baryToXY(bl2, bl1, bl3)
                Dim p5 = baryToXY(bl3, bl2, bl1)
                Dim p6 = baryToXY(bl1, bl3, bl2)
                sum += w * (func(p1.X, p1.Y) + func(p2.X, p2.Y) + func(p3.X, p3.Y) + func(p4.X, p4.Y) + func(p5.X, p5.Y) + func(p6.X, p6.Y))
            Else
                Throw New Exception("Suborder non supportato in Dunavant25: " & s.ToString())
            End If
        Next

        ' The point weights times their multiplicities sum to 1, to rounding. The result is
        ' therefore the area times a weighted mean of func, and a constant c integrates to c times
        ' the area.
        Return taArea * sum
    End Function

    Function IntegrateTriangle_Dunavant25(a As PointD, b As PointD, c As PointD, func As Func(Of Double, Double, Double)) As Double
        If FlagOK = False Then Return Nothing
        Return IntegrateTriangle_Dunavant25_impl(a, b, c, func)
    End Function

    Function IntegrateTriangle_Dunavant61_impl(a As PointD, b As PointD, c As PointD, func As Func(Of Double, Double, Double)) As Double
        If FlagOK = False Then Return Nothing
        'Il punto centroidale è sempre 1/3, 1/3, 1/3 con peso 0.033437199290803
        Dim weights As Double(,) = {
            {0.333333333333333, 0.333333333333333, 0.333333333333333},
            {0.005658918886452, 0.497170540556774, 0.497170540556774},
            {0.035647354750751, 0.482176322624625, 0.482176322624625},
            {0.099520061958437, 0.450239969020782, 0.450239969020782},
            {0.199467521245206, 0.400266239377397, 0.400266239377397},
            {0.495717464058095, 0.252141267970953, 0.252141267970953},
            {0.675905990683077, 0.162047004658461, 0.162047004658461},
            {0.848248235478508, 0.075875882260746, 0.075875882260746},
            {0.968690546064356, 0.015654726967822, 0.015654726967822},
            {0.010186928826919, 0.334319867363658, 0.655493203809423},
            {0.135440871671036, 0.292221537796944, 0.57233759053202},
            {0.054423924290583, 0.31957488542319, 0.626001190286228},
            {0.012868560833637, 0.190704224192292, 0.796427214974071},
            {0.067165782413524, 0.180483211648746, 0.752351005937729},
            {0.014663182224828, 0.080711313679564, 0.904625504095608}
        }

        Dim wvalues As Double() = {0.033437199290803, 0.005093415440507, 0.014670864527638, 0.024350878353672, 0.031107550868969, 0.03125711121862, 0.024815654339665, 0.014056073070557, 0.003194676173779, 0.008119655318993, 0.026805742283163, 0.018459993210822, 0.008476868534328, 0.018292796770025, 0.006665632004165}
        ' Here 1 + 8*3 + 6*6 gives 61 evaluations. Suborder 3 rows have two equal coordinates, so
        ' the cyclic permutations already give every distinct point. Suborder 6 rows have three
        ' different coordinates.
        Dim suborders As Integer() = {1, 3, 3, 3, 3, 3, 3, 3, 3, 6, 6, 6, 6, 6, 6}
        Dim taArea = TriangleArea(a, b, c)

        Dim baryToXY = Function(l1 As Double, l2 As Double, l3 As Double) As PointD
                           Dim x0 = l1 * a.X + l2 * b.X + l3 * c.X
                           Dim y0 = l1 * a.Y + l2 * b.Y + l3 * c.Y
                           Return New PointD(x0, y0)
                       End Function

        Dim sum = 0.0
        For i = 0 To suborders.Length - 1
            If FlagOK = False Then Return Nothing
            Dim s = suborders(i)
            Dim bl1 = weights(i, 0), bl2 = weights(i, 1), bl3 = weights(i, 2)
            Dim w = wvalues(i)
            If s = 1 Then
                ' punto centroidale
                Dim p = baryToXY(bl1, bl2, bl3)
                sum += w * func(p.X, p.Y)
            ElseIf s = 3 Then
                ' permutazioni cicliche
                Dim p1 = baryToXY(bl1, bl2, bl3)
                Dim p2 = baryToXY(bl2, bl3, bl1)
                Dim p3 = baryToXY(bl3, bl1, bl2)
                sum += w * (func(p1.X, p1.Y) + func(p2.X, p2.Y) + func(p3.X, p3.Y))
            ElseIf s = 6 Then
                ' calcolo delle sei permutazioni distinte
                Dim p1 = baryToXY(bl1, bl2, bl3)
                Dim p2 = baryToXY(bl2, bl3, bl1)
                Dim p3 = baryToXY(bl3, bl1, bl2)
                Dim p4 = baryToXY(bl2, bl1, bl3)
                Dim p5 = baryToXY(bl3, bl2, bl1)
                Dim p6 = baryToXY(bl1, bl3, bl2)
                sum += w * (func(p1.X, p1.Y) + func(p2.X, p2.Y) + func(p3.X, p3.Y) + func(p4.X, p4.Y) + func(p5.X, p5.Y) + func(p6.X, p6.Y))
            Else
                Throw New Exception("Suborder non supportato in Dunavant61: " & s.ToString())
            End If
        Next
        Return taArea * sum
    End Function

    Function IntegrateTriangle_Dunavant61(a As PointD, b As PointD, c As PointD, func As Func(Of Double, Double, Double)) As Double
        If FlagOK = False Then Return Nothing
        Return IntegrateTriangle_Dunavant61_impl(a, b, c, func)
    End Function

    Public Function MidPoint(p As PointD, q As PointD) As PointD
        If FlagOK = False Then Return Nothing
        Return New PointD((p.X + q.X) * 0.5, (p.Y + q.Y) * 0.5)
    End Function

    Public Sub SubdivideTriangle(a As PointD, b As PointD, c As PointD, ByRef a1 As PointD, ByRef b1 As PointD, ByRef c1 As PointD, ByRef a2 As PointD, ByRef b2 As PointD, ByRef c2 As PointD, ByRef a3 As PointD, ByRef b3 As PointD, ByRef c3 As PointD, ByRef a4 As PointD, ByRef b4 As PointD, ByRef c4 As PointD)
        If FlagOK Then
            'Riceve un triangolo a, b e c e divide i lati con punti medi d, e, f
            Dim d As PointD, e As PointD, f As PointD
            d = MidPoint(a, b)
            e = MidPoint(b, c)
            ' The three corner triangles and the central one built from the midpoints cover the
            ' parent exactly, each with a quarter of its area. For (0,0),(2,0),(0,2), of area 2,
            ' the midpoints are (1,0),(1,1),(0,1) and each child has area 0.5.
            f = MidPoint(c, a)

            a1 = a : b1 = d : c1 = f
            a2 = d : b2 = b : c2 = e
            a3 = f : b3 = e : c3 = c
            'Ritorna il triangolo al centro con i vertici formati dai punti medi
            a4 = d : b4 = e : c4 = f
        End If
    End Sub

    'Adaptive integration (suddivisione) per triangoli
    Public Function IntegrateTriangleAdaptive(a As PointD, b As PointD, c As PointD, func As Func(Of Double, Double, Double), tol As Double, maxDepth As Integer, depth As Integer) As Double
        'tol tolleranza
        'maxdept profondtià massima
        'depth= profondtià corrente 

        If FlagOK = False Then Return Nothing
        ' The 61-point rule is the value that gets returned. The 25-point rule serves only as the
        ' error estimate for the subdivision test.
        Dim g0 = IntegrateTriangle_Dunavant61(a, b, c, func)
        Dim g1 = IntegrateTriangle_Dunavant25(a, b, c, func)
        Dim e = Math.Abs(g0 - g1)
        Dim ar As Double = TriangleArea(a, b, c)

        ' Accept when the 61-point and 25-point estimates differ by at most tol times the larger
        ' of 1 and the area. For example, with tol = 1e-9 a triangle of area 4 needs a difference
        ' of at most 4e-9, and one of area 0.5 needs at most 1e-9. At maxDepth the value is
        ' returned whatever the difference is.
        If (e <= tol * Math.Max(1.0, ar)) OrElse (depth >= maxDepth) Then
            Return g0
        Else
            Dim a1 As New PointD(), b1 As New PointD(), c1 As New PointD()
            Dim a2 As New PointD(), b2 As New PointD(), c2 As New PointD()
            Dim a3 As New PointD(), b3 As New PointD(), c3 As New PointD()
            Dim a4 As New PointD(), b4 As New PointD(), c4 As New PointD()
            SubdivideTriangle(a, b, c, a1, b1, c1, a2, b2, c2, a3, b3, c3, a4, b4, c4)
            ' Each level quarters the area, so a triangle that never meets the tolerance can
            ' expand to 4^maxDepth leaves.
            Return 0.0 +
                   IntegrateTriangleAdaptive(a1, b1, c1, func, tol, maxDepth, depth + 1) +
                   IntegrateTriangleAdaptive(a2, b2, c2, func, tol, maxDepth, depth + 1) +
                   IntegrateTriangleAdaptive(a3, b3, c3, func, tol, maxDepth, depth + 1) +
                   IntegrateTriangleAdaptive(a4, b4, c4, func, tol, maxDepth, depth + 1)
        End If
    End Function

    Public Function IntegratePolygonAdaptive(triangles As List(Of Tuple(Of PointD, PointD, PointD)), func As Func(Of Double, Double, Double),
                                              Optional tol As Double = 0.000000001, Optional maxDepth As Integer = 18) As Double
        If FlagOK = False Then Return Nothing
        Dim total As Double = 0.0
        For Each t In triangles
            Dim val = IntegrateTriangleAdaptive(t.Item1, t.Item2, t.Item3, func, tol, maxDepth, 0)
            If FlagOK = False Then Return Nothing
            total += val

            ' Progress bar
            ProgressBar1.Value += 1
            ' Besides updating the bar, this lets Escape and Close clear FlagOK between triangles.
            Application.DoEvents()
        Next
        Return total
    End Function

    Private Sub Label9_Click(sender As Object, e As EventArgs) Handles Label9.Click
        FrmEllisse2.Show()
        FrmEllisse2.Focus()
    End Sub

    Private Sub Label9_MouseEnter(sender As Object, e As EventArgs) Handles Label9.MouseEnter
        Label9.ForeColor = Color.DodgerBlue
    End Sub

    Private Sub Label9_MouseLeave(sender As Object, e As EventArgs) Handles Label9.MouseLeave
        Label9.ForeColor = Color.DarkBlue
    End Sub

    Private Sub Label10_Click(sender As Object, e As EventArgs) Handles Label10.Click
        FrmEllisse3.Show()
        FrmEllisse3.Focus()
    End Sub

    Private Sub Label10_MouseEnter(sender As Object, e As EventArgs) Handles Label10.MouseEnter
        Label10.ForeColor = Color.DodgerBlue
    End Sub

    Private Sub Label10_MouseLeave(sender As Object, e As EventArgs) Handles Label10.MouseLeave
        Label10.ForeColor = Color.DarkBlue
    End Sub

    'INPUT  t variabile indipendente ( di x(t))
    'OUTPUT X valore della funzione x(t)   
    'scopo  valutare la funzione x(t)
    'utilità In punti dove x(t) non è definita  la funzione x genera un messaggio  di tipo 4 (overflow) mentre sul dominio d'integrazione
    '         non dovrebbero presentarsi punti di questo genere. In questo modo l'algoritmo di integrazione viene stoppato e la variabile
    '         FlagOk viene settata su valore false

    Public Function X(t As Double) As Double
        ' Messaggio limits the message to the first failure of a run, and PulsOk_Click sets it to
        ' True again. The failing point returns 0 and FlagOK stops the run.
        Dim s As String = valuta(xt_str, Format(t, "0.################"))
        If Errore_Parser > 0 Then
            FlagOK = False
            If Messaggio Then
                MsgBox("La funzione x(t) non è definita in punti dell'intervallo [a, b]", MsgBoxStyle.Exclamation, vbNullString)
                MsgParser()
                Messaggio = False
            End If
            Return 0
        Else
            Return CDbl(s)
        End If
    End Function

    'INPUT  t variabile indipendente ( di y(t))
    'OUTPUT Y valore della funzione y(t)   
    'scopo  valutare la funzione y(t)
    'utilità In punti dove y(t) non è definita  la funzione y genera un messaggio  di tipo 4 (overflow) mentre sul dominio d'integrazione
    '         non dovrebbero presentarsi punti di questo genere. In questo modo l'algoritmo di integrazione viene stoppato e la variabile
    '         FlagOk viene settata su valore false

    Public Function Y(t As Double) As Double
        Dim s As String = valuta(yt_str, Format(t, "0.################"))
        If Errore_Parser > 0 Then
            FlagOK = False
            If Messaggio Then
                MsgBox("La funzione y(t) non è definita in punti dell'intervallo [a, b]", MsgBoxStyle.Exclamation, vbNullString)
                MsgParser()
                Messaggio = False
            End If
            Return 0
        Else
            Return CDbl(s)
        End If
    End Function

    'INPUT x variabile indipendente  (non quella dell'equazione parametrica )
    '      y variabile indipendente  (non quella dell'equazione parametrica )
    'OUTPUT F valore della funzione h(x, y)   
    'scopo  valutare la funzione h(x, y)
    'utilità In punti dove h(x, y) non è definita  la funzione F genera un messaggio  di tipo 4 (overflow) mentre sul dominio d'integrazione
    '         non dovrebbero presentarsi punti di questo genere. In questo modo l'algoritmo di integrazione viene stoppato e la variabile
    '         FlagOk viene settata su valore false
    Public Function F(x As Double, y As Double) As Double
        ' Each value is wrapped in parentheses so that a negative x = -2 in "x^2" becomes (-2)^2.
        ' The format never writes an exponent, so the number text has no letters and the y
        ' replacement touches only the original y.
        Dim s As String = Replace(h_str, "x", "(" + Format(x, "0.################") + ")")
        s = Replace(s, "y", "(" + Format(y, "0.################") + ")")
        s = valuta(s, "1")
        If Errore_Parser > 0 Then
            FlagOK = False
            MsgBox("La funzione h(x, y) non è definita in punti del dominio", MsgBoxStyle.Exclamation, vbNullString)
            MsgParser()
            Return 0
        Else
            Return CDbl(s)
        End If
    End Function

    Private Sub MsgPreprocessore()
        ' Codes 1 to 4 of Errore_Preprocessore have a message. Any other value shows nothing.
        Select Case Errore_Preprocessore
            Case 1
                MsgBox("Dato non definito", MsgBoxStyle.Exclamation, vbNullString)
            Case 2
                MsgBox("Simboli non consentiti", MsgBoxStyle.Exclamation, vbNullString)

            Case 3
                MsgBox("Parentesi non bilanciate", MsgBoxStyle.Exclamation, vbNullString)

            Case 4
                MsgBox("Errore di sintassi (preprocessore)", MsgBoxStyle.Exclamation, vbNullString)

        End Select
    End Sub

    ''' <summary>
    ''' Closing the form clears FlagOK so a run still pumped by DoEvents stops at its next check.
    ''' </summary>
    Private Sub FrmIntegraleDoppioParametrico_Closed(sender As Object, e As EventArgs) Handles Me.Closed
        FlagOK = False
    End Sub

    Private Sub Label13_Click(sender As Object, e As EventArgs) Handles Label13.Click
        Dim percorso As String = My.Application.Info.DirectoryPath
        ' Any failure of Process.Start, such as a missing file or no program for PDF, jumps to the
        ' message.
        On Error GoTo L0
        Process.Start(percorso & "\Info_integrali_doppi_parametrici.pdf")
        Exit Sub
L0:
        MsgBox("File non accessibile." & vbCrLf & vbLf & "Possibili cause:" & vbCrLf & "    - Adobe Reader non installato" & vbCrLf & "    - File non trovato")
    End Sub

    Private Sub Label13_MouseLeave(sender As Object, e As EventArgs) Handles Label13.MouseLeave
        Label13.ForeColor = Color.DarkBlue
    End Sub

    Private Sub Label13_MouseEnter(sender As Object, e As EventArgs) Handles Label13.MouseEnter
        Label13.ForeColor = Color.DodgerBlue
    End Sub
End Class
