Public Class FrmConica
    Dim ListaTB As New List(Of TextBox)         'Lista dei textbox della mtr. dei dati
    ''' <summary>
    ''' CalcolaConica sets this field as a side effect, and PulsOK reads it.
    ''' </summary>
    Private rank As Integer
    ''' <summary>
    ''' 0 means a single conic was found, 1 means the rank is below 5, and 2 means no free variable
    ''' was found.
    ''' </summary>
    Private esci As Integer

    Private Sub PulsOK_Click(ByVal sender As System.Object, ByVal ev As System.EventArgs) Handles PulsOK.Click
        Dim Lista_Es As New List(Of String)     'Lista, dopo il preprocessore, delle espressioni 
        Dim Punti As List(Of List(Of Double))
        Dim I2, I3 As Double
        Dim x1, y1, x2, y2, x3, y3 As Double
        Dim p, m1, m2, m3, m4, m5, m6 As String
        Dim CoeffConica As List(Of Double)
        Dim SEq As String
        Dim i As Integer

        'Inizializzazione
        TBeq.Text = ""
        TBi2.Text = ""
        TBi3.Text = ""
        TBrank.Text = ""

        'Trasferisce il contenuto delle TextBox in List Lista_Es, effettua il preprocessore e
        'lo copia in List Lista_Es
        For i = 0 To 9
            Lista_Es.Add(ListaTB.Item(i).Text)
        Next

        For i = 0 To 9
            ' Every entry must be a constant, so any x is rejected before evaluation.
            If InStr(Lista_Es(i), "x") > 0 Then
                MsgBox("Non utilizzare la lettera x", MsgBoxStyle.Exclamation)
                ListaTB.Item(i).Focus()
                Exit Sub
            Else
                'Preprocessore
                Lista_Es(i) = Parser.preprocessa(Lista_Es(i))
                ' An empty result from preprocessa means failure. MsgPreprocessore reports
                ' Errore_Preprocessore.
                If Lista_Es(i) = "" Then
                    MsgPreprocessore()
                    ListaTB.Item(i).Focus()
                    Exit Sub
                End If

                ' The value is kept as text and converted with CDbl below, which parses using the
                ' current culture.
                Lista_Es(i) = Parser.valuta(Lista_Es(i), "1")
                If Parser.Errore_Parser > 0 Then
                    MsgBox("Errore di sintassi (parser) o errore nei dati", MsgBoxStyle.Exclamation)
                    ListaTB.Item(i).Focus()
                    Exit Sub
                End If
            End If
        Next

        'Costruisce la lista dei 5 punti
        Punti = New List(Of List(Of Double)) From {
            New List(Of Double) From {CDbl(Lista_Es(0)), CDbl(Lista_Es(1))},
            New List(Of Double) From {CDbl(Lista_Es(2)), CDbl(Lista_Es(3))},
            New List(Of Double) From {CDbl(Lista_Es(4)), CDbl(Lista_Es(5))},
            New List(Of Double) From {CDbl(Lista_Es(6)), CDbl(Lista_Es(7))},
            New List(Of Double) From {CDbl(Lista_Es(8)), CDbl(Lista_Es(9))}
        }
        ' CalcolaConica only ever sets esci and never clears it, so it must be reset before every
        ' call.
        esci = 0
        CoeffConica = CalcolaConica(Punti)
        TBrank.Text = CStr(rank)
        ' CalcolaConica returns a vector even when the rank is below 5. The rank has already been
        ' shown before this exit.
        If esci = 1 Then
            MsgBox("rango(M)=" & rank.ToString & vbCrLf & vbCrLf & "La matrice M, 5x6, dei coefficienti del sistema lineare omogeneo" &
                   " nelle incognite a, b, c, d, e, f che determina l'equazione della conica (a meno di un fattore moltiplicativo) ha rango minore di 5, quindi esistono infinite coniche.")
            Exit Sub
        ElseIf esci = 2 Then
            MsgBox("Errore interno: nessuna variabile libera")
        End If

        'Equazione conica
        m1 = Format(CoeffConica(0), "0.###########")         'x²
        m2 = Format(CoeffConica(1), "0.###########")         'xy
        m3 = Format(CoeffConica(2), "0.###########")         'y²
        m4 = Format(CoeffConica(3), "0.###########")         'x
        m5 = Format(CoeffConica(4), "0.###########")         'y
        m6 = Format(CoeffConica(5), "0.###########")         'termine noto
        p = TM("x^2", m1, True) & TM("xy", m2, False) & TM("y^2", m3, False) &
            TM("x", m4, False) & TM("y", m5, False) & TM("", m6, False) & " = 0"
        ' If every term is empty, p is " = 0" and only the space is removed. If x² is missing, the
        ' first term keeps its "+", which the next line drops.
        If Mid(p, 1, 1) = " " Then p = Mid(p, 2)
        If Mid(p, 1, 1) = "+" Then p = Mid(p, 2)
        ' Spaces must be added before the replacement, because AggiungiSpazio only recognises
        ' ASCII '+' and '-'.
        p = AggiungiSpazio(p)
        ' The display minus cannot be parsed. PulsCopia and Label16_Click turn it back into '-'.
        p = Replace(p, "-", "−")                             'Sostituisce il "-" con il segno meno
        TBeq.Text = p

        'Invariante cubico
        x1 = CoeffConica(0)
        ' These are the entries of the symmetric 3x3 matrix of the conic, with the mixed terms
        ' halved. I3 is its determinant. For example, x²+y²−1 gives I3 = 1·(1·(−1) − 0) = −1 and
        ' I2 = 1, so it is an ellipse.
        y1 = CoeffConica(1) / 2
        x2 = CoeffConica(2)
        y2 = CoeffConica(3) / 2
        y3 = CoeffConica(4) / 2
        x3 = CoeffConica(5)
        I3 = x1 * (x2 * x3 - y3 ^ 2) - y1 * (y1 * x3 - y2 * y3) + y2 * (y1 * y3 - x2 * y2)

        'Invariante quadratico
        I2 = x1 * x2 - y1 ^ 2
        ' A tiny negative I2 formats as "-0", which is shown as "0".
        SEq = Format(I2, "0.##########")
        If SEq = "-0" Then SEq = "0"
        TBi2.Text = SEq

        'Invariante cubico
        SEq = Format(I3, "0.##########")
        If SEq = "-0" Then SEq = "0"
        TBi3.Text = SEq

        'Classificazione della conica con: 
        'I2=I2 invariante quadratico , I3=I3 invariante cubico
        If Math.Abs(I3) < 1 * 10 ^ -12 Then                           'I3=0; conica degenere
            If Math.Abs(I2) < 1 * 10 ^ -12 Then                       'I2=0
                MsgBox("Conica degenere: due rette parallele")
            ElseIf I2 < 0 Then                                      'I2<0
                MsgBox("Conica degenere: due rette intersecantisi")
            ElseIf I2 > 0 Then                                      'I2>0
                MsgBox("Insieme vuoto")
            End If
        Else                                                        'I3<>0; conica non degenere
            If Math.Abs(I2) < 1 * 10 ^ -12 Then                       'I2=0
                MsgBox("Conica non degenere: parabola")
            ElseIf I2 < 0 Then
                MsgBox("Conica non degenere: iperbole")
            ElseIf I2 > 0 Then
                MsgBox("Conica non degenere: ellisse")
            End If
        End If
        ' Label16 starts disabled in the designer and is enabled only here, after an equation has
        ' been shown.
        Label16.Enabled = True
    End Sub

    Private Sub MsgPreprocessore()
        Select Case Errore_Preprocessore
            Case 1  'Errore di dato non definito
                MsgBox("Dato non definito", MsgBoxStyle.Exclamation)
            Case 2  'Errore di simboli non consentiti
                MsgBox("Simboli non consentiti", MsgBoxStyle.Exclamation)
            Case 3  'Errore di parentesi non bilanciate
                MsgBox("Parentesi non bilanciate", MsgBoxStyle.Exclamation)
            Case 4  'Errore generico sintassi
                MsgBox("Errore di sintassi (preprocessore)", MsgBoxStyle.Exclamation)
        End Select
    End Sub

    ''' <summary>
    ''' c is already-formatted text, so zero is recognised only as "0" or "-0". A unit coefficient
    ''' is dropped except on the constant term. For example, TM("x", "-2.5", False) gives "-2.5x"
    ''' and TM("", "1", False) gives "+1".
    ''' </summary>
    Public Function TM(s As String, c As String, PrimoTermine As Boolean) As String
        'Costruisce primo termine e generico termine.
        'I parametri della funzione sono: s stringa da esaminare per le eccezioni, c coeff. del termine, 
        'primo termine (True, False altrimenti).

        'Ad es. TM("x^2", "-1", True) restituisce "-x^2" e TM("x^2", "1", False) restituisce "+x^2"

        If PrimoTermine Then
            'Primo termine           
            If c = "0" Or c = "-0" Then
                TM = ""
            ElseIf s = "" And c = "1" Then
                TM = "1"
            ElseIf s = "" And c = "-1" Then
                TM = "-1"
            ElseIf s <> "" And c = "1" Then
                TM = s
            ElseIf s <> "" And c = "-1" Then
                TM = "-" & s
            Else
                'Il coefficiente è diverso da zero e non ci sono eccezioni
                TM = c & s 'La variabile può essere anche "", in quel caso TM=c. 
            End If
        Else
            'Termini successivi
            If c = "0" Or c = "-0" Then
                TM = ""
            ElseIf s = "" And c = "1" Then
                TM = "+1"
            ElseIf s = "" And c = "-1" Then
                TM = "-1"
            ElseIf s <> "" And c = "1" Then
                TM = "+" & s
            ElseIf s <> "" And c = "-1" Then
                TM = "-" & s
            ElseIf Mid(c, 1, 1) = "-" Then
                'Il coefficiente è diverso da zero e non ci sono eccezioni
                TM = c & s
            Else
                TM = "+" & c & s
            End If
        End If
    End Function

    Public Function AggiungiSpazio(ByVal s As String) As String
        'Aggiunge uno spazio prima di ogni segno di somma e sottrazione  di un polinomio

        If String.IsNullOrEmpty(s) Then Return s
        Dim sb As New System.Text.StringBuilder()
        For i As Integer = 0 To s.Length - 1
            Dim c As Char = s(i)
            ' Se è un operatore + o - c'é uno spazio prima solo se non è il primo carattere
            If (c = "+"c OrElse c = "-"c) AndAlso i > 0 AndAlso s(i - 1) <> " "c Then
                sb.Append(" "c)
            End If
            sb.Append(c)
        Next
        Return sb.ToString()
    End Function

    ''' <summary>
    ''' Each point gives one row of a·x² + b·xy + c·y² + d·x + e·y + f = 0. Duplicate points give
    ''' equal rows, which lowers the rank below 5.
    ''' </summary>
    Public Function CalcolaConica(ByVal punti As List(Of List(Of Double))) As List(Of Double)
        'Restituisce i parametri della curva conica che passa per 5 punti.
        'La funzione richiede come argomento un List(Of List(Of Double)) in cui ogni sottolista è un punto (x,y). 
        'Restituisce un vettore dei 6 coefficienti della conica.

        Dim A(4, 5) As Double
        Dim eps As Double
        Dim pivotCol() As Integer
        Dim i As Integer
        Dim x, y As Double

        'Matrice dei seguenti coefficienti: x² xy y² x y 1
        For i = 0 To 4
            x = punti(i)(0)
            y = punti(i)(1)
            A(i, 0) = x * x      ' x²
            A(i, 1) = x * y      ' xy
            A(i, 2) = y * y      ' y²
            A(i, 3) = x          ' x
            A(i, 4) = y          ' y
            A(i, 5) = 1.0        ' 1
        Next

        'eps è la tolleranza usata dall'algoritmo di Gauss per decidere se un coefficiente è sufficientemente vicino a zero.
        eps = 10 ^ -12

        'Esegue Gauss-Jordan per ridurre la matrice alla sua forma ridotta a scalini.
        'La funzione restituisce il rango r della matrice A e pivotCol() che segnala quali sono le variabili dipendenti, quelle con indice in pivotCol(), mentre quelle libere sono quelle con indice NON in pivotCol(). 
        rank = GaussJordanCompleto(A, eps, pivotCol)

        'La matrice M dei coefficienti ha dimensioni 5 righe x 6 colonne; se r<5 esistono infinite coniche
        '(r non può superare 5)
        If rank < 5 Then esci = 1

        '--------------------------------------------------------------------------------------------------------------
        '
        'Seguono alcune note teoriche per comprendere il codice se si vuole modificarlo per altre finalità.
        '
        'ESEMPIO:
        '
        '    Ipotizziamo che GaussJordanCompleto restituisca una matrice ridotta così:
        '
        '    ( 1   0   2    0 )
        '    ( 0   1  -1    0 )
        '    ( 0   0   0    1 )
        '    ( 0   0   0    0 )
        '
        '    E che pivotCol = {0, 1, 3}, ossia la prima, la seconda e la quarta colonna sono “con pivot”.
        '
        '    In tal caso, la terza colonna (indice 2) è libera. 
        '    Qualsiasi colonna che non appartenga a pivotCol è candidata variabile libera.
        '
        '    Esplicitiamo il sistema lineare omogeneo corrispondente (A·x = 0). Supponendo x = (x0, x1, x2, x3):
        '
        '      x0 + 2·x2         = 0
        '      x1 -  x2          = 0
        '                    x3  = 0
        '
        '    Scegliamo la variabile libera x2 = 1. Poi calcoliamo:
        '      x0 = -2·(1) = -2
        '      x1 =  (1)  =  1
        '    Pertanto la soluzione v = (x0, x1, x2, x3) = (-2, 1, 1, 0) (a meno di multipli).
        '
        '--------------------------------------------------------------------------------------------------------------

        'Trova una variabile libera (non-pivot) cioè un indice in [0, 5] non contenuto in pivotCol() 
        Dim enne As Integer = -1
        ' At most 5 pivot columns exist among 6, so a free column is always found here and enne
        ' never stays -1.
        For i = 0 To 5
            If Not pivotCol.Contains(i) Then
                enne = i
                Exit For
            End If
        Next
        If enne = -1 Then
            esci = 2
            'Errore interno, nessuna variabile libera
        End If

        'Ora la soluzione ha la prima variabile libera impostata a 1, 
        'il resto viene ricavato risalendo
        Dim sol() As Double
        Dim j As Integer
        Dim c As Integer
        Dim somma As Double
        ReDim sol(5)
        sol(enne) = 1.0

        ' The matrix is in reduced row echelon form, so each pivot row is 0 in every other pivot
        ' column. The sum therefore only picks up the free column enne. Other free columns stay 0,
        ' so the row order of this loop does not change the result.
        For j = rank - 1 To 0 Step -1
            'Recupera la colonna di pivot in quella riga
            c = pivotCol(j)
            'Calcola la "somma" delle colonne alla destra di c
            somma = 0
            For k = c + 1 To 5
                somma += A(j, k) * sol(k)
            Next
            'Imposta sol(c) in modo che somma + sol(c) = 0 => sol(c) = -somma
            sol(c) = -somma
        Next

        'Normalizza e restituisce 
        NormalizzaCanonica(sol)
        Return sol.ToList()
    End Function

    'Funzione di Gauss Jordan
    Private Function GaussJordanCompleto(ByRef A(,) As Double,
                                         ByVal eps As Double,
                                         ByRef pivotCol() As Integer) As Integer
        'Riduce A (di dimensioni m righe x n colonne) alla forma ridotta a scalini, 
        'con eliminazione di Gauss-Jordan.
        '
        'Se il pivot in una colonna c è più piccolo di eps, passa alla colonna successiva
        'senza generare un pivot per quella colonna.
        '
        'Al termine:
        ' - restituisce r (rango della matrice A)
        ' - 'pivotCol()' contiene gli indici delle colonne pivot trovate (in ordine).

        Dim m As Integer = A.GetLength(0)
        Dim n As Integer = A.GetLength(1)
        Dim r As Integer = 0
        Dim pivotList As New List(Of Integer)

        For c As Integer = 0 To n - 1
            ' There can be at most one pivot per row, so the rank never exceeds m.
            If r >= m Then Exit For

            'Scegliamo come pivot l'elemento di modulo massimo nella colonna
            Dim maxRow As Integer = r
            For i As Integer = r To m - 1
                If Math.Abs(A(i, c)) > Math.Abs(A(maxRow, c)) Then
                    maxRow = i
                End If
            Next

            'Test: se il pivot è troppo piccolo (in |valore|), non possiamo "coprire" la colonna
            If Math.Abs(A(maxRow, c)) < eps Then
                'Non tocchiamo la riga 'r'; andiamo a c+1 cercando un pivot in un'altra colonna
            Else
                'Scambiamo la riga r con maxRow
                For col As Integer = c To n - 1
                    Dim temp As Double = A(r, col)
                    A(r, col) = A(maxRow, col)
                    A(maxRow, col) = temp
                Next

                'Normalizza la riga r in modo che il pivot A[r,c] diventi 1
                Dim pivotVal As Double = A(r, c)
                For col As Integer = c To n - 1
                    A(r, col) /= pivotVal
                Next

                'Eliminazione di Gauss-Jordan su tutte le righe i <> r
                For i As Integer = 0 To m - 1
                    If i <> r Then
                        ' The factor is read before the inner loop overwrites A(i, c).
                        Dim fattore As Double = A(i, c)
                        For col = c To n - 1
                            A(i, col) -= fattore * A(r, col)
                        Next
                    End If
                Next

                'Segnala che r fa da pivot in questa colonna
                pivotList.Add(c)

                'Avanza a riga successiva
                r += 1
            End If
        Next

        'Salva l'elenco delle colonne pivot e restituisce il rango
        pivotCol = pivotList.ToArray()
        Return r
    End Function

    Private Sub NormalizzaCanonica(ByRef c() As Double)
        'Normalizza l'equazione in forma canonica.
        'Gli argomenti sono il vettore dei coefficienti  dell'equazione canonica, passato per riferimento.   
        'Ad esempio x²-y²-2x+4 resta x²-y²-2x+4=0.

        Dim i As Integer
        Dim fatt As Double

        'Se i coefficienti di x² e y² sono uguali e non nulli, divide per c(0).
        If Math.Abs(c(0)) > (10 ^ -12) And Math.Abs(c(0) - c(2)) < (10 ^ -10) Then
            fatt = c(0)
            For i = 0 To 5
                c(i) = c(i) / fatt
            Next
            Exit Sub
        End If

        'Altrimenti rende positivo il primo coefficiente non nullo tra quelli di x², xy e y².
        For k As Integer = 0 To 2
            If Math.Abs(c(k)) > (10 ^ -12) Then
                ' A first nonzero leading coefficient that is already positive leaves the vector
                ' unchanged. If a, b and c are all zero, nothing changes.
                If Not c(k) < 0 Then Exit For                   'Il segno è già positivo
                For j As Integer = 0 To 5
                    c(j) = -c(j)
                Next
                Exit Sub
            End If
        Next
    End Sub

    Private Sub PulsCopia_Click(sender As Object, e As EventArgs) Handles PulsCopia.Click
        'Copia in Clipboard il primo membro dell'equazione del polinomio canonico
        Dim s As String

        If TBeq.SelectionLength > 0 Then
            'Se è stato selezionato qualcosa
            s = TBeq.SelectedText
            s = Replace(s, " ", "")                     'Toglie gli spazi
            s = Replace(s, "−", "-")                    'Sostituisce il "−" (segno meno lungo) con il trattino "-"
            TBeq.SelectionLength = 0                    'Sfascia la selezione del testo
        Else
            'Se non è stato selezionato nulla prende tutta la stringa meno " = 0"
            s = TBeq.Text
            s = Replace(s, " ", "")                     'Toglie gli spazi
            s = Replace(s, "−", "-")                    'Sostituisce il "−" (segno meno lungo) con il trattino "-"
            ' This drops the trailing "=0" once the spaces are gone, so "x^2+y^2-4=0" gives
            ' "x^2+y^2-4". Math.Max keeps the length non-negative when the text is empty.
            s = Mid(s, 1, Math.Max(Len(s) - 2, 0))
        End If

        ' Clipboard.SetText rejects an empty string.
        If s = "" Then Exit Sub
        Clipboard.SetText(s)
    End Sub

    Private Sub TBeq_KeyDown(sender As Object, e As KeyEventArgs) Handles TBeq.KeyDown
        ' Keyboard copy, cut and paste are suppressed, so copying goes only through PulsCopia,
        ' which converts the minus sign and strips spaces.
        If e.Control AndAlso e.KeyCode = Keys.C Then
            e.SuppressKeyPress = True
        End If
        If e.Control AndAlso e.KeyCode = Keys.X Then
            e.SuppressKeyPress = True
        End If
        If e.Control AndAlso e.KeyCode = Keys.V Then
            e.SuppressKeyPress = True
        End If
    End Sub

    Private Sub FrmConica_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The empty menu replaces the default Cut/Copy/Paste menu of the TextBox.
        TBeq.ContextMenuStrip = New ContextMenuStrip()  'Elimina il menu di contesto (Taglia Copia Incolla)
        ToolTip1.SetToolTip(PulsCopia, "Copia il primo membro dell'equazione" & vbCrLf & "o la parte selezionata del campo")

        ' The order matters. Even indices are x and odd indices are y, and PulsOK pairs them into
        ' points and focuses the failing entry by this index.
        ListaTB.AddRange({TBx1, TBy1, TBx2, TBy2, TBx3, TBy3, TBx4, TBy4, TBx5, TBy5})
    End Sub

    Private Sub Label16_Click(sender As Object, e As EventArgs) Handles Label16.Click
        Dim s As String

        s = TBeq.Text
        s = Replace(s, " ", "")                     'Toglie gli spazi
        s = Replace(s, "−", "-")                    'Sostituisce il "−" (segno meno lungo) con il trattino "-"
        ' As in PulsCopia, this removes the trailing "=0" after stripping spaces.
        s = Mid(s, 1, Math.Max(Len(s) - 2, 0))

        With FrmLuogoPunti
            .TextBox_f.Text = s
            .TextBox_x1.Text = CStr(MotoreGrafico.x1)
            .TextBox_x2.Text = CStr(MotoreGrafico.x2)
            .TextBox_y1.Text = CStr(MotoreGrafico.y1)
            .TextBox_y2.Text = CStr(MotoreGrafico.y2)
            .Show()
            .Focus()
        End With
    End Sub

    Private Sub Label16_MouseLeave(sender As Object, e As EventArgs) Handles Label16.MouseLeave
        Label16.ForeColor = Color.DarkBlue
    End Sub

    Private Sub Label16_MouseEnter(sender As Object, e As EventArgs) Handles Label16.MouseEnter
        Label16.ForeColor = Color.DodgerBlue
    End Sub

End Class
