''' <summary>
''' Finds a relative minimum of a user-entered function f(x) on an interval [a, b] by golden-section
''' search, then draws the point on the shared graph form and logs it in the history form. The click
''' handler checks f with preprocessa and PassaTestSintassi, turns each endpoint into a number with
''' valuta, which signals failure through Errore_Parser, and runs the search. The result is added to
''' FrmGrafico's list and grid and to FrmCronologia's list, and cont_grafici and num_oggetti are
''' advanced in step. Pressing F8 in the function box copies the formula of the graph object
''' selected there, and the help button opens a video guide in a browser form.
''' </summary>
Public Class FrmMinimo

    Private Sub PulsOK_Click(sender As Object, e As EventArgs) Handles PulsOK.Click
        Dim s, s1, s2, s3, s4, s5, sf, fsa, fsb As String
        Dim fa, fb, a, b, appax, appay, r As Double
        Dim i As Integer

        ' Recupera e prepara la funzione f(x)
        s = TextBoxF.Text
        s = preprocessa(s)
        Select Case s
            Case ""
                MsgPreprocessore()
                TextBoxF.Focus()
                Exit Sub
            Case Else
                If PassaTestSintassi(s) = False Then
                    MsgBox("Errore di sintassi (parser). Non utilizzare parametri", 0 + 48)
                    TextBoxF.Focus()
                    Exit Sub
                End If
        End Select

        ' Estremo a
        s1 = TextBox_a.Text
        ' The endpoints must be constants, so any x is rejected before preprocessing.
        If InStr(s1, "x") > 0 Then
            MsgBox("Non è lecito utilizzare il simbolo x", 0 + 48)
            TextBox_a.Focus()
            Exit Sub
        End If
        s1 = preprocessa(s1)
        If s1 = "" Then
            MsgPreprocessore()
            TextBox_a.Focus()
            Exit Sub
        End If
        ' Passing "1" as the x value simply evaluates the constant expression. Errore_Parser must
        ' be read right after each valuta call.
        s1 = valuta(s1, "1")
        If Errore_Parser > 0 Then
            MsgBox("Errore di sintassi (parser) o errore nei dati", 0 + 48)
            TextBox_a.Focus()
            Exit Sub
        End If

        ' Estremo b
        s2 = TextBox_b.Text
        If InStr(s2, "x") > 0 Then
            MsgBox("Non è lecito utilizzare il simbolo x", 0 + 48)
            TextBox_b.Focus()
            Exit Sub
        End If
        s2 = preprocessa(s2)
        If s2 = "" Then
            MsgPreprocessore()
            TextBox_b.Focus()
            Exit Sub
        End If
        s2 = valuta(s2, "1")
        If Errore_Parser > 0 Then
            MsgBox("Errore di sintassi (parser) o errore nei dati", 0 + 48)
            TextBox_b.Focus()
            Exit Sub
        End If

        ' Estremi dell'intervallo
        a = CDbl(s1)
        b = CDbl(s2)
        ' The s1 = s2 test compares the evaluated strings, so equal endpoints are rejected as well
        ' as reversed ones.
        If a > b Or s1 = s2 Then
            MsgBox("Deve essere a < b", 0 + 48)
            TextBox_a.Focus()
            Exit Sub
        End If

        ' Minimo relativo: algoritmo della sezione aurea
        r = 0.618033989

        ' inizializzazione
        For i = 1 To 200
            appax = b - (b - a) * r
            appay = a + (b - a) * r

            ' precisione: numero di cifre dopo la virgola
            s3 = Format(appax, "0.################")
            s4 = Format(appay, "0.################")
            sf = valuta(s, s3)
            If Errore_Parser > 0 Then
                MsgBox("Impossibile procedere", 0 + 48)
                Exit Sub
            Else
                fa = CDbl(sf)
            End If

            sf = valuta(s, s4)
            If Errore_Parser > 0 Then
                MsgBox("Impossibile procedere", 0 + 48)
                Exit Sub
            Else
                fb = CDbl(sf)
            End If

            ' iterazione
            If fa < fb Then
                b = appay
            Else
                a = appax
            End If
            ' If 200 passes end without reaching the tolerance, the midpoint of the current
            ' interval is still reported.
            If b - a < 0.00000001 Then Exit For
        Next

        ' The reported point is the midpoint of the final interval, and fsb is f evaluated there.
        fsa = Format((a + b) / 2, "0.################")
        fsb = valuta(s, fsa)
        If Errore_Parser > 0 Then
            MsgBox("Impossibile procedere", 0 + 48)
            Exit Sub
        End If

        fsa = formato(CDbl(fsa))
        fsb = formato(CDbl(fsb))


        ' Disegno
        s = "PUNTO (" & fsa & "; 0)"

        Dim FrmGrafico1 As FrmGrafico : FrmGrafico1 = FrmGrafico
        With FrmGrafico1
            .ListBoxOggetti.Items.Add(s)
            ' Column 7 holds the object type and columns 8 and 9 hold the coordinates (fsa, 0).
            ' The F8 handler reads the same type column.
            .DataGridOggetti.Rows.Add(New Object() {Me.BackColor, 0, 1, 0, 100, 1, 0, "PUNTO", fsa, "0", 0})
        End With
        If CheckBox1.Checked = True Then
            s5 = "TESTO (" & fsa & "; 0); COORDINATE; NORMALE; " & ""
            With FrmGrafico1
                .ListBoxOggetti.Items.Add(s5)
                .DataGridOggetti.Rows.Add(New Object() {Me.BackColor, 0, 1, 0, 100, 1, 0, "TESTO", fsa, "0", 0, "", "NORMALE", "COORDINATE"})
            End With
            cont_grafici += 1
            FrmCronologia.ListBoxCronologia.Items.Add(s5)
            FrmCronologia.num_oggetti += 1
        End If
        ' With the label checked, cont_grafici has already been advanced once, so this selects the
        ' label rather than the point.
        FrmGrafico1.ListBoxOggetti.SelectedIndex = cont_grafici

        ControllaPuntoForzato()
        cont_grafici += 1
        FrmGrafico1 = Nothing
        ' The history receives the label before the point, which is the reverse of the order in
        ' the graph list.
        FrmCronologia.ListBoxCronologia.Items.Add(s)

        FrmCronologia.num_oggetti += 1
        ' This selects the last history entry, so num_oggetti must match the number of items in
        ' the list.
        FrmCronologia.ListBoxCronologia.SelectedIndex = FrmCronologia.num_oggetti - 1

        TextBoxMin.Text = fsb
        TextBoxPuntoMin.Text = fsa

        FrmGrafico.Focus()
    End Sub

    Private Sub MsgPreprocessore()
        Select Case Errore_Preprocessore
            Case 1 : MsgBox("Dato non definito", 0 + 48)
            Case 2 : MsgBox("Simboli non consentiti. Non utilizzare parametri", 0 + 48)
            Case 3 : MsgBox("Parentesi non bilanciate", 0 + 48)
            Case 4 : MsgBox("Errore di sintassi (preprocessore)", 0 + 48)
        End Select
    End Sub

    Private Sub TextBoxF_KeyDown(sender As Object, e As KeyEventArgs) Handles TextBoxF.KeyDown
        If e.KeyCode = Keys.F8 Then
            Dim i As Integer
            With FrmGrafico
                i = .ListBoxOggetti.SelectedIndex
                If i < 0 Then Exit Sub
                ' Only objects of type "GRAF" supply a formula, which is taken from grid column
                ' 11.
                If Not .DataGridOggetti.Item(7, i).Value = "GRAF" Then Exit Sub
                Me.TextBoxF.Text = .DataGridOggetti.Item(11, i).Value
            End With
            TextBox_a.Focus()
        End If
    End Sub

    Private Sub PulsHelp_Click(sender As Object, e As EventArgs) Handles PulsHelp.Click
        With FrmBrowser
            .Text = "EffeDiX - Videoguida - Video 03"
            .Show()
            .WebBrowser1.Navigate("https://www.videoguide.example/EffeDiX/video003.htm")
        End With
    End Sub

End Class
