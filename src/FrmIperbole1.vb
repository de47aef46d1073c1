''' <summary>
''' Checks the two semi-axis expressions A and B of the hyperbola x^2/A^2-y^2/B^2=1 and, if both
''' pass, adds the curve to the graph window and the history window. Each expression goes through
''' the same steps. First the letter x is rejected, then the text is run through preprocessa, the
''' declared parameters are substituted, and the result is tested with valuta. The first failure
''' stops the procedure with a message and puts focus back on that field. The preprocessed text,
''' with parameter names kept, is stored in columns 8 and 9 of the object grid, where
''' ImpostaValoriDefault reads it back.
''' </summary>
Public Class FrmIperbole1

    Private Sub PulsOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PulsOk.Click

        Dim Stringa_a, Stringa_b, StringaFormale As String
        Dim ii As Integer
        Dim da_valutare As String

        Stringa_a = TextBox_a.Text

        ' x is the curve's own variable, so a coefficient may use declared parameters but not x.
        If InStr(Stringa_a, "x") > 0 Then
            MsgBox("Non utilizzare la lettera x (utilizzare, se necessario, un parametro)", vbExclamation)
            TextBox_a.Focus()
            Exit Sub
        End If

        Stringa_a = preprocessa(Stringa_a)
        ' preprocessa signals failure by returning an empty string, and the cause is left in
        ' Errore_Preprocessore for MsgPreprocessore.
        If (Stringa_a = "") Then
            MsgPreprocessore()
            TextBox_a.Focus()
            Exit Sub
        End If
        da_valutare = Stringa_a
        With FrmDefFunz.DataGridParametri
            For ii = 0 To NumeroParametri - 1
                ' Each parameter name is replaced by its value in parentheses, so with k = 2 the
                ' text 3*k becomes 3*(2). This substituted text is used only for the check below.
                da_valutare = Replace(da_valutare, .Item(0, ii).Value, "(" & .Item(1, ii).Value.ToString & ")")
            Next
        End With
        ' valuta serves only as a syntax check here, and a failure is reported through
        ' Errore_Parser = 1.
        valuta(da_valutare, "1")
        If Errore_Parser = 1 Then
            MsgBox("Errore di sintassi (parser)", vbExclamation)
            TextBox_a.Focus()
            Exit Sub
        End If

        Stringa_b = TextBox_b.Text

        If InStr(Stringa_b, "x") > 0 Then
            MsgBox("Non utilizzare la lettera x (utilizzare, se necessario, un parametro)", vbExclamation)
            TextBox_b.Focus()
            Exit Sub
        End If

        Stringa_b = preprocessa(Stringa_b)
        If (Stringa_b = "") Then
            MsgPreprocessore()
            TextBox_b.Focus()
            Exit Sub
        End If
        da_valutare = Stringa_b
        With FrmDefFunz.DataGridParametri
            For ii = 0 To NumeroParametri - 1
                da_valutare = Replace(da_valutare, .Item(0, ii).Value, "(" & .Item(1, ii).Value.ToString & ")")
            Next
        End With
        valuta(da_valutare, "1")
        If Errore_Parser = 1 Then
            MsgBox("Errore di sintassi (parser)", vbExclamation)
            TextBox_b.Focus()
            Exit Sub
        End If

        With FrmGrafico

            StringaFormale = "IPERBOLE x^2/A^2-y^2/B^2=1 CON A=" & Stringa_a & "; B=" & Stringa_b

            'aggiornamento CtrlPannello
            .ListBoxOggetti.Items.Add(StringaFormale)
            ' Selects the entry just added, whose index equals cont_grafici before the increment
            ' below.
            .ListBoxOggetti.SelectedIndex = cont_grafici

            'aggiornamento DataSetGrafico
            .DataGridOggetti.Rows.Add(BackColor, 0, 1, 0, 100, 0, 0, "IPER1", Stringa_a, Stringa_b, 0)

            cont_grafici += 1

            'Aggiornamento FrmCronologia
            FrmCronologia.ListBoxCronologia.Items.Add(StringaFormale)
            FrmCronologia.num_oggetti += 1
            ' The new history entry sits at index num_oggetti - 1 after the increment.
            FrmCronologia.ListBoxCronologia.SelectedIndex = FrmCronologia.num_oggetti - 1

            FrmGrafico.Focus()
        End With

    End Sub
    Private Sub MsgPreprocessore()
        ' A code outside 1 to 4 shows no message.
        Select Case Errore_Preprocessore
            Case 1
                MsgBox("Coefficiente non definito", vbExclamation)
            Case 2
                MsgBox("Simboli non consentiti o parametro non dichiarato", vbExclamation)
            Case 3
                MsgBox("Parentesi non bilanciate", vbExclamation)
            Case 4
                MsgBox("Errore di sintassi (preprocessore)", vbExclamation)
        End Select
    End Sub

    Private Sub PulsNuovoParametro_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PulsNuovoParametro.Click
        DialogNuovoParametro.ShowDialog()
    End Sub

#Region "SEZIONE VALORI DEFAULT"
    Public Sub ImpostaValoriDefault(ByVal i As Integer)

        '   Imposta i valori di default per ogni specifica funzione
        TextBox_a.Text = FrmGrafico.DataGridOggetti.Item(8, i).Value
        TextBox_b.Text = FrmGrafico.DataGridOggetti.Item(9, i).Value

    End Sub
#End Region

End Class
