''' <summary>
''' Checks a point typed by the user and adds it to the object list and grid of FrmGrafico and to
''' the history in FrmCronologia. Each coordinate goes through Parser.preprocessa. Its parameter
''' names are then replaced with values from FrmDefFunz.DataGridParametri, and the result is
''' test-evaluated. When CheckBoxOrdinata is ticked, the ordinate comes from the function selected
''' in FrmGrafico. ImpostaValoriDefault refills the boxes from a stored grid row.
''' </summary>
Public Class FrmDefPunto

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click

        'Definisce un punto al clic sul pulsante OK del DialogDefPunto


        ' ***** Input dell'utente *****

        Dim ascissa As String = Me.TextBoxAscissa.Text


        ' ***** Determinazione delle coordinate in formato double *****

        If InStr(ascissa, "x") > 0 Then
            ' The letter x is refused in coordinates. The abscissa is checked before
            ' preprocessing, the ordinate after.
            MsgBox("Non utilizzare la lettera x (utilizzare, se necessario, un parametro)", MsgBoxStyle.Exclamation)
            Me.TextBoxAscissa.Focus()
            Exit Sub
        End If
        ' An empty result means preprocessing failed, and Parser.Errore_Preprocessore tells
        ' MsgPreprocessore which message to show.
        ascissa = Parser.preprocessa(ascissa)
        If ascissa = "" Then
            Call MsgPreprocessore()
            Me.TextBoxAscissa.Focus()
            Exit Sub
        End If

        Dim stringa As String
        Dim indice As Integer

        stringa = ascissa
        With FrmDefFunz.DataGridParametri
            ' Each parameter name is replaced by its value in parentheses, so with a = 2, "a+1"
            ' becomes "(2)+1". Only this copy is substituted; the stored abscissa keeps the names.
            For k = 0 To NumeroParametri - 1
                stringa = Replace(stringa, .Item(0, k).Value, "(" + .Item(1, k).Value.ToString + ")")
            Next
        End With

        ' The returned value is not used. The call only sets Errore_Parser, where 1 means a syntax
        ' error.
        Parser.valuta(stringa, "1")
        If Parser.Errore_Parser = 1 Then
            MsgBox("Errore di sintassi (parser)", MsgBoxStyle.Exclamation)
            Me.TextBoxAscissa.Focus()
            Exit Sub
        End If


        Dim equazione As String
        Dim dataseries As String
        With FrmGrafico

            'Aggiunta del punto alla lista degli oggetti e in cronologia

            If Me.CheckBoxOrdinata.Checked = True Then

                'Selezionato y=f(x)

                indice = .ListBoxOggetti.SelectedIndex
                ' The load handler enables the checkbox only if the selected object is tagged
                ' "GRAF". Column 11 of that object holds its f(x) text.
                dataseries = FrmGrafico.DataGridOggetti.Item(11, indice).Value

                equazione = "PUNTO " + "(" + ascissa + "; " + "F(" + ascissa + "))" + " CON F(x)=" + dataseries

                .ListBoxOggetti.Items.Add(equazione)
                ' cont_grafici still holds the count before this point, so it is the index of the
                ' item just added. It is incremented below.
                .ListBoxOggetti.SelectedIndex = cont_grafici

                'Colori Predefiniti:
                .DataGridOggetti.Rows.Add(Me.BackColor, 0, 1, 0, 100, 1, 0, "PUNTO", ascissa, dataseries, 0)

            Else

                'Selezionato un punto di date coordinate

                Dim ordinata As String = Me.TextBoxOrdinata.Text

                ordinata = Parser.preprocessa(ordinata)
                If ordinata = "" Then
                    Call MsgPreprocessore()
                    Me.TextBoxOrdinata.Focus()
                    Exit Sub
                End If

                If InStr(ordinata, "x") > 0 Then
                    MsgBox("Non utilizzare la lettera x (utilizzare, se necessario, un parametro)", MsgBoxStyle.Exclamation)
                    Me.TextBoxOrdinata.Focus()
                    Exit Sub
                End If

                stringa = ordinata
                With FrmDefFunz.DataGridParametri
                    For k = 0 To NumeroParametri - 1
                        stringa = Replace(stringa, .Item(0, k).Value, "(" + .Item(1, k).Value.ToString + ")")
                    Next
                End With

                Parser.valuta(stringa, "1")
                If Parser.Errore_Parser = 1 Then
                    MsgBox("Errore di sintassi (parser)", MsgBoxStyle.Exclamation)
                    Me.TextBoxOrdinata.Focus()
                    Exit Sub
                End If

                equazione = "PUNTO " + "(" + ascissa + "; " + ordinata + ")"

                .ListBoxOggetti.Items.Add(equazione)
                .ListBoxOggetti.SelectedIndex = cont_grafici
                ' Columns 8 and 9 hold the coordinate strings that ImpostaValoriDefault reads
                ' back. For a point on a function, column 9 holds the function text instead.
                .DataGridOggetti.Rows.Add(Me.BackColor, 0, 1, 0, 100, 1, 0, "PUNTO", ascissa, ordinata, 0)
            End If

        End With

        cont_grafici = cont_grafici + 1

        Call ControllaPuntoForzato()

        'Aggiornamento Cronologia:
        FrmCronologia.ListBoxCronologia.Items.Add(equazione)
        FrmCronologia.num_oggetti += 1
        ' num_oggetti counts the history entries, so num_oggetti - 1 selects the entry just added.
        FrmCronologia.ListBoxCronologia.SelectedIndex = FrmCronologia.num_oggetti - 1

        FrmGrafico.Focus()

    End Sub
    Private Sub MsgPreprocessore()
        Select Case Parser.Errore_Preprocessore
            Case 1
                MsgBox("Coordinate del punto non definite", MsgBoxStyle.Exclamation)
            Case 2
                MsgBox("Simboli non consentiti o parametro non dichiarato", MsgBoxStyle.Exclamation)
            Case 3
                MsgBox("Parentesi non bilanciate", MsgBoxStyle.Exclamation)
            Case 4
                MsgBox("Errore di sintassi (preprocessore)", MsgBoxStyle.Exclamation)
            ' Any other code, including 0, shows no message.
            Case Else
        End Select
    End Sub

    Private Sub CheckBoxOrdinata_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxOrdinata.CheckedChanged
        ' Ticking the box clears and disables the ordinate box, because the ordinate will come
        ' from the selected function.
        If Me.CheckBoxOrdinata.Checked = True Then
            Me.TextBoxOrdinata.Text = ""
            Me.TextBoxOrdinata.Enabled = False
            Me.Label2.Enabled = False
        Else
            Me.TextBoxOrdinata.Enabled = True
            Me.Label2.Enabled = True
        End If
    End Sub

    Private Sub FrmDefPunto_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim f As Integer

        With FrmGrafico
            Me.TextBoxOrdinata.Enabled = True
            ' The checkbox starts disabled and unticked, so a point needs both coordinates unless
            ' a "GRAF" object is selected.
            Me.CheckBoxOrdinata.Enabled = False
            Me.CheckBoxOrdinata.Checked = False
            Me.TextBoxFunzSel.Text = "Nessuna funzione selezionata"
            f = .ListBoxOggetti.SelectedIndex
            If f >= 0 Then
                If .DataGridOggetti.Item(7, f).Value = "GRAF" Then
                    Me.TextBoxFunzSel.Text = "f(x) = " + FrmGrafico.DataGridOggetti.Item(11, f).Value
                    Me.CheckBoxOrdinata.Enabled = True
                    Me.Label2.Enabled = True
                End If
            End If
        End With
    End Sub

    Private Sub FrmDefPunto_Activated(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Activated
        Me.TextBoxAscissa.Focus()
    End Sub
    Private Sub PulsNuovoParametro_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PulsNuovoParametro.Click
        'Definizione di un nuovo parametro:
        DialogNuovoParametro.ShowDialog()
    End Sub

    ''' <summary>
    ''' i is a row of FrmGrafico.DataGridOggetti.
    ''' </summary>
    Sub ImpostaValoriDefault(ByVal i As Integer)

        Me.TextBoxAscissa.Text = FrmGrafico.DataGridOggetti.Item(8, i).Value
        Dim ordinata As String
        ordinata = FrmGrafico.DataGridOggetti.Item(9, i).Value
        ' Column 9 contains x when the point was defined on a function. The ordinate box is then
        ' left empty instead of being filled with an expression the x check would refuse.
        If InStr(ordinata, "x") <> 0 Then
            Me.TextBoxOrdinata.Text = ""
        Else
            Me.TextBoxOrdinata.Text = ordinata
        End If

    End Sub


End Class
