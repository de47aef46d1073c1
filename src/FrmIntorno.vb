''' <summary>
''' Collects a centre expression and a radius expression, checks both with preprocessa and valuta,
''' and then records an "INTORNO" object on FrmGrafico and in FrmCronologia's history. Parameter
''' names from FrmDefFunz.DataGridParametri are replaced by their values only in a working copy used
''' for checking, so the stored text keeps the names. ImpostaValoriDefault reads back the same grid
''' columns that PulsOk_Click writes, so the two methods must keep the same column layout.
''' </summary>
Public Class FrmIntorno

    ''' <summary>
    ''' Set just before DialogNuovoParametro opens: 0 if the radius has neither Greek letter, 1 for
    ''' ε, 2 for δ.
    ''' </summary>
    Public CarattereSpeciale As Integer

    Private Sub PulsOk_Click(sender As Object, e As EventArgs) Handles PulsOk.Click
        Dim valore, valore_raggio, stringa1, stringa2, indice_asse As String
        Dim controllo = False

        valore = TextBoxP.Text
        ' x is rejected here, so the centre or radius can only be a constant or a declared
        ' parameter.
        If InStr(valore, "x") > 0 Then
            MsgBox("Non utilizzare la lettera x (utilizzare, se necessario, un parametro)",
                   MsgBoxStyle.Exclamation)
            TextBoxP.Focus()
            Exit Sub
        End If
        ' preprocessa returns an empty string on failure and leaves the reason in
        ' Errore_Preprocessore, which MsgPreprocessore turns into a message.
        valore = preprocessa(valore)
        If valore = "" Then
            MsgPreprocessore()
            TextBoxP.Focus()
            Exit Sub
        End If
        stringa1 = valore
        With FrmDefFunz.DataGridParametri
            For riga = 0 To NumeroParametri - 1
                ' Each value is wrapped in parentheses, so with a=-2 the text "a^2" becomes
                ' "(-2)^2" rather than "-2^2".
                stringa1 = Replace(stringa1, .Item(0, riga).Value, "(" & .Item(1, riga).Value.ToString & ")")
            Next riga
        End With
        ' The result is discarded; only Errore_Parser matters for the centre.
        valuta(stringa1, "1")
        If Errore_Parser = 1 Then
            MsgBox("Errore di sintassi (parser)", MsgBoxStyle.Exclamation)
            TextBoxP.Focus()
            Exit Sub
        End If

        valore_raggio = TextBoxRaggio.Text
        If InStr(valore_raggio, "x") > 0 Then
            MsgBox("Non utilizzare la lettera x (utilizzare, se necessario, un parametro)",
                   MsgBoxStyle.Exclamation)
            TextBoxRaggio.Focus()
            Exit Sub
        End If
        valore_raggio = preprocessa(valore_raggio)
        If valore_raggio = "" Then
            MsgPreprocessore()
            TextBoxRaggio.Focus()
            Exit Sub
        End If
        stringa1 = valore_raggio
        With FrmDefFunz.DataGridParametri
            For riga = 0 To NumeroParametri - 1
                ' The check comes before the replacement, so controllo is True when the radius
                ' mentions any parameter.
                If InStr(stringa1, .Item(0, riga).Value) > 0 Then controllo = True
                stringa1 = Replace(stringa1, .Item(0, riga).Value, "(" & .Item(1, riga).Value.ToString & ")")
            Next riga
        End With
        stringa1 = valuta(stringa1, "1")
        If Errore_Parser = 1 Then
            MsgBox("Errore di sintassi (parser)", MsgBoxStyle.Exclamation)
            TextBoxRaggio.Focus()
            Exit Sub
        End If
        ' A radius of "-1" gives -1 and is rejected, but "ε" declared with value -1 passes,
        ' because controllo skips this check for parameterised radii.
        If CDbl(stringa1) <= 0 And Not controllo Then
            MsgBox("Immettere un numero reale positivo", MsgBoxStyle.Exclamation)
            TextBoxRaggio.Focus()
            Exit Sub
        End If

        If CheckBox1.Checked Then
            stringa2 = "; VISUALIZZA STRISCIA"
        Else
            stringa2 = ""
        End If
        With FrmGrafico
            If RadioButton1.Checked Then
                stringa1 = "INTORNO DI x=" & valore & "; RAGGIO=" & valore_raggio & stringa2
                indice_asse = "x"
            Else
                stringa1 = "INTORNO DI y=" & valore & "; RAGGIO=" & valore_raggio & stringa2
                indice_asse = "y"
            End If
            .ListBoxOggetti.Items.Add(stringa1)
            ' cont_grafici is read before the increment below, so it is the index of the item just
            ' added only while it equals the previous item count.
            .ListBoxOggetti.SelectedIndex = cont_grafici

            ' Column 8 holds the centre, 9 the radius, 11 the axis letter and 12 the strip suffix,
            ' the columns that ImpostaValoriDefault reads.
            .DataGridOggetti.Rows.Add(Me.BackColor, 0, 1, 0, 100, 0, 0, "INTORNO",
                 valore, valore_raggio, 0, indice_asse, stringa2)
        End With
        cont_grafici += 1
        'salva il comando nella cronologia
        FrmCronologia.ListBoxCronologia.Items.Add(stringa1)
        ' The counter is incremented first, so num_oggetti - 1 selects the entry just added.
        FrmCronologia.num_oggetti += 1
        FrmCronologia.ListBoxCronologia.SelectedIndex = FrmCronologia.num_oggetti - 1

        FrmGrafico.Focus()
    End Sub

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

    Private Sub PulsNuovoParametro_Click(sender As Object, e As EventArgs) Handles _
                                         PulsNuovoParametro.Click

        CarattereSpeciale = 0
        If InStr(TextBoxRaggio.Text, "ε") > 0 Then CarattereSpeciale = 1
        ' This test runs after the ε test, so a radius containing both letters gives 2.
        If InStr(TextBoxRaggio.Text, "δ") > 0 Then CarattereSpeciale = 2
        DialogNuovoParametro.ShowDialog()
    End Sub

    Private Sub LinkLabel1_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles _
                                        LinkLabel1.LinkClicked
        TextBoxRaggio.Text = "ε"
    End Sub

    Private Sub LinkLabel2_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles _
                                        LinkLabel2.LinkClicked
        TextBoxRaggio.Text = "δ"
    End Sub

    ''' <summary>
    ''' i is a row of DataGridOggetti; any axis value other than "x" selects RadioButton2, and an
    ''' empty suffix clears the strip checkbox.
    ''' </summary>
    Public Sub ImpostaValoriDefault(ByVal i As Integer)

        TextBoxP.Text = FrmGrafico.DataGridOggetti(8, i).Value
        TextBoxRaggio.Text = FrmGrafico.DataGridOggetti(9, i).Value
        If FrmGrafico.DataGridOggetti(11, i).Value = "x" Then
            RadioButton1.Checked = True
        Else
            RadioButton2.Checked = True
        End If
        If FrmGrafico.DataGridOggetti(12, i).Value = "" Then
            CheckBox1.Checked = False
        Else
            CheckBox1.Checked = True
        End If
    End Sub

End Class
