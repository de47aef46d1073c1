''' <summary>
''' A dialog that builds an "ESPRESSIONE" graph object from an abscissa, an ordinate, an expression,
''' a caption and a size choice, then adds it to FrmGrafico's object list and grid and to
''' FrmCronologia's history. Each of the three formula fields is checked the same way. Any letter x
''' is rejected. Parser.preprocessa then runs, and an empty result means failure, which
''' MsgPreprocessore reports. Parameter values from FrmDefFunz.DataGridParametri are substituted
''' into a copy, and a trial Parser.valuta call must leave Errore_Parser unset. ImpostaValoriDefault
''' refills the fields from an existing grid row, and F8 copies the cursor coordinates from
''' FrmGrafico.
''' </summary>
Public Class FrmEspressione

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        Dim alfa, y_espr, dicitura, espressione, rit, dimensione_caratt As String


        alfa = TextBoxAscissa.Text
        ' InStr returns 0 when the text is absent, so any occurrence of x stops the whole save
        ' with focus on the offending box.
        If InStr(alfa, "x") > 0 Then
            MsgBox("Non utilizzare la lettera x (utilizzare, se necessario, un parametro)", vbExclamation)
            TextBoxAscissa.Focus()
            Exit Sub
        End If
        ' The preprocessed text, not the raw input, is what ends up stored in the list and grid.
        alfa = Parser.preprocessa(alfa)
        If alfa = "" Then
            MsgPreprocessore()
            TextBoxAscissa.Focus()
            Exit Sub
        End If
        Dim dig_temp As String
        dig_temp = alfa
        Dim i As Integer
        With FrmDefFunz.DataGridParametri
            ' Substitution works on the copy dig_temp, so the stored formula keeps parameter
            ' names. For example, parameter a = -2 turns "3*a" into "3*(-2)", and the parentheses
            ' keep a negative value grouped.
            For i = 0 To NumeroParametri - 1
                dig_temp = Replace(dig_temp, .Item(0, i).Value, "(" + .Item(1, i).Value.ToString() + ")") ' valore del parametro: NON DEVO METTERE LA VIRGOLA DECIMALE!
            Next
        End With
        ' This call only tests that the substituted formula evaluates; its result is not used, and
        ' only Parser.Errore_Parser is checked afterwards.
        Parser.valuta(dig_temp, "1")
        If Parser.Errore_Parser = 1 Then
            MsgBox("Errore di sintassi (parser)", vbExclamation)
            TextBoxAscissa.Focus()
            Exit Sub
        End If

        ' ordinata
        y_espr = TextBoxOrdinata.Text
        y_espr = Parser.preprocessa(y_espr)
        If y_espr = "" Then
            MsgPreprocessore()
            TextBoxOrdinata.Focus()
            Exit Sub
        End If
        If InStr(y_espr, "x") > 0 Then
            MsgBox("Non utilizzare la lettera x (utilizzare, se necessario, un parametro)", vbExclamation)
            TextBoxOrdinata.Focus()
            Exit Sub
        End If

        dig_temp = y_espr
        With FrmDefFunz.DataGridParametri
            For i = 0 To NumeroParametri - 1
                dig_temp = Replace(dig_temp, .Item(0, i).Value, "(" + .Item(1, i).Value.ToString() + ")") ' valore del parametro: NON DEVO METTERE LA VIRGOLA DECIMALE!
            Next
        End With
        Parser.valuta(dig_temp, "1")
        If Parser.Errore_Parser = 1 Then
            MsgBox("Errore di sintassi (parser)", vbExclamation)
            TextBoxOrdinata.Focus()
            Exit Sub
        End If

        ' RadioButton3 selects the normal size; any other state stores "PICCOLO".
        If RadioButton3.Checked Then
            dimensione_caratt = "NORMALE"
        Else
            dimensione_caratt = "PICCOLO"
        End If


        dicitura = TextBoxDicitura.Text

        espressione = TextBoxEspressione.Text
        If InStr(espressione, "x") > 0 Then
            MsgBox("Non utilizzare la lettera x (utilizzare, se necessario, un parametro)", vbExclamation)
            TextBoxEspressione.Focus()
            Exit Sub
        End If
        espressione = Parser.preprocessa(espressione)
        If espressione = "" Then
            MsgPreprocessore()
            TextBoxEspressione.Focus()
            Exit Sub
        End If
        dig_temp = espressione
        With FrmDefFunz.DataGridParametri
            For i = 0 To NumeroParametri - 1
                dig_temp = Replace(dig_temp, .Item(0, i).Value, "(" + .Item(1, i).Value.ToString() + ")")
            Next
        End With
        Parser.valuta(dig_temp, "1")
        If Parser.Errore_Parser = 1 Then
            MsgBox("Errore di sintassi (parser)", vbExclamation)
            TextBoxEspressione.Focus()
            Exit Sub
        End If


        ' This gives a record such as "ESPRESSIONE (a; b); NORMALE; expr; caption", and the same
        ' string goes to both the object list and the history.
        rit = "ESPRESSIONE (" + alfa + "; " + y_espr + "); " & _
        dimensione_caratt + "; " + espressione + "; " + dicitura
        FrmGrafico.ListBoxOggetti.Items.Add(rit)
        ' cont_grafici is incremented only afterwards, so it equals the new item's index while it
        ' matches the number of objects already added.
        FrmGrafico.ListBoxOggetti.SelectedIndex = cont_grafici
        ' The abscissa, ordinate, size, caption and expression land in columns 8, 9, 11, 12 and
        ' 13, which ImpostaValoriDefault reads back.
        FrmGrafico.DataGridOggetti.Rows.Add(MyBase.BackColor, 0, 1, 0, 100, 1, 0, _
        "ESPRESSIONE", alfa, y_espr, 0, dimensione_caratt, dicitura, espressione)

        cont_grafici += 1

        FrmCronologia.ListBoxCronologia.Items.Add(rit)
        FrmCronologia.num_oggetti += 1
        ' num_oggetti is incremented first, so num_oggetti - 1 selects the entry just added.
        FrmCronologia.ListBoxCronologia.SelectedIndex = FrmCronologia.num_oggetti - 1
        FrmGrafico.Focus()

    End Sub
    
    ''' <summary>
    ''' Codes 1 to 4 of Parser.Errore_Preprocessore get a message; any other code shows nothing,
    ''' though the caller still aborts.
    ''' </summary>
    Private Sub MsgPreprocessore()
        Select Case Parser.Errore_Preprocessore
            Case 1
                MsgBox("Dato non definito", vbExclamation)
            Case 2
                MsgBox("Simboli non consentiti o parametro non dichiarato", vbExclamation)
            Case 3
                MsgBox("Parentesi non bilanciate", vbExclamation)
            Case 4
                MsgBox("Errore di sintassi (preprocessore)", vbExclamation)
        End Select
    End Sub


    Private Sub PulsNuovoParametro_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PulsNuovoParametro.Click
        DialogNuovoParametro.ShowDialog()
    End Sub

    Private Sub FrmEspressione_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        Dim j As Integer
        Dim coord, x_c, y_c As String
        If e.KeyCode = Keys.F8 Then
            coord = FrmGrafico.LabelCoord.Text
            ' LabelCoord is split at the first "; ", so "1.5; -2" gives "1.5" and "-2". Without
            ' that separator the fields are left unchanged.
            j = InStr(coord, "; ")
            If j > 0 Then
                x_c = Mid(coord, 1, j - 1)
                y_c = Mid(coord, j + 2)
                TextBoxAscissa.Text = x_c
                TextBoxOrdinata.Text = y_c
                TextBoxDicitura.Focus()
            End If
        End If

    End Sub

    ''' <summary>
    ''' i is a row of FrmGrafico.DataGridOggetti, and the size radio follows column 11, where any
    ''' value other than "NORMALE" selects RadioButton4.
    ''' </summary>
    Public Sub ImpostaValoriDefault(ByVal i As Integer)
        TextBoxAscissa.Text = FrmGrafico.DataGridOggetti.Item(8, i).Value
        TextBoxOrdinata.Text = FrmGrafico.DataGridOggetti.Item(9, i).Value
        TextBoxDicitura.Text = FrmGrafico.DataGridOggetti.Item(12, i).Value
        TextBoxEspressione.Text = FrmGrafico.DataGridOggetti.Item(13, i).Value
        If FrmGrafico.DataGridOggetti.Item(11, i).Value = "NORMALE" Then
            RadioButton3.Checked = True
        Else
            RadioButton4.Checked = True
        End If
    End Sub

    
End Class
