''' <summary>
''' Dialog that adds a circle through three points to the drawing, given six coordinate expressions
''' that may use user parameters but not x. PulsOk_Click validates each expression, then adds a
''' "CIRC2" row to FrmGrafico.DataGridOggetti, a caption to its object list and an entry to
''' FrmCronologia. When no parameter is involved it also solves x^2+y^2+Dx+Ey+F=0 numerically and
''' shows the equation. ImpostaValoriDefault does the reverse: it reloads the text boxes from the
''' stored grid row, so the two must agree on column positions and the "first;second" pair format.
''' </summary>
Public Class FrmCircPerTrePunti
    Private Sub PulsOk_Click(ByVal sender As System.Object, ByVal ee As System.EventArgs) Handles PulsOk.Click
        Dim a, b, c, d, e, f, espre, descr As String
        ' Set if any coordinate mentions a parameter; the equation is then left blank, since it
        ' would depend on values that can change later.
        Dim trovato_par As Boolean = False
        Dim a1, b1, c1, d1, a2, b2, a3, b3, num, segno As Double
        Dim p1 As Integer
        ' Cleared first so that an early Exit Sub on bad input never leaves a stale equation from
        ' a previous circle.
        TextBoxEquazione.Text = ""

        a = TextBox_a.Text
        ' x is rejected because the coordinates must be constants or parameters, not functions of
        ' x.
        If InStr(a, "x") > 0 Then MsgBox("Non utilizzare la lettera x (utilizzare, se necessario, un parametro)", vbExclamation) : TextBox_a.Focus() : Exit Sub
        a = Parser.preprocessa(a)
        ' An empty result from the preprocessor means it rejected the text, and
        ' Parser.Errore_Preprocessore holds the reason shown by MsgPreprocessore.
        If a = "" Then MsgPreprocessore() : TextBox_a.Focus() : Exit Sub
        espre = a
        ' Each parameter name from grid column 0 is replaced by its current value from column 1.
        ' The parentheses keep a negative value intact inside products or powers.
        For i = 0 To MotoreGrafico.NumeroParametri - 1
            If InStr(espre, FrmDefFunz.DataGridParametri.Item(0, i).Value) > 0 Then trovato_par = True
            espre = Replace(espre, FrmDefFunz.DataGridParametri.Item(0, i).Value, "(" & FrmDefFunz.DataGridParametri.Item(1, i).Value.ToString() & ")")
        Next
        ' The evaluation with "1" only checks the syntax; its result is overwritten, and only
        ' Parser.Errore_Parser is tested. The same validation is repeated below for b through f.
        espre = Parser.valuta(espre, "1")
        If Parser.Errore_Parser = 1 Then MsgBox("Errore di sintassi (parser)", vbExclamation) : TextBox_a.Focus() : Exit Sub

        b = TextBox_b.Text
        If InStr(b, "x") > 0 Then MsgBox("Non utilizzare la lettera x (utilizzare, se necessario, un parametro)", vbExclamation) : TextBox_b.Focus() : Exit Sub
        b = Parser.preprocessa(b)
        If b = "" Then MsgPreprocessore() : TextBox_b.Focus() : Exit Sub
        espre = b
        For i = 0 To MotoreGrafico.NumeroParametri - 1
            If InStr(espre, FrmDefFunz.DataGridParametri.Item(0, i).Value) > 0 Then trovato_par = True
            espre = Replace(espre, FrmDefFunz.DataGridParametri.Item(0, i).Value, "(" & FrmDefFunz.DataGridParametri.Item(1, i).Value.ToString() & ")")
        Next
        espre = Parser.valuta(espre, "1")
        If Parser.Errore_Parser = 1 Then MsgBox("Errore di sintassi (parser)", vbExclamation) : TextBox_b.Focus() : Exit Sub

        c = TextBox_c.Text
        If InStr(c, "x") > 0 Then MsgBox("Non utilizzare la lettera x (utilizzare, se necessario, un parametro)", vbExclamation) : TextBox_c.Focus() : Exit Sub
        c = Parser.preprocessa(c)
        If c = "" Then MsgPreprocessore() : TextBox_c.Focus() : Exit Sub
        espre = c
        For i = 0 To MotoreGrafico.NumeroParametri - 1
            If InStr(espre, FrmDefFunz.DataGridParametri.Item(0, i).Value) > 0 Then trovato_par = True
            espre = Replace(espre, FrmDefFunz.DataGridParametri.Item(0, i).Value, "(" & FrmDefFunz.DataGridParametri.Item(1, i).Value.ToString() & ")")
        Next
        espre = Parser.valuta(espre, "1")
        If Parser.Errore_Parser = 1 Then MsgBox("Errore di sintassi (parser)", vbExclamation) : TextBox_c.Focus() : Exit Sub

        d = TextBox_d.Text
        If InStr(d, "x") > 0 Then MsgBox("Non utilizzare la lettera x (utilizzare, se necessario, un parametro)", vbExclamation) : TextBox_d.Focus() : Exit Sub
        d = Parser.preprocessa(d)
        If d = "" Then MsgPreprocessore() : TextBox_d.Focus() : Exit Sub
        espre = d
        For i = 0 To MotoreGrafico.NumeroParametri - 1
            If InStr(espre, FrmDefFunz.DataGridParametri.Item(0, i).Value) > 0 Then trovato_par = True
            espre = Replace(espre, FrmDefFunz.DataGridParametri.Item(0, i).Value, "(" & FrmDefFunz.DataGridParametri.Item(1, i).Value.ToString() & ")")
        Next
        espre = Parser.valuta(espre, "1")
        If Parser.Errore_Parser = 1 Then MsgBox("Errore di sintassi (parser)", vbExclamation) : TextBox_d.Focus() : Exit Sub

        e = TextBox_e.Text
        If InStr(e, "x") > 0 Then MsgBox("Non utilizzare la lettera x (utilizzare, se necessario, un parametro)", vbExclamation) : TextBox_e.Focus() : Exit Sub
        e = Parser.preprocessa(e)
        If e = "" Then MsgPreprocessore() : TextBox_e.Focus() : Exit Sub
        espre = e
        For i = 0 To MotoreGrafico.NumeroParametri - 1
            If InStr(espre, FrmDefFunz.DataGridParametri.Item(0, i).Value) > 0 Then trovato_par = True
            espre = Replace(espre, FrmDefFunz.DataGridParametri.Item(0, i).Value, "(" & FrmDefFunz.DataGridParametri.Item(1, i).Value.ToString() & ")")
        Next
        espre = Parser.valuta(espre, "1")
        If Parser.Errore_Parser = 1 Then MsgBox("Errore di sintassi (parser)", vbExclamation) : TextBox_e.Focus() : Exit Sub

        f = TextBox_f.Text
        If InStr(f, "x") > 0 Then MsgBox("Non utilizzare la lettera x (utilizzare, se necessario, un parametro)", vbExclamation) : TextBox_f.Focus() : Exit Sub
        f = Parser.preprocessa(f)
        If f = "" Then MsgPreprocessore() : TextBox_f.Focus() : Exit Sub
        espre = f
        For i = 0 To MotoreGrafico.NumeroParametri - 1
            If InStr(espre, FrmDefFunz.DataGridParametri.Item(0, i).Value) > 0 Then trovato_par = True
            espre = Replace(espre, FrmDefFunz.DataGridParametri.Item(0, i).Value, "(" & FrmDefFunz.DataGridParametri.Item(1, i).Value.ToString() & ")")
        Next
        espre = Parser.valuta(espre, "1")
        If Parser.Errore_Parser = 1 Then MsgBox("Errore di sintassi (parser)", vbExclamation) : TextBox_f.Focus() : Exit Sub

        ' The checkbox state is stored as 0 or 1 in column 12. ImpostaValoriDefault later assigns
        ' it back to CheckState, where 0 and 1 map to Unchecked and Checked.
        If CheckBox1.Checked Then
            p1 = 1
        Else
            p1 = 0
        End If
        With FrmGrafico
            ' The caption uses the preprocessed text, so it can differ from what the user typed.
            descr = "CIRCONFERENZA PER (" & a & "; " & b & "); (" & c & "; " & d & "); (" & e & "; " & f & ")"
            If p1 Then descr = descr & "; PUNTI"
            .ListBoxOggetti.Items.Add(descr)
            ' cont_grafici serves as the index of the row just added and is only incremented
            ' afterwards.
            .ListBoxOggetti.SelectedIndex = cont_grafici
            ' Column 7 holds the type tag and columns 8, 9 and 11 hold the three points as "x;y"
            ' pairs. These positions are exactly what ImpostaValoriDefault reads back.
            .DataGridOggetti.Rows.Add(BackColor, 0, 1, 0, 100, 0, 0, "CIRC2", a & ";" & b, c & ";" & d, 0, e & ";" & f, p1, 0, 0)
        End With
        cont_grafici = cont_grafici + 1
        MotoreGrafico.ControllaPuntoForzato()
        FrmCronologia.ListBoxCronologia.Items.Add(descr)
        FrmCronologia.num_oggetti += 1
        ' Selects the history entry just added, because num_oggetti was incremented first.
        FrmCronologia.ListBoxCronologia.SelectedIndex = FrmCronologia.num_oggetti - 1

        ' The already stored preprocessed strings are evaluated here. Any parser error simply
        ' leaves the equation blank, since the object has already been added.
        If trovato_par = False Then
            espre = Parser.valuta(a, "1")
            If Parser.Errore_Parser > 0 Then TextBoxEquazione.Text = "" : FrmGrafico.Focus() : Exit Sub
            a1 = CDbl(espre)
            espre = Parser.valuta(b, "1")
            If Parser.Errore_Parser > 0 Then TextBoxEquazione.Text = "" : FrmGrafico.Focus() : Exit Sub
            b1 = CDbl(espre)
            espre = Parser.valuta(c, "1")
            If Parser.Errore_Parser > 0 Then TextBoxEquazione.Text = "" : FrmGrafico.Focus() : Exit Sub
            c1 = CDbl(espre)
            espre = Parser.valuta(d, "1")
            If Parser.Errore_Parser > 0 Then TextBoxEquazione.Text = "" : FrmGrafico.Focus() : Exit Sub
            d1 = CDbl(espre)
            espre = Parser.valuta(e, "1")
            If Parser.Errore_Parser > 0 Then TextBoxEquazione.Text = "" : FrmGrafico.Focus() : Exit Sub
            a2 = CDbl(espre)
            espre = Parser.valuta(f, "1")
            If Parser.Errore_Parser > 0 Then TextBoxEquazione.Text = "" : FrmGrafico.Focus() : Exit Sub
            b2 = CDbl(espre)

            ' This is twice the signed area of the triangle through the three points. It is zero
            ' when the points are collinear or two of them coincide, in which case no circle
            ' exists and the equation stays blank.
            segno = a1 * (d1 - b2) + b1 * (a2 - c1) + c1 * b2 - d1 * a2
        End If

        If trovato_par = False And segno <> 0 Then
            ' D, E and F come from Cramer's rule, sharing segno as the denominator. For example,
            ' with (1,0), (0,1) and (-1,0), segno = 2, num = 0, a3 = 0 and b3 = -2, which gives
            ' -1, i.e. x^2+y^2-1=0.
            num = a1 ^ 2 * (b2 - d1) + b1 ^ 2 * (b2 - d1) + b1 * (c1 ^ 2 + d1 ^ 2 - a2 ^ 2 - b2 ^ 2) - c1 ^ 2 * b2 - d1 * (d1 * b2 - a2 ^ 2 - b2 ^ 2)
            a3 = a1 ^ 2 * (c1 - a2) - a1 * (c1 ^ 2 + d1 ^ 2 - a2 ^ 2 - b2 ^ 2) + b1 ^ 2 * (c1 - a2) + c1 ^ 2 * a2 - c1 * (a2 ^ 2 + b2 ^ 2) + d1 ^ 2 * a2
            b3 = a1 ^ 2 * (d1 * a2 - c1 * b2) + a1 * (c1 ^ 2 * b2 + d1 * (d1 * b2 - a2 ^ 2 - b2 ^ 2)) - b1 * (b1 * (c1 * b2 - d1 * a2) + c1 ^ 2 * a2 - c1 * (a2 ^ 2 + b2 ^ 2) + d1 ^ 2 * a2)
            num /= segno
            a3 /= segno
            b3 /= segno
            ' Each coefficient is formatted to at most eight decimals before TermineMonomiale
            ' builds its term. The empty variable name is used for the constant F.
            TextBoxEquazione.Text = "x^2+y^2" + TermineMonomiale("x", Format(num, "0.########"), False) + TermineMonomiale("y", Format(a3, "0.########"), False) + TermineMonomiale("", Format(b3, "0.########"), False) + "=0"
        Else
            TextBoxEquazione.Text = ""
        End If

        FrmGrafico.Focus()
    End Sub
    Private Sub MsgPreprocessore()
        ' Only codes 1 to 4 produce a message; any other value shows nothing, although the caller
        ' still aborts.
        Select Case Parser.Errore_Preprocessore
            Case 1 : MsgBox("Coefficiente non definito", MsgBoxStyle.Exclamation)
            Case 2 : MsgBox("Simboli non consentiti o parametro non dichiarato", MsgBoxStyle.Exclamation)
            Case 3 : MsgBox("Parentesi non bilanciate", MsgBoxStyle.Exclamation)
            Case 4 : MsgBox("Errore di sintassi (preprocessore)", MsgBoxStyle.Exclamation)
        End Select
    End Sub
    Private Sub PulsNuovoParametro_Click(ByVal sender As Object, ByVal e As EventArgs) Handles PulsNuovoParametro.Click
        DialogNuovoParametro.ShowDialog()
    End Sub

    Public Sub ImpostaValoriDefault(ByVal i As Integer)
        Dim sgg As String
        Dim sgg1 As Integer
        With FrmGrafico
            ' Splits at the first semicolon. For "2;-3", InStr gives 2, so sgg1 = 1, Mid(sgg,1,1)
            ' = "2" and Mid(sgg,3) = "-3".
            sgg = .DataGridOggetti.Item(8, i).Value
            sgg1 = InStr(sgg, ";") - 1
            TextBox_a.Text = Mid(sgg, 1, sgg1)
            TextBox_b.Text = Mid(sgg, sgg1 + 2)
            sgg = .DataGridOggetti.Item(9, i).Value
            sgg1 = InStr(sgg, ";") - 1
            TextBox_c.Text = Mid(sgg, 1, sgg1)
            TextBox_d.Text = Mid(sgg, sgg1 + 2)
            sgg = .DataGridOggetti.Item(11, i).Value
            sgg1 = InStr(sgg, ";") - 1
            TextBox_e.Text = Mid(sgg, 1, sgg1)
            TextBox_f.Text = Mid(sgg, sgg1 + 2)
            CheckBox1.CheckState = .DataGridOggetti.Item(12, i).Value
            ' The equation is not restored, so it shows again only after the user presses OK.
            TextBoxEquazione.Text = ""
        End With
    End Sub
End Class
