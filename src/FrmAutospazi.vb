''' <summary>
''' Computes the eigenvalues and eigenvectors of the 2x2 matrix with rows (a, b) and (c, d) and
''' classifies the origin's stability both for the linear ODE system and for the iterated linear
''' map. Entries are typed as expressions; controllo validates and evaluates them through Parser
''' into a_str..d_str, which PulsOK_Click, Label11_Click and, indirectly, Label17_Click depend on,
''' so it must succeed first. Real eigenspaces are sent to FrmGrafico as lines through the origin
''' and the vector field as a CAMPO object. Each such object is also logged in FrmCronologia, and
''' the shared counter cont_grafici is kept equal to the number of plotted objects.
''' </summary>
Public Class FrmAutospazi
    ''' <summary>
    ''' Evaluated entry texts, filled only by a successful call to controllo.
    ''' </summary>
    Private a_str, b_str, c_str, d_str As String                               ' Parametri della matrice
    ''' <summary>
    ''' t1 and t2 hold the ODE and map classifications built by PulsOK_Click; t and tt are headings
    ''' added by Label17_Click.
    ''' </summary>
    Private t, tt, t1, t2 As String                                            ' Testi da visualizzare con msgbox

    Private Sub PulsOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PulsOK.Click

        ' Clears the modulus and eigenvector notes so that text from an earlier matrix does not
        ' remain when the new case does not set them.
        Label15.Text = ""
        Label16.Text = ""
        If Not controllo() Then Exit Sub
        ' The stability popup is enabled only once valid input has produced t1 and t2.
        Label17.Enabled = True
        Label17.ForeColor = Color.DarkBlue

        Dim a, b, c, d As Double                                    ' Parametri della matrice associata all'app. lineare
        Dim L1, L2, P, Q, R As Double                               ' P,Q,R: parte reale e immaginarie degli autovalori complessi
        Dim Modulo As String                                        ' Modulo degli autovalori complessi
        Dim ValoreModulo As Double
        a = CType(a_str, Double)
        b = CType(b_str, Double)
        c = CType(c_str, Double)
        d = CType(d_str, Double)

        Dim ss As Double                                            ' Variabile utilizzata due volte

        ' Discriminant of the characteristic polynomial, trace squared minus four times the
        ' determinant. For a=2, b=1, c=1, d=2 it is 4*1*1+0 = 4, which gives real distinct
        ' eigenvalues.
        ss = 4 * b * c + (a - d) ^ 2
        ' Reset on each run; a case that matches no branch below, such as a zero eigenvalue or one
        ' of modulus exactly 1, keeps this text.
        t1 = "   da esaminare"
        t2 = "   da esaminare"

        If ss >= 0 Then                                             ' ss>= 0, ovvero autovalori reali distinti o
            ' With c=0 the matrix is triangular and its eigenvalues are the diagonal entries a and
            ' d, in that order, which the eigenvector code at 91 relies on.
            If c = 0 Then
                L1 = a
                L2 = d
            Else
                ' L1 takes the minus root and so is the smaller one; for a=d=2, b=c=1 this gives
                ' L1=(2-2+2)/2=1 and L2=(2+2+2)/2=3.
                L1 = (1 / 2) * (a - Math.Sqrt(ss) + d)
                L2 = (1 / 2) * (a + Math.Sqrt(ss) + d)
            End If
            TextBoxL1.Text = Format(L1, "0.########")
            TextBoxL2.Text = Format(L2, "0.########")
            'Stabilità punto di equilibrio del sistema da EDO associato
            If L1 > 0 And L2 > 0 Then t1 = "   NODO INSTABILE" & Chr(10) & "   (tutte le traiettorie si allontanano dell'origine)"
            If L1 < 0 And L2 < 0 Then t1 = "   NODO STABILE" & Chr(10) & "   (tutte le traiettorie tendono all'origine)"
            ' Checked last and only true when the signs are opposite; a zero eigenvalue matches
            ' none of the three tests.
            If L1 * L2 < 0 Then t1 = "   SELLA" & Chr(10) & "   (tutte le traiettorie si allontanano dall'origine tranne quelle" & Chr(10) & "   che partono dalla retta generata dall’autovettore associato" & Chr(10) & "   all'autovalore negativo)"
            'Stabilità punto di equilibrio del mappa
            If Math.Abs(L1) > 1 And Math.Abs(L2) > 1 Then t2 = "   NODO INSTABILE" & Chr(10) & "   (tutte le orbite si allontanano dell'origine)"
            If Math.Abs(L1) < 1 And Math.Abs(L2) < 1 Then t2 = "   NODO STABILE" & Chr(10) & "   (tutte le orbite tendono all'origine)"
            ' An eigenvalue with modulus exactly 1 matches none of these tests, so t2 keeps its
            ' default.
            If (Math.Abs(L1) < 1 And Math.Abs(L2) > 1) Or (Math.Abs(L1) > 1 And Math.Abs(L2) < 1) Then t2 = "   SELLA" & Chr(10) & "   (tutte le orbite si allontanano dall'origine tranne quelle" & Chr(10) & "   che partono dalla retta generata dall’autovettore associato" & Chr(10) & "   all'autovalore di modulo minore di 1)"
        Else                                                        ' ss<0 autovalori complessi coniugati
            P = (a / 2) + (d / 2)
            ' Q is negative, so at 52 its own minus sign separates the real part from the
            ' imaginary part: a=d=0, b=-1, c=1 gives ss=-4, P=0, Q=-1, R=1 and the texts "0-1i"
            ' and "0+1i".
            Q = -Math.Sqrt(-ss) / 2
            R = Math.Sqrt(-ss) / 2
            ' The modulus is sqrt(P²+Q²); it is rounded to 8 decimals here and reused as a number
            ' at 61.
            Modulo = Format(Math.Sqrt(P ^ 2 + Q ^ 2), "0.########")
            TextBoxL1.Text = Format(P, "0.########") & Format(Q, "0.########") & "i"
            TextBoxL2.Text = Format(P, "0.########") & "+" & Format(R, "0.########") & "i"
            Label15.Text = "| λ1 | = | λ2 | = " & Modulo
            'Stabilità punto di equilibrio del sistema da EDO associato (solo Re(λ) conta)
            If P < 0 Then t1 = "   SPIRALE STABILE" & Chr(10) & "   (tutte le traiettorie tendono, spiraleggiando, all'origine)"
            If P > 0 Then t1 = "   SPIRALE INSTABILE" & Chr(10) & "   (tutte le traiettorie si allontanano, spiraleggiando, dall'origine)"
            'Attenzione: non osa scegliere tra spirale e centro anche se in teoria sarebbe un centro
            If Format(P, "0.########") = 0 Then t1 = "   CENTRO STABILE" & Chr(10) & "   (tutte le traiettorie sono orbite chiuse attorno all'origine)"
            'Stabilità punto fisso del mappa (solo modulo di (λ) conta)
            ValoreModulo = CDbl(Modulo)
            If ValoreModulo < 1 Then t2 = "   SPIRALE STABILE" & Chr(10) & "   (tutte le orbite tendono, spiraleggiando, all'origine)"
            If ValoreModulo > 1 Then t2 = "   SPIRALE INSTABILE" & Chr(10) & "   (tutte le orbite si allontanano, spiraleggiando, dall'origine)"
            'Attenzione: non osa scegliere tra spirale e ellisse anche se in teoria sarebbe un'ellisse
            If ValoreModulo = 1 Then t2 = "   CENTRO STABILE" & Chr(10) & "   (tutte le orbite hanno i punti su traiettorie ellittiche attorno" & Chr(10) & "   all'origine)"
        End If

        ' Trattazione caso speciale

        If a = d And b = 0 And c = 0 Then
            TextBox_v1.Text = "(1; 0)"
            TextBox_v2.Text = "(0; 1)"
            Label16.Text = "Autovettori: av1+bv2 con a e b non entrambi" & Chr(13) & Chr(10) & "nulli (dimensione autospazio = 2)"
            Exit Sub
        End If

        Dim k, h, m, i, j As Double
        Dim x, y As String                                          ' Utilizzata per sistemare il segno di v1 e v2
        Dim ord1, ord2 As String                                    ' Ordinate dei punti delle rette da tracciare

        If ss >= 0 Then                                             ' ss>= 0, caso degli autovalori reali distinti
            If c <> 0 Then
                ' Both eigenvectors are scaled to second component 1; with a=d=2, b=c=1 this gives
                ' k=-(-2+2+2)/2=-1 and m=(2+2-2)/2=1, so v1=(-1; 1) for λ1=1 and v2=(1; 1) for
                ' λ2=3.
                k = -(-a + Math.Sqrt(ss) + d) / (2 * c)
                m = (a + Math.Sqrt(ss) - d) / (2 * c)
                ' ord1 and ord2 are the second coordinates of the point that, together with the
                ' origin, defines each eigenspace line.
                ord1 = "1"     ' Esce dal case con ord1, ord2 utilizzati per l'autospazio da tracciare
                ord2 = "1"
                TextBox_v1.Text = "(" & Format(k, "0.########") & "; 1)"
                TextBox_v2.Text = "(" & Format(m, "0.########") & "; 1)"
                Label16.Text = "Autovettori di λ1:  kv1 con k ≠ 0.  Autovettori di λ2:  kv2" & Chr(13) & Chr(10) & "con k ≠ 0.  (Possibile coincidenza)"
            Else
                If a <> d Then
                    k = 1                                           ' In questo caso L1=a ed L2=d
                    ' From a·m + b = d·m for the vector (m; 1); since c=0 here, a≠d guarantees a
                    ' nonzero denominator.
                    m = b / (d - a)
                    ord1 = "0"     ' Esce dal case con ord1, ord2 utilizzati per l'autospazio da tracciare
                    ord2 = "1"
                    TextBox_v1.Text = "(" & Format(k, "0.########") & "; 0)"
                    TextBox_v2.Text = "(" & Format(m, "0.########") & "; 1)"
                    Label16.Text = "Autovettori di λ1:  kv1 con k ≠ 0.  Autovettori di λ2:  kv2" & Chr(13) & Chr(10) & "con k ≠ 0.  (Possibile coincidenza)"
                Else
                    ' Here b≠0, since b=0 was handled at 70, so the matrix has only the
                    ' eigenvector direction (1; 0), which is shown twice. Because ss=0, only one
                    ' line is drawn.
                    k = 1                                           ' In questo caso a = d ed L1=L2=a
                    m = 1
                    ord1 = "0"     ' Esce dal case con ord1, ord2 utilizzati per l'autospazio da tracciare
                    ord2 = "0"
                    TextBox_v1.Text = "(1; 0)"
                    TextBox_v2.Text = "(1; 0)"
                    Label16.Text = "Autovettori di λ1:  kv1 con k ≠ 0.  Autovettori di λ2:  kv2" & Chr(13) & Chr(10) & "con k ≠ 0.  (Possibile coincidenza)"
                End If
            End If
        Else                                                        ' ss<0 caso degli autovalori complessi coniugati 
            ' Complex eigenvectors normalised to second component 1, with real part h=(a-d)/(2c).
            ' c cannot be zero because ss<0 requires 4bc<0.
            i = -Math.Sqrt(-ss) / (2 * c)
            j = Math.Sqrt(-ss) / (2 * c)
            ' When c>0 the value i is negative and carries its own minus sign, so no "+" is
            ' inserted; when c<0 the signs swap, and y handles j the same way.
            If c > 0 Then x = "" Else x = "+"
            If c > 0 Then y = "+" Else y = ""
            h = (a - d) / (2 * c)
            TextBox_v1.Text = "(" & Format(h, "0.########") & x & Format(i, "0.########") & "i; 1)"
            TextBox_v2.Text = "(" & Format(h, "0.########") & y & Format(j, "0.########") & "i; 1)"
            Label16.Text = "Autovettori di λ1:  kv1 con k ≠ 0.  Autovettori di λ2:  kv2" & Chr(13) & Chr(10) & "con k ≠ 0."
            ' Complex eigenvectors have no real line to plot, so drawing is skipped.
            Exit Sub
        End If

        ' Traccia autospazi

        Dim str1, str2 As String                                             ' Necessarie per il passaggio di parametri al grafico 
        Dim s As String                                                      ' Utilizzata per scrivere  
        str1 = Format(k, "0.########")
        str2 = Format(m, "0.########")

        With FrmGrafico
            ' The line through the origin and (k; ord1) is the first eigenspace.
            s = "RETTA PER (0; 0); (" & str1 & "; " & ord1 & ")"
            .ListBoxOggetti.Items.Add(s)                          ' Aggiunge stringa a "ListBoxOggetti" 
            ' cont_grafici is read before it is incremented, so it equals the index of the item
            ' just added.
            .ListBoxOggetti.SelectedIndex = cont_grafici          ' Rende attivo "ListBoxOggetti" puntando sull'ultimo oggetto inserito
            ' The same coordinate strings shown in the list are passed to the grid row, so the
            ' label and the plotted object agree.
            .DataGridOggetti.Rows.Add(BackColor, 0, 1, 0, 100, 0, 0, "RETTA3", "0", "0", 0, str1, ord1, 0)
        End With

        cont_grafici += 1
        FrmCronologia.ListBoxCronologia.Items.Add(s)
        FrmCronologia.num_oggetti += 1
        ' Selects the newly added history entry, which is the last one because num_oggetti was
        ' just incremented.
        FrmCronologia.ListBoxCronologia.SelectedIndex = FrmCronologia.num_oggetti - 1

        ' Traccia il secondo solo se ss <> 0.  
        ' Eventuale coincidenza a priori senza conseguenze.

        If ss <> 0 Then
            With FrmGrafico
                s = "RETTA PER (0; 0); (" & str2 & "; " & ord2 & ")"
                .ListBoxOggetti.Items.Add(s)                 ' Aggiunge stringa a "ListBoxOggetti" 
                .ListBoxOggetti.SelectedIndex = cont_grafici     ' Rende attivo "ListBoxOggetti" puntando sull'ultimo oggetto inserito
                .DataGridOggetti.Rows.Add(BackColor, 0, 1, 0, 100, 0, 0, "RETTA3", "0", "0", 0, str2, ord2, 0)
            End With
            cont_grafici += 1
            FrmCronologia.ListBoxCronologia.Items.Add(s)
            FrmCronologia.num_oggetti += 1
            FrmCronologia.ListBoxCronologia.SelectedIndex = FrmCronologia.num_oggetti - 1
        End If

    End Sub

    ''' <summary>
    ''' Each of the four fields goes through the same three gates: no lowercase x, a non-empty
    ''' preprocessed result, and parser evaluation without error. The first failure shows a message,
    ''' focuses that box and returns False, leaving later fields unevaluated.
    ''' </summary>
    Private Function controllo()
        a_str = TextBox_a.Text
        If InStr(a_str, "x") > 0 Then   ' La x può confondere il parser
            MsgBox("Non utilizzare la lettera x", MsgBoxStyle.Exclamation)
            TextBox_a.Focus()
            Return False
        End If
        ' An empty result means the preprocessor rejected the text; the reason code is read by
        ' MsgPreprocessore.
        a_str = Parser.preprocessa(a_str)
        If a_str = "" Then
            MsgPreprocessore()
            TextBox_a.Focus()
            Return False
        End If
        ' The evaluated text replaces the input, so later code sees the computed value rather than
        ' the expression.
        a_str = Parser.valuta(a_str, "1")
        If Errore_Parser > 0 Then
            MsgBox("Errore di sintassi (parser) o errore nei dati", vbExclamation)
            TextBox_a.Focus()
            Return False
        End If

        b_str = TextBox_b.Text
        If InStr(b_str, "x") > 0 Then   ' La x può confondere il parser
            MsgBox("Non utilizzare la lettera x", vbExclamation)
            TextBox_b.Focus()
            Return False
        End If
        b_str = Parser.preprocessa(b_str)
        If b_str = "" Then
            MsgPreprocessore()
            TextBox_b.Focus()
            Return False
        End If
        b_str = Parser.valuta(b_str, "1")
        If Errore_Parser > 0 Then
            MsgBox("Errore di sintassi (parser) o errore nei dati", vbExclamation)
            TextBox_b.Focus()
            Return False
        End If

        c_str = TextBox_c.Text
        If InStr(c_str, "x") > 0 Then   ' La x può confondere il parser
            MsgBox("Non utilizzare la lettera x", vbExclamation)
            TextBox_c.Focus()
            Return False
        End If
        c_str = Parser.preprocessa(c_str)
        If c_str = "" Then
            MsgPreprocessore()
            TextBox_c.Focus()
            Return False
        End If
        c_str = Parser.valuta(c_str, "1")
        If Errore_Parser > 0 Then
            MsgBox("Errore di sintassi (parser) o errore nei dati", vbExclamation)
            TextBox_c.Focus()
            Return False
        End If

        d_str = TextBox_d.Text
        If InStr(d_str, "x") > 0 Then   ' La x può confondere il parser
            MsgBox("Non utilizzare la lettera x", vbExclamation)
            TextBox_d.Focus()
            Return False
        End If
        d_str = Parser.preprocessa(d_str)
        If d_str = "" Then
            MsgPreprocessore()
            TextBox_d.Focus()
            Return False
        End If
        d_str = Parser.valuta(d_str, "1")
        If Errore_Parser > 0 Then
            MsgBox("Errore di sintassi (parser) o errore nei dati", vbExclamation)
            TextBox_d.Focus()
            Return False
        End If
        Return True
    End Function

    Private Sub MsgPreprocessore()
        ' Reports the preprocessor's error code; a code outside 1–4 shows no message, although the
        ' caller still aborts.
        Select Case Errore_Preprocessore
            Case 1
                MsgBox("Valore non definito", MsgBoxStyle.Exclamation)
            Case 2
                MsgBox("Simboli non consentiti", MsgBoxStyle.Exclamation)
            Case 3
                MsgBox("Parentesi non bilanciate", MsgBoxStyle.Exclamation)
            Case 4
                MsgBox("Errore di sintassi (preprocessore)", MsgBoxStyle.Exclamation)
        End Select
    End Sub

    Private Sub Label10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label10.Click

        ' The help PDF is expected next to the application executable.
        Dim percorso As String = My.Application.Info.DirectoryPath

        On Error GoTo errore

        ' Opens the file through the shell's default handler; any failure jumps to the message
        ' below.
        System.Diagnostics.Process.Start(percorso & "\Info_autovalori_autovettori.pdf")

        Exit Sub

errore:
        MsgBox("File non accessibile." & vbCrLf & vbCrLf & _
               "Possibili cause:" & vbCrLf & _
               "    - Adobe Reader non installato" & vbCrLf & _
               "    - File non trovato")
    End Sub

    Private Sub Label10_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label10.MouseEnter
        Label10.ForeColor = Color.DodgerBlue
    End Sub

    Private Sub Label10_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label10.MouseLeave
        Label10.ForeColor = Color.DarkBlue
    End Sub

    Private Sub Label11_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label11.MouseEnter
        Label11.ForeColor = Color.DodgerBlue
    End Sub

    Private Sub Label11_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label11.MouseLeave
        Label11.ForeColor = Color.DarkBlue
    End Sub

    Private Sub Label11_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label11.Click

        If Not controllo() Then Exit Sub
        ' b and d are wrapped in parentheses so that a negative value such as -2 gives "+(-2)*y"
        ' rather than "+-2*y".
        Dim Fx As String = a_str & "*x+(" & b_str & ")*y"
        Dim Fy As String = c_str & "*x+(" & d_str & ")*y"
        Dim s As String = "CAMPO DI VETTORI (" & Fx & "; " & Fy & "); PASSO=1/2; K=1/4; VETTORI NORM."
        With FrmGrafico
            ' Step 1/2, scale 1/4 and normalised vectors are fixed here and in the list text at
            ' 288, so they must be changed together.
            .DataGridOggetti.Rows.Add(BackColor, 0, 1, 0, 100, 0, 0, "CAMPO", Fx, Fy, 0, "1/2", "1/4", "NORM")
            .ListBoxOggetti.Items.Add(s)                 ' Aggiunge stringa a "ListBoxOggetti" 
            ' As at 131, the index read before incrementing points to the item just added.
            .ListBoxOggetti.SelectedIndex = cont_grafici    ' Rende attivo "ListBoxOggetti" puntando sull'ultimo oggetto inserito
        End With
        cont_grafici += 1
        FrmCronologia.ListBoxCronologia.Items.Add(s)
        FrmCronologia.num_oggetti += 1
        FrmCronologia.ListBoxCronologia.SelectedIndex = FrmCronologia.num_oggetti - 1

        FrmGrafico.Focus()

    End Sub

    Private Sub Label17_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label17.MouseEnter
        Label17.ForeColor = Color.DodgerBlue
    End Sub

    Private Sub Label17_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label17.MouseLeave
        Label17.ForeColor = Color.DarkBlue
    End Sub

    Private Sub Label17_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label17.Click
        ' Label17 is enabled only after a successful PulsOK_Click, so t1 and t2 describe the
        ' matrix last analysed, not necessarily the current contents of the text boxes.
        t = "● Tipo di stabilità punto di equilibrio sistema lineare EDO" & Chr(10) & _
            "   associato alla matrice:" & Chr(10)
        tt = "● Tipo di stabilità punto fisso mappa iterativa lineare 2D" & Chr(10) & _
             "   associata alla matrice:" & Chr(10)
        MsgBox(t & Chr(10) & t1 & Chr(10) & Chr(10) & Chr(10) & _
               tt & Chr(10) & t2, MsgBoxStyle.OkOnly, "Tipo di stabilità")
    End Sub

End Class
