''' <summary>
''' Validates three coefficient expressions typed by the user and, if all pass, adds a line
''' Ax+By+C=0 to the graph window's object list and grid and to the history list. Each coefficient
''' goes through the same chain: reject any "x", run preprocessa, substitute declared parameter
''' values from FrmDefFunz, then test-parse with valuta. The first failure shows a message, focuses
''' that box and stops, so nothing is added. Grid columns 8, 9 and 11 hold A, B and C, which
''' ImpostaValoriDefault later reads back to refill the boxes.
''' </summary>
Public Class FrmRettaGenerica

    Private Sub PulsOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PulsOk.Click
        Dim stringaxtot, stringaytot As String
        Dim stringactot As String
        Dim stringa, dummy As String

        'COEFFICIENTE a
        stringaxtot = TextBox_a.Text
        ' Any occurrence of "x" rejects the entry, even one inside a longer name.
        If InStr(stringaxtot, "x") > 0 Then
            MsgBox("Non utilizzare la lettera x (utilizzare, se necessario, un parametro)", MsgBoxStyle.Exclamation)
            TextBox_a.Focus()
            Exit Sub
        End If
        stringaxtot = preprocessa(stringaxtot)
        ' An empty result from preprocessa is treated as failure, and MsgPreprocessore picks the
        ' message from Errore_Preprocessore.
        If stringaxtot = "" Then MsgPreprocessore() : TextBox_a.Focus() : Exit Sub
        dummy = stringaxtot
        With My.Forms.FrmDefFunz.DataGridParametri
            For k = 0 To NumeroParametri - 1
                ' Each parameter name becomes its value in parentheses, so with k = -2 the text
                ' "k^2" becomes "(-2)^2" and keeps its precedence. Only this copy is substituted.
                dummy = Replace(dummy, .Item(0, k).Value, "(" & .Item(1, k).Value.ToString() & ")")
            Next
        End With
        ' This call only checks the syntax; its result is judged solely through Errore_Parser
        ' below.
        valuta(dummy, "1")
        If Errore_Parser = 1 Then MsgBox("Errore di sintassi (parser)", MsgBoxStyle.Exclamation) : TextBox_a.Focus() : Exit Sub

        'COEFFICIENTE b
        stringaytot = TextBox_b.Text
        If InStr(stringaytot, "x") > 0 Then
            MsgBox("Non utilizzare la lettera x (utilizzare, se necessario, un parametro)", MsgBoxStyle.Exclamation)
            TextBox_b.Focus()
            Exit Sub
        End If
        stringaytot = preprocessa(stringaytot)
        If stringaytot = "" Then MsgPreprocessore() : TextBox_b.Focus() : Exit Sub
        dummy = stringaytot
        With My.Forms.FrmDefFunz.DataGridParametri
            For k = 0 To NumeroParametri - 1
                dummy = Replace(dummy, .Item(0, k).Value, "(" & .Item(1, k).Value.ToString() & ")")
            Next
        End With
        valuta(dummy, "1")
        If Errore_Parser = 1 Then MsgBox("Errore di sintassi (parser)", MsgBoxStyle.Exclamation) : TextBox_b.Focus() : Exit Sub

        'COEFFICIENTE c
        stringactot = TextBox_c.Text
        If InStr(stringactot, "x") > 0 Then
            MsgBox("Non utilizzare la lettera x (utilizzare, se necessario, un parametro)", MsgBoxStyle.Exclamation)
            TextBox_c.Focus()
            Exit Sub
        End If
        stringactot = preprocessa(stringactot)
        If stringactot = "" Then MsgPreprocessore() : TextBox_c.Focus() : Exit Sub
        dummy = stringactot
        With My.Forms.FrmDefFunz.DataGridParametri
            For k = 0 To NumeroParametri - 1
                dummy = Replace(dummy, .Item(0, k).Value, "(" & .Item(1, k).Value.ToString() & ")")
            Next
        End With
        valuta(dummy, "1")
        If Errore_Parser = 1 Then MsgBox("Errore di sintassi (parser)", MsgBoxStyle.Exclamation) : TextBox_c.Focus() : Exit Sub

        With My.Forms.FrmGrafico
            ' The stored text keeps the parameter names rather than their substituted values.
            stringa = "RETTA Ax+By+C=0 CON A=" + stringaxtot + "; B=" + stringaytot + "; C=" + stringactot
            .ListBoxOggetti.Items.Add(stringa)
            ' This selects the new item because cont_grafici still holds the count from before the
            ' increment below.
            .ListBoxOggetti.SelectedIndex = cont_grafici
            .DataGridOggetti.Rows.Add(Me.BackColor, 0, 1, 0, 100, 0, 0, "RETTA2", stringaxtot, stringaytot, 0, stringactot)
        End With

        cont_grafici += 1

        My.Forms.FrmCronologia.ListBoxCronologia.Items.Add(stringa)
        My.Forms.FrmCronologia.num_oggetti += 1
        ' Subtracting one from the updated counter selects the history entry just added.
        My.Forms.FrmCronologia.ListBoxCronologia.SelectedIndex = My.Forms.FrmCronologia.num_oggetti - 1

        My.Forms.FrmGrafico.Focus()
    End Sub


    ''' <summary>
    ''' Only codes 1 to 4 produce a message; any other value shows nothing.
    ''' </summary>
    Private Sub MsgPreprocessore()
        Select Case Errore_Preprocessore
            Case 1 : MsgBox("Coefficiente non definito", MsgBoxStyle.Exclamation)
            Case 2 : MsgBox("Simboli non consentiti o parametro non dichiarato", MsgBoxStyle.Exclamation)
            Case 3 : MsgBox("Parentesi non bilanciate", MsgBoxStyle.Exclamation)
            Case 4 : MsgBox("Errore di sintassi (preprocessore)", MsgBoxStyle.Exclamation)
        End Select
    End Sub

    Private Sub PulsNuovoParametro_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PulsNuovoParametro.Click
        My.Forms.DialogNuovoParametro.ShowDialog()
    End Sub

    ''' <summary>
    ''' i is a row of DataGridOggetti whose columns 8, 9 and 11 were filled by PulsOk_Click.
    ''' </summary>
    Public Sub ImpostaValoriDefault(ByVal i As Integer)
        TextBox_a.Text = My.Forms.FrmGrafico.DataGridOggetti.Item(8, i).Value
        TextBox_b.Text = My.Forms.FrmGrafico.DataGridOggetti.Item(9, i).Value
        TextBox_c.Text = My.Forms.FrmGrafico.DataGridOggetti.Item(11, i).Value
    End Sub

End Class
