Public Class FrmSommeParziali

#Region "Pulsanti"

    Private Sub PulsOk_Click(sender As Object, e As EventArgs) Handles PulsOk.Click
        '-------------------------------------------------------------------------------------
        ' 1. La TextBox_a non deve contenere alcun "x" (le addizioni di vettori a parametro
        '    deve essere digitata k come fosse una variabile.
        '    Es. per indicare la somma del vettore vettoreA con il vettore vettoreB utilizzare
        '    k*vettoreA+vettoreB (per i vettori definire il parametro nel Dialog dei parametri)

        '    Se contiene almeno un "x" il programma segnala l'errore.
        '    Inoltre serve per usare la stringa pulita __a nella funzione DisegnaSommeParziali().
        '
        ' 2. Il numero "n" è riservata per indicare il contatore. 

        Dim __a As String

        '-------------------------------------------------------------------------------------
        ' BLOCCO 1: controllo dei parametri
        '-------------------------------------------------------------------------------------
        '
        ' 1) non contenere la "x"
        __a = TextBox_a.Text
        If InStr(__a, "x") > 0 Then
            MsgBox("Utilizzare k al posto di x", MsgBoxStyle.Exclamation)
            TextBox_a.Focus()
            Return
        End If
        '
        ' 2) contenere solo caratteri tutti maiuscoli o tutti minuscoli
        '    e che i parametri siano associati ai rispettivi valori già memorizzati nel datagrid
        __a = Da_minuscolo_a_maiuscolo(__a)
        ' k must become x before the n check and the evaluation, since valuta() takes x as the
        ' variable. This is also why a typed x is rejected earlier: it could not be told apart
        ' from the index afterwards.
        __a = Replace(__a, "k", "x") ' operazione da fare prima del controllo con la valuta()
        If InStr(__a, "n") > 0 Then
            MsgBox("Non utilizzare n come parametro." & vbCrLf & "Utilizzare k per definire il termine a(k).", MsgBoxStyle.Exclamation)
            TextBox_a.Focus()
            Return
        End If
        '
        __a = preprocessa(__a)
            ' Parameter values are substituted only into this copy, used for the test evaluation.
            ' __a keeps the parameter names and is the string saved in the grid.
            Dim __parziale As String = __a ' stringa  solo per controllo errori
            '
            With FrmDefFunz.DataGridParametri
                ' Each value is wrapped in parentheses so it keeps its precedence once
                ' substituted: with p = -2, "x^p" becomes "x^(-2)" rather than "x^-2".
                For i As Integer = 0 To NumeroParametri - 1
                    __parziale = Replace(__parziale, .Item(0, i).Value, "(" & .Item(1, i).Value.ToString() & ")")
                Next
            End With
            '
            If __parziale <> "" Then ' se __parziale che contiene la x e parametri è una stringa di n caratteri. 
                '
                ' __parziale al massimo non contiene "x e costanti" come la pi greco per E con il relativo esponente
                valuta(__parziale, "1") '  1 valore fittizio, al posto di x. 
                ' The term has just been evaluated once with x = 1 to detect syntax errors.
                If errore_Parser = 1 Then
                    MsgBox("Errore di sintassi (parser)" & vbCrLf & vbCrLf &
                    "Esempi di errori frequenti:" & vbCrLf &
                    "● E^k^2 genera un errore, digitare invece E^(k^2)" & vbCrLf &
                    "● COS(k)^2 genera un errore, digitare a seconda dei casi (COSk)^2 oppure COS(k^2)",
                    MsgBoxStyle.Exclamation)
                    TextBox_a.Focus()
                    Return
                End If
                '
            Else
                ' An empty string after preprocessing means the term was rejected.
                ' errore_Preprocessore picks the message, and code 1 here means an empty term.
                Select Case errore_Preprocessore
                    Case 1
                        MsgBox("Inserire il termine k-esimo, ad es. 1/2^k", MsgBoxStyle.Exclamation)
                    Case 2
                        MsgBox("Simboli non consentiti o parametro non dichiarato" & vbCrLf & vbCrLf &
                        "Errore frequente:" & vbCrLf &
                        "le funzioni devono essere digitate in caratteri tutti minuscoli o tutti" & vbCrLf &
                        "maiuscoli, as es. logk oppure LOGk; i parametri e la k in caratteri" & vbCrLf &
                        "minuscoli", MsgBoxStyle.Exclamation)
                    Case 3
                        MsgBox("Parentesi non bilanciate", MsgBoxStyle.Exclamation)
                    Case 4
                        MsgBox("Errore di sintassi (preprocessore)", MsgBoxStyle.Exclamation)
                    Case Else
                        MsgBox("Errore non previsto", MsgBoxStyle.Exclamation)
                End Select
                TextBox_a.Focus()
                Return
            End If

        '-------------------------------------------------------------------------------------
        ' BLOCCO 2: controllo del valore iniziale 
        '-------------------------------------------------------------------------------------
        '
        Dim __k As String = TextBoxValoreIniz.Text
        ' Runs only after the term has passed every check. On failure the focus returns to the
        ' start index box.
        If Not ValidaNumeroInteroNonNegativo(__k) Then
            TextBoxValoreIniz.Focus()
            Return
        End If

        '-------------------------------------------------------------------------------------
        ' BLOCCO 3: aggiornamento del datagrid, della listbox e delle liste intermedie con convalida x
        '-------------------------------------------------------------------------------------
        '
        Dim __a1 As String = Replace(__a, "x", "k") ' per indicare il parametro della sommatoria
        ' 
        FrmGrafico.Focus()
        FrmGrafico.ListBoxOggetti.Items.Add("SOMME PARZIALI Σ(" & __a1 & ") CON k CHE VA DA " & __k & " A N")
        ' cont_grafici must equal the count before this Add, so it selects the new item. The
        ' increment therefore comes after.
        FrmGrafico.ListBoxOggetti.SelectedIndex = cont_grafici
        With FrmGrafico
            ' Column 11 holds the term with x and parameter names, and column 12 holds the start
            ' index as typed. ImpostaValoriDefault reads both back.
            .DataGridOggetti.Rows.Add(BackColor, 0, 1, 0, 100, 1, 0, "SOMME PARZIALI", 0, 0, 0, __a, __k) ' non serve LX, se non ci sono segmenti da tracciare
        End With
        cont_grafici += 1
        Call ControllaPuntoForzato()
        '
        FrmCronologia.ListBoxCronologia.Items.Add("SOMME PARZIALI Σ(" & __a1 & ") CON k CHE VA DA " & __k & " A N")
        FrmCronologia.num_oggetti += 1
        ' num_oggetti is incremented first, so num_oggetti - 1 is the index of the line just
        ' added.
        FrmCronologia.ListBoxCronologia.SelectedIndex = FrmCronologia.num_oggetti - 1

    End Sub

    Private Sub MsgPreprocessore()
        '
        Select Case errore_Preprocessore
            '
            Case 1
                MsgBox("Valore non definito", MsgBoxStyle.Exclamation)
            Case 2
                MsgBox("Simboli non consentiti o parametro non dichiarato", MsgBoxStyle.Exclamation)
            Case 3
                MsgBox("Parentesi non bilanciate", MsgBoxStyle.Exclamation)
            Case 4
                MsgBox("Errore di sintassi (preprocessore)", MsgBoxStyle.Exclamation)
            Case Else
        End Select
        '
    End Sub

    Private Sub PulsNuovoParametro_Click(sender As Object, e As EventArgs) Handles PulsNuovoParametro.Click
        DialogNuovoParametro.ShowDialog()
    End Sub

#End Region

#Region "Impostazione"

    Sub ImpostaValoriDefault(i As Integer)
        '
        With FrmGrafico
            '
            Dim _a As String = .DataGridOggetti.Item(11, i).Value
            ' The saved term uses x. It is turned back into k for display, e.g. "1/2^x" shows as
            ' "1/2^k".
            _a = Replace(_a, "x", "k")
            TextBox_a.Text = _a
            TextBoxValoreIniz.Text = .DataGridOggetti.Item(12, i).Value
        End With
        '
    End Sub

#End Region

#Region "Apri form"

    Private Sub Label6_Click(sender As Object, e As EventArgs) Handles Label6.Click
        '
        Dim Tab As FrmTabellaSommeParziali = FrmTabellaSommeParziali
        ' The table receives the raw typed text, not the preprocessed term.
        Tab.TextBoxA.Text = TextBox_a.Text
        Tab.TextBoxJ.Text = TextBoxValoreIniz.Text
        Tab.TextBoxA.SelectionStart = Len(Tab.TextBoxA.Text) ' il cursore si posiziona alla fine del testo 
        Tab.ComboBox1.SelectedIndex = 4
        Tab.Show()
        Tab.TextBoxA.Focus()
        '
    End Sub


#End Region

#Region "Interfaccia grafica"

#Region "Eventi accesso al file pdf"

    Private Sub Label6_MouseLeave(sender As Object, e As EventArgs) Handles Label6.MouseLeave
        Label6.ForeColor = Color.DarkBlue
    End Sub

    Private Sub Label6_MouseEnter(sender As Object, e As EventArgs) Handles Label6.MouseEnter
        Label6.ForeColor = Color.DodgerBlue
    End Sub

    Private Sub Label4_Click(sender As Object, e As EventArgs) Handles Label4.Click
        Dim f As String = My.Application.Info.DirectoryPath
        ' Any failure of Process.Start, such as a missing file or no handler for .pdf, jumps to
        ' the message below.
        On Error GoTo L0
        Process.Start(f & "\Info_somme_parziali.pdf")
        Exit Sub
L0:
        MsgBox("File non accessibile." & vbCrLf & vbCrLf & "Possibili cause:" & vbCrLf &
              "    - Adobe Reader non installato" & vbCrLf &
              "    - File non trovato")
    End Sub

    Private Sub Label4_MouseLeave(sender As Object, e As EventArgs) Handles Label4.MouseLeave
        Label4.ForeColor = Color.DarkBlue
    End Sub

    Private Sub Label4_MouseEnter(sender As Object, e As EventArgs) Handles Label4.MouseEnter
        Label4.ForeColor = Color.DodgerBlue
    End Sub

#End Region

#End Region

End Class
