''' <summary>
''' Dialog that adds a half-plane object. Eight radio buttons choose types 1 to 8: types 1 to 4
''' compare y with Mx+Q and types 5 to 8 compare x with K. Each coefficient is checked by a trial
''' parse that uses the current parameter values, then a SEMIPIANO row, a list item and a history
''' line are added. ImpostaValoriDefault reverses the mapping from a grid row back to the controls.
''' </summary>
Public Class FrmSemipiano

    Private Sub PulsOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PulsOk.Click
        Dim tipo As Integer = TipoSemipiano()
        Dim m As String = "0"

        ' Types 5 to 8 (x = k) do not use m; column 8 still gets "0" so that it evaluates.
        If tipo <= 4 Then
            m = ControllaCoefficiente(TextBox_a)
            If m = "" Then Exit Sub
        End If

        Dim q As String = ControllaCoefficiente(TextBox_b)
        If q = "" Then Exit Sub

        ' Types 1 to 4 and 5 to 8 share one symbol cycle. For example, tipo 6 gives 5 Mod 4 = 1,
        ' so Choose picks item 2, ">="; tipo 3 gives item 3, "<".
        Dim simbolo As String = Choose(1 + (tipo - 1) Mod 4, ">", ">=", "<", "<=")
        Dim testo As String
        If tipo <= 4 Then
            testo = "SEMIPIANO y" + simbolo + "Mx+Q CON M=" + m + "; Q=" + q
        Else
            testo = "SEMIPIANO x" + simbolo + "K CON K=" + q
        End If

        With FrmGrafico
            ' Column 11 holds the type "1".."8" read by TracciaSemipiano.
            .DataGridOggetti.Rows.Add(BackColor, 0, 1, 0, 100, 0, 0, "SEMIPIANO", m, q, 0, CStr(tipo))
            .ListBoxOggetti.Items.Add(testo)
            ' The new item's index is the counter's value before the increment.
            .ListBoxOggetti.SelectedIndex = MotoreGrafico.cont_grafici
            MotoreGrafico.cont_grafici += 1
        End With

        FrmCronologia.ListBoxCronologia.Items.Add(testo)
        FrmCronologia.num_oggetti += 1
        FrmCronologia.ListBoxCronologia.SelectedIndex = FrmCronologia.num_oggetti - 1

        FrmGrafico.Focus()
    End Sub

    ''' <summary>
    ''' Checks a coefficient as FrmRetta does. Returns the preprocessed text, with the parameter
    ''' names kept, or "" after showing the message and focusing the box.
    ''' </summary>
    Private Function ControllaCoefficiente(ByVal t As TextBox) As String
        Dim s As String = t.Text

        ' The check runs on the raw text, before preprocessing.
        If InStr(s, "x") > 0 Then
            MsgBox("Non utilizzare la lettera x (utilizzare, se necessario, un parametro)", MsgBoxStyle.Exclamation)
            t.Focus()
            Return ""
        End If

        s = Parser.preprocessa(s)

        If s = "" Then
            MsgPreprocessore()
            t.Focus()
            Return ""
        End If

        '********* parsing di controllo ******************
        Dim ss As String = s
        ' Only the copy ss gets the values; s is returned with the parameter names intact, so the
        ' row stores expressions.
        With FrmDefFunz.DataGridParametri
            For i As Integer = 0 To MotoreGrafico.NumeroParametri - 1
                ss = Replace(ss, .Item(0, i).Value, "(" + .Item(1, i).Value.ToString + ")")
            Next
        End With

        Parser.valuta(ss, "1")

        ' Only Errore_Parser = 1 is treated as a failure.
        If Parser.Errore_Parser = 1 Then
            MsgBox("Errore di sintassi (parser)", MsgBoxStyle.Exclamation)
            t.Focus()
            Return ""
        End If

        Return s
    End Function

    Private Function Pulsanti() As RadioButton()
        ' The array order defines the type number: RadioButtonN is type N.
        Return {RadioButton1, RadioButton2, RadioButton3, RadioButton4, RadioButton5, RadioButton6, RadioButton7, RadioButton8}
    End Function

    Private Function TipoSemipiano() As Integer
        ' FindIndex returns -1 when no button is checked, so the result is 0 in that case.
        Return Array.FindIndex(Pulsanti(), Function(r) r.Checked) + 1
    End Function

    Private Sub RadioButton_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton1.CheckedChanged, RadioButton2.CheckedChanged, RadioButton3.CheckedChanged, RadioButton4.CheckedChanged,
        RadioButton5.CheckedChanged, RadioButton6.CheckedChanged, RadioButton7.CheckedChanged, RadioButton8.CheckedChanged
        ' m is not used for types 5 to 8, so its box is disabled for them.
        TextBox_a.Enabled = TipoSemipiano() <= 4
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
    ''' i is a row index of DataGridOggetti.
    ''' </summary>
    Public Sub ImpostaValoriDefault(ByVal i As Integer)
        TextBox_a.Text = FrmGrafico.DataGridOggetti.Item(8, i).Value
        TextBox_b.Text = FrmGrafico.DataGridOggetti.Item(9, i).Value
        ' Column 11 must hold "1" to "8"; any other number indexes outside the array. Setting
        ' Checked raises CheckedChanged, which also updates TextBox_a.Enabled.
        Pulsanti()(CInt(FrmGrafico.DataGridOggetti.Item(11, i).Value) - 1).Checked = True
    End Sub
End Class
