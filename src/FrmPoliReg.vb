''' <summary>
''' Collects a regular polygon's centre, one vertex and number of sides, and validates each
''' coordinate in turn by rejecting the letter x, running Preprocessa, substituting parameter values
''' from FrmDefFunz's grid and test-parsing with Valuta. Only when every field passes does it append
''' a "POLIREG" row to FrmGrafico's object grid and list, advance cont_grafici and add the same
''' label to FrmCronologia's history. The first failing field gets a message and the focus, and the
''' handler returns before any shared list or counter changes. ImpostaValoriDefault reverses the
''' write, refilling the text boxes from the grid columns that PulsOk_Click fills.
''' </summary>
Public Class FrmPoliReg

    Private Sub PulsOk_Click(ByVal sender As System.Object, ByVal ee As System.EventArgs) Handles PulsOk.Click

        'Variabili locali
        Dim xcentro As String 'Input centro (ascissa)
        Dim ycentro As String 'Input centro (ordinata)
        Dim xvertice As String 'Input vertice (ascissa)
        Dim yvertice As String 'Input vertice (ordinata)
        Dim nomegraf As String 'Denominazione grafico
        Dim ntemp As String 'Input (numero di lati)
        Dim valtemp As String 'Input (valore non ancora validato) iterato nei vari cicli
        Dim fpi As Integer 'Indice "punto fisso" itarativo

        'LETTURA DATI CENTRO (ascissa)
        xcentro = TextBox_a.Text
        If InStr(xcentro, "x") > 0 Then
            MsgBox("Non utilizzare la lettera x (utilizzare, se necessario, un parametro)", MsgBoxStyle.Exclamation)
            TextBox_a.Focus()
            Exit Sub
        End If

        ' Preprocessa signals failure by returning an empty string, leaving the reason in
        ' Errore_Preprocessore for MsgPreprocessore to report.
        xcentro = Preprocessa(xcentro)

        If xcentro = "" Then
            MsgPreprocessore()
            TextBox_a.Focus()
            Exit Sub
        End If

        ' Substitution works on the copy valtemp, so the stored xcentro keeps parameter names and
        ' only the trial parse sees numeric values.
        valtemp = xcentro

        With FrmDefFunz.DataGridParametri
            For fpi = 0 To NumeroParametri - 1
                ' Each parameter name from column 0 is replaced by its column-1 value wrapped in
                ' parentheses, so with a parameter k of value 2, "3*k" becomes "3*(2)". Parameters
                ' are applied in grid-row order.
                valtemp = Replace(valtemp, CStr(.Item(0, fpi).Value), "(" & .Item(1, fpi).Value.ToString & ")")
            Next fpi
        End With

        ' Valuta is called only to set Errore_Parser. Its computed value is not used here.
        Valuta(valtemp, "1")

        If Errore_Parser = 1 Then
            MsgBox("Errore di sintassi (parser)", MsgBoxStyle.Exclamation)
            TextBox_a.Focus()
            Exit Sub
        End If

        'LETTURA DATI CENTRO (ordinata)
        ycentro = TextBox_b.Text
        If InStr(ycentro, "x") > 0 Then
            MsgBox("Non utilizzare la lettera x (utilizzare, se necessario, un parametro)", MsgBoxStyle.Exclamation)
            TextBox_b.Focus()
            Exit Sub
        End If

        ycentro = Preprocessa(ycentro)

        If ycentro = "" Then
            MsgPreprocessore()
            TextBox_b.Focus()
            Exit Sub
        End If

        valtemp = ycentro

        With FrmDefFunz.DataGridParametri
            For fpi = 0 To NumeroParametri - 1
                valtemp = Replace(valtemp, CStr(.Item(0, fpi).Value), "(" & .Item(1, fpi).Value.ToString & ")")
            Next fpi
        End With

        Valuta(valtemp, "1")

        If Errore_Parser = 1 Then
            MsgBox("Errore di sintassi (parser)", MsgBoxStyle.Exclamation)
            TextBox_b.Focus()
            Exit Sub
        End If

        'LETTURA DATI VERTICE (ascissa)
        xvertice = TextBox_c.Text
        If InStr(xvertice, "x") > 0 Then
            MsgBox("Non utilizzare la lettera x (utilizzare, se necessario, un parametro)", MsgBoxStyle.Exclamation)
            TextBox_c.Focus()
            Exit Sub
        End If

        xvertice = Preprocessa(xvertice)

        If xvertice = "" Then
            MsgPreprocessore()
            TextBox_c.Focus()
            Exit Sub
        End If

        valtemp = xvertice

        With FrmDefFunz.DataGridParametri
            For fpi = 0 To NumeroParametri - 1
                valtemp = Replace(valtemp, CStr(.Item(0, fpi).Value), "(" & .Item(1, fpi).Value.ToString & ")")
            Next fpi
        End With

        Valuta(valtemp, "1")

        If Errore_Parser = 1 Then
            MsgBox("Errore di sintassi (parser)", MsgBoxStyle.Exclamation)
            TextBox_c.Focus()
            Exit Sub
        End If

        'LETTURA DATI VERTICE (ordinata)
        yvertice = TextBox_d.Text
        If InStr(yvertice, "x") > 0 Then
            MsgBox("Non utilizzare la lettera x (utilizzare, se necessario, un parametro)", MsgBoxStyle.Exclamation)
            TextBox_d.Focus()
            Exit Sub
        End If

        yvertice = Preprocessa(yvertice)

        If yvertice = "" Then
            MsgPreprocessore()
            TextBox_d.Focus()
            Exit Sub
        End If

        valtemp = yvertice

        With FrmDefFunz.DataGridParametri
            For fpi = 0 To NumeroParametri - 1
                valtemp = Replace(valtemp, CStr(.Item(0, fpi).Value), "(" & .Item(1, fpi).Value.ToString & ")")
            Next fpi
        End With

        Valuta(valtemp, "1")

        If Errore_Parser = 1 Then
            MsgBox("Errore di sintassi (parser)", MsgBoxStyle.Exclamation)
            TextBox_d.Focus()
            Exit Sub
        End If

        'Lettura del numero di lati
        ntemp = TextBox_e.Text

        ' When ValidaNumeroInteroPositivo returns False, this code shows no message of its own. It
        ' only refocuses the box and stops.
        If ValidaNumeroInteroPositivo(TextBox_e.Text) = False Then
            TextBox_e.Focus()
            Exit Sub
        End If

        ' CInt runs only after the integer check has passed. The accepted range is 3 to 100
        ' inclusive, so 2 and 101 are both rejected.
        If CInt(ntemp) < 3 Or CInt(ntemp) > 100 Then
            MsgBox("Deve essere 3 ≤ n ≤ 100", MsgBoxStyle.Exclamation)
            TextBox_e.Focus()
            Exit Sub
        End If

        'Aggiornamento delle strutture dati principali
        With FrmGrafico

            ' The label uses the preprocessed expressions, which may still contain parameter
            ' names, not their evaluated values.
            nomegraf = "N-AGONO REGOLARE CON N=" & ntemp & _
            ", CENTRO=(" & xcentro & "; " & ycentro & "), VERTICE=(" & xvertice & "; " & yvertice & ")"

            .ListBoxOggetti.Items.Add(nomegraf)
            ' Before the increment, cont_grafici equals the index of the item just added, provided
            ' the list and the counter have stayed in step. For example, with items 0 and 1
            ' present, cont_grafici is 2, which selects the new item, and then it becomes 3.
            .ListBoxOggetti.SelectedIndex = cont_grafici
            ' Column 7 holds the "POLIREG" tag, columns 8–9 the centre, column 10 a zero, columns
            ' 11–12 the vertex and column 13 the side count. ImpostaValoriDefault reads back by
            ' these same indices, so the two must change together.
            .DataGridOggetti.Rows.Add(BackColor, _
                                      0, _
                                      1, _
                                      0, _
                                      0, _
                                      0, _
                                      0, _
                                      "POLIREG", _
                                      xcentro, ycentro, 0, xvertice, yvertice, _
                                      ntemp, _
                                      0)

        End With

        cont_grafici = cont_grafici + 1

        'Aggiornamento della struttura dati della cronologia
        FrmCronologia.ListBoxCronologia.Items.Add(nomegraf)
        ' The counter is raised before the selection is set, so num_oggetti - 1 points at the
        ' entry just added.
        FrmCronologia.num_oggetti += 1
        FrmCronologia.ListBoxCronologia.SelectedIndex = FrmCronologia.num_oggetti - 1

        FrmGrafico.Focus()

    End Sub

    ''' <summary>
    ''' Translates Errore_Preprocessore codes 1 to 4 into messages. Any other value shows nothing.
    ''' </summary>
    Private Sub MsgPreprocessore()

        Select Case Errore_Preprocessore
            Case 1
                MsgBox("Dato non definito", MsgBoxStyle.Exclamation)
            Case 2
                MsgBox("Simboli non consentiti o parametro non dichiarato", MsgBoxStyle.Exclamation)
            Case 3
                MsgBox("Parentesi non bilanciate", MsgBoxStyle.Exclamation)
            Case 4
                MsgBox("Errore di sintassi (preprocessore)", MsgBoxStyle.Exclamation)
        End Select

    End Sub

    Private Sub PulsNuovoParametro_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PulsNuovoParametro.Click

        DialogNuovoParametro.ShowDialog()

    End Sub

    ''' <summary>
    ''' Reloads the form from row i of FrmGrafico's grid, using the columns PulsOk_Click writes and
    ''' skipping column 10.
    ''' </summary>
    Public Sub ImpostaValoriDefault(ByVal i As Integer)

        TextBox_a.Text = FrmGrafico.DataGridOggetti.Item(8, i).Value
        TextBox_b.Text = FrmGrafico.DataGridOggetti.Item(9, i).Value
        TextBox_c.Text = FrmGrafico.DataGridOggetti.Item(11, i).Value
        TextBox_d.Text = FrmGrafico.DataGridOggetti.Item(12, i).Value
        TextBox_e.Text = FrmGrafico.DataGridOggetti.Item(13, i).Value

    End Sub

End Class
