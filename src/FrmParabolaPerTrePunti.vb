' Builds the parabola y = ax²+bx+c through three points whose six coordinates are typed as
' expressions. The OK handler checks each coordinate in turn: no x, then the preprocessor, then
' parameter substitution, then a parser syntax check. It stops at the first failure and focuses
' that box. Once all pass, it records the object in FrmGrafico's list and grid and in the history
' list, and solves for the coefficients only when no parameter was used. The grid row written here
' is the layout ImpostaValoriDefault reads back, so column indices in both places must change
' together.
Imports System.Math
Public Class FrmParabolaPerTrePunti
    ''' <summary>
    ''' Each of the six text boxes, from A's abscissa to C's ordinate, goes through the same four
    ''' checks before anything is written. Any failure exits with nothing recorded, so a half-added
    ''' object cannot occur.
    ''' </summary>
    Private Sub PulsOk_Click(ByVal sender As Object, ByVal ee As System.EventArgs) Handles PulsOk.Click
        Dim a, b, c, d, e, f As String
        Dim funzione_valutata As String
        Dim cont_param As Integer
        Dim n As Integer
        ' Starts False and is only ever set to True. A parameter found in any one coordinate keeps
        ' it True for the rest of the handler and suppresses the numeric equation at the end.
        Dim flag_parametro As Boolean

        a = TextBox_a.Text         ' Ascissa punto A
        ' InStr with the default binary comparison catches only a lowercase x. That letter is
        ' reserved for the graph variable, so a coordinate must be a constant expression or use a
        ' declared parameter.
        If InStr(a, "x") > 0 Then
            MsgBox("Non utilizzare la lettera x (utilizzare, se necessario, un parametro)", MsgBoxStyle.Exclamation)
            TextBox_a.Focus()
            Exit Sub
        End If

        ' Esegue il preprocessore 
        a = Parser.preprocessa(a)
        ' An empty string from the preprocessor signals failure. The reason is left in
        ' Parser.Errore_Preprocessore, which MsgPreprocessore turns into a message.
        If a = "" Then
            MsgPreprocessore()
            TextBox_a.Focus()
            Exit Sub
        End If

        ' Controllo sull'assenza di parametri
        funzione_valutata = a
        With FrmDefFunz.DataGridParametri

            ' Each parameter name from column 0 is replaced by its current value from column 1,
            ' wrapped in parentheses so precedence survives. For example, with k = -2, "3*k"
            ' becomes "3*(-2)". Only the copy is rewritten, so the variable itself keeps the
            ' parameter name that is later stored in the grid. With zero parameters the loop does
            ' not run.
            For cont_param = 0 To MotoreGrafico.NumeroParametri - 1
                If InStr(funzione_valutata, .Item(0, cont_param).Value) > 0 Then flag_parametro = True
                funzione_valutata = Replace(funzione_valutata, .Item(0, cont_param).Value, "(" & .Item(1, cont_param).Value.ToString & ")")
            Next

        End With

        ' Esegue il parser (per il controllo della sintassi)
        Parser.valuta(funzione_valutata, "1")
        ' The "1" passed as x is only a placeholder, since x was already rejected. Only the error
        ' flag is looked at here, and the result is discarded.
        If Parser.Errore_Parser = 1 Then
            MsgBox("Errore di sintassi (parser)", MsgBoxStyle.Exclamation)
            TextBox_a.Focus()
            Exit Sub
        End If

        ' Same four checks for the ordinate of A.
        b = TextBox_b.Text         ' Ordinata punto A
        If InStr(b, "x") > 0 Then
            MsgBox("Non utilizzare la lettera x (utilizzare, se necessario, un parametro)", MsgBoxStyle.Exclamation)
            TextBox_b.Focus()
            Exit Sub
        End If

        ' Esegue il preprocessore 
        b = Parser.preprocessa(b)
        If b = "" Then
            MsgPreprocessore()
            TextBox_b.Focus()
            Exit Sub
        End If

        ' Controllo sull'assenza di parametri
        funzione_valutata = b
        With FrmDefFunz.DataGridParametri

            For cont_param = 0 To MotoreGrafico.NumeroParametri - 1
                If InStr(funzione_valutata, .Item(0, cont_param).Value) > 0 Then flag_parametro = True
                funzione_valutata = Replace(funzione_valutata, .Item(0, cont_param).Value, "(" & .Item(1, cont_param).Value.ToString & ")")
            Next

        End With

        ' Esegue il parser (per il controllo della sintassi)
        Parser.valuta(funzione_valutata, "1")
        If Parser.Errore_Parser = 1 Then
            MsgBox("Errore di sintassi (parser)", MsgBoxStyle.Exclamation)
            TextBox_b.Focus()
            Exit Sub
        End If

        ' Same four checks for the abscissa of B.
        c = TextBox_c.Text         ' Ascissa punto B
        If InStr(c, "x") > 0 Then
            MsgBox("Non utilizzare la lettera x (utilizzare, se necessario, un parametro)", MsgBoxStyle.Exclamation)
            TextBox_c.Focus()
            Exit Sub
        End If

        ' Esegue il preprocessore 
        c = Parser.preprocessa(c)
        If c = "" Then
            MsgPreprocessore()
            TextBox_c.Focus()
            Exit Sub
        End If

        ' Controllo sull'assenza di parametri
        funzione_valutata = c
        With FrmDefFunz.DataGridParametri

            For cont_param = 0 To MotoreGrafico.NumeroParametri - 1
                If InStr(funzione_valutata, .Item(0, cont_param).Value) > 0 Then flag_parametro = True
                funzione_valutata = Replace(funzione_valutata, .Item(0, cont_param).Value, "(" & .Item(1, cont_param).Value.ToString & ")")
            Next

        End With

        ' Esegue il parser (per il controllo della sintassi)
        Parser.valuta(funzione_valutata, "1")
        If Parser.Errore_Parser = 1 Then
            MsgBox("Errore di sintassi (parser)", MsgBoxStyle.Exclamation)
            TextBox_c.Focus()
            Exit Sub
        End If

        ' Same four checks for the ordinate of B.
        d = TextBox_d.Text         ' Ordinata punto B
        If InStr(d, "x") > 0 Then
            MsgBox("Non utilizzare la lettera x (utilizzare, se necessario, un parametro)", MsgBoxStyle.Exclamation)
            TextBox_d.Focus()
            Exit Sub
        End If

        ' Esegue il preprocessore 
        d = Parser.preprocessa(d)
        If d = "" Then
            MsgPreprocessore()
            TextBox_d.Focus()
            Exit Sub
        End If

        ' Controllo sull'assenza di parametri
        funzione_valutata = d
        With FrmDefFunz.DataGridParametri

            For cont_param = 0 To MotoreGrafico.NumeroParametri - 1
                If InStr(funzione_valutata, .Item(0, cont_param).Value) > 0 Then flag_parametro = True
                funzione_valutata = Replace(funzione_valutata, .Item(0, cont_param).Value, "(" & .Item(1, cont_param).Value.ToString & ")")
            Next

        End With

        ' Esegue il parser (per il controllo della sintassi)
        Parser.valuta(funzione_valutata, "1")
        If Parser.Errore_Parser = 1 Then
            MsgBox("Errore di sintassi (parser)", MsgBoxStyle.Exclamation)
            TextBox_d.Focus()
            Exit Sub
        End If


        ' Same four checks for the abscissa of C.
        e = TextBox_e.Text         ' Ascissa punto C
        If InStr(e, "x") > 0 Then
            MsgBox("Non utilizzare la lettera x (utilizzare, se necessario, un parametro)", MsgBoxStyle.Exclamation)
            TextBox_e.Focus()
            Exit Sub
        End If

        ' Esegue il preprocessore 
        e = Parser.preprocessa(e)
        If e = "" Then
            MsgPreprocessore()
            TextBox_e.Focus()
            Exit Sub
        End If

        ' Controllo sull'assenza di parametri
        funzione_valutata = e
        With FrmDefFunz.DataGridParametri

            For cont_param = 0 To MotoreGrafico.NumeroParametri - 1
                If InStr(funzione_valutata, .Item(0, cont_param).Value) > 0 Then flag_parametro = True
                funzione_valutata = Replace(funzione_valutata, .Item(0, cont_param).Value, "(" & .Item(1, cont_param).Value.ToString & ")")
            Next

        End With

        ' Esegue il parser (per il controllo della sintassi)
        Parser.valuta(funzione_valutata, "1")
        If Parser.Errore_Parser = 1 Then
            MsgBox("Errore di sintassi (parser)", MsgBoxStyle.Exclamation)
            TextBox_e.Focus()
            Exit Sub
        End If

        ' Same four checks for the ordinate of C.
        f = TextBox_f.Text         ' Ordinata punto C
        If InStr(f, "x") > 0 Then
            MsgBox("Non utilizzare la lettera x (utilizzare, se necessario, un parametro)", MsgBoxStyle.Exclamation)
            TextBox_f.Focus()
            Exit Sub
        End If

        ' Esegue il preprocessore 
        f = Parser.preprocessa(f)
        If f = "" Then
            MsgPreprocessore()
            TextBox_f.Focus()
            Exit Sub
        End If

        ' Controllo sull'assenza di parametri
        funzione_valutata = f
        With FrmDefFunz.DataGridParametri

            For cont_param = 0 To MotoreGrafico.NumeroParametri - 1
                If InStr(funzione_valutata, .Item(0, cont_param).Value) > 0 Then flag_parametro = True
                funzione_valutata = Replace(funzione_valutata, .Item(0, cont_param).Value, "(" & .Item(1, cont_param).Value.ToString & ")")
            Next

        End With

        ' Esegue il parser (per il controllo della sintassi)
        Parser.valuta(funzione_valutata, "1")
        If Parser.Errore_Parser = 1 Then
            MsgBox("Errore di sintassi (parser)", MsgBoxStyle.Exclamation)
            TextBox_f.Focus()
            Exit Sub
        End If

        ' n is stored in grid column 13 and also adds the "; PUNTI" suffix to the description.
        If CheckBox1.Checked = True Then n = 1 Else n = 0

        ' Runs only after all six coordinates have passed validation and before anything is
        ' written to the object lists.
        MotoreGrafico.ControllaPuntoForzato()

        Dim stringa_funzione As String

        With FrmGrafico

            ' Scrive la stringa contenente la funzione
            stringa_funzione = "PARABOLA PER " & "(" & a & "; " & b & "); (" & c & "; " & d & "); (" & e & "; " & f & ")"
            If n Then stringa_funzione = stringa_funzione & "; PUNTI"

            ' Scrive la stringa su ListBoxOggetti
            .ListBoxOggetti.Items.Add(stringa_funzione)

            ' Punta alla stringa appena creata
            .ListBoxOggetti.SelectedIndex = cont_grafici

            ' Scrive sulla DataGrid
            .DataGridOggetti.Rows.Add(BackColor, 0, 1, 0, 100, 0, 0, "PARAB3", a, b, 0, c, d, n, 0, 0, e, f)

        End With

        cont_grafici = cont_grafici + 1 ' Incrementa il contatore dei grafici

        'Scrive sulla ListBox della cronologia
        FrmCronologia.ListBoxCronologia.Items.Add(stringa_funzione)
        FrmCronologia.num_oggetti += 1
        ' num_oggetti counts the history entries, so num_oggetti - 1 selects the one just added.
        FrmCronologia.ListBoxCronologia.SelectedIndex = FrmCronologia.num_oggetti - 1

        Dim s As String
        'Calcola l'equazione
        Dim a_, b_, c_, d_, e_, f_ As Double
        Dim det As Double
        ' Evaluates the preprocessed text, not the parameter-substituted copy. On any parser error
        ' the equation box is cleared and focus returns to the graph window, but the object stays
        ' recorded above.
        s = Parser.valuta(a, "1")
        If Parser.Errore_Parser > 0 Then TextBoxEquazione.Text = "" : FrmGrafico.Focus() : Exit Sub 'Il preprocessore ha verificato l'assenza di parametri
        a_ = CDbl(s)
        s = Parser.valuta(b, "1")
        If Parser.Errore_Parser > 0 Then TextBoxEquazione.Text = "" : FrmGrafico.Focus() : Exit Sub
        b_ = CDbl(s)
        s = Parser.valuta(c, "1")
        If Parser.Errore_Parser > 0 Then TextBoxEquazione.Text = "" : FrmGrafico.Focus() : Exit Sub
        c_ = CDbl(s)
        s = Parser.valuta(d, "1")
        If Parser.Errore_Parser > 0 Then TextBoxEquazione.Text = "" : FrmGrafico.Focus() : Exit Sub
        d_ = CDbl(s)
        s = Parser.valuta(e, "1")
        If Parser.Errore_Parser > 0 Then TextBoxEquazione.Text = "" : FrmGrafico.Focus() : Exit Sub
        e_ = CDbl(s)
        s = Parser.valuta(f, "1")
        If Parser.Errore_Parser > 0 Then TextBoxEquazione.Text = "" : FrmGrafico.Focus() : Exit Sub
        f_ = CDbl(s)

        ' The product (xA-xB)(xA-xC)(xC-xB) is zero exactly when two points share an abscissa. In
        ' that case no function y = f(x) passes through all three points.
        det = (a_ - c_) * (a_ - e_) * (e_ - c_)
        If flag_parametro = False Then
            If det <> 0 Then
                Dim c1, x1, k1 As Double

                ' Leading coefficient. For (0,0), (1,1), (2,4): det = (-1)(-2)(1) = 2, and c1 = (0
                ' + 0 + 1·4 - 1·2)/2 = 1.
                c1 = (a_ * (d_ - f_) + b_ * (e_ - c_) + c_ * f_ - d_ * e_) / det
                ' Linear coefficient, divided by -det. For the same points the numerator is 1·4 -
                ' 1·4 = 0, so x1 = 0 and the result is y = x².
                x1 = ((a_ ^ 2) * (d_ - f_) + b_ * (c_ + e_) * (e_ - c_) + (c_ ^ 2) * f_ - d_ * (e_ ^ 2)) / -det
                ' Constant term, divided by -det. For (0,1), (1,2), (2,5), det is 2 and the
                ' numerator is 1·1·2·(1-2) = -2, so k1 = 1, giving y = x²+1.
                k1 = ((a_ ^ 2) * (c_ * f_ - d_ * e_) + a_ * (d_ * (e_ ^ 2) - (c_ ^ 2) * f_) + b_ * c_ * e_ * (c_ - e_)) / -det
                ' Each coefficient is shown with at most eight decimals. True is passed only for
                ' the x² term, and the three terms are joined on separate lines.
                TextBoxEquazione.Text = "y = " & Utilità.TermineMonomiale("x^2", Format(c1, "0.########"), True) & vbCrLf & Utilità.TermineMonomiale("x", Format(x1, "0.########"), False) & vbCrLf & Utilità.TermineMonomiale("", Format(k1, "0.########"), False)
            Else
                TextBoxEquazione.Text = "Due punti della parabola y=ax²+bx+c non possono avere la stessa ascissa"
            End If
        Else
            ' With parameters present the coordinates have no fixed numeric value, so no equation
            ' is shown.
            TextBoxEquazione.Text = ""
        End If

        ' Every path that reaches the end hands focus back to the graph window, as the early error
        ' exits above also do.
        FrmGrafico.Focus()


    End Sub

    ''' <summary>
    ''' Maps preprocessor error codes 1 to 4 to messages. Any other code shows nothing.
    ''' </summary>
    Private Sub MsgPreprocessore()

        Select Case Parser.Errore_Preprocessore
            Case 1
                MsgBox("Coordinata non definita", MsgBoxStyle.Exclamation)
            Case 2
                MsgBox("Simboli non consentiti o parametro non dichiarato", MsgBoxStyle.Exclamation)
            Case 3
                MsgBox("Parentesi non bilanciate", MsgBoxStyle.Exclamation)
            Case 4
                MsgBox("Errore di sintassi (preprocessore)", MsgBoxStyle.Exclamation)
        End Select

    End Sub

    Private Sub PulsNuovoParametro_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PulsNuovoParametro.Click
        ' Opened modally, so this form waits until the new-parameter dialog is closed.
        DialogNuovoParametro.ShowDialog()
    End Sub

    ''' <summary>
    ''' Refills the boxes from row i of the object grid for editing, using the same columns the OK
    ''' handler writes. The 0 or 1 in column 13 maps to Unchecked or Checked. The equation box is
    ''' cleared because it is only recomputed on OK.
    ''' </summary>
    Sub ImpostaValoriDefault(ByVal i As Integer) ' Imposta i valori di default 

        Dim nome_funzione As String


        nome_funzione = FrmGrafico.DataGridOggetti.Item(8, i).Value
        TextBox_a.Text = FrmGrafico.DataGridOggetti.Item(8, i).Value
        TextBox_b.Text = FrmGrafico.DataGridOggetti.Item(9, i).Value
        TextBox_c.Text = FrmGrafico.DataGridOggetti.Item(11, i).Value
        TextBox_d.Text = FrmGrafico.DataGridOggetti.Item(12, i).Value
        TextBox_e.Text = FrmGrafico.DataGridOggetti.Item(16, i).Value
        TextBox_f.Text = FrmGrafico.DataGridOggetti.Item(17, i).Value
        CheckBox1.CheckState = FrmGrafico.DataGridOggetti.Item(13, i).Value
        TextBoxEquazione.Text = ""
    End Sub

End Class
