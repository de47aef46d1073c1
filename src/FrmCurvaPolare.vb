''' <summary>
''' Collects a polar curve r(t), its range of t and a pole, checks each field, and on success adds
''' the curve to the plotting form. The OK handler checks the fields in a fixed order: pole x, pole
''' y, r(t), minimum, then maximum. Each field goes through Preprocessa and a trial Valuta, and the
''' handler stops at the first failure with a message and focus on that box. Failures are read from
''' the shared Errore_Preprocessore and Errore_Parser values set by those calls. A valid curve
''' produces a label and a grid row in FrmGrafico and the same label in FrmCronologia, and
''' ImpostaValoriDefault reads that row back by column index.
''' </summary>
Public Class FrmCurvaPolare


    Private Sub PulsOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PulsOK.Click
        ' La lettera t nella funzione r(t) deve essere accettata anche se maiuscola
        ' Non si deve confondere con la lettera T che eventualmente dovesse comparire in altri parametri!
        ' Non si deve confondere con i nomi delle funzioni.
        Dim funzione As String
        Dim espressione As String
        Dim risultato_min As String
        Dim risultato_max As String
        Dim stringaX, max, min, stringay_polo, stringax_polo As String


        stringax_polo = (TextBox_xpolo.Text)
        ' The letter x is refused because it is the parser's variable and a pole must be a
        ' constant, so the trial evaluation with "1" only checks that the value parses.
        If InStr(stringax_polo, "x") > 0 Then
            MsgBox("Non è lecito utilizzare il simbolo x", MsgBoxStyle.Exclamation)

            TextBox_xpolo.Focus()
            Exit Sub
        End If
        ' Preprocessa reports failure by returning an empty string, with the reason in
        ' Errore_Preprocessore; the preprocessed text, not the raw input, is what ends up in the
        ' grid.
        stringax_polo = Preprocessa(stringax_polo)
        If stringax_polo = "" Then
            Msg1Preprocessore()
            TextBox_xpolo.Focus()
            Exit Sub
        End If
        espressione = stringax_polo
        risultato_min = Valuta(espressione, "1")

        If Errore_Parser > 0 Then
            MsgBox("Errore di sintassi (parser) o errore nei dati", MsgBoxStyle.Exclamation)

            TextBox_xpolo.Focus()
            Exit Sub

        End If

        stringay_polo = (TextBox_ypolo.Text)
        If InStr(stringay_polo, "x") > 0 Then
            MsgBox("Non è lecito utilizzare il simbolo x", MsgBoxStyle.Exclamation)

            TextBox_ypolo.Focus()
            Exit Sub
        End If
        stringay_polo = Preprocessa(stringay_polo)
        If stringay_polo = "" Then
            Msg1Preprocessore()
            TextBox_ypolo.Focus()
            Exit Sub
        End If
        espressione = stringay_polo
        risultato_min = Valuta(espressione, "1")

        If Errore_Parser > 0 Then
            MsgBox("Errore di sintassi (parser) o errore nei dati", MsgBoxStyle.Exclamation)

            TextBox_ypolo.Focus()
            Exit Sub

        End If

        ' Verifichiamo che nell'equazione non siano presenti lettere diverse da t minusocle e maiuscole
        ' Sostituiamo la lettera t maiuscola con la lettera t minuscola
        funzione = TextBoxR.Text
        ' Refusing x here means that once t is renamed, every x stands for t, so the reverse
        ' Replace further down gives back exactly the user's variable.
        If InStr(funzione, "x") > 0 Then
            MsgBox("Non utilizzare la lettera x (utilizzare t al posto di x)", MsgBoxStyle.Exclamation)

            TextBoxR.Focus()
            Exit Sub
        End If
        funzione = Da_minuscolo_a_maiuscolo(funzione)
        ' The parser works in x, so every lowercase t is renamed before preprocessing and
        ' parameter substitution.
        funzione = Replace(funzione, "t", "x")

        funzione = Preprocessa(funzione)

        If funzione = "" Then
            MsgPreprocessore()

            TextBoxR.Focus()
            Exit Sub
        End If
        espressione = funzione


        ' Sostituzione dei parametri
        With FrmDefFunz.DataGridParametri
            ' Each parameter name in column 0 is replaced by its column 1 value in parentheses, so
            ' with k=2 the term k*x becomes (2)*x and keeps its precedence; only this copy is
            ' evaluated, while funzione keeps the parameter names.
            For k = 0 To NumeroParametri - 1
                espressione = Replace(espressione, .Item(0, k).Value, "(" & .Item(1, k).Value.ToString & ")")

            Next
        End With

        Valuta(espressione, "1")

        ' Unlike the other fields, only parser error code 1 stops the handler here.
        If Errore_Parser = 1 Then
            MsgBox("Errore di sintassi (parser)", MsgBoxStyle.Exclamation)

            TextBoxR.Focus()
            Exit Sub

        End If


        ' Effettuiamo la sostituzione inversa necessarioa per metterla nella forma corretta
        funzione = Replace(funzione, "x", "t")

        min = TextBoxMin.Text
        If InStr(min, "x") > 0 Then
            MsgBox("Non è lecito utilizzare il simbolo x", MsgBoxStyle.Exclamation)

            TextBoxMin.Focus()
            Exit Sub
        End If
        min = Preprocessa(min)
        If min = "" Then
            Msg1Preprocessore()
            TextBoxMin.Focus()
            Exit Sub
        End If
        espressione = min
        risultato_min = Valuta(espressione, "1")

        If Errore_Parser > 0 Then
            MsgBox("Errore di sintassi (parser) o errore nei dati", MsgBoxStyle.Exclamation)

            TextBoxMin.Focus()
            Exit Sub

        End If

        max = TextBoxMax.Text
        If InStr(max, "x") > 0 Then
            MsgBox("Non è lecito utilizzare il simbolo x", MsgBoxStyle.Exclamation)

            TextBoxMax.Focus()
            Exit Sub
        End If
        max = Preprocessa(max)
        If max = "" Then
            Msg1Preprocessore()
            TextBoxMax.Focus()
            Exit Sub
        End If
        risultato_max = max
        risultato_max = Valuta(risultato_max, "1")

        If Errore_Parser > 0 Then
            MsgBox("Errore di sintassi (parser) o errore nei dati", MsgBoxStyle.Exclamation)

            TextBoxMax.Focus()
            Exit Sub

        End If


        ' Both limits come back from Valuta as strings and are compared as doubles; equal limits
        ' are refused too, e.g. min 0 and max 0 gives Not (0 < 0) = True.
        If Not CDbl(risultato_min) < CDbl(risultato_max) Then
            MsgBox("Deve essere minimo < massimo", MsgBoxStyle.Exclamation)

            TextBoxMin.Focus()
            Exit Sub
        End If


        With FrmGrafico
            stringaX = "CURVA POLARE R(t)=" & funzione & " CON " & min & " ≤ t ≤ " & max & "; POLO= (" & stringax_polo & "; " & stringay_polo & ")"
            .ListBoxOggetti.Items.Add(stringaX)
            ' The new entry is selected through cont_grafici before it is incremented, which
            ' relies on cont_grafici equalling the number of items already listed.
            .ListBoxOggetti.SelectedIndex = cont_grafici
            ' Column 7 holds the kind, 8 r(t), 9 the pole x, 11 and 12 the limits, and 13 the pole
            ' y; ImpostaValoriDefault reads these same indexes, so both places must change
            ' together.
            .DataGridOggetti.Rows.Add(Me.BackColor, 0, 1, 0, 100, 0, 0, "CURVA POLARE", funzione, stringax_polo, 0, min, max, stringay_polo)

        End With
        cont_grafici += 1
        FrmCronologia.ListBoxCronologia.Items.Add(stringaX)
        FrmCronologia.num_oggetti += 1
        ' num_oggetti is incremented first, so num_oggetti - 1 is the index of the entry just
        ' added.
        FrmCronologia.ListBoxCronologia.SelectedIndex = FrmCronologia.num_oggetti - 1
        FrmImpostazioni.CheckBoxContinuità.Checked = False
        FrmGrafico.Focus()

    End Sub

    ''' <summary>
    ''' Used for r(t), where parameters are allowed, so code 2 mentions an undeclared parameter; any
    ''' code outside 1 to 4 shows nothing.
    ''' </summary>
    Private Sub MsgPreprocessore()
        Select Case Errore_Preprocessore
            Case 1
                MsgBox("Espressione non definita", MsgBoxStyle.Exclamation)

            Case 2
                MsgBox("Simboli non consentiti o parametro non dichiarato", MsgBoxStyle.Exclamation)

            Case 3
                MsgBox("Parentesi non bilanciate", MsgBoxStyle.Exclamation)

            Case 4
                MsgBox("Errore di sintassi (preprocessore)", MsgBoxStyle.Exclamation)

            Case Else
        End Select
    End Sub
    ''' <summary>
    ''' Used for the pole and limit fields, which must be plain values, so code 2 tells the user not
    ''' to use parameters; codes outside 1 to 4 are silent.
    ''' </summary>
    Private Sub Msg1Preprocessore()
        Select Case Errore_Preprocessore
            Case 1
                MsgBox("Valore non definito", MsgBoxStyle.Exclamation)

            Case 2
                MsgBox("Simboli non consentiti. Non utilizzare parametri", MsgBoxStyle.Exclamation)

            Case 3
                MsgBox("Parentesi non bilanciate", MsgBoxStyle.Exclamation)

            Case 4
                MsgBox("Errore di sintassi (preprocessore)", MsgBoxStyle.Exclamation)

            Case Else
        End Select
    End Sub
    Private Sub PulsNuovoParametro_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PulsNuovoParametro.Click

        DialogNuovoParametro.ShowDialog()
    End Sub

    ''' <summary>
    ''' Refills the text boxes from row i of FrmGrafico.DataGridOggetti, following the column layout
    ''' written when the curve was added.
    ''' </summary>
    Public Sub ImpostaValoriDefault(ByVal i As Integer)
        TextBoxR.Text = FrmGrafico.DataGridOggetti.Item(8, i).Value
        TextBoxMin.Text = FrmGrafico.DataGridOggetti.Item(11, i).Value
        TextBoxMax.Text = FrmGrafico.DataGridOggetti.Item(12, i).Value
        TextBox_xpolo.Text = FrmGrafico.DataGridOggetti.Item(9, i).Value
        TextBox_ypolo.Text = FrmGrafico.DataGridOggetti.Item(13, i).Value

    End Sub

End Class
