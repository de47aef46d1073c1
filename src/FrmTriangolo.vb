''' <summary>
''' Lets the user enter a triangle as six coordinate expressions (the x and y of three vertices)
''' and, when all six pass validation, records it in the graphics form and the history form. Each
''' box is checked in order from a to f; the first failure shows a message, focuses that box and
''' stops. A check rejects the letter x, normalises the text with Parser.preprocessa, puts in the
''' parameter values from FrmDefFunz.DataGridParametri, and does a trial evaluation with
''' Parser.valuta. ImpostaValoriDefault does the reverse for editing: it splits the stored "x;y"
''' cells of a DataGridOggetti row back into the six boxes.
''' </summary>
Public Class FrmTriangolo

    Private Sub PulsOk_Click(ByVal sender As System.Object, ByVal ee As System.EventArgs) Handles PulsOk.Click
        Dim istr1 As String
        Dim istr2 As String
        Dim istr3 As String
        Dim istr4 As String
        Dim istr5 As String
        Dim istr6 As String
        Dim ii As Integer
        Dim istrvertice As String
        Dim stringa As String

        istr1 = TextBox_a.Text

        ' The letter x is rejected before preprocessing, so a coordinate can only vary through a
        ' declared parameter.
        If InStr(istr1, "x") > 0 Then
            MsgBox("Non utilizzare la lettera x (utilizzare, se necessario, un parametro)", vbExclamation)
            TextBox_a.Focus()
            Exit Sub
        End If

        ' The preprocessed text, not the raw box text, is what later goes into the list, the grid
        ' and the history.
        istr1 = Parser.preprocessa(istr1)

        ' An empty result is how preprocessa reports failure; MsgPreprocessore then reads the
        ' reason from Parser.Errore_Preprocessore.
        If istr1 = "" Then
            Call MsgPreprocessore()
            TextBox_a.Focus()
            Exit Sub
        End If

        ' Substitution works on a copy, so istr1 keeps the parameter names and the stored object
        ' stays parametric. Each value is wrapped in parentheses to keep precedence: with k = -2,
        ' "3*k" becomes "3*(-2)". The loop covers the first NumeroParametri grid rows; with zero
        ' parameters the text is evaluated unchanged.
        istrvertice = istr1
        For ii = 0 To NumeroParametri - 1
            istrvertice = Replace(istrvertice, FrmDefFunz.DataGridParametri.Item(0, ii).Value, "(" & FrmDefFunz.DataGridParametri.Item(1, ii).Value.ToString & ")")
        Next

        ' The evaluated value is discarded; only Parser.Errore_Parser is checked afterwards, so
        ' this call serves as a syntax check.
        Parser.valuta(istrvertice, "1")

        If Parser.Errore_Parser = 1 Then
            MsgBox("Errore di sintassi (parser)", vbExclamation)
            TextBox_a.Focus()
            Exit Sub
        End If

        ' Boxes b to f repeat the same four checks; the pairs (a,b), (c,d) and (e,f) are the x;y
        ' coordinates of the three vertices.
        istr2 = TextBox_b.Text

        If InStr(istr2, "x") > 0 Then
            MsgBox("Non utilizzare la lettera x (utilizzare, se necessario, un parametro)", vbExclamation)
            TextBox_b.Focus()
            Exit Sub
        End If

        istr2 = Parser.preprocessa(istr2)

        If istr2 = "" Then
            Call MsgPreprocessore()
            TextBox_b.Focus()
            Exit Sub
        End If

        istrvertice = istr2
        For ii = 0 To NumeroParametri - 1
            istrvertice = Replace(istrvertice, FrmDefFunz.DataGridParametri.Item(0, ii).Value, "(" & FrmDefFunz.DataGridParametri.Item(1, ii).Value.ToString & ")")
        Next

        Parser.valuta(istrvertice, "1")

        If Parser.Errore_Parser = 1 Then
            MsgBox("Errore di sintassi (parser)", vbExclamation)
            TextBox_b.Focus()
            Exit Sub
        End If

        istr3 = TextBox_c.Text

        If InStr(istr3, "x") > 0 Then
            MsgBox("Non utilizzare la lettera x (utilizzare, se necessario, un parametro)", vbExclamation)
            TextBox_c.Focus()
            Exit Sub
        End If

        istr3 = Parser.preprocessa(istr3)

        If istr3 = "" Then
            Call MsgPreprocessore()
            TextBox_c.Focus()
            Exit Sub
        End If

        istrvertice = istr3
        For ii = 0 To NumeroParametri - 1
            istrvertice = Replace(istrvertice, FrmDefFunz.DataGridParametri.Item(0, ii).Value, "(" & FrmDefFunz.DataGridParametri.Item(1, ii).Value.ToString & ")")
        Next

        Parser.valuta(istrvertice, "1")

        If Parser.Errore_Parser = 1 Then
            MsgBox("Errore di sintassi (parser)", vbExclamation)
            TextBox_c.Focus()
            Exit Sub
        End If

        istr4 = TextBox_d.Text

        If InStr(istr4, "x") > 0 Then
            MsgBox("Non utilizzare la lettera x (utilizzare, se necessario, un parametro)", vbExclamation)
            TextBox_d.Focus()
            Exit Sub
        End If

        istr4 = Parser.preprocessa(istr4)

        If istr4 = "" Then
            Call MsgPreprocessore()
            TextBox_d.Focus()
            Exit Sub
        End If

        istrvertice = istr4
        For ii = 0 To NumeroParametri - 1
            istrvertice = Replace(istrvertice, FrmDefFunz.DataGridParametri.Item(0, ii).Value, "(" & FrmDefFunz.DataGridParametri.Item(1, ii).Value.ToString & ")")
        Next

        Parser.valuta(istrvertice, "1")

        If Parser.Errore_Parser = 1 Then
            MsgBox("Errore di sintassi (parser)", vbExclamation)
            TextBox_d.Focus()
            Exit Sub
        End If

        istr5 = TextBox_e.Text

        If InStr(istr5, "x") > 0 Then
            MsgBox("Non utilizzare la lettera x (utilizzare, se necessario, un parametro)", vbExclamation)
            TextBox_e.Focus()
            Exit Sub
        End If

        istr5 = Parser.preprocessa(istr5)

        If istr5 = "" Then
            Call MsgPreprocessore()
            TextBox_e.Focus()
            Exit Sub
        End If

        istrvertice = istr5
        For ii = 0 To NumeroParametri - 1
            istrvertice = Replace(istrvertice, FrmDefFunz.DataGridParametri.Item(0, ii).Value, "(" & FrmDefFunz.DataGridParametri.Item(1, ii).Value.ToString & ")")
        Next

        Parser.valuta(istrvertice, "1")

        If Parser.Errore_Parser = 1 Then
            MsgBox("Errore di sintassi (parser)", vbExclamation)
            TextBox_e.Focus()
            Exit Sub
        End If

        istr6 = TextBox_f.Text

        If InStr(istr6, "x") > 0 Then
            MsgBox("Non utilizzare la lettera x (utilizzare, se necessario, un parametro)", vbExclamation)
            TextBox_f.Focus()
            Exit Sub
        End If

        istr6 = Parser.preprocessa(istr6)

        If istr6 = "" Then
            Call MsgPreprocessore()
            TextBox_f.Focus()
            Exit Sub
        End If

        istrvertice = istr6
        For ii = 0 To NumeroParametri - 1
            istrvertice = Replace(istrvertice, FrmDefFunz.DataGridParametri.Item(0, ii).Value, "(" & FrmDefFunz.DataGridParametri.Item(1, ii).Value.ToString & ")")
        Next

        Parser.valuta(istrvertice, "1")

        If Parser.Errore_Parser = 1 Then
            MsgBox("Errore di sintassi (parser)", vbExclamation)
            TextBox_f.Focus()
            Exit Sub
        End If

        With FrmGrafico

            'Inserisce in lista e cronologia la nuova stringa corrispondente all'oggetto creato
            stringa = "TRIANGOLO DI VERTICI (" & istr1 & "; " & istr2 & "); (" & istr3 & "; " & istr4 & "); (" & istr5 & "; " & istr6 & ")"
            ' The grid row added below stores each vertex as "x;y" in columns 8, 9 and 11 under
            ' the tag "TRIANG"; ImpostaValoriDefault reads those same columns back.
            .ListBoxOggetti.Items.Add(stringa)
            ' cont_grafici still holds the count from before this object was added, so it is the
            ' index of the item just added: with three objects already listed it is 3.
            .ListBoxOggetti.SelectedIndex = cont_grafici

            'Aggiorna DataGridOggetti
            .DataGridOggetti.Rows.Add(BackColor, 0, 1, 0, 0, 0, 0, "TRIANG", istr1 & ";" & istr2, istr3 & ";" & istr4, 0, istr5 & ";" & istr6, 0, 0, 0)

        End With

        ' Incremented only after the selection is set, which keeps it equal to the index of the
        ' next object.
        cont_grafici = cont_grafici + 1

        'Aggiorna Cronologia
        With FrmCronologia
            .ListBoxCronologia.Items.Add(stringa)
            .num_oggetti += 1
            ' num_oggetti is increased first, so num_oggetti - 1 selects the history entry just
            ' added.
            .ListBoxCronologia.SelectedIndex = .num_oggetti - 1
        End With

        FrmGrafico.Focus()

    End Sub

    ''' <summary>
    ''' Turns preprocessor error codes 1 to 4 into messages; any other code shows nothing.
    ''' </summary>
    Private Sub MsgPreprocessore()

        Select Case Parser.Errore_Preprocessore
            Case 1
                MsgBox("Coordinata non definita", vbExclamation)
            Case 2
                MsgBox("Simboli non consentiti o parametro non dichiarato", vbExclamation)
            Case 3
                MsgBox("Parentesi non bilanciate", vbExclamation)
            Case 4
                MsgBox("Errore di sintassi (preprocessore)", vbExclamation)
        End Select

    End Sub

    Private Sub PulsNuovoParametro_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PulsNuovoParametro.Click
        ' Shown modally, so this form waits until the dialog closes.
        DialogNuovoParametro.ShowDialog()
    End Sub


    Public Sub ImpostaValoriDefault(ByVal i As Integer)
        'MODIFICA SCHEDA OGGETTO: la subroutine imposta nelle textboxes i valori di default relativi all'oggetto da modificare
        'il parametro di ingresso i è il numero d'ordine che viene correlato al riferimento dell'oggetto nelle matrici grafiche
        'ossia alla riga del DataGridOggetti da modificare
        Dim stringa As String
        ' i is the DataGridOggetti row of the triangle being edited; column 8 holds the first
        ' vertex as "x;y".
        stringa = FrmGrafico.DataGridOggetti.Item(8, i).Value

        Dim posizione As Integer
        ' posizione is the length of the part before the first semicolon. For "2;k+1", InStr gives
        ' 2 and posizione is 1, so Mid gives "2" and Mid from position 3 gives "k+1".
        posizione = InStr(stringa, ";") - 1
        TextBox_a.Text = Mid(stringa, 1, posizione)
        TextBox_b.Text = Mid(stringa, posizione + 2)

        ' Column 9 holds the second vertex; column 10 is skipped because the triangle row stores 0
        ' there.
        stringa = FrmGrafico.DataGridOggetti.Item(9, i).Value
        posizione = InStr(stringa, ";") - 1
        TextBox_c.Text = Mid(stringa, 1, posizione)
        TextBox_d.Text = Mid(stringa, posizione + 2)

        ' Column 11 holds the third vertex, split the same way into the last two boxes.
        stringa = FrmGrafico.DataGridOggetti.Item(11, i).Value
        posizione = InStr(stringa, ";") - 1
        TextBox_e.Text = Mid(stringa, 1, posizione)
        TextBox_f.Text = Mid(stringa, posizione + 2)

    End Sub
End Class
