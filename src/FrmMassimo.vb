''' <summary>
''' Finds the maximum of the function typed in TextBoxF on the interval from TextBox_a to TextBox_b
''' and plots the result. The button handler validates all three inputs through preprocessa and
''' valuta, then runs a golden section search on the negated function. It adds the found point, and
''' optionally a coordinate label, to FrmGrafico's list and grid and to FrmCronologia's history,
''' updating the shared cont_grafici counter. MsgPreprocessore turns Errore_Preprocessore into a
''' message, and F8 in TextBoxF copies the expression of the selected graph object.
''' </summary>
Public Class FrmMassimo

    Private Sub PulsOK_Click(sender As Object, e As EventArgs) Handles PulsOK.Click
        Dim f_x As String
        Dim a As String
        Dim b As String
        Dim xs As String
        Dim aa As Double
        Dim bb As Double
        Dim i As Integer
        Dim f_nx As String

        'CONTROLLO PARAMETRI DALLA TEXTBOXF, COMPRESE CIFRE PARAMETRICHE
        f_x = TextBoxF.Text
        ' An empty result from preprocessa means rejection, and MsgPreprocessore then reports the
        ' reason held in Errore_Preprocessore.
        f_x = preprocessa(f_x) 'ESEGUO IL PARSER
        Select Case f_x
            Case ""
                MsgPreprocessore()
                TextBoxF.Focus()
                Exit Sub
            Case Else 'PASSO LA STRINGA AL PARSER PER IL TEST
                If Not PassaTestSintassi(f_x) Then
                    MsgBox("Errore di sintassi (parser). Non utilizzare parametri", MsgBoxStyle.Exclamation)
                    TextBoxF.Focus()
                    Exit Sub
                End If
        End Select
        ' The plain expression is kept to compute the final y value, while the negated copy lets
        ' the minimising search below find a maximum of f.
        f_nx = f_x
        f_x = "-(" & f_x & ")"

        ' ESTREMO a
        ' CONTROLLO PARAMETRI E CIFRE PARAMETRICHE 
        a = TextBox_a.Text
        ' Endpoints must be constant expressions, so any use of the variable is refused before
        ' parsing.
        If InStr(a, "x") > 0 Then
            MsgBox("Non è lecito utilizzare il simbolo x", MsgBoxStyle.Exclamation)
            TextBox_a.Focus()
            Exit Sub
        End If
        a = preprocessa(a) 'ESEGUO IL PARSER
        If a = "" Then
            MsgPreprocessore()
            TextBox_a.Focus()
            Exit Sub
        End If
        ' Evaluating with x set to "1" both checks the syntax and replaces the text with its
        ' numeric value, since the endpoint contains no x.
        a = valuta(a, "1") 'PASSO LA STRINGA AL PARSER PER IL TEST
        If Errore_Parser > 0 Then
            MsgBox("Errore di sintassi (parser) o errore nei dati", MsgBoxStyle.Exclamation)
            TextBox_a.Focus()
            Exit Sub
        End If

        ' ESTREMO b
        ' CONTROLLO PARAMETRI E CIFRE PARAMETRICHE 
        b = TextBox_b.Text
        If InStr(b, "x") > 0 Then
            MsgBox("Non è lecito utilizzare il simbolo x", MsgBoxStyle.Exclamation)
            TextBox_b.Focus()
            Exit Sub
        End If
        b = preprocessa(b) 'ESEGUO IL PARSER
        If b = "" Then
            MsgPreprocessore()
            TextBox_b.Focus()
            Exit Sub
        End If
        b = valuta(b, "1") 'PASSO LA STRINGA AL PARSER PER IL TEST
        If Errore_Parser > 0 Then
            MsgBox("Errore di sintassi (parser) o errore nei dati", MsgBoxStyle.Exclamation)
            TextBox_b.Focus()
            Exit Sub
        End If

        ' CONTROLLO DATI
        aa = CDbl(a)
        bb = CDbl(b)
        ' The string comparison catches identical endpoints, and the numeric one catches reversed
        ' endpoints.
        If aa > bb Or a = b Then
            MsgBox("Deve essere a < b", MsgBoxStyle.Exclamation)
            TextBox_a.Focus()
            Exit Sub
        End If

        ' ALGORITMO GOLDEN SECTION SEARCH 
        Dim phi As Double
        Dim c1, c2, x0, y0 As String
        Dim z1, z2, v1, v2 As Double
        ' The reciprocal of the golden ratio, so each step keeps about 61.8% of the current
        ' interval.
        phi = 0.618033989

        For i = 1 To 200
            ' Two interior points with z1 < z2, for example a=0, b=1 gives z1≈0.382, z2≈0.618.
            z1 = bb - (bb - aa) * phi
            z2 = aa + (bb - aa) * phi
            c1 = Format(z1, "0.################")
            c2 = Format(z2, "0.################")
            ' Both points are re-evaluated on every pass, and a parser error at any point aborts
            ' the whole search.
            xs = valuta(f_x, c1)
            If Errore_Parser > 0 Then
                MsgBox("Impossibile procedere", MsgBoxStyle.Exclamation)
                Exit Sub
            End If
            v1 = CDbl(xs)
            xs = valuta(f_x, c2)
            If Errore_Parser > 0 Then
                MsgBox("Impossibile procedere", MsgBoxStyle.Exclamation)
                Exit Sub
            End If
            v2 = CDbl(xs)
            ' A lower value of -(f) at z1 means f is higher there, so the maximum is kept in [a,
            ' z2]; otherwise it is kept in [z1, b].
            If v1 < v2 Then bb = z2 Else aa = z1
            ' Starting from a width of 1, 0.618^n drops below 1e-8 after about 39 passes, so 200
            ' is only an upper bound.
            If bb - aa < 0.00000001 Then Exit For
        Next

        ' The midpoint of the final bracket is the estimate, and y0 comes from the un-negated
        ' function.
        x0 = Format((aa + bb) / 2, "0.################")
        y0 = valuta(f_nx, x0)
        If Errore_Parser > 0 Then
            MsgBox("Impossibile procedere", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        x0 = formato(CDbl(x0))
        y0 = formato(CDbl(y0))

        f_x = "PUNTO (" & x0 & "; 0)"
        FrmGrafico.ListBoxOggetti.Items.Add(f_x)
        ' The maximum is drawn as a point on the x axis at (x0; 0).
        FrmGrafico.DataGridOggetti.Rows.Add(BackColor, 0, 1, 0, 100, 1, 0, "PUNTO", x0, "0", 0)

        ' The optional label is an extra graph object, so the shared counter and the history count
        ' are advanced for it too.
        If CheckBox1.Checked Then
            f_nx = "TESTO (" & x0 & "; 0)" & "; COORDINATE" & "; " & "NORMALE" & "; " & ""
            FrmGrafico.ListBoxOggetti.Items.Add(f_nx)
            FrmGrafico.DataGridOggetti.Rows.Add(BackColor, 0, 1, 0, 100, 1, 0, "TESTO", x0, "0", 0, "", "NORMALE", "COORDINATE")

            cont_grafici += 1
            FrmCronologia.ListBoxCronologia.Items.Add(f_nx)
            FrmCronologia.num_oggetti += 1
        End If

        FrmGrafico.ListBoxOggetti.SelectedIndex() = cont_grafici
        cont_grafici += 1
        ControllaPuntoForzato()

        ' Visualizzazione del punto DI MAX TRA I RISULTATI E IL GRAFICO
        FrmCronologia.ListBoxCronologia.Items.Add(f_x)
        FrmCronologia.num_oggetti += 1
        ' The new history entry is the last one and is selected.
        FrmCronologia.ListBoxCronologia.SelectedIndex() = FrmCronologia.num_oggetti - 1
        TextBoxMax.Text = y0
        TextBoxPuntoMax.Text = x0

        FrmGrafico.Focus()
    End Sub

    ''' <summary>
    ''' Only codes 1 to 4 show a message, and any other value shows nothing.
    ''' </summary>
    Private Sub MsgPreprocessore()

        Select Case Errore_Preprocessore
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

    Private Sub TextBoxF_KeyDown(sender As Object, e As KeyEventArgs) Handles TextBoxF.KeyDown 'MODIFICATO V. 3.0 - VIDEO 22
        Dim cont As Integer
        If e.KeyCode = Keys.F8 Then
            With FrmGrafico
                cont = .ListBoxOggetti.SelectedIndex
                If cont < 0 Then Exit Sub
                ' The list index is used as the grid row, so only objects of type "GRAF" give back
                ' their expression, read from column 11.
                If Not .DataGridOggetti.Item(7, cont).Value = "GRAF" Then Exit Sub
                TextBoxF.Text = .DataGridOggetti.Item(11, cont).Value
            End With
            TextBox_a.Focus()
        End If
    End Sub

    Private Sub PulsHelp_Click(sender As Object, e As EventArgs) Handles PulsHelp.Click
        FrmBrowser.Text = "EffeDiX - Videoguida - Video 03"
        FrmBrowser.Show()
        FrmBrowser.WebBrowser1.Navigate("https://www.videoguida.example/EffeDiX/video003.htm")
    End Sub
End Class
