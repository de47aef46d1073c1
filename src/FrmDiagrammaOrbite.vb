''' <summary>
''' Collects the data for an orbit diagram of an iterated function f(x,r), where the parameter r
''' sweeps an interval. Each field is checked through Parser, and the result is stored as a new row
''' of FrmGrafico.DataGridOggetti and as an entry in the chart and history list boxes. PulsOk_Click
''' checks the fields in screen order and stops at the first failure, showing a message and focusing
''' that textbox. MsgPreprocessore and Msg1Preprocessore turn the shared Errore_Preprocessore code
''' into a message. ImpostaValoriDefault reads a stored row back into the textboxes, so it depends
''' on the column layout and the "a;b" packing that PulsOk_Click writes.
''' </summary>
Public Class FrmDiagrammaOrbite
    Private Sub PulsOk_Click(sender As System.Object, e As System.EventArgs) Handles PulsOk.Click

        ' INSERIMENTO DATI

        ' f(x,r)
        Dim F As String = TextBox_a.Text

        F = Parser.Da_minuscolo_a_maiuscolo(F)

        ' Verifica la presenza della variabile r (parametro) nella funzione f(x) 
        If InStr(F, "r") = 0 Then
            MsgBox("Nella funzione f(x) deve essere presente il parametro r (da non dichiarare)", 48)
            TextBox_a.Focus()
            Exit Sub
        End If


        Dim F_verifica As String = F

        ' Both variables are replaced by "(1)" so the function can be checked as a plain number;
        ' the parentheses keep products intact, e.g. "2x^2" becomes "2(1)^2", not "21^2".
        F_verifica = Replace(F_verifica, "x", "(1)")    ' 2/3/2021
        F_verifica = Replace(F_verifica, "r", "(1)")    ' 2/3/2021

        ' Ci assicuriamo anche che non ci siano errori di sintassi 
        F_verifica = Parser.preprocessa(F_verifica)

        ' preprocessa signals failure with an empty string and leaves the reason in
        ' Errore_Preprocessore, which MsgPreprocessore reads.
        If F_verifica = "" Then
            MsgPreprocessore()
            TextBox_a.Focus()
            Exit Sub
        End If


        ' utilizzo di parser.valuta per verificare eventuali errori di sintassi 
        ' (es.parentesi scorrette) o presenza di parametri invece di r 
        Parser.valuta(F_verifica, "1")

        ' Gestione errori di sintassi o presenza di parametri invece di r 
        ' -------------
        If Parser.Errore_Parser = 1 Then
            MsgBox("Errore di sintassi o parametro non consentito (è consentito solo il parametro r)", 48)
            TextBox_a.Focus()
            Exit Sub
        End If

        ' Inserimento automatico dei simboli di moltiplicazione
        ' poichè il parser non è automatico. ES: F=2x  deve diventare F=2*x 
        ' ------------------------------------------------------------------
        F = Replace(F, "r", "y")

        ' r is renamed to y only for the InseriscePer1 call and renamed back at once, so the
        ' stored function still uses r.
        F = Parser.InseriscePer1(F)

        F = Replace(F, "y", "r")


        ' DATI INIZIALI (condizione iniziale e intervallo del parametro)
        '---------------------------------------------------------------

        ' x0
        Dim x0 As String = TextBoxX0.Text
        ' x0 must be a constant, so a literal x is rejected before parsing to give a clearer
        ' message.
        If InStr(x0, "x") > 0 Then
            MsgBox("Non utilizzare la lettera x", 48)
            TextBoxX0.Focus()
            Exit Sub
        End If

        x0 = Parser.preprocessa(x0)

        If x0 = "" Then
            MsgPreprocessore()
            TextBoxX0.Focus()
            Exit Sub
        End If

        ' x0 is checked by evaluating it on a copy; the result is discarded and only Errore_Parser
        ' decides.
        Dim F0 As String = x0
        Parser.valuta(F0, "1")
        If Parser.Errore_Parser = 1 Then
            MsgBox("Errore di sintassi o parametro non consentito", 48)
            TextBoxX0.Focus()
            Exit Sub
        End If

        ' Min
        '-----

        ' Minimo dell'intervallo del parametro

        Dim Min As String = TextBoxMin.Text

        ' controllo preliminare
        ' ----------
        If InStr(Min, "x") > 0 Then
            MsgBox("Non è lecito utilizzare il simbolo x", 48)
            TextBoxMin.Focus()
            Exit Sub
        End If

        Min = Parser.preprocessa(Min)
   
        If Min = "" Then
            Msg1Preprocessore()
            TextBoxMin.Focus()
            Exit Sub
        End If

        ' Utilizzo di Parser per il controllo di validità del valore ammissibile
        ' --------------------------------------------------------------
        F0 = Min
        ' As with x0, the evaluated value is ignored here, but any nonzero Errore_Parser code
        ' stops the input.
        Parser.valuta(F0, "1")

        ' Gestione errori del parser
        ' ------------------------------
        If Parser.Errore_Parser > 0 Then
            MsgBox("Errore di sintassi (parser) o errore nei dati", 48)
            TextBoxMin.Focus()
            Exit Sub
        End If
        '----------------------------------------------------------

        ' Max

        ' Massimo dell'intervallo del parametro 
        '----------
        Dim Max As String = TextBoxMax.Text

        ' controllo preliminare
        ' ----------
        If InStr(Max, "x") > 0 Then
            MsgBox("Non è lecito utilizzare il simbolo x", 48)
            TextBoxMax.Focus()
            Exit Sub
        End If

        Max = Parser.preprocessa(Max)

        If Max = "" Then
            Msg1Preprocessore()
            TextBoxMax.Focus()
            Exit Sub
        End If

        ' Utilizzo di Parser per il controllo di validità del valore ammissibile
        ' --------------------------------------------------------------


        F0 = Max
        Parser.valuta(F0, "1")

        ' Gestione errori del parser
        ' --------------------------
        If Parser.Errore_Parser > 0 Then
            MsgBox("Errore di sintassi (parser) o errore nei dati", 48)
            TextBoxMax.Focus()
            Exit Sub
        End If


        ' Confronto Min <Max
        ' ----------------------

        Dim fMin As Double = Parser.valuta(Min, "1")
        Dim fMax As Double = Parser.valuta(Max, "1")

        ' The bounds are compared as evaluated numbers, not as text: "2.5" and "4" pass, and equal
        ' bounds are refused as well as reversed ones.
        If fMin >= fMax Then
            MsgBox("Deve essere min < max", 48)
            TextBoxMax.Focus()
            Exit Sub
        End If


        ' Passo

        Dim Passo As String = TextBoxPasso.Text

        If InStr(Passo, "x") > 0 Then
            MsgBox("Non è lecito utilizzare il simbolo x", 48)
            TextBoxPasso.Focus()
            Exit Sub
        End If

        Passo = Parser.preprocessa(Passo)

        If Passo = "" Then
            Msg1Preprocessore()
            TextBoxPasso.Focus()
            Exit Sub
        End If

        ' Utilizzo di Parser per il controllo di validità del valore ammissibile
        ' --------------------------------------------------------------


        F0 = Passo
        Parser.valuta(F0, "1")

        ' Gestione errori del parser
        ' ------------------------------
        If Parser.Errore_Parser > 0 Then
            MsgBox("Errore di sintassi (parser) o errore nei dati", 48)
            TextBoxPasso.Focus()
            Exit Sub
        End If
        '----------------------------------------------------------

        ' Numero punti 

        Dim Np As String = TextBoxM.Text


        ' m, the number of points, must be a positive integer; ValidaNumeroInteroPositivo decides,
        ' and this handler only moves the focus.
        If Not ValidaNumeroInteroPositivo(Np) Then
            TextBoxM.Focus()
            Exit Sub
        End If

        Dim Nnp As String = TextBoxN.Text


        ' n may be zero but not negative.
        If Not ValidaNumeroInteroNonNegativo(Nnp) Then
            TextBoxN.Focus()
            Exit Sub
        End If


        ' n must be strictly below m, e.g. m=100 with n=50 is accepted, while n=100 is refused.
        If CInt(Nnp) >= CInt(Np) Then
            MsgBox("Deve essere n < m", 48)
            TextBoxN.Focus()
            Exit Sub
        End If

        ' CREAZIONE DEI DATI NEL DataGrid  
        '-----------------------------------
        Dim F_stampa As FrmGrafico = FrmGrafico

        ' Column 7 holds the tag "DIAG ORBITE", 8 the function, 9 x0, 11 "Min;Max", 12 the step
        ' and 13 "m;n". ImpostaValoriDefault reads back exactly these indices, so both must change
        ' together.
        F_stampa.DataGridOggetti.Rows.Add(BackColor, 0, 1, 0, 100, 0, 0, "DIAG ORBITE", F, x0, 0, Min & ";" & Max, Passo, Np & ";" & Nnp)

        Dim Nome_grafico As String = "DIAGRAMMA DELLE ORBITE CON F(x)= " & F & "; x0= " & x0 & "; MIN DEL PARAM.= " & Min & "; MAX DEL PARAM.= " & Max & "; PASSO= " & Passo & "; NUM. PUNTI= " & Np & "; N= " & Nnp
        F_stampa.ListBoxOggetti.Items.Add(Nome_grafico)
        ' cont_grafici is used as the index of the item just added and is incremented right after,
        ' so it has to equal the list's item count before the Add.
        F_stampa.ListBoxOggetti.SelectedIndex = cont_grafici

        F_stampa = Nothing
        cont_grafici = cont_grafici + 1

        FrmCronologia.ListBoxCronologia.Items.Add(Nome_grafico)
        FrmCronologia.num_oggetti += 1

        ' num_oggetti counts the history entries, so num_oggetti - 1 selects the one just added.
        FrmCronologia.ListBoxCronologia.SelectedIndex = FrmCronologia.num_oggetti - 1

        FrmGrafico.Focus()
    End Sub

    ''' <summary>
    ''' Used for the function and x0 fields. It differs from Msg1Preprocessore only in the text for
    ''' code 2, and codes other than 1 to 4 show nothing.
    ''' </summary>
    Private Sub MsgPreprocessore()

        ' errore di preprocessore durante l'inserimento dei dati 
        Select Case Errore_Preprocessore
            Case 1
                MsgBox("Valore non definito", 48)
                Exit Sub
            Case 2
                MsgBox("Simboli non consentiti o parametro non dichiarato", 48)
                Exit Sub
            Case 3
                MsgBox("Parentesi non bilanciate", 48)
                Exit Sub
            Case 4
                MsgBox("Errore di sintassi (preprocessore)", 48)
                Exit Sub
        End Select

    End Sub

    ''' <summary>
    ''' Used for Min, Max and the step, where no parameter is allowed, hence the different wording
    ''' for code 2.
    ''' </summary>
    Private Sub Msg1Preprocessore()

        ' errore di preprocessore durante l'inserimento dei dati 
        Select Case Errore_Preprocessore
            Case 1
                MsgBox("Valore non definito", 48)
                Exit Sub
            Case 2
                MsgBox("Simboli non consentiti. Non utilizzare parametri", 48)
                Exit Sub
            Case 3
                MsgBox("Parentesi non bilanciate", 48)
                Exit Sub
            Case 4
                MsgBox("Errore di sintassi (preprocessore)", 48)
                Exit Sub
        End Select

    End Sub


    ''' <summary>
    ''' i is the grid row to load, and the row is expected to hold the columns written by
    ''' PulsOk_Click.
    ''' </summary>
    Public Sub ImpostaValoriDefault(i As Integer)

        ' Assegna i valori gia` assegnati 
        ' --------------------

        ' [8] è colonna funzione iterata 
        ' [9] condizione iniziale

        TextBox_a.Text = FrmGrafico.DataGridOggetti.Item(8, i).Value
        TextBoxX0.Text = FrmGrafico.DataGridOggetti.Item(9, i).Value

        ' [11] intervallo del parametro

        Dim testo As String
        testo = FrmGrafico.DataGridOggetti.Item(11, i).Value

        ' n is the length of the text before the semicolon, e.g. "0;4" gives n=1, so Min is "0"
        ' and Max is read from position 3, giving "4".
        Dim n As Integer = InStr(testo, ";") - 1

        TextBoxMin.Text = Mid(testo, 1, n)
        TextBoxMax.Text = Mid(testo, n + 2)

        ' Passo [12]
        TextBoxPasso.Text = FrmGrafico.DataGridOggetti.Item(12, i).Value

        ' Numero punti [13]
        testo = FrmGrafico.DataGridOggetti.Item(13, i).Value

        ' The "m;n" text is split the same way, e.g. "100;50" gives n=3, so m is "100" and n is
        ' "50".
        n = InStr(testo, ";") - 1

        TextBoxM.Text = Mid(testo, 1, n)
        TextBoxN.Text = Mid(testo, n + 2)

    End Sub

    Private Sub Label8_Click(sender As Object, e As EventArgs) Handles Label8.Click
        Dim directory As String
        directory = My.Application.Info.DirectoryPath

        ' Any error raised by Process.Start jumps to L0 instead of escaping the handler.
        On Error GoTo L0
        ' The help PDF is expected in the application folder and is opened with the viewer the
        ' system associates with it.
        Process.Start(directory & "\Info_diagramma_orbite_r.pdf")

        Exit Sub
L0:
        MsgBox("File non accessibile." & Chr(13) & Chr(10) & Chr(10) & "Possibili cause:" & Chr(13) & Chr(10) & "    - Adobe Reader non installato" & Chr(13) & Chr(10) & "    - File non trovato")
    End Sub

    Private Sub Label8_MouseLeave(sender As Object, e As EventArgs) Handles Label8.MouseLeave
        ' Restores the normal link colour when the pointer leaves the label.
        Label8.ForeColor = Color.DarkBlue

    End Sub

    Private Sub Label8_MouseEnter(sender As Object, e As EventArgs) Handles Label8.MouseEnter
        ' Lightens the label while the pointer is over it, so it reads as a clickable link.
        Label8.ForeColor = Color.DodgerBlue

    End Sub
End Class
