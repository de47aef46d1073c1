''' <summary>
''' Adds a straight line through two points (a; b) and (c; d) to the drawing. The OK handler first
''' checks each coordinate text, with parameter names replaced by their values, through the
''' preprocessor and the parser. It then records the line as text and as a grid row in FrmGrafico
''' and in the history list. When no parameter is used, it also shows the line's equation.
''' ImpostaValoriDefault refills the form from one of those grid rows, using the same column layout
''' the handler writes.
''' </summary>
Public Class FrmRettaPerDuePunti

    Private Sub PulsOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PulsOk.Click
        Dim a_str, b_str, c_str, d_str, equazione_str, appo_str As String
        Dim coeff, coeffA, coeffB, ris, l, m As Double
        ' Set when any coordinate mentions a defined parameter; the equation is then left blank,
        ' because the stored coordinate strings still hold parameter names rather than numbers.
        Dim mancaparametro As Boolean = False
        Dim DefinitoPunti As Integer
        Dim ris_parser, ris_utilita As Object
        Dim k, i As Integer


        TextBoxEquazione.Text = ""

        'test sui valori di a, b, c, d

        a_str = TextBox_a.Text
        ' The letter x is refused outright, since a coordinate here must be a constant or a
        ' parameter, never the variable.
        If InStr(a_str, "x") > 0 Then
            MsgBox("Non utilizzare la lettera x (utilizzare, se necessario, un parametro)", MsgBoxStyle.Exclamation)
            TextBox_a.Focus()
            Exit Sub
        End If
        ' An empty result from preprocessa means failure; the reason is left in
        ' Parser.Errore_Preprocessore, which MsgPreprocessore reads.
        a_str = Parser.preprocessa(a_str)
        If a_str = "" Then
            MsgPreprocessore()
            TextBox_a.Focus()
            Exit Sub
        End If
        equazione_str = a_str
        With FrmDefFunz.DataGridParametri
            ' Column 0 of the parameter grid holds the name and column 1 its value; each
            ' occurrence is replaced by the value in parentheses so that signs survive. For
            ' example, k with value -2 turns 3*k into 3*(-2).
            For i = 0 To MotoreGrafico.NumeroParametri - 1
                If InStr(equazione_str, .Item(0, i).Value) > 0 Then mancaparametro = True
                equazione_str = Replace(equazione_str, .Item(0, i).Value, "(" & .Item(1, i).Value.ToString & ")", , , CompareMethod.Binary)
            Next i
        End With
        ' The value is only a syntax check on the substituted text; equazione_str is reused as
        ' scratch and only Errore_Parser matters here.
        equazione_str = Parser.valuta(equazione_str, "1")
        If Parser.Errore_Parser = 1 Then
            MsgBox("Errore di sintassi (parser)", MsgBoxStyle.Exclamation)
            TextBox_a.Focus()
            Exit Sub
        End If

        ' The same four checks (no x, preprocess, substitute parameters, parse) repeat for b, c
        ' and d, each refocusing its own box on error.
        b_str = TextBox_b.Text
        If InStr(b_str, "x") > 0 Then
            MsgBox("Non utilizzare la lettera x (utilizzare, se necessario, un parametro)", MsgBoxStyle.Exclamation)
            TextBox_b.Focus()
            Exit Sub
        End If
        b_str = Parser.preprocessa(b_str)
        If b_str = "" Then
            MsgPreprocessore()
            TextBox_b.Focus()
            Exit Sub
        End If
        equazione_str = b_str
        With FrmDefFunz.DataGridParametri
            For i = 0 To MotoreGrafico.NumeroParametri - 1
                If InStr(equazione_str, .Item(0, i).Value) > 0 Then mancaparametro = True
                equazione_str = Replace(equazione_str, .Item(0, i).Value, "(" & .Item(1, i).Value.ToString & ")", , , CompareMethod.Binary)
            Next i
        End With
        equazione_str = Parser.valuta(equazione_str, "1")
        If Parser.Errore_Parser = 1 Then
            MsgBox("Errore di sintassi (parser)", MsgBoxStyle.Exclamation)
            TextBox_b.Focus()
            Exit Sub
        End If

        c_str = TextBox_c.Text
        If InStr(c_str, "x") > 0 Then
            MsgBox("Non utilizzare la lettera x (utilizzare, se necessario, un parametro)", MsgBoxStyle.Exclamation)
            TextBox_c.Focus()
            Exit Sub
        End If
        c_str = Parser.preprocessa(c_str)
        If c_str = "" Then
            MsgPreprocessore()
            TextBox_c.Focus()
            Exit Sub
        End If
        equazione_str = c_str
        With FrmDefFunz.DataGridParametri
            For i = 0 To MotoreGrafico.NumeroParametri - 1
                If InStr(equazione_str, .Item(0, i).Value) > 0 Then mancaparametro = True
                equazione_str = Replace(equazione_str, .Item(0, i).Value, "(" & .Item(1, i).Value.ToString & ")", , , CompareMethod.Binary)
            Next i
        End With
        equazione_str = Parser.valuta(equazione_str, "1")
        If Parser.Errore_Parser = 1 Then
            MsgBox("Errore di sintassi (parser)", MsgBoxStyle.Exclamation)
            TextBox_c.Focus()
            Exit Sub
        End If

        d_str = TextBox_d.Text
        If InStr(d_str, "x") > 0 Then
            MsgBox("Non utilizzare la lettera x (utilizzare, se necessario, un parametro)", MsgBoxStyle.Exclamation)
            TextBox_d.Focus()
            Exit Sub
        End If
        d_str = Parser.preprocessa(d_str)
        If d_str = "" Then
            MsgPreprocessore()
            TextBox_d.Focus()
            Exit Sub
        End If
        equazione_str = d_str
        With FrmDefFunz.DataGridParametri
            For i = 0 To MotoreGrafico.NumeroParametri - 1
                If InStr(equazione_str, .Item(0, i).Value) > 0 Then mancaparametro = True
                equazione_str = Replace(equazione_str, .Item(0, i).Value, "(" & .Item(1, i).Value.ToString & ")", , , CompareMethod.Binary)
            Next i
        End With
        equazione_str = Parser.valuta(equazione_str, "1")
        If Parser.Errore_Parser = 1 Then
            MsgBox("Errore di sintassi (parser)", MsgBoxStyle.Exclamation)
            TextBox_d.Focus()
            Exit Sub
        End If

        If CheckBox1.Checked Then
            DefinitoPunti = 1
        Else
            DefinitoPunti = 0
        End If


        'costruzione stringa in lista oggetti e in DataGridOggetti del disegno

        With FrmGrafico
            ' With a=1, b=2, c=3, d=6 and the box checked, this gives "RETTA PER (1; 2); (3; 6);
            ' PUNTI".
            appo_str = "RETTA PER (" & a_str & "; " & b_str & "); (" & c_str & "; " & d_str & ")"
            If DefinitoPunti Then
                appo_str = appo_str & "; PUNTI"
            End If
            .ListBoxOggetti.Items.Add(appo_str)
            ' The new item's index is taken from cont_grafici before it is incremented below, so
            ' the counter must match the number of items already in the list.
            .ListBoxOggetti.SelectedIndex = MotoreGrafico.cont_grafici
            ' Column layout that ImpostaValoriDefault relies on: 7 is the type tag, 8 and 9 hold
            ' the first point, 10 is 0, 11 and 12 hold the second point, and 13 holds the points
            ' flag.
            .DataGridOggetti.Rows.Add(Me.BackColor, 0, 1, 0, 100, 0, 0, "RETTA3", a_str, b_str, 0, c_str, d_str, DefinitoPunti)
        End With

        MotoreGrafico.cont_grafici = MotoreGrafico.cont_grafici + 1

        MotoreGrafico.ControllaPuntoForzato()

        'devo aggirare obbligatoriamente il problema della selezione (o deselezione)
        'degli oggetti presenti in cronologia, perciò devio i messaggi alle rispettive procedure
        FrmCronologia.ListBoxCronologia.Items.Add(appo_str)
        ' num_oggetti is kept in step with the history list so that the new last entry can be
        ' selected.
        FrmCronologia.num_oggetti += 1
        FrmCronologia.ListBoxCronologia.SelectedIndex = FrmCronologia.num_oggetti - 1


        'calcolo equazione della retta
        If mancaparametro = False Then 'devo essere sicuro che ad ogni parametro esistente sia stato assegnato un valore
            ' The object is already registered at this point, so a parse failure below only clears
            ' the equation and does not undo the insertion.
            ris_parser = Parser.valuta(a_str, "1")
            If Parser.Errore_Parser > 0 Then
                TextBoxEquazione.Text = ""
                FrmGrafico.Focus()
                Exit Sub
            End If
            ' coeff and coeffB are x1 and y1; coeffA and ris, read next, are x2 and y2.
            coeff = CDbl(ris_parser)
            ris_parser = Parser.valuta(b_str, "1")
            If Parser.Errore_Parser > 0 Then
                TextBoxEquazione.Text = ""
                FrmGrafico.Focus()
                Exit Sub
            End If
            coeffB = CDbl(ris_parser)
            ris_parser = Parser.valuta(c_str, "1")
            If Parser.Errore_Parser > 0 Then
                TextBoxEquazione.Text = ""
                FrmGrafico.Focus()
                Exit Sub
            End If
            coeffA = CDbl(ris_parser)
            ris_parser = Parser.valuta(d_str, "1")
            If Parser.Errore_Parser > 0 Then
                TextBoxEquazione.Text = ""
                FrmGrafico.Focus()
                Exit Sub
            End If
            ris = CDbl(ris_parser)
            ' Identical points define no line, so the box is left empty; this branch returns
            ' without focusing FrmGrafico.
            If coeffA = coeff And ris = coeffB Then
                TextBoxEquazione.Text = ""
                Exit Sub 'coincidenza di tutti e quattro i punti
            ElseIf coeffA = coeff Then
                'retta parallela allasse y
                TextBoxEquazione.Text = "x=" & Format(coeff, "0.########")
            Else
                'retta in forma congeneri
                l = (ris - coeffB) / (coeffA - coeff)
                ' Slope l = (y2 - y1) / (x2 - x1) and intercept m = y1 - l*x1. For (1; 2) and (3;
                ' 6): l = 4/2 = 2, m = -2 + 2 = 0.
                m = -l * coeff + coeffB 'componente noto

                ' Format keeps at most eight decimals and drops trailing zeros, so 0.5 stays 0.5
                ' and 2.0 becomes 2.
                equazione_str = utilità.TermineMonomiale("x", Format(l, "0.########"), True) + utilità.TermineMonomiale("", Format(m, "0.########"), False)
                ' An empty result from the two terms is replaced by "0", so the equation never
                ' reads "y=" alone and the Mid check below always has a character to inspect.
                If equazione_str = "" Then equazione_str = "0"
                If Mid(equazione_str, 1, 1) = "+" Then
                    equazione_str = Mid(equazione_str, 2)
                End If
                TextBoxEquazione.Text = "y=" & equazione_str
            End If
        Else
            TextBoxEquazione.Text = ""
        End If
        FrmGrafico.Focus()
    End Sub


    Private Sub MsgPreprocessore()
        ' Codes other than 1 to 4 show no message, although the caller still refocuses the box and
        ' stops.
        Select Case Parser.Errore_Preprocessore
            Case 1
                MsgBox("Coefficiente non definito", MsgBoxStyle.Exclamation)
            Case 2
                MsgBox("Simboli non consentiti o parametro non dichiarato", MsgBoxStyle.Exclamation)
            Case 3
                MsgBox("Parentesi non bilanciate", MsgBoxStyle.Exclamation)
            Case 4
                MsgBox("Errore di sintassi (preprocessore)", MsgBoxStyle.Exclamation)
        End Select
    End Sub


    Private Sub PulsNuovoParametro_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PulsNuovoParametro.Click
        ' Opens the dialog for defining a new parameter, which the substitution loop will then
        ' pick up from the parameter grid.
        DialogNuovoParametro.ShowDialog()
    End Sub

    ''' <summary>
    ''' Row i must have the layout written by the OK handler, with coordinates in columns 8, 9, 11
    ''' and 12.
    ''' </summary>
    Public Sub ImpostaValoriDefault(ByVal i As Integer)
        TextBox_a.Text = FrmGrafico.DataGridOggetti.Item(8, i).Value
        TextBox_b.Text = FrmGrafico.DataGridOggetti.Item(9, i).Value
        TextBox_c.Text = FrmGrafico.DataGridOggetti.Item(11, i).Value
        TextBox_d.Text = FrmGrafico.DataGridOggetti.Item(12, i).Value

        ' The points flag is stored as 1 or 0; any value other than 1 leaves the box unchecked.
        If FrmGrafico.DataGridOggetti.Item(13, i).Value = 1 Then
            CheckBox1.Checked = True
        Else
            CheckBox1.Checked = False
        End If

        TextBoxEquazione.Text = ""
    End Sub

End Class
