''' <summary>
''' Dialog that edits one existing row of the parameter grid in FrmDefFunz. OK_Button_Click checks
''' the minimum, then the maximum, through Parser.preprocessa and Parser.valuta, stopping at the
''' first failure with a message and focus on the offending box; it then requires minimum &lt;
''' maximum and a valid interval count. Only after every check passes does it write the row at
''' IndiceParametro, record the entry in DialogNuovoParametro's history and clear and redraw the
''' graph. IndiceParametro must name a valid row before OK is pressed, and LeggeIndiceParametro
''' finds that row from a parameter name.
''' </summary>
Public Class DialogModificaParametro
    Public IndiceParametro As Integer
    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        ' Preprocessa e valuta MINIMO
        Dim S As String
        S = TextBoxMinimo.Text
        ' InStr is 1-based and returns 0 when the text is absent, so any positive result means x
        ' appears in the bound, which is refused.
        If InStr(S, "x") > 0 Then
            MsgBox("Non è lecito utilizzare il simbolo x", MsgBoxStyle.Exclamation)
            TextBoxMinimo.Focus()
            Exit Sub
        End If
        S = Parser.preprocessa(S)
        ' An empty string from preprocessa signals failure, and MsgPreprocessore reads the cause
        ' from Parser.Errore_Preprocessore.
        If S = "" Then MsgPreprocessore() : TextBoxMinimo.Focus() : Exit Sub
        ' valuta returns the value as a string and reports failure only through
        ' Parser.Errore_Parser, which is checked next.
        S = Parser.valuta(S, "1")
        If Parser.Errore_Parser > 0 Then MsgBox("Errore di sintassi (parser) o errore nei dati", MsgBoxStyle.Exclamation) : TextBoxMinimo.Focus() : Exit Sub

        ' Preprocessa e valuta MASSIMO
        Dim S1 As String

        S1 = TextBoxMassimo.Text
        If InStr(S1, "x") > 0 Then
            MsgBox("Non è lecito utilizzare il simbolo x", MsgBoxStyle.Exclamation)
            TextBoxMassimo.Focus()
            Exit Sub
        End If
        S1 = Parser.preprocessa(S1)
        If S1 = "" Then
            MsgPreprocessore()
            TextBoxMassimo.Focus()
            Exit Sub
        End If
        S1 = Parser.valuta(S1, "1")
        If Parser.Errore_Parser > 0 Then
            MsgBox("Errore di sintassi (parser) o errore nei dati", MsgBoxStyle.Exclamation)
            TextBoxMassimo.Focus()
            Exit Sub
        End If

        ' Verifica Minimo éMinore del Massimo
        If Not (CDbl(S) < CDbl(S1)) Then MsgBox("Deve essere minimo < massimo", MsgBoxStyle.Exclamation) : TextBoxMinimo.Focus() : Exit Sub

        ' Valida Numero intervalli
        If Not utilità.ValidaNumeroInteroPositivo(TextBoxNumIntervalli.Text) Then TextBoxNumIntervalli.Focus() : Exit Sub

        ' Modifica grid parametri

        With FrmDefFunz.DataGridParametri
            .Item(0, IndiceParametro).Value = TextBoxNomeParametro.Text
            .Item(1, IndiceParametro).Value = S
            .Item(2, IndiceParametro).Value = S1
            .Item(3, IndiceParametro).Value = TextBoxNumIntervalli.Text
            ' Column 4 also gets the evaluated minimum, while columns 5 and 6 keep the
            ' preprocessed but unevaluated text of each bound.
            .Item(4, IndiceParametro).Value = S
            .Item(5, IndiceParametro).Value = Parser.preprocessa(TextBoxMinimo.Text)
            .Item(6, IndiceParametro).Value = Parser.preprocessa(TextBoxMassimo.Text)

        End With

        ' Salva cronologia nel DialogNuovoParametro
        DialogNuovoParametro.CronologiaParametri(TextBoxNomeParametro.Text, TextBoxMinimo.Text, TextBoxMassimo.Text, TextBoxNumIntervalli.Text)

        ' cancella  Grafico 
        MotoreGrafico.cancella()
        ' ridisegna il grafico
        MotoreGrafico.TracciaTutto()


        DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub MsgPreprocessore()
        ' Codes outside 1 to 4 show no message, so the caller then only moves focus.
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

    Public Function LeggeIndiceParametro(ByVal NomeParametro As String) As Integer
        ' cerca l'indice nella grigliaparametri per il nome del parametro in livgriglia
        ' Attenzione all' id che inizia da zero
        Dim I As Integer
        Dim J As Integer
        ' With zero parameters J is -1 and the loop never runs, so the result is -1, the same as
        ' for a name that is not found.
        J = MotoreGrafico.NumeroParametri - 1
        For I = 0 To J
            With FrmDefFunz.DataGridParametri
                ' Rows are scanned from 0, and the first row whose column-0 name equals
                ' NomeParametro wins.
                If NomeParametro = .Item(0, I).Value Then Return I
            End With
        Next
        Return -1
    End Function
End Class
