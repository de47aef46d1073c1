''' <summary>
''' Adds a circle given by centre and radius, each typed as an expression, to the graph's object
''' list and history, and shows its expanded equation when possible. PulsOk_Click checks each of the
''' three text boxes the same way: it rejects x, runs preprocessa, substitutes current parameter
''' values from FrmDefFunz.DataGridParametri and calls valuta to catch parser errors. The object row
''' stores the preprocessed strings, not the substituted values. ImpostaValoriDefault reads those
''' same grid columns back into the boxes.
''' </summary>
Public Class FrmCircCentroRaggio

    Private Sub PulsOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PulsOk.Click

        Dim stringa1, stringa2, stringa_raggio, valutazionestringa, errore As String
        Dim x1, y1, R, m, n, p As Double
        Dim flag_errore As Boolean = False

        TextBoxEquazione.Text = ""

        stringa1 = TextBox_a.Text
        ' Any x is refused before preprocessing, and the message points the user to a parameter
        ' instead.
        If InStr(stringa1, "x") > 0 Then
            MsgBox("Non utilizzare la lettera x (utilizzare, se necessario, un parametro)", vbExclamation)
            TextBox_a.Focus()
            Exit Sub
        End If
        ' An empty result is treated as failure, and MsgPreprocessore reports it according to
        ' Errore_Preprocessore.
        stringa1 = preprocessa(stringa1)
        If stringa1 = "" Then
            MsgPreprocessore()
            TextBox_a.Focus()
            Exit Sub
        End If
        valutazionestringa = stringa1
        With FrmDefFunz.DataGridParametri
            For i = 0 To MotoreGrafico.NumeroParametri - 1
                ' If any parameter name appears in the input, flag_errore is set and the equation
                ' is not shown later. Each name is replaced by its value in parentheses, so with k
                ' = 2 the input "k+1" becomes "(2)+1".
                If InStr(valutazionestringa, CStr(.Item(0, i).Value)) > 0 Then flag_errore = True
                valutazionestringa = Replace(valutazionestringa, CStr(.Item(0, i).Value), "(" & .Item(1, i).Value.ToString & ")")
            Next
        End With
        ' The result is only used to check Errore_Parser; the stored text is still stringa1.
        valutazionestringa = valuta(valutazionestringa, "1")
        If Errore_Parser = 1 Then
            MsgBox("Errore di sintassi (parser)", vbExclamation)
            TextBox_a.Focus()
            Exit Sub
        End If

        stringa2 = TextBox_b.Text
        If InStr(stringa2, "x") > 0 Then
            MsgBox("Non utilizzare la lettera x (utilizzare, se necessario, un parametro)", vbExclamation)
            TextBox_b.Focus()
            Exit Sub
        End If
        stringa2 = preprocessa(stringa2)
        If stringa2 = "" Then
            MsgPreprocessore()
            TextBox_b.Focus()
            Exit Sub
        End If
        valutazionestringa = stringa2
        With FrmDefFunz.DataGridParametri
            For i = 0 To MotoreGrafico.NumeroParametri - 1
                If InStr(valutazionestringa, CStr(.Item(0, i).Value)) > 0 Then flag_errore = True
                valutazionestringa = Replace(valutazionestringa, CStr(.Item(0, i).Value), "(" & .Item(1, i).Value.ToString & ")")
            Next
        End With
        valutazionestringa = valuta(valutazionestringa, "1")
        If Errore_Parser = 1 Then
            MsgBox("Errore di sintassi (parser)", vbExclamation)
            TextBox_b.Focus()
            Exit Sub
        End If

        stringa_raggio = TextBox_c.Text
        If InStr(stringa_raggio, "x") > 0 Then
            MsgBox("Non utilizzare la lettera x (utilizzare, se necessario, un parametro)", vbExclamation)
            TextBox_c.Focus()
            Exit Sub
        End If
        stringa_raggio = preprocessa(stringa_raggio)
        If stringa_raggio = "" Then
            MsgPreprocessore()
            TextBox_c.Focus()
            Exit Sub
        End If
        valutazionestringa = stringa_raggio
        With FrmDefFunz.DataGridParametri
            For i = 0 To MotoreGrafico.NumeroParametri - 1
                If InStr(valutazionestringa, CStr(.Item(0, i).Value)) > 0 Then flag_errore = True
                valutazionestringa = Replace(valutazionestringa, CStr(.Item(0, i).Value), "(" & .Item(1, i).Value.ToString & ")")
            Next
        End With
        valutazionestringa = valuta(valutazionestringa, "1")
        If Errore_Parser = 1 Then
            MsgBox("Errore di sintassi (parser)", vbExclamation)
            TextBox_c.Focus()
            Exit Sub
        End If

        With FrmGrafico
            ' The same description text is used for the object list entry and for the history
            ' entry.
            errore = "CIRCONFERENZA DI CENTRO (" & stringa1 & "; " & stringa2 & "); RAGGIO R=" & stringa_raggio
            .ListBoxOggetti.Items.Add(errore)
            ' cont_grafici is read before it is incremented, so it is the index of the item just
            ' added.
            .ListBoxOggetti.SelectedIndex = MotoreGrafico.cont_grafici
            ' Columns 8, 9 and 11 hold the centre x, the centre y and the radius strings, which
            ' ImpostaValoriDefault reads back.
            .DataGridOggetti.Rows.Add(BackColor, 0, 1, 0, 100, 0, 0, "CIRC1", stringa1, stringa2, 0, stringa_raggio)
        End With
        MotoreGrafico.cont_grafici += 1

        MotoreGrafico.ControllaPuntoForzato()
        FrmCronologia.ListBoxCronologia.Items.Add(errore)
        FrmCronologia.num_oggetti += 1
        ' This selects the history entry just added.
        FrmCronologia.ListBoxCronologia.SelectedIndex = FrmCronologia.num_oggetti - 1

        ' The equation is built only when none of the three inputs used a parameter. Otherwise the
        ' box stays empty.
        If flag_errore = False Then
            ' No parameters are involved here, so the preprocessed strings are evaluated directly.
            valutazionestringa = valuta(stringa1, "1")
            If Errore_Parser > 0 Then
                TextBoxEquazione.Text = ""
                FrmGrafico.Focus()
                Exit Sub
            End If
            x1 = CDbl(valutazionestringa)
            valutazionestringa = valuta(stringa2, "1")
            If Errore_Parser > 0 Then
                TextBoxEquazione.Text = ""
                FrmGrafico.Focus()
                Exit Sub
            End If
            y1 = CDbl(valutazionestringa)
            valutazionestringa = valuta(stringa_raggio, "1")
            If Errore_Parser > 0 Then
                TextBoxEquazione.Text = ""
                FrmGrafico.Focus()
                Exit Sub
            End If
            R = CDbl(valutazionestringa)
            ' Not (R > 0) also rejects NaN. A zero or negative radius leaves the equation empty,
            ' but the object has already been added.
            If Not (R > 0) Then
                TextBoxEquazione.Text = ""
                FrmGrafico.Focus()
                Exit Sub
            End If
            ' Expanding (x−x1)²+(y−y1)²=R² gives m = −2x1, n = −2y1 and p = x1²+y1²−R². For centre
            ' (1, −2) and R = 3, this gives m = −2, n = 4 and p = −4.
            m = -2 * x1
            n = -2 * y1
            p = x1 ^ 2 + y1 ^ 2 - R ^ 2
            ' Each coefficient is formatted with up to eight decimals before TermineMonomiale
            ' turns it into a term.
            TextBoxEquazione.Text = "x^2+y^2" & TermineMonomiale("x", Format(m, "0.########"), False) & TermineMonomiale("y", Format(n, "0.########"), False) & TermineMonomiale("", Format(p, "0.########"), False) & "=0"
        Else
            TextBoxEquazione.Text = ""
        End If

        FrmGrafico.Focus()

    End Sub

    Private Sub MsgPreprocessore()

        ' Codes other than 1–4 show no message.
        Select Case Errore_Preprocessore
            Case 1
                MsgBox("Coefficiente non definito", vbExclamation)
            Case 2
                MsgBox("Simboli non consentiti o parametro non dichiarato", vbExclamation)
            Case 3
                MsgBox("Parentesi non bilanciate", vbExclamation)
            Case 4
                MsgBox("Errore di sintassi (preprocessore)", vbExclamation)
            Case Else
                Exit Sub
        End Select

    End Sub

    Private Sub PulsNuovoParametro_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PulsNuovoParametro.Click
        DialogNuovoParametro.ShowDialog()
    End Sub

    ''' <summary>
    ''' i is a row index into FrmGrafico.DataGridOggetti. The equation box is cleared until OK is
    ''' pressed again.
    ''' </summary>
    Public Sub ImpostaValoriDefault(ByVal i As Integer)

        TextBox_a.Text = CStr(FrmGrafico.DataGridOggetti.Item(8, i).Value)
        TextBox_b.Text = CStr(FrmGrafico.DataGridOggetti.Item(9, i).Value)
        TextBox_c.Text = CStr(FrmGrafico.DataGridOggetti.Item(11, i).Value)
        TextBoxEquazione.Text = ""

    End Sub

End Class
