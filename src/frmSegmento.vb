''' <summary>
''' Validates four typed coordinate expressions for a segment's endpoints, then records the segment
''' in FrmGrafico's object list and grid and in FrmCronologia's history list. Each expression goes
''' through the same checks: it is rejected if it contains "x", cleaned by Parser.preprocessa, and
''' then trial-evaluated by Parser.valuta on a copy in which parameter names are replaced by their
''' values. Failures are detected by reading the shared flags Parser.Errore_Preprocessore and
''' Parser.Errore_Parser right after each call. ImpostaValoriDefault reads grid columns 8, 9, 11 and
''' 12, the same columns where PulsOk_Click stores a, b, c and d.
''' </summary>
Public Class FrmSegmento

    Private Sub PulsOk_Click(sender As Object, e As EventArgs) Handles PulsOk.Click
        Dim temp, stringa, a, b, c, d, x As String, i As Integer

        temp = TextBox_a.Text
        If InStr(temp, "x") > 0 Then
            MsgBox("Non utilizzare la lettera x (utilizzare, se necessario, un parametro)", vbExclamation)
            TextBox_a.Focus()
            Exit Sub
        End If
        ' An empty result signals a preprocessor failure, and MsgPreprocessore reports its cause.
        a = Parser.preprocessa(temp)
        If a = "" Then
            Call MsgPreprocessore()
            TextBox_a.Focus()
            Exit Sub
        End If
        ' Substitution works on the copy x only, so a keeps its parameter names for storage. The
        ' value is wrapped in parentheses to keep precedence: a parameter k with value -1 turns
        ' "k^2" into "(-1)^2" rather than "-1^2".
        x = a
        For i = 0 To NumeroParametri - 1
            x = Replace(x, FrmDefFunz.DataGridParametri.Item(0, i).Value, "(" & FrmDefFunz.DataGridParametri.Item(1, i).Value.ToString & ")")
        Next
        ' Only the error flag matters here, because the evaluation result is discarded.
        Call Parser.valuta(x, "1")
        If Parser.Errore_Parser = 1 Then
            MsgBox("Errore di sintassi (parser)", vbExclamation)
            TextBox_a.Focus()
            Exit Sub
        End If

        temp = TextBox_b.Text
        If InStr(temp, "x") > 0 Then
            MsgBox("Non utilizzare la lettera x (utilizzare, se necessario, un parametro)", vbExclamation)
            TextBox_b.Focus()
            Exit Sub
        End If
        b = Parser.preprocessa(temp)
        If b = "" Then
            Call MsgPreprocessore()
            TextBox_b.Focus()
            Exit Sub
        End If
        x = b
        For i = 0 To NumeroParametri - 1
            x = Replace(x, FrmDefFunz.DataGridParametri.Item(0, i).Value, "(" & FrmDefFunz.DataGridParametri.Item(1, i).Value.ToString & ")")
        Next
        Call Parser.valuta(x, "1")
        If Parser.Errore_Parser = 1 Then
            MsgBox("Errore di sintassi (parser)", vbExclamation)
            TextBox_b.Focus()
            Exit Sub
        End If

        temp = TextBox_c.Text
        If InStr(temp, "x") > 0 Then
            MsgBox("Non utilizzare la lettera x (utilizzare, se necessario, un parametro)", vbExclamation)
            TextBox_c.Focus()
            Exit Sub
        End If
        c = Parser.preprocessa(temp)
        If c = "" Then
            Call MsgPreprocessore()
            TextBox_c.Focus()
            Exit Sub
        End If
        x = c
        For i = 0 To NumeroParametri - 1
            x = Replace(x, FrmDefFunz.DataGridParametri.Item(0, i).Value, "(" & FrmDefFunz.DataGridParametri.Item(1, i).Value.ToString & ")")
        Next
        Call Parser.valuta(x, "1")
        If Parser.Errore_Parser = 1 Then
            MsgBox("Errore di sintassi (parser)", vbExclamation)
            TextBox_c.Focus()
            Exit Sub
        End If

        temp = TextBox_d.Text
        If InStr(temp, "x") > 0 Then
            MsgBox("Non utilizzare la lettera x (utilizzare, se necessario, un parametro)", vbExclamation)
            TextBox_d.Focus()
            Exit Sub
        End If
        d = Parser.preprocessa(temp)
        If d = "" Then
            Call MsgPreprocessore()
            TextBox_d.Focus()
            Exit Sub
        End If
        x = d
        For i = 0 To NumeroParametri - 1
            x = Replace(x, FrmDefFunz.DataGridParametri.Item(0, i).Value, "(" & FrmDefFunz.DataGridParametri.Item(1, i).Value.ToString & ")")
        Next
        Call Parser.valuta(x, "1")
        If Parser.Errore_Parser = 1 Then
            MsgBox("Errore di sintassi (parser)", vbExclamation)
            TextBox_d.Focus()
            Exit Sub
        End If

        With FrmGrafico
            ' The same description text goes to both the object list and the history list.
            stringa = "SEGMENTO DI ESTREMI (" & a & "; " & b & "); (" & c & "; " & d & ")"
            .ListBoxOggetti.Items.Add(stringa)
            ' This selects the item just added, because cont_grafici still holds the index it had
            ' before the increment below.
            .ListBoxOggetti.SelectedIndex = cont_grafici
            ' Column 7 holds the "SEG" type tag, and the endpoints sit in columns 8, 9, 11 and 12,
            ' which ImpostaValoriDefault reads back.
            .DataGridOggetti.Rows.Add(Me.BackColor, 0, 1, 0, 100, 0, 0, "SEG", a, b, 0, c, d)
        End With
        cont_grafici = cont_grafici + 1
        With FrmCronologia
            .ListBoxCronologia.Items.Add(stringa)
            ' The counter is incremented first, so num_oggetti - 1 selects the entry just added.
            .num_oggetti += 1
            .ListBoxCronologia.SelectedIndex = (.num_oggetti) - 1
        End With
        FrmGrafico.Focus()
    End Sub

    Private Sub MsgPreprocessore()
        ' Codes outside 1–4 show no message, yet the caller still stops and returns focus to the
        ' field.
        Select Case Parser.Errore_Preprocessore
            Case 1 : MsgBox("Coordinata non definita", vbExclamation)
            Case 2 : MsgBox("Simboli non consentiti o parametro non dichiarato", vbExclamation)
            Case 3 : MsgBox("Parentesi non bilanciate", vbExclamation)
            Case 4 : MsgBox("Errore di sintassi (preprocessore)", vbExclamation)
        End Select
    End Sub

    Private Sub PulsNuovoParametro_Click(sender As Object, e As EventArgs) Handles PulsNuovoParametro.Click
        DialogNuovoParametro.ShowDialog()
    End Sub

    ''' <summary>
    ''' i is a row index into FrmGrafico.DataGridOggetti, and the text boxes are prefilled with that
    ''' row's stored endpoint expressions.
    ''' </summary>
    Public Sub ImpostaValoriDefault(i As Integer)
        TextBox_a.Text = FrmGrafico.DataGridOggetti.Item(8, i).Value
        TextBox_b.Text = FrmGrafico.DataGridOggetti.Item(9, i).Value
        TextBox_c.Text = FrmGrafico.DataGridOggetti.Item(11, i).Value
        TextBox_d.Text = FrmGrafico.DataGridOggetti.Item(12, i).Value
    End Sub
End Class
