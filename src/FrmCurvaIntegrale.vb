''' <summary>
''' Checks a planar autonomous system (x'=f, y'=g) with its initial point, step and count, then
''' records it as a curve to draw by adding a row to FrmGrafico's object grid and a title line to
''' both FrmGrafico's object list and FrmCronologia's history list. Each expression is tested on a
''' scratch copy: variables become (1), preprocessa runs, parameters from FrmDefFunz's grid become
''' their values, then valuta runs and Errore_Parser is checked. ImpostaValoriDefault does the
''' reverse, reading a grid row back into the controls, so both must agree on column order and on
''' the text tags. The label handlers copy the current fields into other forms.
''' </summary>
Public Class FrmCurvaIntegrale

    ''' <summary>
    ''' The fields are checked in order f, g, x0, y0, step, N; the first failure shows a message,
    ''' focuses that box and leaves, so nothing is added unless every check passes.
    ''' </summary>
    Private Sub PulsOk_Click(sender As Object, e As EventArgs) Handles PulsOk.Click

        Dim txtf, txtg, txtx0, txty0, nomefile, passo, nome_file_out, setting_grafico As String


        Dim test As String
        txtf = TextBox_a.Text
        txtf = Da_minuscolo_a_maiuscolo(txtf)

        ' test is a scratch copy: x and y become (1) so the expression reduces to a number and can
        ' be evaluated purely as a syntax check, while txtf keeps its variables.
        test = txtf

        test = Replace(test, "x", "(1)")
        test = Replace(test, "y", "(1)")
        ' An empty result means preprocessa rejected the text; MsgPreprocessore reports why by
        ' reading Errore_Preprocessore.
        test = preprocessa(test)
        If test = "" Then
            MsgPreprocessore()
            TextBox_a.Focus()
            Exit Sub
        End If
        ' Column 0 of the parameter grid holds the name and column 1 the value, for
        ' NumeroParametri rows. The parentheses keep precedence: with a = -2, a^2 becomes (-2)^2,
        ' not -2^2.
        For i = 0 To NumeroParametri - 1
            test = Replace(test, FrmDefFunz.DataGridParametri(0, i).Value, "(" + FrmDefFunz.DataGridParametri(1, i).Value.ToString + ")")
        Next
        ' The result of valuta is discarded here; only Errore_Parser = 1 stops the flow.
        valuta(test, "1")
        If Errore_Parser = 1 Then
            MsgBox("Errore di sintassi (parser)", MsgBoxStyle.Exclamation)
            TextBox_a.Focus()
            Exit Sub
        End If


        ' The saved expression is the original text, not the substituted test string, so
        ' parameters stay symbolic in the stored row.
        txtf = InseriscePer1(txtf)

        txtg = TextBox_b.Text
        txtg = Da_minuscolo_a_maiuscolo(txtg)

        test = txtg
        test = Replace(test, "x", "(1)")
        test = Replace(test, "y", "(1)")
        test = preprocessa(test)
        If test = "" Then
            MsgPreprocessore()
            TextBox_b.Focus()
            Exit Sub
        End If
        For i = 0 To NumeroParametri - 1
            test = Replace(test, FrmDefFunz.DataGridParametri(0, i).Value, "(" + FrmDefFunz.DataGridParametri(1, i).Value.ToString + ")")
        Next
        valuta(test, "1")
        If Errore_Parser = 1 Then
            MsgBox("Errore di sintassi (parser)", MsgBoxStyle.Exclamation)
            TextBox_b.Focus()
            Exit Sub
        End If

        txtg = InseriscePer1(txtg)

        txtx0 = TextBox_c.Text
        ' The initial coordinates must be constants, so the letter x is refused, but parameters
        ' are allowed because they are replaced before evaluation.
        If InStr(txtx0, "x") > 0 Then
            MsgBox("Non utilizzare la lettera x (utilizzare, se necessario, un parametro)", MsgBoxStyle.Exclamation)
            TextBox_c.Focus()
            Exit Sub
        End If
        ' Unlike f and g, the preprocessed text itself is kept and stored.
        txtx0 = preprocessa(txtx0)
        If txtx0 = "" Then
            MsgPreprocessore()
            TextBox_c.Focus()
            Exit Sub
        End If
        test = txtx0
        For i = 0 To NumeroParametri - 1
            test = Replace(test, FrmDefFunz.DataGridParametri(0, i).Value, "(" + FrmDefFunz.DataGridParametri(1, i).Value.ToString + ")")
        Next
        valuta(test, "1")
        If Errore_Parser = 1 Then
            MsgBox("Errore di sintassi (parser)", MsgBoxStyle.Exclamation)
            TextBox_c.Focus()
            Exit Sub
        End If
        txty0 = TextBox_d.Text
        If InStr(txty0, "x") > 0 Then
            MsgBox("Non utilizzare la lettera x (utilizzare, se necessario, un parametro)", MsgBoxStyle.Exclamation)
            TextBox_d.Focus()
            Exit Sub
        End If
        txty0 = preprocessa(txty0)
        If txty0 = "" Then
            MsgPreprocessore()
            TextBox_d.Focus()
            Exit Sub
        End If
        test = txty0
        For i = 0 To NumeroParametri - 1
            test = Replace(test, FrmDefFunz.DataGridParametri(0, i).Value, "(" + FrmDefFunz.DataGridParametri(1, i).Value.ToString + ")")
        Next
        valuta(test, "1")
        If Errore_Parser = 1 Then
            MsgBox("Errore di sintassi (parser)", MsgBoxStyle.Exclamation)
            TextBox_d.Focus()
            Exit Sub
        End If

        passo = TextBox_e.Text
        ' No parameter substitution is done for the step, so a parameter name makes preprocessing
        ' fail; Msg1Preprocessore therefore words error 2 as "do not use parameters".
        If InStr(passo, "x") > 0 Then
            MsgBox("Non è lecito utilizzare il simbolo x", MsgBoxStyle.Exclamation)
            TextBox_e.Focus()
            Exit Sub
        End If
        passo = preprocessa(passo)
        If passo = "" Then
            Msg1Preprocessore()
            TextBox_e.Focus()
            Exit Sub
        End If
        ' passo now holds the evaluated value, so the row and title store a number rather than the
        ' typed expression (e.g. 1/10 is stored as its value). Any nonzero Errore_Parser is
        ' rejected here, not only 1.
        passo = valuta(passo, "1")
        If Errore_Parser > 0 Then
            MsgBox("Errore di sintassi (parser) o errore nei dati", MsgBoxStyle.Exclamation)
            TextBox_e.Focus()
            Exit Sub
        End If
        ' The string is compared with 0 numerically; negative steps pass, only zero is refused.
        If passo = 0 Then
            MsgBox("Il passo non può essere nullo", MsgBoxStyle.Exclamation)
            TextBox_e.Focus()
            Exit Sub
        End If

        nomefile = TextBox_f.Text

        ' No message is shown here on failure, so ValidaNumeroInteroPositivo is relied on to tell
        ' the user.
        If Not ValidaNumeroInteroPositivo(nomefile) Then
            TextBox_f.Focus()
            Exit Sub
        End If


        Dim tipo_grafico, casella_titolo As String


        ' The suffix is stored in column 13 and later found again by InStr in
        ' ImpostaValoriDefault; RadioButton5 is the fallback for both.
        If RadioButton3.Checked Then
            tipo_grafico = "; GRAFICO: ORBITA"
        ElseIf RadioButton4.Checked Then
            tipo_grafico = "; GRAFICO: X(T)"
        Else
            tipo_grafico = "; GRAFICO: Y(T)"
        End If

        With FrmGrafico

            ' RadioButton1 means Euler, tagged CURVAINT1; otherwise RK, tagged CURVAINT2. Columns:
            ' 0 back colour, 1–6 fixed numbers, 7 tag, 8 "f;g", 9 "x0;y0", 10 zero, 11 step, 12 N,
            ' 13 PUNTI or NOPUNTI plus the plot suffix. ImpostaValoriDefault reads 7, 8, 9, 11, 12
            ' and 13 by position.
            If RadioButton1.Checked Then

                If CheckBox1.Checked Then
                    .DataGridOggetti.Rows.Add(Me.BackColor, 0, 1, 0, 100, 0, 0, "CURVAINT1", txtf + ";" + txtg, txtx0 + ";" + txty0, 0, passo, nomefile, "PUNTI" + tipo_grafico)

                    casella_titolo = "CURVA INTEGRALE (SIST. AUTONOMO) x'=" + txtf + "; y'=" + txtg + "; x0=" + txtx0 + "; y0=" + txty0 + "; PASSO=" + passo + "; N=" + nomefile + "; ALGORITMO EULERO; PUNTI" + tipo_grafico

                Else
                    .DataGridOggetti.Rows.Add(Me.BackColor, 0, 1, 0, 100, 0, 0, "CURVAINT1", txtf + ";" + txtg, txtx0 + ";" + txty0, 0, passo, nomefile, "NOPUNTI" + tipo_grafico)

                    casella_titolo = "CURVA INTEGRALE (SIST. AUTONOMO) x'=" + txtf + "; y'=" + txtg + "; x0=" + txtx0 + "; y0=" + txty0 + "; PASSO=" + passo + "; N=" + nomefile + "; ALGORITMO EULERO" + tipo_grafico

                End If

            Else

                If CheckBox1.Checked Then
                    .DataGridOggetti.Rows.Add(Me.BackColor, 0, 1, 0, 100, 0, 0, "CURVAINT2", txtf + ";" + txtg, txtx0 + ";" + txty0, 0, passo, nomefile, "PUNTI" + tipo_grafico)

                    casella_titolo = "CURVA INTEGRALE (SIST. AUTONOMO) x'=" + txtf + "; y'=" + txtg + "; x0=" + txtx0 + "; y0=" + txty0 + "; PASSO=" + passo + "; N=" + nomefile + "; ALGORITMO RK; PUNTI" + tipo_grafico
                Else
                    .DataGridOggetti.Rows.Add(Me.BackColor, 0, 1, 0, 100, 0, 0, "CURVAINT2", txtf + ";" + txtg, txtx0 + ";" + txty0, 0, passo, nomefile, "NOPUNTI" + tipo_grafico)

                    casella_titolo = "CURVA INTEGRALE (SIST. AUTONOMO) x'=" + txtf + "; y'=" + txtg + "; x0=" + txtx0 + "; y0=" + txty0 + "; PASSO=" + passo + "; N=" + nomefile + "; ALGORITMO RK" + tipo_grafico
                End If

            End If

            .ListBoxOggetti.Items.Add(casella_titolo)

            ' Selecting index cont_grafici picks the new entry only while the counter equals the
            ' number of items already in the list before this add; it is incremented just after to
            ' keep that so.
            .ListBoxOggetti.SelectedIndex = cont_grafici
        End With
        cont_grafici += 1

        FrmCronologia.ListBoxCronologia.Items.Add(casella_titolo)
        ' The history form keeps its own count, so num_oggetti - 1 is the entry just added.
        FrmCronologia.num_oggetti += 1
        FrmCronologia.ListBoxCronologia.SelectedIndex = FrmCronologia.num_oggetti - 1
        FrmGrafico.Focus()


    End Sub

    ''' <summary>
    ''' Codes other than 1–4 show no message; the caller still focuses the field.
    ''' </summary>
    Private Sub MsgPreprocessore()

        Select Case Errore_Preprocessore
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
    ''' Same mapping as MsgPreprocessore, except that code 2 says parameters are not allowed,
    ''' matching the step field.
    ''' </summary>
    Private Sub Msg1Preprocessore()

        Select Case Errore_Preprocessore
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


    Private Sub PulsNuovoParametro_Click(sender As Object, e As EventArgs) Handles PulsNuovoParametro.Click

        DialogNuovoParametro.ShowDialog()

    End Sub

    ''' <summary>
    ''' Fills the controls from row i of FrmGrafico's grid, reversing the layout written by
    ''' PulsOk_Click. Columns 8 and 9 are split at their first semicolon: for "2;3", InStr gives 2,
    ''' p = 1, testo1 = Mid(...,1,1) = "2", testo2 = Mid(...,3) = "3". The value must contain a
    ''' semicolon, since InStr returning 0 gives p = -1, which Mid does not accept as a length.
    ''' </summary>
    Public Sub ImpostaValoriDefault(ByVal i As Integer)

        Dim testo_temp, testo1, testo2 As String
        Dim p As Integer


        testo_temp = FrmGrafico.DataGridOggetti(8, i).Value
        p = InStr(testo_temp, ";") - 1
        testo1 = Mid(testo_temp, 1, p)
        testo2 = Mid(testo_temp, p + 2)
        TextBox_a.Text = testo1
        TextBox_b.Text = testo2

        testo_temp = FrmGrafico.DataGridOggetti(9, i).Value
        p = InStr(testo_temp, ";") - 1
        testo1 = Mid(testo_temp, 1, p)
        testo2 = Mid(testo_temp, p + 2)
        TextBox_c.Text = testo1
        TextBox_d.Text = testo2

        TextBox_e.Text = FrmGrafico.DataGridOggetti(11, i).Value
        TextBox_f.Text = FrmGrafico.DataGridOggetti(12, i).Value

        ' Any tag other than CURVAINT1 selects RK.
        If FrmGrafico.DataGridOggetti(7, i).Value = "CURVAINT1" Then
            RadioButton1.Checked = True
        Else
            RadioButton2.Checked = True
        End If

        testo_temp = FrmGrafico.DataGridOggetti(13, i).Value
        ' A suffix matching none of the first two tests selects RadioButton5.
        If InStr(testo_temp, "; GRAFICO: ORBITA") > 0 Then
            RadioButton3.Checked = True
        ElseIf InStr(testo_temp, "; GRAFICO: X(T)") > 0 Then
            RadioButton4.Checked = True
        Else
            RadioButton5.Checked = True

        End If

        ' NOPUNTI is searched for because "PUNTI" is also a substring of "NOPUNTI", so testing for
        ' PUNTI could not tell the two apart.
        If InStr(testo_temp, "NOPUNTI") > 0 Then
            CheckBox1.Checked = False
        Else
            CheckBox1.Checked = True
        End If

    End Sub

    ''' <summary>
    ''' Opens the table form with the same six fields, t0 set to "0" and the combo at index 4, with
    ''' the caret placed at the end of the first box.
    ''' </summary>
    Private Sub Label14_Click(sender As Object, e As EventArgs) Handles Label14.Click

        With FrmTabellaCurvaIntegrale

            .TextBox_a.Text = TextBox_a.Text
            .TextBox_b.Text = TextBox_b.Text
            .TextBox_c.Text = TextBox_c.Text
            .TextBox_d.Text = TextBox_d.Text
            .TextBox_e.Text = TextBox_e.Text
            .TextBox_f.Text = TextBox_f.Text
            .TextBox_t0.Text = "0"
            .TextBox_a.SelectionStart = Len(.TextBox_a.Text)

            .ComboBox1.SelectedIndex = 4
            .Show()
            .TextBox_a.Focus()
        End With

    End Sub

    ''' <summary>
    ''' Labels 12–16 turn DodgerBlue on hover and back to DarkBlue on leave, the same pair in every
    ''' handler.
    ''' </summary>
    Private Sub Label14_MouseEnter(sender As Object, e As EventArgs) Handles Label14.MouseEnter

        Label14.ForeColor = Color.DodgerBlue

    End Sub

    Private Sub Label14_MouseLeave(sender As Object, e As EventArgs) Handles Label14.MouseLeave

        Label14.ForeColor = Color.DarkBlue

    End Sub

    ''' <summary>
    ''' Passes f and g to the vector field form; the other two boxes get fixed defaults and
    ''' CheckBox1 is ticked.
    ''' </summary>
    Private Sub Label13_Click(sender As Object, e As EventArgs) Handles Label13.Click

        With FrmCampoVet
            .TextBox_a.Text = TextBox_a.Text
            .TextBox_b.Text = TextBox_b.Text
            .TextBox_c.Text = "1/2"
            .TextBox_d.Text = "1/4"
            .CheckBox1.Checked = True
            .TextBox_a.SelectionStart = Len(.TextBox_a.Text)


            .Show()
            .TextBox_a.Focus()
        End With

    End Sub

    Private Sub Label13_MouseEnter(sender As Object, e As EventArgs) Handles Label13.MouseEnter

        Label13.ForeColor = Color.DodgerBlue

    End Sub

    Private Sub Label13_MouseLeave(sender As Object, e As EventArgs) Handles Label13.MouseLeave

        Label13.ForeColor = Color.DarkBlue
    End Sub

    Private Sub Label12_MouseEnter(sender As Object, e As EventArgs) Handles Label12.MouseEnter

        Label12.ForeColor = Color.DodgerBlue

    End Sub

    Private Sub Label12_MouseLeave(sender As Object, e As EventArgs) Handles Label12.MouseLeave

        Label12.ForeColor = Color.DarkBlue

    End Sub

    ''' <summary>
    ''' Sends the initial point (x0, y0) to the point definition form.
    ''' </summary>
    Private Sub Label12_Click(sender As Object, e As EventArgs) Handles Label12.Click

        With FrmDefPunto

            .TextBoxAscissa.Text = TextBox_c.Text
            .TextBoxOrdinata.Text = TextBox_d.Text
            .TextBoxAscissa.SelectionStart = Len(.TextBoxAscissa.Text)

            .Show()
            .TextBoxAscissa.Focus()
        End With

    End Sub

    Private Sub PulsHelp_Click(sender As Object, e As EventArgs) Handles PulsHelp.Click

        ' Shows the browser form with the help video page for this form.
        FrmBrowser.Text = "EffeDiX - Videoguida - Video 13"
        FrmBrowser.Show()
        FrmBrowser.WebBrowser1.Navigate("https://www.videoguida.example/EffeDiX/video013.htm")

    End Sub

    ''' <summary>
    ''' On Error GoTo catches a failing Process.Start, such as a missing PDF or no program to open
    ''' it; Exit Sub keeps the message from showing after a successful start.
    ''' </summary>
    Private Sub Label15_Click(sender As Object, e As EventArgs) Handles Label15.Click
        Dim percorso As String = My.Application.Info.DirectoryPath
        On Error GoTo errore
        Process.Start(percorso & "\Info_sistemi1.pdf")
        Exit Sub
errore:
        MsgBox("File non accessibile." & vbCrLf & vbLf & _
               "Possibili cause:" & vbCrLf & _
               "    - Adobe Reader non installato" & vbCrLf & _
               "    - File non trovato", MsgBoxStyle.OkOnly)
    End Sub

    Private Sub Label15_MouseLeave(sender As Object, e As EventArgs) Handles Label15.MouseLeave

        Label15.ForeColor = Color.DarkBlue

    End Sub

    Private Sub Label15_MouseEnter(sender As Object, e As EventArgs) Handles Label15.MouseEnter

        Label15.ForeColor = Color.DodgerBlue

    End Sub

    Private Sub Label16_Click(sender As Object, e As EventArgs) Handles Label16.Click

        ' Only f and g are passed; focus goes to x0 so the user enters the point at which to
        ' evaluate the Jacobian.
        FrmJacobiana.TextBox_f.Text = TextBox_a.Text
        FrmJacobiana.TextBox_g.Text = TextBox_b.Text
        FrmJacobiana.Show()
        FrmJacobiana.TextBox_x0.Focus()

    End Sub

    Private Sub Label16_MouseLeave(sender As Object, e As EventArgs) Handles Label16.MouseLeave

        Label16.ForeColor = Color.DarkBlue


    End Sub

    Private Sub Label16_MouseEnter(sender As Object, e As EventArgs) Handles Label16.MouseEnter

        Label16.ForeColor = Color.DodgerBlue


    End Sub

End Class
