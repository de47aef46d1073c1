''' <summary>
''' Form that adds a solution curve of a second-order equation y''=f(x,y,y'), with x0, y(x0),
''' y'(x0), a step and a number of steps. PulsOk checks every field first. The equation and the
''' constants are test-evaluated on a copy in which x, y, y' and the parameters are replaced by
''' numbers, while the step is evaluated directly. It then appends a "CURVAINT5" row to
''' FrmGrafico.DataGridOggetti and a description line to ListBoxOggetti and FrmCronologia.
''' ImpostaValoriDefault reads such a row back, so both methods must agree on the column layout.
''' </summary>
Public Class FrmEqDiffSecondoOrd


    Private Sub PulsOk_Click(sender As System.Object, e As System.EventArgs) Handles PulsOk.Click

        Dim a, b, bp, c, d, f As String

        a = TextBox_a.Text
        a = Da_minuscolo_a_maiuscolo(a)

        Dim s1 As String
        ' Copia di prova: y' va sostituito prima di y, altrimenti diventerebbe (1)'
        s1 = Replace(a, "y'", "(1)")
        ' Every x and y becomes (1), so the copy contains only constants and parameters.
        s1 = Replace(s1, "x", "(1)")
        s1 = Replace(s1, "y", "(1)")
        s1 = preprocessa(s1)
        If s1 = "" Then
            MsgPreprocessore()
            TextBox_a.Focus()
            Exit Sub
        End If

        Dim iii As Integer
        With FrmDefFunz.DataGridParametri
            For iii = 0 To NumeroParametri - 1
                ' Each parameter name is replaced by the column 1 value of its row, which is the
                ' evaluated minimum in rows added by DialogNuovoParametro. With no parameters the
                ' loop does not run.
                s1 = Replace(s1, .Item(0, iii).Value, "(" & .Item(1, iii).Value.ToString & ")")
            Next
        End With

        ' Only the error flag is used. The result is discarded.
        valuta(s1, "1")
        If Errore_Parser = 1 Then
            MsgBox("Errore di sintassi (parser)", vbExclamation)
            TextBox_a.Focus()
            Exit Sub
        End If

        ' The stored equation is built from the uppercased text, not from the test copy.
        a = Parser.InseriscePer1(a)

        ' -------------------------------------
        ' x0, y(x0), y'(x0)
        ' -------------------------------------
        f = ControllaCostante(TextBox_x0)
        ' An empty result means ControllaCostante has already shown its message.
        If f = "" Then Exit Sub
        b = ControllaCostante(TextBox_c)
        If b = "" Then Exit Sub
        bp = ControllaCostante(TextBox_d)
        If bp = "" Then Exit Sub

        ' ---------------------------------------------------------------------------------------
        ' PASSO
        ' ---------------------------------------------------------------------------------------
        c = TextBox_e.Text
        If InStr(c, "x") > 0 Then
            MsgBox("Non è lecito utilizzare il simbolo x", vbExclamation)
            TextBox_e.Focus()
            Exit Sub
        End If
        c = Parser.preprocessa(c)

        If c = "" Then
            ' The step is evaluated without replacing parameters, so this variant tells the user
            ' not to use them.
            Msg1Preprocessore()
            TextBox_e.Focus()
            Exit Sub
        End If

        ' c becomes the evaluated number text. It is stored in column 11 and shown in the
        ' description, unlike the constants, which stay as expressions.
        c = Parser.valuta(c, "1")
        If Errore_Parser > 0 Then
            MsgBox("Errore di sintassi (parser) o errore nei dati", vbExclamation)
            TextBox_e.Focus()
            Exit Sub
        Else
            ' Only zero is rejected, so a negative step passes.
            If CDbl(c) = 0 Then
                MsgBox("Il passo non può essere nullo", vbExclamation)
                TextBox_e.Focus()
                Exit Sub
            End If
        End If

        ' ---------------------------------------------------------------------------------------
        ' NUMERO DI PASSI
        ' ---------------------------------------------------------------------------------------
        d = TextBox_f.Text
        ' No message is shown here, only focus.
        If Not (utilità.ValidaNumeroInteroPositivo(d)) Then
            TextBox_f.Focus()
            Exit Sub
        End If


        Dim s As String
        With FrmGrafico
            ' 8 = equazione, 9 = y(x0);y'(x0), 11 = passo valutato, 12 = n;x0, 13 = PUNTI o NOPUNTI
            s = "CURVA INTEGRALE (EDO SECONDO ORD.) y''=" & a & "; x0=" & f & "; y(x0)=" & b & "; y'(x0)=" & bp & "; PASSO=" & c & "; N=" & d
            If CheckBox1.Checked = True Then
                .DataGridOggetti.Rows.Add(BackColor, 0, 1, 0, 100, 0, 0, "CURVAINT5", a, b & ";" & bp, 0, c, d & ";" & f, "PUNTI")
                s = s & ";  PUNTI"
            Else : .DataGridOggetti.Rows.Add(BackColor, 0, 1, 0, 100, 0, 0, "CURVAINT5", a, b & ";" & bp, 0, c, d & ";" & f, "NOPUNTI")
            End If
            .ListBoxOggetti.Items.Add(s)
            ' Selecting index cont_grafici before it is increased picks the item just added, as
            ' long as cont_grafici equals the list count before the add.
            .ListBoxOggetti.SelectedIndex = cont_grafici
        End With
        cont_grafici = cont_grafici + 1

        FrmCronologia.ListBoxCronologia.Items.Add(s)
        FrmCronologia.num_oggetti += 1
        ' Relies on num_oggetti matching the item count, so this selects the line just added.
        FrmCronologia.ListBoxCronologia.SelectedIndex = FrmCronologia.num_oggetti - 1

        FrmGrafico.Focus()

    End Sub

    ''' <summary>
    ''' Checks a constant field (x0, y(x0) or y'(x0)) and returns its preprocessed text, or "" after
    ''' showing the message and focusing the field.
    ''' </summary>
    Private Function ControllaCostante(t As TextBox) As String
        Dim v As String = t.Text
        If InStr(v, "x") > 0 Then
            MsgBox("Non utilizzare la lettera x (utilizzare, se necessario, un parametro)", vbExclamation)
            t.Focus()
            Return ""
        End If
        ' The returned text is this preprocessed form, and it keeps parameter names. Only the test
        ' copy s1 has them replaced by numbers.
        v = preprocessa(v)
        If v = "" Then
            MsgPreprocessore()
            t.Focus()
            Return ""
        End If

        Dim s1 As String = v
        Dim iii As Integer
        With FrmDefFunz.DataGridParametri
            For iii = 0 To NumeroParametri - 1
                s1 = Replace(s1, .Item(0, iii).Value, "(" & .Item(1, iii).Value.ToString & ")")
            Next
        End With
        ' Only error code 1 rejects the value here.
        valuta(s1, "1")
        If Errore_Parser = 1 Then
            MsgBox("Errore di sintassi (parser)", vbExclamation)
            t.Focus()
            Return ""
        End If
        Return v
    End Function

    Private Sub MsgPreprocessore()

        Select Case Errore_Preprocessore
            Case 1 : MsgBox("Valore non definito", vbExclamation)
            ' Differs from Msg1Preprocessore only in the code 2 message, since these fields allow
            ' declared parameters.
            Case 2 : MsgBox("Simboli non consentiti o parametro non dichiarato", vbExclamation)
            Case 3 : MsgBox("Parentesi non bilanciate", vbExclamation)
            Case 4 : MsgBox("Errore di sintassi (preprocessore)", vbExclamation)
        End Select

    End Sub

    Private Sub Msg1Preprocessore()

        Select Case Errore_Preprocessore
            Case 1 : MsgBox("Valore non definito", vbExclamation)
            Case 2 : MsgBox("Simboli non consentiti. Non utilizzare parametri", vbExclamation)
            Case 3 : MsgBox("Parentesi non bilanciate", vbExclamation)
            Case 4 : MsgBox("Errore di sintassi (preprocessore)", vbExclamation)
        End Select

    End Sub

    Private Sub PulsNuovoParametro_Click(sender As System.Object, e As System.EventArgs) Handles PulsNuovoParametro.Click
        ' Modal, so a parameter defined here can be used on the next OK.
        DialogNuovoParametro.ShowDialog()
    End Sub

    ''' <summary>
    ''' i is a row index in DataGridOggetti, read back in the layout written by PulsOk_Click.
    ''' </summary>
    Public Sub ImpostaValoriDefault(ByVal i As Integer)

        Dim s As String
        Dim ind As Integer
        TextBox_a.Text = FrmGrafico.DataGridOggetti.Item(8, i).Value

        s = FrmGrafico.DataGridOggetti.Item(9, i).Value
        ' Splits at the first ";". For "5;0", ind is 1, giving "5" for y(x0) and "0" for y'(x0).
        ' Column 12 holds n;x0 the same way, so "100;0" gives 100 steps and x0 = 0.
        ind = InStr(s, ";") - 1
        TextBox_c.Text = Mid(s, 1, ind)
        TextBox_d.Text = Mid(s, ind + 2)

        TextBox_e.Text = FrmGrafico.DataGridOggetti.Item(11, i).Value
        s = FrmGrafico.DataGridOggetti.Item(12, i).Value
        ind = InStr(s, ";") - 1
        TextBox_f.Text = Mid(s, 1, ind)
        TextBox_x0.Text = Mid(s, ind + 2)

        s = FrmGrafico.DataGridOggetti.Item(13, i).Value
        ' The test looks for "NOPUNTI", because "PUNTI" is also contained in "NOPUNTI".
        CheckBox1.Checked = Not InStr(s, "NOPUNTI") > 0

    End Sub

End Class
