''' <summary>
''' Checks two typed expressions as the slope M and intercept Q of a line y=Mx+Q, and when both
''' pass, records the line in the graph form's object list and grid and in the history list. Each
''' value is rejected if it contains x, then run through Parser's preprocessor, then test-evaluated
''' with every declared parameter replaced by its value from the parameter grid. MsgPreprocessore
''' turns the preprocessor's error code into a message. ImpostaValoriDefault refills both boxes from
''' columns 8 and 9 of a grid row, the columns where the OK handler stores M and Q.
''' </summary>
Public Class FrmRetta

    Private Sub PulsOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PulsOk.Click
        '*************** preprocessa valore m **********************
        Dim m As String = TextBox_a.Text

        If InStr(m, "x") > 0 Then
            MsgBox("Non utilizzare la lettera x (utilizzare, se necessario, un parametro)", MsgBoxStyle.Exclamation)
            TextBox_a.Focus()
            Exit Sub
        End If

        ' An empty result means preprocessing failed, and Parser.Errore_Preprocessore holds the
        ' reason.
        m = Parser.preprocessa(m)

        If m = "" Then
            MsgPreprocessore()
            TextBox_a.Focus()
            Exit Sub
        End If

        '********* parsing di controllo ******************
        Dim mm As String = m
        Dim i As Integer
        With FrmDefFunz.DataGridParametri
            For i = 0 To MotoreGrafico.NumeroParametri - 1
                mm = Replace(mm, .Item(0, i).Value, "(" + .Item(1, i).Value.ToString + ")")
            Next
        End With

        ' Only the error flag is checked here, and the evaluated value is not used.
        Parser.valuta(mm, "1")

        If Parser.Errore_Parser = 1 Then
            MsgBox("Errore di sintassi (parser)", MsgBoxStyle.Exclamation)
            TextBox_a.Focus()
            Exit Sub
        End If

        '*************** preprocessa valore q **********************
        Dim q As String = TextBox_b.Text

        If InStr(q, "x") > 0 Then
            MsgBox("Non utilizzare la lettera x (utilizzare, se necessario, un parametro)", MsgBoxStyle.Exclamation)
            TextBox_b.Focus()
            Exit Sub
        End If

        q = Parser.preprocessa(q)

        If q = "" Then
            MsgPreprocessore()
            TextBox_b.Focus()
            Exit Sub
        End If

        '********* parsing di controllo ******************
        mm = q

        With FrmDefFunz.DataGridParametri
            For i = 0 To MotoreGrafico.NumeroParametri - 1
                mm = Replace(mm, .Item(0, i).Value, "(" + .Item(1, i).Value.ToString + ")")
            Next
        End With

        Parser.valuta(mm, "1")

        If Parser.Errore_Parser = 1 Then
            MsgBox("Errore di sintassi (parser)", MsgBoxStyle.Exclamation)
            TextBox_b.Focus()
            Exit Sub
        End If

        Dim testo As String = "RETTA y=Mx+Q CON M=" + m + "; Q=" + q

        With FrmGrafico
            .ListBoxOggetti.Items.Add(testo)
            ' The counter is read before it is incremented, so it is the index of the item just
            ' added, as long as the list and the counter stay in step.
            .ListBoxOggetti.SelectedIndex = MotoreGrafico.cont_grafici

            ' Column 7 holds the object type "RETTA4", and columns 8 and 9 hold the preprocessed M
            ' and Q that ImpostaValoriDefault reads back.
            .DataGridOggetti.Rows.Add(BackColor, 0, 1, 0, 100, 0, 0, "RETTA4", m, q, 0)

            MotoreGrafico.cont_grafici += 1

        End With

        FrmCronologia.ListBoxCronologia.Items.Add(testo)
        FrmCronologia.num_oggetti += 1 'questo comando è prima della seguente istruzione
        FrmCronologia.ListBoxCronologia.SelectedIndex = FrmCronologia.num_oggetti - 1

        FrmGrafico.Focus()
    End Sub


    Private Sub MsgPreprocessore()
        Select Case Parser.Errore_Preprocessore
            Case 1
                MsgBox("Coefficiente non definito", MsgBoxStyle.Exclamation)
            Case 2
                MsgBox("Simboli non consentiti o parametro non dichiarato", MsgBoxStyle.Exclamation)
            Case 3
                MsgBox("Parentesi non bilanciate", MsgBoxStyle.Exclamation)
            Case 4
                MsgBox("Errore di sintassi (preprocessore)", MsgBoxStyle.Exclamation)
            Case Else
                Exit Select 'nessun errore rilevato dal preprocessore
        End Select
    End Sub

    Private Sub PulsNuovoParametro_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PulsNuovoParametro.Click
        DialogNuovoParametro.ShowDialog()
    End Sub

    ''' <summary>
    ''' i is a row index of FrmGrafico.DataGridOggetti.
    ''' </summary>
    Public Sub ImpostaValoriDefault(ByVal i As Integer)
        TextBox_a.Text = FrmGrafico.DataGridOggetti.Item(8, i).Value
        TextBox_b.Text = FrmGrafico.DataGridOggetti.Item(9, i).Value
    End Sub
End Class
