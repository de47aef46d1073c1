''' <summary>
''' Adds a vertical line x=K to the plot, where K is an expression that may use parameters. The OK
''' handler rejects any "x", runs the text through preprocessa, substitutes each parameter's value
''' into a copy and test-evaluates it. Only then does it record the line in FrmGrafico's list and
''' object grid and in FrmCronologia's history. The stored expression keeps the parameter names.
''' ImpostaValoriDefault later reloads that text for editing.
''' </summary>
Public Class FrmRettaVert

    Private Sub PulsOk_Click(sender As Object, e As EventArgs) Handles PulsOk.Click

        Dim traccia As String = TextBox_k.Text
        If (InStr(traccia, "x") > 0) Then
            MsgBox("Non utilizzare la lettera x (utilizzare, se necessario, un parametro)", vbExclamation
                 )
            TextBox_k.Focus()
            Exit Sub
        End If
        traccia = preprocessa(traccia)
        ' An empty result marks a preprocessing failure, whose kind MsgPreprocessore reads from
        ' Errore_Preprocessore.
        If traccia = "" Then MsgPreprocessore() : TextBox_k.Focus() : Exit Sub

        Dim appoggio As String = traccia
        Dim ogg As String
        Dim dgvParam As DataGridView = FrmDefFunz.DataGridParametri
        For i As Integer = 0 To NumeroParametri - 1
            ' Parentheses keep each value intact: with a = -2, "3*a" becomes "3*(-2)", not "3*-2".
            appoggio = Replace(appoggio, dgvParam.Item(0, i).Value, "(" + dgvParam.Item(1, i).Value.ToString + ")")
        Next

        valuta(appoggio, "1")
        If (Errore_Parser = 1) Then MsgBox("Errore di sintassi (parser)", vbExclamation) : TextBox_k.Focus() : Exit Sub

        Dim locFrmGrafico As FrmGrafico = FrmGrafico
        ogg = "RETTA x=K CON K=" + traccia

        locFrmGrafico.ListBoxOggetti.Items.Add(ogg)
        ' cont_grafici still holds the old count here, so this selects the item just added.
        locFrmGrafico.ListBoxOggetti.SelectedIndex = cont_grafici
        ' Column 8 keeps the unsubstituted expression that ImpostaValoriDefault reads back.
        locFrmGrafico.DataGridOggetti.Rows.Add(Me.BackColor, 0, 1, 0, 100, 0, 0, "RETTA1", traccia, 0, 0, 0)
        cont_grafici += 1


        FrmCronologia.ListBoxCronologia.Items.Add(ogg)
        FrmCronologia.num_oggetti += 1
        FrmCronologia.ListBoxCronologia.SelectedIndex = FrmCronologia.num_oggetti - 1


        FrmGrafico.Focus()

    End Sub


    Private Sub MsgPreprocessore()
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

    Private Sub PulsNuovoParametro_Click(sender As Object, e As EventArgs) Handles PulsNuovoParametro.Click
        DialogNuovoParametro.ShowDialog()
    End Sub


    ''' <summary>
    ''' i is a row index into FrmGrafico.DataGridOggetti.
    ''' </summary>
    Public Sub ImpostaValoriDefault(ByVal i As Integer)
        TextBox_k.Text = FrmGrafico.DataGridOggetti.Item(8, i).Value
    End Sub

End Class
