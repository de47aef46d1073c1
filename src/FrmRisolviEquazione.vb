''' <summary>
''' Finds a root of the typed function f(x) on an interval [a, b], by bisection or by a Newton
''' iteration with a numeric derivative, and adds the point found to the graph window and to the
''' history. PulsOK_Click preprocesses and checks the formula and both endpoints through Parser,
''' runs the method whose radio button is checked, evaluates f at the result and writes a PUNTO
''' entry, plus an optional TESTO label, to FrmGrafico and FrmCronologia. Parser signals failure
''' through an empty preprocessed string or a positive Errore_Parser, so each call is checked before
''' its result is used. Pressing F8 in the formula box reloads the formula of the selected GRAF
''' object.
''' </summary>
Public Class FrmRisolviEquazione

    Private Sub PulsOK_Click(sender As Object, e As EventArgs) Handles PulsOK.Click
        Dim Espr, x, Coeff02, Coeff04 As String
        Dim VecchioMessaggio, StringaPassaggio As String
        Dim InfX, SupX, MedianaX As Double

        Espr = TextBoxF.Text
        ' An empty result from preprocessa means it failed, and Errore_Preprocessore then holds
        ' the reason that MsgPreprocessore reports.
        Espr = Parser.preprocessa(Espr)
        Select Case Espr
            Case Is = ""
                MsgPreprocessore()
                TextBoxF.Focus()
                Exit Sub
            Case Else
                If Not Parser.PassaTestSintassi(Espr) Then
                    MsgBox("Errore di sintassi (parser). Non utilizzare parametri", MsgBoxStyle.Exclamation)
                    TextBoxF.Focus()
                    Exit Sub
                End If
        End Select

        x = TextBox_a.Text
        ' Endpoints must be constants, so any lowercase x is refused before evaluation.
        If (InStr(x, "x") > 0) Then
            MsgBox("Non è lecito utilizzare il simbolo x", MsgBoxStyle.Exclamation)
            TextBox_a.Focus()
            Exit Sub
        End If

        x = Parser.preprocessa(x)
        Select Case x
            Case Is = ""
                MsgPreprocessore()
                TextBox_a.Focus()
                Exit Sub
            Case Else
                ' The endpoint has no x, so the variable value "1" has no effect and the call just
                ' evaluates the constant expression to a numeric string.
                Coeff04 = Parser.valuta(x, "1")
                If Parser.Errore_Parser > 0 Then
                    MsgBox("Errore di sintassi (parser) o errore nei dati", MsgBoxStyle.Exclamation)
                    TextBox_a.Focus()
                    Exit Sub
                End If
        End Select

        x = TextBox_b.Text
        If (InStr(x, "x") > 0) Then
            MsgBox("Non è lecito utilizzare il simbolo x", MsgBoxStyle.Exclamation)
            TextBox_b.Focus()
            Exit Sub
        End If

        x = Parser.preprocessa(x)
        Select Case x
            Case Is = ""
                MsgPreprocessore()
                TextBox_b.Focus()
                Exit Sub
            Case Else
                Coeff02 = Parser.valuta(x, "1")
                If Parser.Errore_Parser > 0 Then
                    MsgBox("Errore di sintassi (parser) o errore nei dati", MsgBoxStyle.Exclamation)
                    TextBox_b.Focus()
                    Exit Sub
                End If
        End Select

        InfX = CDbl(Coeff04)
        SupX = CDbl(Coeff02)
        ' Rejects a > b, and also a = b when both evaluate to the same text.
        If InfX > SupX Or Coeff04 = Coeff02 Then
            MsgBox("Deve essere a < b", MsgBoxStyle.Exclamation)
            TextBox_a.Focus()
            Exit Sub
        End If

        If RadioButton1.Checked = True Then
            'iterazione per bisezione
            Dim InfY, SupY, PassoX, MedianaY As Double, k As Integer

            ' From here on, Coeff04 and Coeff02 hold f(a) and f(b) instead of a and b.
            Coeff04 = Parser.valuta(Espr, Coeff04)
            If Parser.Errore_Parser > 0 Then
                MsgBox("Valore non accettabile", MsgBoxStyle.Exclamation)
                TextBox_a.Focus()
                Exit Sub
            Else
                InfY = CDbl(Coeff04)
            End If

            Coeff02 = Parser.valuta(Espr, Coeff02)
            If Parser.Errore_Parser > 0 Then
                MsgBox("Valore non accettabile", MsgBoxStyle.Exclamation)
                TextBox_b.Focus()
                Exit Sub
            Else
                SupY = CDbl(Coeff02)
            End If

            ' Requires a sign change. If exactly one endpoint value is zero, the signs still
            ' differ (0 against ±1), so it passes. If both are zero it is refused.
            If Math.Sign(InfY) = Math.Sign(SupY) Then
                MsgBox("Cambiare l'intervallo di ricerca", MsgBoxStyle.Exclamation)
                TextBox_a.Focus()
                Exit Sub
            End If

            ' PassoX is half the current bracket width. Example: with a = 0 and b = 2, the first
            ' midpoint is 0 + 1 = 1 and the next is InfX + 0.5, whichever end moved.
            PassoX = SupX - InfX
            For k = 1 To 200
                PassoX = PassoX / 2
                MedianaX = InfX + PassoX
                'valuto la funzione
                x = Format(MedianaX, "0.################")
                StringaPassaggio = Parser.valuta(Espr, x)
                If Parser.Errore_Parser > 0 Then
                    MsgBox("Impossibile procedere", MsgBoxStyle.Exclamation)
                    TextBox_a.Focus()
                    Exit Sub
                End If
                MedianaY = CDbl(StringaPassaggio)
                ' Stop test comes after evaluating the midpoint but before narrowing, and returns
                ' the centre of the current bracket.
                If PassoX < 0.0000001 Then
                    MedianaX = (InfX + SupX) / 2
                    Exit For
                End If
                If Math.Sign(InfY) = Math.Sign(MedianaY) Then
                    InfX = MedianaX
                    InfY = MedianaY
                Else
                    SupX = MedianaX
                    SupY = MedianaY
                End If
            Next
            ' A For loop that runs to completion leaves k at 201, so this detects that the stop
            ' test was never reached.
            If k = 201 Then
                MsgBox("Non c'è convergenza", MsgBoxStyle.Exclamation)
                TextBox_a.Focus()
                Exit Sub
            End If
        End If

        If RadioButton2.Checked = True Then
            'iterazione per Newton

            Dim k, punto As Integer
            Dim x_0, x_1, delta As Double
            Dim fx_0, fx_1 As Double
            Dim xs As String

            punto = 0
            delta = 10 ^ -6
            ' Coeff04 and Coeff02 are read here as a and b, starting from the interval midpoint.
            MedianaX = (CDbl(Coeff04) + CDbl(Coeff02)) / 2
            For k = 1 To 200
                x_0 = MedianaX
                xs = Format(MedianaX, "0.################")
                xs = Parser.valuta(Espr, xs)
                If Parser.Errore_Parser > 0 Then
                    'cambia punto
                    punto = punto + 1
                    ' After each failed evaluation the start moves to another fixed point. With a
                    ' = 0 and b = 8: 4, then 2, 6, 1 and 7. A fifth failure aborts, and every
                    ' failure uses up one of the 200 iterations.
                    If punto = 1 Then
                        MedianaX = (3 * CDbl(Coeff04) + CDbl(Coeff02)) / 4
                    ElseIf punto = 2 Then
                        MedianaX = (CDbl(Coeff04) + 3 * CDbl(Coeff02)) / 4
                    ElseIf punto = 3 Then
                        MedianaX = (7 * CDbl(Coeff04) + CDbl(Coeff02)) / 8
                    ElseIf punto = 4 Then
                        MedianaX = (CDbl(Coeff04) + 7 * CDbl(Coeff02)) / 8
                    ElseIf punto > 4 Then
                        MsgBox("Impossibile procedere", MsgBoxStyle.Exclamation)
                        Exit Sub
                    End If
                Else
                    fx_0 = CDbl(xs)
                    x_1 = x_0 + delta
                    x = Format(x_1, "0.################")
                    x = Parser.valuta(Espr, x)
                    If Parser.Errore_Parser > 0 Then
                        MsgBox("Impossibile procedere", MsgBoxStyle.Exclamation)
                        Exit Sub
                    End If
                    fx_1 = CDbl(x)
                    ' Newton step with the slope estimated by a forward difference of width delta.
                    ' Example: f = x^2 - 2 at x_0 = 1 gives f0 = -1 and f1 ≈ -0.999998, so the new
                    ' point is 1 + 1e-6/2e-6 = 1.5.
                    MedianaX = x_0 - delta * fx_0 / (fx_1 - fx_0)
                    If Math.Abs(x_0 - MedianaX) < 0.0000001 Then
                        Exit For
                    End If
                End If
            Next
            If k = 201 Then
                MsgBox("Non c'è convergenza", MsgBoxStyle.Exclamation)
                TextBox_a.Focus()
                Exit Sub
            End If
            ' Rounding to 8 decimals before the check lets a root lying a hair beyond an endpoint
            ' still count as inside. Newton can converge to a root outside [a, b], and such a root
            ' is refused.
            xs = Format(MedianaX, "0.########")
            If CDbl(xs) < CDbl(Coeff04) Or CDbl(xs) > CDbl(Coeff02) Then
                MsgBox("Cambiare l'intervallo di ricerca", MsgBoxStyle.Exclamation)
                TextBox_a.Focus()
                Exit Sub
            End If

        End If

        'stringa relativa al punto
        x = Format(MedianaX, "0.################")
        ' Coeff02 is reused to hold f at the root, which becomes the y coordinate.
        Coeff02 = Parser.valuta(Espr, x)
        If Parser.Errore_Parser > 0 Then
            MsgBox("Impossibile procedere", MsgBoxStyle.Exclamation)
            TextBox_a.Focus()
            Exit Sub
        End If

        ' Both coordinates go through formato, so the list string and the grid row carry the same
        ' text.
        x = formato(MedianaX)
        Coeff02 = formato(CDbl(Coeff02))

        'punto eventualmente rappresentato simbolicamente
        ControllaPuntoForzato()

        'crea punto
        VecchioMessaggio = "PUNTO (" + x + "; " + Coeff02 + ")"
        With FrmGrafico

            .ListBoxOggetti.Items.Add(VecchioMessaggio)
            ' Column 7 holds the object kind ("PUNTO"), and columns 8 and 9 hold x and y. The F8
            ' handler reads the same column 7.
            .DataGridOggetti.Rows.Add(BackColor, 0, 1, 0, 100, 1, 0, "PUNTO", x, Coeff02, 0)

            If CheckBox1.Checked = True Then
                'stringa di visualizzazione in foglio di lavoro: TESTO (1.2; 1.5); COORDINATE; PICCOLO; 

                Espr = "TESTO (" + x + "; " + Coeff02 + "); COORDINATE; PICCOLO; "
                .ListBoxOggetti.Items.Add(Espr)
                .DataGridOggetti.Rows.Add(BackColor, 0, 1, 0, 100, 1, 0, "TESTO", x, Coeff02, 0, "", "PICCOLO", "COORDINATE")
                ' cont_grafici advances once per item added, so with the label the index selected
                ' below is the label's rather than the point's.
                cont_grafici += 1

                ' In the history the label is added before the point, the reverse of the order in
                ' ListBoxOggetti.
                FrmCronologia.ListBoxCronologia.Items.Add(Espr)
                FrmCronologia.num_oggetti += 1
            End If

            .ListBoxOggetti.SelectedIndex = cont_grafici
            cont_grafici += 1
        End With

        'stringa di istruzione (serve per disegnare): PUNTO (1.2; 1.5); BLU; N; NEGATIVO; 
        FrmCronologia.ListBoxCronologia.Items.Add(VecchioMessaggio)
        FrmCronologia.num_oggetti += 1
        ' num_oggetti has just been incremented, so this selects the newest history entry.
        FrmCronologia.ListBoxCronologia.SelectedIndex = FrmCronologia.num_oggetti - 1

        FrmGrafico.Focus()
    End Sub


    ''' <summary>
    ''' Maps preprocessor error codes 1 to 4 to messages. Any other code shows nothing.
    ''' </summary>
    Private Sub MsgPreprocessore()
        Select Case Parser.Errore_Preprocessore
            Case 1
                MsgBox("Dato non definito", MsgBoxStyle.Exclamation)
            Case 2
                MsgBox("Simboli non consentiti. Non utilizzare parametri", MsgBoxStyle.Exclamation)
            Case 3
                MsgBox("Parentesi non bilanciate", MsgBoxStyle.Exclamation)
            Case 4
                MsgBox("Errore di sintassi (preprocessore)", MsgBoxStyle.Exclamation)
        End Select
    End Sub

    Private Sub TextBoxF_KeyDown(sender As Object, e As KeyEventArgs) Handles TextBoxF.KeyDown
        If e.KeyCode = Keys.F8 Then
            With FrmGrafico
                Dim indice As Integer
                indice = .ListBoxOggetti.SelectedIndex
                If indice >= 0 Then
                    ' Assumes ListBoxOggetti and DataGridOggetti share row indexes. Only GRAF rows
                    ' copy their formula, taken from column 11, into the box.
                    If .DataGridOggetti.Item(7, indice).Value = "GRAF" Then
                        TextBoxF.Text = .DataGridOggetti.Item(11, indice).Value
                    End If
                End If
            End With
        End If
    End Sub

End Class
