' Validates a parametric curve x(t), y(t), a t range, two field components a and b, a scale k and
' a count n, then adds two plotted objects: the curve itself ("CURVA") and the vector field along
' it ("CAMPO1"). Each expression goes through Parser.preprocessa, where an empty result means
' rejection with the reason in Errore_Preprocessore, then through a trial Parser.valuta whose
' Errore_Parser decides acceptance. Accepted objects become rows of FrmGrafico.DataGridOggetti and
' entries in its list box. MotoreGrafico.cont_grafici grows by one per added row, and
' ImpostaValoriDefault reads back the same column positions that the "CAMPO1" row writes.
Option Explicit On
Public Class FrmCampoVet1

    Private Sub PulsOK_Click(sender As Object, e As EventArgs) Handles PulsOK.Click

        ' Everything is declared String: Stringa and ss are reused for trial expressions,
        ' evaluated numbers, and later the flag and mode values stored in the grid.
        Dim Asc, Ord, t1, t2, k, a, b, n, Stringa, ss As String
        Asc = TextBoxAscissa.Text

        ' The user types the component in t, and any x is rewritten to t in the text box, so what
        ' the user sees matches what gets stored.
        If InStr(Asc, "x") > 0 Then
            TextBoxAscissa.Text = Replace(Asc, "x", "t")
            Asc = TextBoxAscissa.Text
            MsgBox("Nellcampo x(t) la variabile x è stata sostituita dalla variabile t", MsgBoxStyle.Exclamation)
        End If

        Asc = Parser.Da_minuscolo_a_maiuscolo(Asc)

        Asc = Replace(Asc, "t", "x")
        Asc = Parser.preprocessa(Asc)
        If Asc = "" Then
            MsgPreprocessore()
            TextBoxAscissa.Focus()
            Exit Sub
        End If
        Stringa = Asc

        ' Each declared parameter name (column 0) is replaced by its value (column 1) in
        ' parentheses, e.g. a name with value 2 becomes "(2)". This happens only on the trial
        ' copy, so Asc keeps the parameter names.
        With FrmDefFunz.DataGridParametri

            For i As Integer = 0 To MotoreGrafico.NumeroParametri - 1
                Stringa = Replace(Stringa, .Item(0, i).Value, "(" & .Item(1, i).Value.ToString & ")")
            Next
        End With
        ' The returned value is ignored: the trial evaluation at 1 only sets Errore_Parser, and
        ' only code 1 rejects the component.
        Parser.valuta(Stringa, "1")

        If Parser.Errore_Parser = 1 Then
            MsgBox("Errore di sintassi (parser)", MsgBoxStyle.Exclamation)
            TextBoxAscissa.Focus()
            Exit Sub
        End If

        Asc = Replace(Asc, "x", "t")

        Ord = TextBoxOrdinata.Text

        If InStr(Ord, "x") > 0 Then
            TextBoxOrdinata.Text = Replace(Ord, "x", "t")
            Ord = TextBoxOrdinata.Text
            MsgBox("Nel campo y(t) la variabile x è stata sostituita dalla variabile t", MsgBoxStyle.Exclamation)
        End If

        Ord = Parser.Da_minuscolo_a_maiuscolo(Ord)

        Ord = Replace(Ord, "t", "x")
        Ord = Parser.preprocessa(Ord)
        If Ord = "" Then
            MsgPreprocessore()
            TextBoxOrdinata.Focus()
            Exit Sub
        End If

        Stringa = Ord
        With FrmDefFunz.DataGridParametri

            For i As Integer = 0 To MotoreGrafico.NumeroParametri - 1
                Stringa = Replace(Stringa, .Item(0, i).Value, "(" & .Item(1, i).Value.ToString & ")")
            Next
        End With
        Parser.valuta(Stringa, "1")

        If Parser.Errore_Parser = 1 Then
            MsgBox("Errore di sintassi (parser)", MsgBoxStyle.Exclamation)
            TextBoxOrdinata.Focus()
            Exit Sub
        End If

        Ord = Replace(Ord, "x", "t")

        ' Range bounds must be constants: x is refused and no parameters are substituted, and
        ' rejections use the Msg1Preprocessore wording.
        t1 = TextBoxMin.Text
        If InStr(t1, "x") > 0 Then
            MsgBox("Non è lecito utilizzare il simbolo x", MsgBoxStyle.Exclamation)
            TextBoxMin.Focus()
            Exit Sub
        End If

        t1 = Parser.preprocessa(t1)
        If t1 = "" Then
            Msg1Preprocessore()
            TextBoxMin.Focus()
            Exit Sub
        End If

        Stringa = t1
        Stringa = Parser.valuta(Stringa, "1")
        If Parser.Errore_Parser > 0 Then
            MsgBox("Errore di sintassi (parser) o errore nei dati", MsgBoxStyle.Exclamation)
            TextBoxMin.Focus()
            Exit Sub
        End If
        t2 = TextBoxMax.Text
        If InStr(t2, "x") > 0 Then
            MsgBox("Non è lecito utilizzare il simbolo x", MsgBoxStyle.Exclamation)
            TextBoxMax.Focus()
            Exit Sub
        End If
        t2 = Parser.preprocessa(t2)
        If t2 = "" Then
            Msg1Preprocessore()
            TextBoxMax.Focus()
            Exit Sub
        End If
        Ss = t2
        ' Ss keeps the evaluated upper bound.
        Ss = Parser.valuta(Ss, "1")
        If Parser.Errore_Parser > 0 Then
            MsgBox("Errore di sintassi (parser) o errore nei dati", MsgBoxStyle.Exclamation)
            TextBoxMax.Focus()
            Exit Sub
        End If
        ' Both evaluated bounds are compared as Double, so 0 and 6.28 pass, equal bounds pass, and
        ' 5 and 1 are refused.
        If Not (CDbl(Stringa) <= CDbl(Ss)) Then
            MsgBox("Deve essere minimo ≤ massimo", MsgBoxStyle.Exclamation)
            TextBoxMin.Focus()
            Exit Sub
        End If
        a = TextBox_a.Text
        a = Parser.Da_minuscolo_a_maiuscolo(a)
        Stringa = a
        ' The components a and b may use x and y, so both become (1) in the trial copy before
        ' preprocessing and parameter substitution.
        Stringa = Replace(Stringa, "x", "(1)")
        Stringa = Replace(Stringa, "y", "(1)")

        Stringa = Parser.preprocessa(Stringa)

        If Stringa = "" Then
            MsgPreprocessore()
            TextBox_a.Focus()
            Exit Sub
        End If

        With FrmDefFunz.DataGridParametri
            For i As Integer = 0 To MotoreGrafico.NumeroParametri - 1
                Stringa = Replace(Stringa, .Item(0, i).Value, "(" & .Item(1, i).Value.ToString & ")")
            Next
        End With

        Parser.valuta(Stringa, "1")

        If Parser.Errore_Parser = 1 Then
            MsgBox("Errore di sintassi (parser)", MsgBoxStyle.Exclamation)
            TextBox_a.Focus()
            Exit Sub
        End If

        ' The value stored for a comes from Parser.InseriscePer1 applied to the raw text, not from
        ' the trial copy.
        a = Parser.InseriscePer1(a)

        b = TextBox_b.Text
        b = Parser.Da_minuscolo_a_maiuscolo(b)
        Stringa = b
        Stringa = Replace(Stringa, "x", "(1)")
        Stringa = Replace(Stringa, "y", "(1)")

        Stringa = Parser.preprocessa(Stringa)

        If Stringa = "" Then
            MsgPreprocessore()
            TextBox_b.Focus()
            Exit Sub
        End If

        With FrmDefFunz.DataGridParametri
            For i As Integer = 0 To MotoreGrafico.NumeroParametri - 1
                Stringa = Replace(Stringa, .Item(0, i).Value, "(" & .Item(1, i).Value.ToString & ")")
            Next
        End With

        Parser.valuta(Stringa, "1")

        If Parser.Errore_Parser = 1 Then
            MsgBox("Errore di sintassi (parser)", MsgBoxStyle.Exclamation)
            TextBox_b.Focus()
            Exit Sub
        End If

        b = Parser.InseriscePer1(b)

        k = TextBox_k.Text
        If InStr(k, "x") > 0 Then
            MsgBox("Non è lecito utilizzare il simbolo x", MsgBoxStyle.Exclamation)
            TextBox_k.Focus()
            Exit Sub
        End If

        k = Parser.preprocessa(k)

        If k = "" Then
            Msg1Preprocessore()
            TextBox_k.Focus()
            Exit Sub
        End If

        Stringa = k
        Stringa = Parser.valuta(Stringa, "1")
        If Parser.Errore_Parser > 0 Then
            MsgBox("Errore di sintassi (parser) o errore nei dati", MsgBoxStyle.Exclamation)
            TextBox_k.Focus()
            Exit Sub
        End If

        ' The evaluated string is compared with a number, so k = 0 is accepted and only negative
        ' values are refused.
        If Stringa < 0 Then
            MsgBox("k non può essere negativo", MsgBoxStyle.Exclamation)
            TextBox_k.Focus()
            Exit Sub
        End If

        n = TextBox_n.Text
        ' n is checked only through utilità.ValidaNumeroInteroPositivo; on failure this method
        ' just moves the focus back to the field.
        If Not utilità.ValidaNumeroInteroPositivo(TextBox_n.Text) Then
            TextBox_n.Focus()
            Exit Sub
        End If

        Dim nomecurva As String
        With FrmGrafico
            nomecurva = "CURVA DI EQUAZIONI x(t)=" & Asc & "; y(t)=" & Ord & " CON " & t1 & " ≤ t ≤ " & t2
            .ListBoxOggetti.Items.Add(nomecurva)
            ' The new item's index is taken as cont_grafici before the increment, which assumes
            ' the list box count and the counter stay in step.
            .ListBoxOggetti.SelectedIndex = MotoreGrafico.cont_grafici
            ' Column layout: 0 colour, 7 object type, 8 x(t), 9 y(t), 11 and 12 t range; the curve
            ' row is added before the field row.
            .DataGridOggetti.Rows.Add(Me.BackColor, 0, 1, 0, 100, 0, 0, "CURVA", Asc, Ord, 0, t1, t2)
        End With
        MotoreGrafico.cont_grafici = MotoreGrafico.cont_grafici + 1

        ' Only the curve is recorded in the history list, and its selection follows num_oggetti.
        With FrmCronologia
            .ListBoxCronologia.Items.Add(nomecurva)
            .num_oggetti += 1
            .ListBoxCronologia.SelectedIndex = .num_oggetti - 1
        End With

        ' Every accepted curve clears the continuity setting in FrmImpostazioni.
        FrmImpostazioni.CheckBoxContinuità.Checked = False

        Dim nomevettore As String
        With FrmGrafico
            nomevettore = "CAMPO VETTORIALE (" & a & ", " & b & ") SU CURVA x(t)=" & Asc & ", y(t)=" & Ord & " CON " & t1 & " ≤ t ≤ " & t2 & "; n=" & n & "; k=" & k
            ' ss becomes the normalisation flag for column 19 ("NORM" or empty). Stringa becomes
            ' the mode for column 20: empty for the full field, otherwise the normal or tangential
            ' component. Each choice is also appended to the label.
            If CheckBox1.Checked Then
                nomevettore += "; NORM"
                ss = "NORM"
            Else
                ss = ""
            End If
            If RadioButton1.Checked Then
                stringa = ""
            ElseIf RadioButton2.Checked Then
                stringa = "COMPONENTE NORMALE"
                nomevettore = nomevettore & "; " & stringa
            Else
                stringa = "COMPONENTE TANGENZIALE"
                nomevettore = nomevettore & "; " & stringa
            End If
            .ListBoxOggetti.Items.Add(nomevettore)
            .ListBoxOggetti.SelectedIndex = MotoreGrafico.cont_grafici
            ' The field row repeats the curve columns, then stores a in 13, b in 16, n in 17, k in
            ' 18, the flag in 19 and the mode in 20; columns 14 and 15 hold zeros.
            .DataGridOggetti.Rows.Add(Me.BackColor, 0, 1, 0, 100, 0, 0, "CAMPO1", Asc, Ord, 0, t1, t2, a, 0, 0, b, n, k, ss, stringa)
        End With
        MotoreGrafico.cont_grafici = MotoreGrafico.cont_grafici + 1

        FrmGrafico.Focus()
    End Sub

    Private Sub PulsNuovoParametro_Click(sender As Object, e As EventArgs) Handles PulsNuovoParametro.Click
        DialogNuovoParametro.ShowDialog()
    End Sub

    ''' <summary>
    ''' Fills the form from row i of DataGridOggetti. The row needs the "CAMPO1" layout because
    ''' columns up to 20 are read. Any mode other than empty or "COMPONENTE NORMALE" selects
    ''' RadioButton3.
    ''' </summary>
    Public Sub ImpostaValoriDefault(ByVal i As Integer)

        With FrmGrafico.DataGridOggetti
            TextBoxAscissa.Text = .Item(8, i).Value
            TextBoxOrdinata.Text = .Item(9, i).Value
            TextBoxMin.Text = .Item(11, i).Value
            TextBoxMax.Text = .Item(12, i).Value
            TextBox_a.Text = .Item(13, i).Value
            TextBox_b.Text = .Item(16, i).Value
            TextBox_n.Text = .Item(17, i).Value
            TextBox_k.Text = .Item(18, i).Value
            If .Item(19, i).Value = "NORM" Then
                CheckBox1.Checked = True
            Else
                CheckBox1.Checked = False
            End If
            If .Item(20, i).Value = "" Then
                RadioButton1.Checked = True
            ElseIf .Item(20, i).Value = "COMPONENTE NORMALE" Then
                RadioButton2.Checked = True
            Else
                RadioButton3.Checked = True
            End If
        End With

    End Sub

    ''' <summary>
    ''' Messages for constant fields (bounds and k): code 2 tells the user that parameters are not
    ''' allowed there. A code outside 1–4 shows nothing.
    ''' </summary>
    Private Sub Msg1Preprocessore()
        Select Case Parser.Errore_Preprocessore
            Case 1
                MsgBox("Valore non definito", MsgBoxStyle.Exclamation)
            Case 2
                MsgBox("Simboli non consentiti. Non utilizzare parametri", MsgBoxStyle.Exclamation)
            Case 3
                MsgBox("Parentesi non bilanciate", MsgBoxStyle.Exclamation)
            Case 4
                MsgBox("Errore di sintassi (preprocessore)", MsgBoxStyle.Exclamation)
        End Select
    End Sub

    ''' <summary>
    ''' Messages for expression fields, where code 2 may also mean an undeclared parameter. As in
    ''' Msg1Preprocessore, a code outside 1–4 shows nothing.
    ''' </summary>
    Private Sub MsgPreprocessore()
        Select Case Parser.Errore_Preprocessore
            Case 1
                MsgBox("Componente non definita", MsgBoxStyle.Exclamation)
            Case 2
                MsgBox("Simboli non consentiti o parametro non dichiarato", MsgBoxStyle.Exclamation)
            Case 3
                MsgBox("Parentesi non bilanciate", MsgBoxStyle.Exclamation)
            Case 4
                MsgBox("Errore di sintassi (preprocessore)", MsgBoxStyle.Exclamation)
        End Select
    End Sub

End Class
