''' <summary>
''' Validates a function, a starting abscissa x0, an initial value, a step and a count from the
''' form, then records them as a "CURVAINT4" object: a row in FrmGrafico's object grid, a
''' description in its list, and an entry in FrmCronologia's history. The function and the two
''' x-free fields are checked by substituting each declared parameter from
''' FrmDefFunz.DataGridParametri with its value and test-evaluating the result through Parser. The
''' step is evaluated to a number and must be nonzero. ImpostaValoriDefault refills the text boxes
''' from a grid row using the same column layout PulsOk_Click writes, so the two must change
''' together. The clickable labels copy current inputs into other forms or open help material, and
''' their hover handlers swap the label color.
''' </summary>
Public Class FrmPrimitiva

    Private Sub PulsOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PulsOk.Click
        Dim xx As String
        Dim yy As String
        Dim modifica As String
        Dim a_backup As String
        Dim a As String
        'Preprocessing funzione senza x, in modo da consentire il parsing        
        a_backup = TextBox_a.Text
        a_backup = Parser.Da_minuscolo_a_maiuscolo(a_backup)
        ' a_backup keeps the function with its x and parameter names for storage, while a becomes
        ' a throwaway copy used only for the syntax check.
        a = a_backup
        ' Replace is case-sensitive by default, so only lowercase x is swapped for "(1)", turning
        ' the function into a constant expression the parser can evaluate; e.g. "x^2+k" becomes
        ' "(1)^2+k".
        a = Replace(a, "x", "(1)")
        a = Parser.preprocessa(a)
        ' An empty string is how preprocessa signals failure, and Errore_Preprocessore then holds
        ' the code that MsgPreprocessore turns into a message.
        If a = "" Then
            Call MsgPreprocessore()
            TextBox_a.Focus()
            Exit Sub
        End If
        'Ciclo per i nuovi parametri
        With FrmDefFunz.DataGridParametri
            ' Each parameter name in column 0 is replaced by its column-1 value in parentheses, in
            ' grid order over the first NumeroParametri rows; e.g. k valued 2 makes "(1)^2+k" into
            ' "(1)^2+(2)". Matching is plain substring replacement.
            For i As Integer = 0 To MotoreGrafico.NumeroParametri - 1
                a = Replace(a, .Item(0, i).Value, "(" & .Item(1, i).Value.ToString & ")")
            Next
        End With
        ' The returned value is ignored; only the error flag decides whether the expression is
        ' accepted.
        Call Parser.valuta(a, "1")
        If Parser.Errore_Parser = 1 Then
            MsgBox("Errore di sintassi (parser)", MsgBoxStyle.Exclamation)
            TextBox_a.Focus()
            Exit Sub
        End If
        ' Riporta la x
        a_backup = Parser.InseriscePer1(a_backup)
        xx = TextBox_x0.Text
        ' x0 must be a constant expression, so a lowercase x is rejected before preprocessing.
        If InStr(xx, "x") > 0 Then
            MsgBox("Non utilizzare la lettera x (utilizzare, se necessario, un parametro)", MsgBoxStyle.Exclamation)
            TextBox_x0.Focus()
            Exit Sub
        End If
        xx = Parser.preprocessa(xx)
        If xx = "" Then
            Call MsgPreprocessore()
            TextBox_x0.Focus()
            Exit Sub
        End If
        'Ciclo per i nuovi parametri
        a = xx
        With FrmDefFunz.DataGridParametri
            For i As Integer = 0 To MotoreGrafico.NumeroParametri - 1
                a = Replace(a, .Item(0, i).Value, "(" & .Item(1, i).Value.ToString & ")")
            Next
        End With
        Call Parser.valuta(a, "1")
        If Parser.Errore_Parser = 1 Then
            MsgBox("Errore di sintassi (parser)", MsgBoxStyle.Exclamation)
            TextBox_x0.Focus()
            Exit Sub
        End If
        yy = TextBox_c.Text
        If InStr(yy, "x") > 0 Then
            MsgBox("Non utilizzare la lettera x (utilizzare, se necessario, un parametro)", MsgBoxStyle.Exclamation)
            TextBox_c.Focus()
            Exit Sub
        End If
        'Sostituisce al parametro ad es."c" la sua definizione ad es.sin(x)
        yy = Parser.preprocessa(yy)
        If yy = "" Then
            Call MsgPreprocessore()
            TextBox_c.Focus()
            Exit Sub
        End If
        'Ciclo per i nuovi parametri
        a = yy
        With FrmDefFunz.DataGridParametri
            For i As Integer = 0 To MotoreGrafico.NumeroParametri - 1
                a = Replace(a, .Item(0, i).Value, "(" & .Item(1, i).Value.ToString & ")")
            Next
        End With
        Call Parser.valuta(a, "1")
        If Parser.Errore_Parser = 1 Then
            MsgBox("Errore di sintassi (parser)", MsgBoxStyle.Exclamation)
            TextBox_c.Focus()
            Exit Sub
        End If
        Dim hh As String
        hh = TextBox_e.Text
        If InStr(hh, "x") > 0 Then
            MsgBox("Non è lecito utilizzare il simbolo x", MsgBoxStyle.Exclamation)
            TextBox_e.Focus()
            Exit Sub
        End If
        'Sostituisce al parametro ad es."c" la sua definizione ad es.sin(x)
        hh = Parser.preprocessa(hh)
        If hh = "" Then
            Call Msg1Preprocessore()
            TextBox_e.Focus()
            Exit Sub
        End If
        'Valutazione del parser
        hh = Parser.valuta(hh, "1")
        If Parser.Errore_Parser > 0 Then
            MsgBox("Errore di sintassi (parser) o errore nei dati", MsgBoxStyle.Exclamation)
            TextBox_e.Focus()
            Exit Sub
        End If
        ' CDbl parses the evaluated string; a zero step is refused before anything is added to the
        ' grid.
        If CDbl(hh) = 0 Then
            MsgBox("Il passo non può essere nullo", MsgBoxStyle.Exclamation)
            TextBox_e.Focus()
            Exit Sub
        End If
        'verifica correttezza : numero naturale positivo
        modifica = TextBox_f.Text
        ' On failure this handler only moves focus and shows no message of its own.
        If ValidaNumeroInteroPositivo(modifica) = False Then
            TextBox_f.Focus()
            Exit Sub
        End If
        Dim campo As String
        ' IMPOSTAZIONI GRAFICHE
        With FrmGrafico

            ' Row layout that ImpostaValoriDefault reads back: column 8 function, 9 initial value,
            ' 11 step, 12 "N;x0", 13 "PUNTI" or "NOPUNTI". E.g. N=100 and x0=0 give "100;0".
            If CheckBox1.Checked = True Then
                .DataGridOggetti.Rows.Add(BackColor, 0, 1, 0, 100, 0, 0, "CURVAINT4", a_backup, yy, 0, _
                                          hh, modifica & ";" & xx, "PUNTI")
                campo = "PRIMITIVA F(x) DELLA FUNZIONE y=" & a_backup & " TALE CHE F(x0)=" & yy & " CON x0=" & xx & "; PASSO=" & hh & "; N=" & modifica & ";  PUNTI"
            Else
                .DataGridOggetti.Rows.Add(BackColor, 0, 1, 0, 100, 0, 0, "CURVAINT4", a_backup, yy, 0, _
                                          hh, modifica & ";" & xx, "NOPUNTI")
                campo = "PRIMITIVA F(x) DELLA FUNZIONE y=" & a_backup & " TALE CHE F(x0)=" & yy & " CON x0=" & xx & "; PASSO=" & hh & "; N=" & modifica
            End If
            .ListBoxOggetti.Items.Add(campo)
            ' Selecting by cont_grafici assumes it equals the number of list items before this
            ' add; it is incremented right after to keep that true.
            .ListBoxOggetti.SelectedIndex = cont_grafici
        End With
        cont_grafici = cont_grafici + 1
        With FrmCronologia
            .ListBoxCronologia.Items.Add(campo)
            ' num_oggetti is incremented first, so num_oggetti - 1 is the index of the entry just
            ' added.
            .num_oggetti += 1
            .ListBoxCronologia.SelectedIndex = .num_oggetti - 1
        End With
        FrmGrafico.Focus()
    End Sub

    Private Sub MsgPreprocessore()
        Select Case Parser.Errore_Preprocessore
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

    Private Sub Msg1Preprocessore()
        Select Case Parser.Errore_Preprocessore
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

    Private Sub PulsNuovoParametro_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PulsNuovoParametro.Click
        DialogNuovoParametro.ShowDialog()
    End Sub

    Public Sub ImpostaValoriDefault(ByVal i As Integer)
        TextBox_a.Text = FrmGrafico.DataGridOggetti.Item(8, i).Value
        TextBox_c.Text = FrmGrafico.DataGridOggetti.Item(9, i).Value
        TextBox_e.Text = FrmGrafico.DataGridOggetti.Item(11, i).Value
        Dim indice As Integer
        Dim dati As String
        dati = FrmGrafico.DataGridOggetti.Item(12, i).Value
        ' indice is the count of characters before the first ";". For "100;0", InStr gives 4 and
        ' indice 3, so N is "100" and x0 is taken from position 5, giving "0".
        indice = InStr(dati, ";") - 1
        TextBox_f.Text = Mid(dati, 1, indice)
        TextBox_x0.Text = Mid(dati, indice + 2)
        dati = FrmGrafico.DataGridOggetti.Item(13, i).Value
        ' "PUNTI" is a substring of "NOPUNTI", so testing for "NOPUNTI" is the only way to tell
        ' the two flags apart.
        If InStr(dati, "NOPUNTI") > 0 Then
            CheckBox1.Checked = False
        Else
            CheckBox1.Checked = True
        End If
    End Sub
    Private Sub Label11_Click(sender As Object, e As EventArgs) Handles Label11.Click
        ' Works on the form's default instance: copies the current inputs, places the caret at the
        ' end of the function and preselects entry 4 of ComboBox1.
        Dim frmtabed As FrmTabellaEDOPrimoOrd
        frmtabed = FrmTabellaEDOPrimoOrd
        frmtabed.TextBox_b.Text = TextBox_a.Text
        frmtabed.TextBox_d.Text = TextBox_c.Text
        frmtabed.TextBox_e.Text = TextBox_e.Text
        frmtabed.TextBox_f.Text = TextBox_f.Text
        frmtabed.TextBox_x0.Text = TextBox_x0.Text
        frmtabed.TextBox_b.SelectionStart = Len(frmtabed.TextBox_b.Text)
        frmtabed.ComboBox1.SelectedIndex = 4
        frmtabed.Show()
        frmtabed.TextBox_b.Focus()
        ' Clearing the local reference does not close the form, which stays shown as the default
        ' instance.
        frmtabed = Nothing
    End Sub

    Private Sub Label11_MouseEnter(sender As Object, e As EventArgs) Handles Label11.MouseEnter
        Label11.ForeColor = Color.DodgerBlue
    End Sub

    Private Sub Label11_MouseLeave(sender As Object, e As EventArgs) Handles Label11.MouseLeave
        Label11.ForeColor = Color.DarkBlue
    End Sub

    ''' <summary>
    ''' Opens FrmCampoVet with this form's function in TextBox_b and fixed values "1", "1/2" and
    ''' "1/4" in the other boxes, with CheckBox1 ticked.
    ''' </summary>
    Private Sub Label12_Click(sender As Object, e As EventArgs) Handles Label12.Click
        Dim frmcampov As FrmCampoVet
        frmcampov = FrmCampoVet
        frmcampov.TextBox_a.Text = "1"
        frmcampov.TextBox_b.Text = TextBox_a.Text
        frmcampov.TextBox_c.Text = "1/2"
        frmcampov.TextBox_d.Text = "1/4"
        frmcampov.CheckBox1.Checked = True
        frmcampov.TextBox_b.SelectionStart = Len(frmcampov.TextBox_b.Text)
        frmcampov.Show()
        frmcampov.TextBox_b.Focus()
        frmcampov = Nothing
    End Sub

    Private Sub Label12_MouseEnter(sender As Object, e As EventArgs) Handles Label12.MouseEnter
        Label12.ForeColor = Color.DodgerBlue
    End Sub

    Private Sub Label12_MouseLeave(sender As Object, e As EventArgs) Handles Label12.MouseLeave
        Label12.ForeColor = Color.DarkBlue
    End Sub

    Private Sub Label14_MouseEnter(sender As Object, e As EventArgs) Handles Label14.MouseEnter
        Label14.ForeColor = Color.DodgerBlue
    End Sub

    Private Sub Label14_MouseLeave(sender As Object, e As EventArgs) Handles Label14.MouseLeave
        Label14.ForeColor = Color.DarkBlue
    End Sub

    Private Sub Label14_Click(sender As Object, e As EventArgs) Handles Label14.Click
        ' Passes the initial condition to FrmDefPunto as a point, with x0 as abscissa and the
        ' initial value as ordinate.
        With FrmDefPunto
            .TextBoxAscissa.Text = TextBox_x0.Text
            .TextBoxOrdinata.Text = TextBox_c.Text
            .TextBoxAscissa.SelectionStart = Len(.TextBoxAscissa.Text)
            .Show()
            .TextBoxAscissa.Focus()
        End With

    End Sub

    Private Sub PulsHelp_Click(sender As Object, e As EventArgs) Handles PulsHelp.Click
        ' Shows the help video page in the shared FrmBrowser form.
        FrmBrowser.Text = "EffeDiX - Videoguida - Video 10"
        FrmBrowser.Show()
        FrmBrowser.WebBrowser1.Navigate("https://www.videoguida.example/EffeDiX/video010.htm")
    End Sub

    Private Sub Label15_Click(sender As Object, e As EventArgs) Handles Label15.Click

        Dim DirExe As String = My.Application.Info.DirectoryPath

        ' Apri il PDF con il programma predefinito
        On Error GoTo MsgTestoErrore
        ' The PDF is looked up in the executable's own directory, opened with the system's default
        ' program for the file type.
        Process.Start(DirExe + "\Info_primitiva.pdf")
        Exit Sub
MsgTestoErrore:
        MsgBox("File non accessibile." & vbLf & vbLf &
               "Possibili cause:" & vbLf &
               "    - Adobe Reader non installato" & vbLf &
               "    - File non trovato")

    End Sub

    Private Sub Label15_MouseLeave(sender As Object, e As EventArgs) Handles Label15.MouseLeave
        Label15.ForeColor = Color.DarkBlue
    End Sub

    Private Sub Label15_MouseEnter(sender As Object, e As EventArgs) Handles Label15.MouseEnter
        Label15.ForeColor = Color.DodgerBlue
    End Sub
End Class
