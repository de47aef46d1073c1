''' <summary>
''' Lets the user define a parametric curve x(t), y(t) over a range of t, checks each input, and on
''' success appends the curve to the graph form's object list and grid and to the history list. The
''' OK handler checks the two equations and then the two bounds in order, stopping at the first
''' failure with a message and focus on that box. Failures are read back from the shared
''' Errore_Preprocessore and Errore_Parser values that preprocessa and valuta leave behind.
''' Parameters come from the definition form's grid. The grid row added here holds the curve in the
''' columns that ImpostaValoriDefault later reads to refill the boxes.
''' </summary>
Public Class FrmCurvaParametrica
    ''' <summary>
    ''' Each failed check exits early, so nothing reaches the graph or the history unless all four
    ''' inputs pass.
    ''' </summary>
    Private Sub PulsOk_Click(sender As Object, e As EventArgs) Handles PulsOK.Click
        'Leggo le equazioni
        Dim espressione As String = TextBoxAscissa.Text

        ' A typed x is refused because t is rewritten as x for checking and every x is turned back
        ' into t afterwards, so a user's own x would silently become a t.
        If InStr(espressione, "x") > 0 Then 'controllo simboli non consentiti
            MsgBox("Non utilizzare la lettera x (utilizzare, se necessario, un parametro)", vbExclamation)
            TextBoxAscissa.Focus()
            Exit Sub
        Else
            espressione = Da_minuscolo_a_maiuscolo(espressione)
            espressione = Replace(espressione, "t", "x") 'sostituisce t con x
            ' preprocessa signals failure by returning an empty string and leaving the reason code
            ' in Errore_Preprocessore.
            espressione = preprocessa(espressione)
            If espressione = "" Then
                MsgPreprocessore()
                TextBoxAscissa.Focus()
                Exit Sub
            End If

            'Sostituisco i parametri
            Dim espressione_temporanea As String
            espressione_temporanea = espressione
            ' Only a copy is substituted, so the stored equation keeps its parameter names; each
            ' name in column 0 is replaced by its column 1 value in brackets, e.g. a parameter k
            ' with value 3 turns k*x into (3)*x.
            With FrmDefFunz.DataGridParametri
                For i = 0 To NumeroParametri - 1
                    espressione_temporanea = Replace(espressione_temporanea, .Item(0, i).Value,
                                                "(" & .Item(1, i).Value.ToString & ")")
                Next
            End With
            ' valuta is called here only to set Errore_Parser; its result is discarded.
            valuta(espressione_temporanea, 1)
            If Errore_Parser = 1 Then
                MsgBox("Errore di sintassi (parser)", vbExclamation)
                TextBoxAscissa.Focus()
                Exit Sub
            End If
            ' The x-to-t reversal is applied to the preprocessed text, and that text is what gets
            ' shown and stored.
            espressione = Replace(espressione, "x", "t") 'ri-sostituisce x con t

        End If

        ' Same steps as for the abscissa, with failures focusing the ordinate box.
        Dim espressione2 As String = TextBoxOrdinata.Text
        If InStr(espressione2, "x") > 0 Then 'controllo simboli non consentiti
            MsgBox("Non utilizzare la lettera x (utilizzare, se necessario, un parametro)", vbExclamation)
            TextBoxOrdinata.Focus()
            Exit Sub
        Else
            espressione2 = Da_minuscolo_a_maiuscolo(espressione2)
            espressione2 = Replace(espressione2, "t", "x") 'sostituisce t con x
            espressione2 = preprocessa(espressione2)
            If espressione2 = "" Then
                MsgPreprocessore()
                TextBoxOrdinata.Focus()
                Exit Sub
            End If

            'Sostituisco i parametri
            Dim espressione_temporanea As String
            espressione_temporanea = espressione2
            With FrmDefFunz.DataGridParametri
                For i = 0 To NumeroParametri - 1
                    espressione_temporanea = Replace(espressione_temporanea, .Item(0, i).Value,
                                                "(" & .Item(1, i).Value.ToString & ")")
                Next
            End With
            valuta(espressione_temporanea, 1)
            If Errore_Parser = 1 Then
                MsgBox("Errore di sintassi (parser)", vbExclamation)
                TextBoxOrdinata.Focus()
                Exit Sub
            End If

            espressione2 = Replace(espressione2, "x", "t") 'ri-sostituisce x con t
        End If

        Dim tmin As String = TextBoxMin.Text
        Dim valore_tmin As String
        ' Bounds get no parameter substitution, and their preprocessor message tells the user not
        ' to use parameters.
        If InStr(tmin, "x") > 0 Then
            MsgBox("Non è lecito utilizzare il simbolo x", vbExclamation)
            TextBoxMin.Focus()
            Exit Sub
        Else
            tmin = preprocessa(tmin)
            If tmin = "" Then
                Msg1Preprocessore()
                TextBoxMin.Focus()
                Exit Sub
            End If
            valore_tmin = tmin
            ' valuta returns the numeric result as text; here any nonzero Errore_Parser rejects
            ' the bound.
            valore_tmin = valuta(valore_tmin, 1)
            If Errore_Parser > 0 Then
                MsgBox("Errore di sintassi (parser) o errore nei dati", vbExclamation)
                TextBoxMin.Focus()
                Exit Sub
            End If
        End If

        Dim tmax As String = TextBoxMax.Text
        Dim valore_tmax As String
        If InStr(tmax, "x") > 0 Then
            MsgBox("Non è lecito utilizzare il simbolo x", vbExclamation)
            TextBoxMax.Focus()
            Exit Sub
        Else
            tmax = preprocessa(tmax)
            If tmax = "" Then
                Msg1Preprocessore()
                TextBoxMax.Focus()
                Exit Sub
            End If
            valore_tmax = tmax
            valore_tmax = valuta(valore_tmax, 1)
            If Errore_Parser > 0 Then
                MsgBox("Errore di sintassi (parser) o errore nei dati", vbExclamation)
                TextBoxMax.Focus()
                Exit Sub
            End If
        End If


        ' Equal bounds pass; e.g. a minimum of 3 and a maximum of 1 are rejected and focus goes to
        ' the minimum.
        If Not (CDbl(valore_tmin) <= CDbl(valore_tmax)) Then
            MsgBox("Deve essere minimo ≤ massimo", vbExclamation)
            TextBoxMin.Focus()
            Exit Sub
        End If

        Dim Messaggio As String
        With FrmGrafico
            'Scrive la funzione nella ListBox dei grafici (Messaggio)
            Messaggio = "CURVA DI EQUAZIONI " & "x(t)=" & espressione & "; y(t)=" & espressione2 & " CON " & tmin & " ≤ t ≤ " & tmax
            .ListBoxOggetti.Items.Add(Messaggio)
            ' cont_grafici serves as the new item's index before it is incremented, so it has to
            ' equal the number of items already in the list.
            .ListBoxOggetti.SelectedIndex = cont_grafici
            ' Positions 8, 9, 11 and 12 of this row hold x(t), y(t), tmin and tmax, the columns
            ' ImpostaValoriDefault reads back.
            .DataGridOggetti.Rows.Add(BackColor, 0, 1, 0, 100, 0, 0, "CURVA",
                                                espressione, espressione2, 0, tmin, tmax)
        End With
        'Aumento il numero dei grafici
        cont_grafici += 1
        'Scrive l'istruzione della funzione della ListBox della cronologia
        FrmCronologia.ListBoxCronologia.Items.Add(Messaggio)
        FrmCronologia.num_oggetti += 1
        ' num_oggetti counts history entries, so after the increment num_oggetti minus one selects
        ' the entry just added.
        FrmCronologia.ListBoxCronologia.SelectedIndex = FrmCronologia.num_oggetti - 1

        FrmImpostazioni.CheckBoxContinuità.Checked = False
        FrmGrafico.Focus()
    End Sub
    ''' <summary>
    ''' Shows the preprocessor error for an equation; codes other than 1 to 4 show nothing.
    ''' </summary>
    Private Sub MsgPreprocessore()
        Select Case Errore_Preprocessore
            Case 1
                MsgBox("Espressione non definita", vbExclamation)
            Case 2
                MsgBox("Simboli non consentiti o parametro non dichiarato", vbExclamation)
            Case 3
                MsgBox("Parentesi non bilanciate", vbExclamation)
            Case 4
                MsgBox("Errore di sintassi (preprocessore)", vbExclamation)
        End Select
    End Sub
    ''' <summary>
    ''' Same codes as MsgPreprocessore, worded for a single bound value.
    ''' </summary>
    Private Sub Msg1Preprocessore()
        Select Case Errore_Preprocessore
            Case 1
                MsgBox("Valore non definito", vbExclamation)
            Case 2
                MsgBox("Simboli non consentiti. Non utilizzare parametri", vbExclamation)
            Case 3
                MsgBox("Parentesi non bilanciate", vbExclamation)
            Case 4
                MsgBox("Errore di sintassi (preprocessore)", vbExclamation)
        End Select
    End Sub
    Private Sub PulsNuovoParametro_Click(sender As Object, e As EventArgs) Handles PulsNuovoParametro.Click
        DialogNuovoParametro.ShowDialog()
    End Sub
    ''' <summary>
    ''' Refills the four boxes from grid row i, using the columns written by the OK handler.
    ''' </summary>
    Public Sub ImpostaValoriDefault(i As Integer)
        Me.TextBoxAscissa.Text = FrmGrafico.DataGridOggetti.Item(8, i).Value
        Me.TextBoxOrdinata.Text = FrmGrafico.DataGridOggetti.Item(9, i).Value
        Me.TextBoxMin.Text = FrmGrafico.DataGridOggetti.Item(11, i).Value
        Me.TextBoxMax.Text = FrmGrafico.DataGridOggetti.Item(12, i).Value
    End Sub

    ''' <summary>
    ''' Opens the browser form on the help video page.
    ''' </summary>
    Private Sub PulsHelp_Click(sender As Object, e As EventArgs) Handles PulsHelp.Click
        FrmBrowser.Text = "EffeDiX - Videoguida - Video 09"
        FrmBrowser.Show()
        FrmBrowser.WebBrowser1.Navigate("https://www.videoguide.example/EffeDiX/video009.htm")
    End Sub

    ''' <summary>
    ''' Copies the current, unchecked text of the four boxes into the table form and puts the cursor
    ''' at the end of the first equation.
    ''' </summary>
    Private Sub Label11_Click(sender As Object, e As EventArgs) Handles Label11.Click
        With FrmTabellaCurvaParametrica
            .TextBox_f.Text = TextBoxAscissa.Text
            .TextBox_g.Text = TextBoxOrdinata.Text
            .TextBox_a.Text = TextBoxMin.Text
            .TextBox_b.Text = TextBoxMax.Text
            .TextBox_f.SelectionStart = Len(.TextBox_f.Text)
            .ComboBox1.SelectedIndex = 4
            .Show()
            .TextBox_f.Focus()
        End With
    End Sub
    ''' <summary>
    ''' Together with MouseLeave this hover colour change makes the label behave like a link.
    ''' </summary>
    Private Sub Label11_MouseEnter(sender As Object, e As EventArgs) Handles Label11.MouseEnter
        Label11.ForeColor = Color.DodgerBlue
    End Sub

    Private Sub Label11_MouseLeave(sender As Object, e As EventArgs) Handles Label11.MouseLeave
        Label11.ForeColor = Color.DarkBlue
    End Sub
End Class
