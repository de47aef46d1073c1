''' <summary>
''' This form collects a two-equation differential system (x' and y' in terms of x, y and t), a
''' start time T0, the starting values x(T0) and y(T0), a step and a step count. PulsOk_Click checks
''' each input through the shared Parser, then appends one "CURVAINT3" row to FrmGrafico's object
''' grid, adds a matching description to that form's list and to FrmCronologia's history. Each
''' expression is test-evaluated on a copy in which variables and parameters are replaced by
''' numbers, while the stored text keeps the symbols and parameter names. ImpostaValoriDefault reads
''' a stored row back into the fields, so the columns it reads (8, 9, 11, 12, 13) and the ";"
''' separators must match what PulsOk_Click writes.
''' </summary>
Public Class FrmCurvaIntegrale1

    Private Sub PulsOk_Click(sender As Object, e As System.EventArgs) Handles PulsOk.Click


        Dim StringaF1, StringaF2 As String ' Sistema di equazioni differenziali
        Dim StringaF, StringaG As String ' StringaF e StringaG sono il passo e il numero dei passi
        Dim StringaH, StringaK As String ' StringaH e StringaK sono x(t0) e y(t0)
        Dim StringaIdent3 As String
        Dim TipoGrafico As String
        Dim StringaTemp1, StringaTemp2 As String
        Dim m As Integer

        StringaF1 = TextBox_a.Text
        ' F1 is kept in this form for storage; StringaTemp1 is only a throwaway copy used to check
        ' that the expression can be evaluated.
        StringaF1 = Parser.Da_minuscolo_a_maiuscolo(StringaF1)

        ' Each occurrence of x, y and t becomes "(1)", so the expression turns into a constant the
        ' parser can evaluate: "x*y+t" becomes "(1)*(1)+(1)".
        StringaTemp1 = StringaF1
        StringaTemp1 = Replace(StringaTemp1, "x", "(1)")
        StringaTemp1 = Replace(StringaTemp1, "y", "(1)")
        StringaTemp1 = Replace(StringaTemp1, "t", "(1)")
        StringaTemp1 = Parser.preprocessa(StringaTemp1)

        ' preprocessa signals failure by returning an empty string, with the reason left in
        ' Parser.Errore_Preprocessore.
        If StringaTemp1 = "" Then
            MsgPreprocessore()
            TextBox_a.Focus()
            Exit Sub
        End If

        ' Each parameter name in column 0 of the parameter grid is replaced by its current value
        ' from column 1, in parentheses. With parameter a = 2, "a*(1)" becomes "(2)*(1)". This
        ' happens only on the test copy, so the saved curve still refers to the parameter by name.
        With FrmDefFunz.DataGridParametri
            For m = 0 To MotoreGrafico.NumeroParametri - 1   ' loop su tutti i parametri
                StringaTemp1 = Replace(StringaTemp1, .Item(0, m).Value, "(" & .Item(1, m).Value.ToString & ")")
            Next m
        End With

        ' Only the parser's error flag matters here; the computed value is discarded.
        Parser.valuta(StringaTemp1, "1")
        If Parser.Errore_Parser = 1 Then
            MsgBox("Errore di sintassi (parser)", vbExclamation)
            TextBox_a.Focus()
            Exit Sub
        End If

        ' The stored form of F1 is built from the uppercased user text, not from the substituted
        ' copy.
        StringaF1 = Parser.InseriscePer2(StringaF1)

        StringaF2 = TextBox_b.Text
        StringaF2 = Parser.Da_minuscolo_a_maiuscolo(StringaF2)

        ' Same validation sequence as for F1, applied to the y' equation.
        StringaTemp1 = StringaF2
        StringaTemp1 = Replace(StringaTemp1, "x", "(1)")
        StringaTemp1 = Replace(StringaTemp1, "y", "(1)")
        StringaTemp1 = Replace(StringaTemp1, "t", "(1)")
        StringaTemp1 = Parser.preprocessa(StringaTemp1)

        If StringaTemp1 = "" Then
            MsgPreprocessore()
            TextBox_b.Focus()
            Exit Sub
        End If

        With FrmDefFunz.DataGridParametri
            For m = 0 To MotoreGrafico.NumeroParametri - 1   ' loop su tutti i parametri
                StringaTemp1 = Replace(StringaTemp1, .Item(0, m).Value, "(" & .Item(1, m).Value.ToString & ")")
            Next m
        End With

        Parser.valuta(StringaTemp1, "1")
        If Parser.Errore_Parser = 1 Then
            MsgBox("Errore di sintassi (parser)", vbExclamation)
            TextBox_b.Focus()
            Exit Sub
        End If

        StringaF2 = Parser.InseriscePer2(StringaF2)

        '*****************************************************************************
        StringaTemp2 = TextBox_t0.Text
        ' The starting time may not contain x; a parameter has to be used instead.
        If InStr(StringaTemp2, "x") > 0 Then
            MsgBox("Non utilizzare la lettera x (utilizzare, se necessario, un parametro)", MsgBoxStyle.Exclamation)
            TextBox_t0.Focus()
            Exit Sub
        End If

        StringaTemp2 = Parser.preprocessa(StringaTemp2)
        If StringaTemp2 = "" Then   '' LA funzione preprocessa è l'interfaccia con il preprocessore
            MsgPreprocessore()
            TextBox_t0.Focus()
            Exit Sub
        End If

        'Controllo se StringaTemp2 è esprimibile come numero letterale

        StringaTemp1 = StringaTemp2

        With FrmDefFunz.DataGridParametri
            For m = 0 To MotoreGrafico.NumeroParametri - 1   ' loop su tutti i parametri
                StringaTemp1 = Replace(StringaTemp1, .Item(0, m).Value, "(" & .Item(1, m).Value.ToString & ")")
            Next m
        End With

        ' StringaTemp2 keeps the preprocessed text with parameter names, and that text is what
        ' gets stored as T0. StringaTemp1 is only the evaluated copy.
        Parser.valuta(StringaTemp1, "1")

        If Parser.Errore_Parser = 1 Then
            MsgBox("Errore di sintassi (parser)", vbExclamation)
            TextBox_t0.Focus()
            Exit Sub
        End If
        '*****************************************************************************

        StringaH = TextBox_c.Text
        ' x(T0) is checked like T0. StringaH keeps the preprocessed text with parameter names for
        ' storage.
        If InStr(StringaH, "x") > 0 Then
            MsgBox("Non utilizzare la lettera x (utilizzare, se necessario, un parametro)", MsgBoxStyle.Exclamation)
            TextBox_c.Focus()
            Exit Sub
        End If

        StringaH = Parser.preprocessa(StringaH)
        If StringaH = "" Then
            MsgPreprocessore()
            TextBox_c.Focus()
            Exit Sub
        End If

        StringaTemp1 = StringaH
        With FrmDefFunz.DataGridParametri
            For m = 0 To MotoreGrafico.NumeroParametri - 1   ' loop su tutti i parametri
                StringaTemp1 = Replace(StringaTemp1, .Item(0, m).Value, "(" & .Item(1, m).Value.ToString & ")")
            Next m
        End With
        Parser.valuta(StringaTemp1, "1")
        If Parser.Errore_Parser = 1 Then     'Torna l'errore del parser
            MsgBox("Errore di sintassi (parser)", vbExclamation)
            TextBox_c.Focus()
            Exit Sub
        End If

        ' y(T0) goes through the same checks as x(T0).
        StringaK = TextBox_d.Text
        If InStr(StringaK, "x") > 0 Then
            MsgBox("Non utilizzare la lettera x (utilizzare, se necessario, un parametro)", MsgBoxStyle.Exclamation)
            TextBox_d.Focus()
            Exit Sub
        End If

        StringaK = Parser.preprocessa(StringaK)
        If StringaK = "" Then
            MsgPreprocessore()
            TextBox_d.Focus()
            Exit Sub
        End If

        StringaTemp1 = StringaK
        With FrmDefFunz.DataGridParametri
            For m = 0 To MotoreGrafico.NumeroParametri - 1   ' loop su tutti i parametri
                StringaTemp1 = Replace(StringaTemp1, .Item(0, m).Value, "(" & .Item(1, m).Value.ToString & ")")
            Next m
        End With
        Parser.valuta(StringaTemp1, "1")
        If Parser.Errore_Parser = 1 Then     'Torna l'errore del parser
            MsgBox("Errore di sintassi (parser)", vbExclamation)
            TextBox_d.Focus()
            Exit Sub
        End If

        StringaF = TextBox_e.Text

        If InStr(StringaF, "x") > 0 Then
            MsgBox("Non è lecito utilizzare il simbolo x", MsgBoxStyle.Exclamation)
            TextBox_e.Focus()
            Exit Sub
        End If

        ' Parameters are not substituted for the step, so a parameter name fails in the
        ' preprocessor. Msg1Preprocessore then tells the user not to use parameters.
        StringaF = Parser.preprocessa(StringaF)
        If StringaF = "" Then   '' LA funzione preprocessa è l'interfaccia con il preprocessore
            Msg1Preprocessore()
            TextBox_e.Focus()
            Exit Sub
        End If

        ' The step is replaced by its evaluated result, so the row stores a number rather than the
        ' typed expression. Here any nonzero parser error aborts, not just code 1.
        StringaF = Parser.valuta(StringaF, "1")

        If Parser.Errore_Parser > 0 Then   ' Controllo se ci sono stati errori del parser
            MsgBox("Errore di sintassi (parser) o errore nei dati", vbExclamation)
            TextBox_e.Focus()
            Exit Sub
        End If

        ' A zero step would never advance t. A negative step passes this check.
        If CDbl(StringaF) = 0 Then
            MsgBox("Il passo non può essere nullo", MsgBoxStyle.Exclamation)
            TextBox_e.Focus()
            Exit Sub
        End If

        StringaG = TextBox_f.Text

        ' On failure this handler only moves focus back; it shows no message of its own.
        If Not utilità.ValidaNumeroInteroPositivo(StringaG) Then
            TextBox_f.Focus() : Exit Sub
        End If

        ' The suffix text must match the substrings ImpostaValoriDefault searches for.
        ' RadioButton5, or no radio button checked, gives Y(T).
        If Me.RadioButton3.Checked Then
            TipoGrafico = "; GRAFICO: ORBITA"
        ElseIf Me.RadioButton4.Checked Then
            TipoGrafico = "; GRAFICO: X(T)"
        Else
            TipoGrafico = "; GRAFICO: Y(T)"
        End If

        With FrmGrafico
            ' Column 13 gets "PUNTI" or "NOPUNTI" followed by the graph type. Because "PUNTI" is
            ' contained in "NOPUNTI", the reader has to test for "NOPUNTI".
            If CheckBox1.Checked = True Then
                .DataGridOggetti.Rows.Add(New Object() {Me.BackColor, 0, 1, 0, 100, 0, 0, "CURVAINT3", StringaF1 & ";" & StringaF2, _
                StringaH & ";" & StringaK, 0, StringaF, StringaG & ";" & StringaTemp2, "PUNTI" & TipoGrafico})

                StringaIdent3 = "CURVA INTEGRALE x'=" & StringaF1 & "; y'=" & StringaF2 & "; T0=" & StringaTemp2 & "; x(T0)=" & _
                           StringaH & "; y(T0)=" & StringaK & "; PASSO=" & StringaF & "; N=" & StringaG & "; ALGORITMO RK; PUNTI" & TipoGrafico

            Else
                .DataGridOggetti.Rows.Add(New Object() {Me.BackColor, 0, 1, 0, 100, 0, 0, "CURVAINT3", StringaF1 & ";" & StringaF2, _
        StringaH & ";" & StringaK, 0, StringaF, StringaG & ";" & StringaTemp2, "NOPUNTI" & TipoGrafico})

                ' Unlike the checked branch, this description leaves out "; PUNTI" entirely
                ' instead of writing "NOPUNTI".
                StringaIdent3 = "CURVA INTEGRALE x'=" & StringaF1 & "; y'=" & StringaF2 & "; T0=" & StringaTemp2 & "; x(T0)=" & _
                           StringaH & "; y(T0)=" & StringaK & "; PASSO=" & StringaF & "; N=" & StringaG & "; ALGORITMO RK" & TipoGrafico
            End If

            .ListBoxOggetti.Items.Add(StringaIdent3)

            ' cont_grafici is read before it is incremented, so it equals the index of the item
            ' just added as long as it matches the list's count.
            .ListBoxOggetti.SelectedIndex = MotoreGrafico.cont_grafici
        End With

        MotoreGrafico.cont_grafici += 1
        FrmCronologia.ListBoxCronologia.Items.Add(StringaIdent3)
        FrmCronologia.num_oggetti += 1
        ' num_oggetti has just been incremented, so num_oggetti - 1 selects the newest history
        ' entry.
        FrmCronologia.ListBoxCronologia.SelectedIndex = FrmCronologia.num_oggetti - 1

        FrmGrafico.Focus()
    End Sub


    ''' <summary>
    ''' Turns preprocessor error codes 1 to 4 into messages. Any other code shows nothing, but the
    ''' caller still stops.
    ''' </summary>
    Private Sub MsgPreprocessore()
        Select Case Parser.Errore_Preprocessore
            Case 1
                MsgBox("Valore non definito", MsgBoxStyle.Exclamation)
            Case 2
                MsgBox("Simboli non consentiti o parametro non dichiarato", MsgBoxStyle.Exclamation)
            Case 3
                MsgBox("Parentesi non bilanciate", MsgBoxStyle.Exclamation)
            Case 4
                MsgBox("Errore di sintassi (preprocessore)", MsgBoxStyle.Exclamation)
        End Select
    End Sub
    ''' <summary>
    ''' Used only for the step. It differs from MsgPreprocessore only in the code 2 text, which
    ''' forbids parameters.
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

    Private Sub PulsNuovoParametro_Click(sender As System.Object, e As System.EventArgs) Handles PulsNuovoParametro.Click
        DialogNuovoParametro.ShowDialog()
    End Sub

    ''' <summary>
    ''' i is the row index in FrmGrafico.DataGridOggetti. Each paired column is split at its first
    ''' ";". For "X+Y;X-Y", InStr returns 4, so posFrecciaPrimoPuls is 3, Mid(…, 1, 3) gives "X+Y"
    ''' and Mid(…, 5) gives "X-Y".
    ''' </summary>
    Public Sub ImpostaValoriDefault(i As Integer)

        Dim StringaTemp As String
        Dim posFrecciaPrimoPuls As Integer


        StringaTemp = FrmGrafico.DataGridOggetti(8, i).Value
        posFrecciaPrimoPuls = CInt(InStr(StringaTemp, ";") - 1)

        TextBox_a.Text = Mid(StringaTemp, 1, posFrecciaPrimoPuls)
        TextBox_b.Text = Mid(StringaTemp, posFrecciaPrimoPuls + 2)

        StringaTemp = FrmGrafico.DataGridOggetti(9, i).Value
        posFrecciaPrimoPuls = CInt(InStr(StringaTemp, ";") - 1)

        TextBox_c.Text = Mid(StringaTemp, 1, posFrecciaPrimoPuls)
        TextBox_d.Text = Mid(StringaTemp, posFrecciaPrimoPuls + 2)

        ' Column 11 holds the evaluated step, so an expression originally typed for the step comes
        ' back as its number.
        TextBox_e.Text = FrmGrafico.DataGridOggetti(11, i).Value ' passo

        ' Column 12 stores N before T0, the reverse of the order in which the form validates them.
        StringaTemp = FrmGrafico.DataGridOggetti(12, i).Value ' N e t0

        posFrecciaPrimoPuls = CInt(InStr(StringaTemp, ";") - 1)

        TextBox_f.Text = Mid(StringaTemp, 1, posFrecciaPrimoPuls)
        TextBox_t0.Text = Mid(StringaTemp, posFrecciaPrimoPuls + 2)


        StringaTemp = FrmGrafico.DataGridOggetti(13, i).Value

        ' The graph type is recovered from the same suffixes PulsOk_Click writes. Anything not
        ' recognised falls back to RadioButton5.
        If InStr(StringaTemp, "; GRAFICO: ORBITA") > 0 Then
            RadioButton3.Checked = True
        ElseIf InStr(StringaTemp, "; GRAFICO: X(T)") > 0 Then
            RadioButton4.Checked = True
        Else
            RadioButton5.Checked = True
        End If

        If InStr(StringaTemp, "NOPUNTI") > 0 Then
            CheckBox1.Checked = False
        Else
            CheckBox1.Checked = True
        End If
    End Sub

    ''' <summary>
    ''' Copies the current field contents, still unvalidated, into FrmTabellaCurvaIntegrale. It
    ''' places the caret at the end of the first box before showing that form.
    ''' </summary>
    Private Sub Label14_Click(sender As System.Object, e As System.EventArgs) Handles Label14.Click
        With FrmTabellaCurvaIntegrale
            .TextBox_a.Text = TextBox_a.Text
            .TextBox_b.Text = TextBox_b.Text
            .TextBox_c.Text = TextBox_c.Text
            .TextBox_d.Text = TextBox_d.Text
            .TextBox_e.Text = TextBox_e.Text
            .TextBox_f.Text = TextBox_f.Text
            .TextBox_t0.Text = TextBox_t0.Text

            .TextBox_a.SelectionStart = Len(.TextBox_a.Text)
            .ComboBox1.SelectedIndex = 4

            .Show()
            .TextBox_a.Focus()
        End With
    End Sub

    ''' <summary>
    ''' Hover colour changes give the clickable labels a link-like look; Label15 and Label16 repeat
    ''' the pattern.
    ''' </summary>
    Private Sub Label14_MouseEnter(sender As System.Object, e As System.EventArgs) Handles Label14.MouseEnter
        Label14.ForeColor = Color.DodgerBlue
    End Sub

    Private Sub Label14_MouseLeave(sender As System.Object, e As System.EventArgs) Handles Label14.MouseLeave
        Label14.ForeColor = Color.DarkBlue
    End Sub

    Private Sub Label15_MouseEnter(sender As System.Object, e As System.EventArgs) Handles Label15.MouseEnter
        Label15.ForeColor = Color.DodgerBlue
    End Sub

    Private Sub Label15_MouseLeave(sender As System.Object, e As System.EventArgs) Handles Label15.MouseLeave
        Label15.ForeColor = Color.DarkBlue
    End Sub

    ''' <summary>
    ''' Passes the starting values x(T0) and y(T0) to FrmDefPunto as a point's abscissa and
    ''' ordinate.
    ''' </summary>
    Private Sub Label15_Click(sender As System.Object, e As System.EventArgs) Handles Label15.Click
        With FrmDefPunto
            .TextBoxAscissa.Text = TextBox_c.Text
            .TextBoxOrdinata.Text = TextBox_d.Text
            .TextBoxAscissa.SelectionStart = Len(.TextBoxAscissa.Text)
            .Show()
            .TextBoxAscissa.Focus()
        End With
    End Sub

    ''' <summary>
    ''' The caption is set before showing FrmBrowser, and the page is loaded into its embedded
    ''' WebBrowser afterwards.
    ''' </summary>
    Private Sub PulsHelp_Click(sender As Object, e As EventArgs) Handles PulsHelp.Click
        FrmBrowser.Text = "EffeDiX - Videoguida - Video 15"
        FrmBrowser.Show()
        FrmBrowser.WebBrowser1.Navigate("https://www.videoguida.example/EffeDiX/video015.htm")
    End Sub

    Private Sub Label16_Click(sender As Object, e As EventArgs) Handles Label16.Click
        Dim DirectoryPath As String = My.Application.Info.DirectoryPath

        ' Any error raised while starting the document jumps to L0. Exit Sub keeps the success
        ' path from falling through to the message.
        On Error GoTo L0
        Process.Start(DirectoryPath & "\Info_sistemi2.pdf")

        Exit Sub

L0:     MsgBox("File non accessibile." & vbNewLine & vbNewLine & "Possibili cause:" & vbNewLine & "    - Adobe Reader non installato" & vbNewLine & "    - File non trovato")
    End Sub

    Private Sub Label16_MouseLeave(sender As Object, e As EventArgs) Handles Label16.MouseLeave
        Label16.ForeColor = Color.DarkBlue
    End Sub

    Private Sub Label16_MouseEnter(sender As Object, e As EventArgs) Handles Label16.MouseEnter
        Label16.ForeColor = Color.DodgerBlue
    End Sub
End Class
