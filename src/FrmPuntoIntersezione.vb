''' <summary>
''' A form that finds where the curves f(x) and g(x) cross inside an interval a&lt;x&lt;b and adds
''' that point to the graph form. The OK handler checks both expressions and both endpoints through
''' preprocessa, PassaTestSintassi and valuta, and after each valuta call it reads the shared
''' Errore_Parser. It then looks for a root of f(x)-(g(x)) by bisection or by Newton's method,
''' depending on the radio button. It evaluates f at the root, writes a PUNTO row, and optionally a
''' TESTO row, to FrmGrafico and the history form. The F8 handlers copy a GRAF formula from the
''' graph's selected row into the input boxes.
''' </summary>
Public Class FrmPuntoIntersezione


    Private Sub PulsOK_Click(sender As Object, e As EventArgs) Handles PulsOK.Click

        Dim istr1, istr2, istr3 As String
        Dim a As String
        Dim sd0, sd1 As String  'Estremi dell'intervallo
        Dim valoreA, valoreB As Double

        'Controlla funzione f(x)
        istr1 = TextBoxF.Text
        ' preprocessa returns an empty string on failure and sets Errore_Preprocessore, which
        ' MsgPreprocessore then turns into a message.
        istr1 = preprocessa(istr1)

        Select Case istr1
            Case ""
                MsgPreprocessore()
                TextBoxF.Focus()
                Exit Sub
            Case Else
                If PassaTestSintassi(istr1) = False Then
                    MsgBox("Errore di sintassi (parser). Non utilizzare parametri", 48)
                    TextBoxF.Focus()
                    Exit Sub
                End If
        End Select

        'Controlla funzione g(x)
        istr2 = TextBoxG.Text
        istr2 = preprocessa(istr2)

        Select Case istr2
            Case ""
                MsgPreprocessore()
                TextBoxG.Focus()
                Exit Sub
            Case Else
                If PassaTestSintassi(istr2) = False Then
                    MsgBox("Errore di sintassi (parser). Non utilizzare parametri", 48)
                    TextBoxG.Focus()
                    Exit Sub
                End If
        End Select

        'Controlla intervallo di ricerca a<x<b
        '**********************************

        'estremo a
        sd0 = TextBox_a.Text
        ' The endpoints must be constant expressions, so any lowercase x is rejected before they
        ' are evaluated.
        If InStr(sd0, "x") > 0 Then
            MsgBox("Non è lecito utilizzare il simbolo x", 48)
            TextBox_a.Focus()
            Exit Sub
        End If
        sd0 = preprocessa(sd0)
        If sd0 = "" Then
            MsgPreprocessore()
            TextBox_a.Focus()
            Exit Sub
        End If
        ' The endpoint is passed to valuta with "1" as the value of x; the expression has no x, so
        ' this simply computes the constant.
        sd0 = valuta(sd0, "1")
        If Errore_Parser > 0 Then
            MsgBox("Errore di sintassi (parser) o errore nei dati", 48)
            TextBox_a.Focus()
            Exit Sub
        End If

        'estremo b
        sd1 = TextBox_b.Text
        If InStr(sd1, "x") > 0 Then
            MsgBox("Non è lecito utilizzare il simbolo x", 48)
            TextBox_b.Focus()
            Exit Sub
        End If
        sd1 = preprocessa(sd1)
        If sd1 = "" Then
            MsgPreprocessore()
            TextBox_b.Focus()
            Exit Sub
        End If

        sd1 = valuta(sd1, "1")
        If Errore_Parser > 0 Then
            MsgBox("Errore di sintassi (parser) o errore nei dati", 48)
            TextBox_b.Focus()
            Exit Sub
        End If

        '********************************

        'Funzione f(x)-g(x)
        istr3 = istr1 & "-(" & istr2 & ")"

        Dim istr_x, fx_p As String
        'd0 e d1 sono gli estremi dell'intervallo di ricerca
        Dim d0, d1 As Double
        d0 = CDbl(sd0)
        valoreA = d0
        d1 = CDbl(sd1)
        valoreB = d1
        ' The check compares the evaluated endpoint strings as well as the numbers, so equal
        ' endpoints are refused together with a>b.
        If d0 > d1 Or sd0 = sd1 Then
            MsgBox("Deve essere a < b", 48)
            TextBox_a.Focus()
            Exit Sub
        End If

        Dim x, Old_x, fd0, fd1, fx, gradi_libertà As Double
        Dim conta As Integer

        '****************** BISEZIONE **********************

        If RadioButton1.Checked Then 'BISEZIONE

            sd0 = valuta(istr3, sd0)
            If Errore_Parser > 0 Then
                MsgBox("Valore non accettabile", 48)
                TextBox_a.Focus()
                Exit Sub
            End If
            fd0 = CDbl(sd0)

            sd1 = valuta(istr3, sd1)
            If Errore_Parser > 0 Then
                MsgBox("Valore non accettabile", 48)
                TextBox_b.Focus()
                Exit Sub
            End If
            fd1 = CDbl(sd1)

            'La funzione f(x)-g(x) deve assumere valori di segno opposto agli estremi dell'intervallo
            If Math.Sign(fd0) = Math.Sign(fd1) Then
                MsgBox("Cambiare l'intervallo di ricerca", 48)
                TextBox_a.Focus()
                Exit Sub
            End If

            ' x is always d0 plus the current half-width, which is the midpoint of the current
            ' bracket. For [0;1] the first x is 0.5, then 0.25 or 0.75, and so on.
            gradi_libertà = d1 - d0  'ampiezza dell'intervallo, dimezzata a ogni passo

            For conta = 1 To 200 'Al massimo 200 iterazioni

                gradi_libertà /= 2

                x = d0 + gradi_libertà 'punto intermedio da valutare

                'si scrive il numero in modo che sia compatibile con la funzione da valutare
                istr_x = Format(x, "0.################")

                a = valuta(istr3, istr_x) 'Valuta la funzione f(x)-g(x)

                If Errore_Parser > 0 Then
                    MsgBox("Impossibile procedere", 48)
                    TextBox_a.Focus()
                    Exit Sub
                End If

                fx = CDbl(a)

                ' When the half-width drops below 1e-7 the loop stops and returns the centre of
                ' the bracket. For a width of 1 this happens at the 24th halving, since 2^-24 is
                ' about 6e-8.
                If gradi_libertà < 0.0000001 Then
                    x = (d0 + d1) / 2 'centro dell'intervallo
                    Exit For
                End If

                ' The half that keeps opposite signs at its ends is kept: if f(d0) and f(x) differ
                ' the root lies in [d0;x], otherwise in [x;d1].
                If Math.Sign(fd0) <> Math.Sign(fx) Then
                    d1 = x
                    fd1 = fx
                Else
                    d0 = x
                    fd0 = fx
                End If

            Next
            ' After a For loop that runs to the end, the counter is one past the limit, so 201
            ' means no exit happened.
            If conta = 201 Then
                MsgBox("Non c'è convergenza", 48)
                TextBox_a.Focus()
                Exit Sub
            End If
        End If

        Dim Z As Integer

        '********************* N E W T O N  ******************
        If RadioButton2.Checked Then

            Const eps As Double = 0.000001 'incremento per il calcolo della derivata
            Z = 0
            gradi_libertà = eps
            ' Newton starts from the middle of [a;b].
            x = (d0 + d1) / 2

            For conta = 1 To 200 'Al massimo 200 iterazioni

                Old_x = x
                'si scrive il numero in modo che sia compatibile con la funzione da valutare
                istr_x = Format(x, "0.################")

                istr_x = valuta(istr3, istr_x) 'Valuta la funzione f(x)-g(x)

                ' If the parser fails at the current x, the method restarts from points at 1/4,
                ' 3/4, 1/8 and 7/8 of [a;b]. With a=0 and b=8 these are 2, 6, 1 and 7; a fifth
                ' failure aborts.
                If Errore_Parser > 0 Then
                    Z += 1
                    Select Case Z
                        Case 1
                            x = (3 * valoreA + valoreB) / 4
                        Case 2
                            x = (valoreA + 3 * valoreB) / 4
                        Case 3
                            x = (7 * valoreA + valoreB) / 8
                        Case 4
                            x = (valoreA + 7 * valoreB) / 8
                        Case Else
                            MsgBox("Impossibile procedere", 48)
                            Exit Sub
                    End Select
                Else

                    fx = CDbl(istr_x) 'Ordinata

                    ' The derivative is estimated as (f(x+h)-f(x))/h with h=1e-6, so the Newton
                    ' step is h*f/(f(x+h)-f). For x^2-2 at x=1 this gives f=-1 and a difference of
                    ' about 2e-6, so x moves to 1.5.
                    d0 = x + gradi_libertà
                    sd0 = Format(d0, "0.################")

                    sd0 = valuta(istr3, sd0) 'Valuta la funzione f(x)-g(x) per (x + gradi_libertà)

                    If Errore_Parser > 0 Then
                        MsgBox("Impossibile procedere", 48)
                        Exit Sub
                    End If

                    fd0 = CDbl(sd0)
                    x -= gradi_libertà * fx / (fd0 - fx)

                    ' Convergence means two successive estimates differ by less than 1e-7.
                    If Math.Abs(Old_x - x) < 0.0000001 Then Exit For
                End If

            Next
            If conta = 201 Then
                MsgBox("Non c'è convergenza", 48)
                TextBox_a.Focus()
                Exit Sub
            End If

            ' Newton can leave the interval, so the root is rounded to eight decimals and then
            ' required to lie within [a;b].
            istr_x = Format(x, "0.########")

            If CDbl(istr_x) < valoreA Or CDbl(istr_x) > valoreB Then
                MsgBox("Cambiare l'intervallo di ricerca", 48)
                TextBox_a.Focus()
                Exit Sub
            End If
        End If


        '****************************************************************************

        'Ordinata del punto: valore di f(x)
        istr_x = Format(x, "0.################")
        ' The y coordinate comes from f alone; at the crossing it equals g as well.
        fx_p = valuta(istr1, istr_x)
        If Errore_Parser > 0 Then
            MsgBox("Impossibile procedere", 48)
            TextBox_a.Focus()
            Exit Sub
        End If

        istr_x = formato(x)
        fx_p = formato(CDbl(fx_p))

        Dim etic, eticTesto As String

        etic = "PUNTO (" & istr_x & "; " & fx_p & ")"

        With FrmGrafico
            .ListBoxOggetti.Items.Add(etic)
            ' Column 7 of each row holds the object type, which is also the column the F8 handlers
            ' test.
            .DataGridOggetti.Rows.Add(BackColor, 0, 1, 0, 100, 1, 0, "PUNTO", istr_x, fx_p, 0)

            ' When the box is checked, a TESTO label showing the coordinates is added at the same
            ' point.
            If CheckBox1.Checked Then

                eticTesto = "TESTO (" & istr_x & "; " & fx_p & "); COORDINATE; " & "NORMALE; " & ""

                .ListBoxOggetti.Items.Add(eticTesto)
                .DataGridOggetti.Rows.Add(BackColor, 0, 1, 0, 100, 1, 0, "TESTO", istr_x, fx_p, 0, "", "NORMALE", "COORDINATE")

                ' cont_grafici advances once for each item added to the list: here for the label,
                ' and once more after the selection is set.
                cont_grafici += 1
                My.Forms.FrmCronologia.ListBoxCronologia.Items.Add(eticTesto)
                My.Forms.FrmCronologia.num_oggetti += 1
            End If

            .ListBoxOggetti.SelectedIndex = cont_grafici
            cont_grafici += 1
            ControllaPuntoForzato()
        End With 'FrmGrafico

        ' In the history list the point entry comes after its label, while in the object list the
        ' point comes first.
        My.Forms.FrmCronologia.ListBoxCronologia.Items.Add(etic)
        My.Forms.FrmCronologia.num_oggetti += 1
        My.Forms.FrmCronologia.ListBoxCronologia.SelectedIndex = My.Forms.FrmCronologia.num_oggetti - 1

        My.Forms.FrmGrafico.Focus()

    End Sub

    ''' <summary>Emette un msg sulla base delle diverse tipologie di errore codificate in Errore_Preprocessore.</summary>
    Private Sub MsgPreprocessore()
        ' Codes other than 1 to 4 show no message.
        Select Case Errore_Preprocessore
            Case 1
                MsgBox("Dato non definito", 48)
            Case 2
                MsgBox("Simboli non consentiti. Non utilizzare parametri", 48)
            Case 3
                MsgBox("Parentesi non bilanciate", 48)
            Case 4
                MsgBox("Errore di sintassi (preprocessore)", 48)
        End Select
    End Sub

    Private Sub TextBoxF_KeyDown(sender As Object, e As KeyEventArgs) Handles TextBoxF.KeyDown

        If e.KeyCode = Keys.F8 Then
            Dim num As Integer
            With FrmGrafico
                num = .ListBoxOggetti.SelectedIndex
                If num >= 0 Then
                    ' Only a row whose type column says GRAF is copied; its formula is read from
                    ' column 11, and focus then moves to the next input.
                    If .DataGridOggetti.Item(7, num).Value = "GRAF" Then
                        TextBoxF.Text = .DataGridOggetti.Item(11, num).Value
                        TextBoxG.Focus()
                    End If
                End If
            End With
        End If
    End Sub

    Private Sub TextBoxG_KeyDown(sender As Object, e As KeyEventArgs) Handles TextBoxG.KeyDown

        If e.KeyCode = Keys.F8 Then
            Dim num As Integer
            With FrmGrafico
                num = .ListBoxOggetti.SelectedIndex
                If num >= 0 Then
                    If .DataGridOggetti.Item(7, num).Value = "GRAF" Then
                        TextBoxG.Text = .DataGridOggetti.Item(11, num).Value
                        TextBox_a.Focus()
                    End If
                End If
            End With
        End If
    End Sub


    Private Sub PulsHelp_Click(sender As Object, e As EventArgs) Handles PulsHelp.Click
        ' Opens the help page for this tool in the application's browser form.
        FrmBrowser.Text = "EffeDiX - Videoguida - Video 07"
        FrmBrowser.Show()
        FrmBrowser.WebBrowser1.Navigate("https://www.videoguide.example/EffeDiX/video007.htm")
    End Sub

End Class
