Imports System.IO

Public Class FrmTabellaEdoSecondoOrd

    Private Sub SplitContainer1_SplitterMoved(ByVal sender As Object, ByVal e As System.Windows.Forms.SplitterEventArgs) Handles SplitContainer1.SplitterMoved
        ' The input controls end at about y = 203, so the top panel is never allowed to grow past
        ' them.
        If SplitContainer1.SplitterDistance > 208 Then
            SplitContainer1.SplitterDistance = 208
        End If
    End Sub

    Private Sub PulsOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PulsOk.Click
        Dim espr_sb As String, espr_base As String, espr_sb_temp As String, appoggio As String, testo As String, ris As String
        Dim x0 As String, y0 As String, h As String, passi As String, passi1 As Integer
        Dim x0_temp As String, y0_temp As String, yp0_temp As String, h_temp As String
        Dim h_ris_h As Double, h_ris_k As Double, h_ris_h1 As Double, h_ris_k1 As Double, h_ris_h2 As Double, h_ris_k2 As Double, h_ris_h3 As Double, h_ris_k3 As Double, h_ris_h4 As Double, h_ris_k4 As Double
        Dim val_x_temp As Double, val_y_temp As Double, val_yp_temp As Double, formato As String, passo_t As Double
        Dim x2 As String, y2 As String, t2 As String, x3 As String, y3 As String, t3 As String
        Dim xt As String, yt As String, passo As String, i As Integer, i_par1 As Integer

        DataGridView1.Rows.Clear()

        'Prelevo l'equazione differenziale dall'apposito campo sullo schermo
        '-------------------------------------------------------------------
        espr_sb = TextBox_b.Text
        espr_sb = Da_minuscolo_a_maiuscolo(espr_sb)
        espr_sb_temp = espr_sb
        ' This copy is used only to validate. Variables become (1) so the parser can evaluate the
        ' expression. y' must be replaced before y, or it would become (1)'. The expression used
        ' for the computation is built from espr_sb below.
        espr_sb_temp = Replace(espr_sb_temp, "y'", "(1)")
        espr_sb_temp = Replace(espr_sb_temp, "x", "(1)")
        espr_sb_temp = Replace(espr_sb_temp, "y", "(1)")
        'Chiede al preprocessore di effettuare i propri controlli (prima, funzioni non definite)
        espr_sb_temp = preprocessa(espr_sb_temp)
        If espr_sb_temp = "" Then
            MsgPreprocessore()
            TextBox_b.Focus()
            Exit Sub
        End If
        'Sostituisco i parametri con i loro valori tra parentesi
        'Nota: Il parser riceve valori hard-coded, non li definisce a tempo di interpretazione!
        '-------------------------------------------------------------------------------------------------
        With FrmDefFunz.DataGridParametri
            For i_par1 = 0 To NumeroParametri - 1
                espr_sb_temp = Replace(espr_sb_temp, .Item(0, i_par1).Value, "(" & .Item(1, i_par1).Value.ToString & ")")
            Next i_par1
        End With
        valuta(espr_sb_temp, "1")
        'Test errori di forma (parser) e funzioni troppo complesse (stack parser)
        If Errore_Parser = 1 Then
            MsgBox("Errore di sintassi (parser)", MsgBoxStyle.Exclamation)
            TextBox_b.Focus()
            Exit Sub
        End If
        'espr_base contiene la funzione con i simboli impliciti inseriti dal parser
        '--------------------------------------------------------------------------
        espr_base = Parser.InseriscePer1(espr_sb)

        'Prelevo le condizioni iniziali dai rispettivi campi
        '---------------------------------------------------
        'TextBox_x0
        x0 = TextBox_x0.Text
        ' InStr is case-sensitive here, so only a lowercase x is refused.
        If InStr(x0, "x") > 0 Then
            MsgBox("Non utilizzare la lettera x (utilizzare, se necessario, un parametro)", MsgBoxStyle.Exclamation)
            TextBox_x0.Focus()
            Exit Sub
        End If
        x0_temp = preprocessa(x0)
        If x0_temp = "" Then
            MsgPreprocessore()
            TextBox_x0.Focus()
            Exit Sub
        End If
        'Sostituisco i parametri con i loro valori tra parentesi
        'Nota: Il parser riceve valori hard-coded, non li definisce a tempo di interpretazione!
        '-------------------------------------------------------------------------------------------------
        appoggio = x0_temp
        With FrmDefFunz.DataGridParametri
            For i_par1 = 0 To NumeroParametri - 1
                appoggio = Replace(appoggio, .Item(0, i_par1).Value, "(" & .Item(1, i_par1).Value.ToString & ")")
            Next i_par1
        End With
        valuta(appoggio, "1")
        'Test errori di forma (parser) e funzioni troppo complesse (stack parser)
        If Errore_Parser = 1 Then
            MsgBox("Errore di sintassi (parser)", MsgBoxStyle.Exclamation)
            TextBox_x0.Focus()
            Exit Sub
        End If

        'TextBox_c
        y0 = TextBox_c.Text
        If InStr(y0, "x") > 0 Then
            MsgBox("Non utilizzare la lettera x (utilizzare, se necessario, un parametro)", MsgBoxStyle.Exclamation)
            TextBox_c.Focus()
            Exit Sub
        End If
        'Chiede al preprocessore di effettuare i propri controlli
        y0_temp = preprocessa(y0)
        If y0_temp = "" Then
            MsgPreprocessore()
            TextBox_c.Focus()
            Exit Sub
        End If
        'Sostituisco i parametri con i loro valori tra parentesi
        'Nota: Il parser riceve valori hard-coded, non li definisce a tempo di interpretazione!
        '-------------------------------------------------------------------------------------------------
        appoggio = y0_temp
        With FrmDefFunz.DataGridParametri
            For i_par1 = 0 To NumeroParametri - 1
                appoggio = Replace(appoggio, .Item(0, i_par1).Value, "(" & .Item(1, i_par1).Value.ToString & ")")
            Next i_par1
        End With
        valuta(appoggio, "1")
        'Test errori di forma (parser) e funzioni troppo complesse (stack parser)
        If Errore_Parser = 1 Then
            MsgBox("Errore di sintassi (parser)", MsgBoxStyle.Exclamation)
            TextBox_c.Focus()
            Exit Sub
        End If

        'TextBox_d
        Dim yp0 As String
        yp0 = TextBox_d.Text
        If InStr(yp0, "x") > 0 Then
            MsgBox("Non utilizzare la lettera x (utilizzare, se necessario, un parametro)", MsgBoxStyle.Exclamation)
            TextBox_d.Focus()
            Exit Sub
        End If
        'Chiede al preprocessore di effettuare i propri controlli
        yp0_temp = preprocessa(yp0)
        If yp0_temp = "" Then
            MsgPreprocessore()
            TextBox_d.Focus()
            Exit Sub
        End If
        'Sostituisco i parametri con i loro valori tra parentesi
        'Nota: Il parser riceve valori hard-coded, non li definisce a tempo di interpretazione!
        '-------------------------------------------------------------------------------------------------
        appoggio = yp0_temp
        With FrmDefFunz.DataGridParametri
            For i_par1 = 0 To NumeroParametri - 1
                appoggio = Replace(appoggio, .Item(0, i_par1).Value, "(" & .Item(1, i_par1).Value.ToString & ")")
            Next i_par1
        End With
        valuta(appoggio, "1")
        'Test errori di forma (parser) e funzioni troppo complesse (stack parser)
        If Errore_Parser = 1 Then
            MsgBox("Errore di sintassi (parser)", MsgBoxStyle.Exclamation)
            TextBox_d.Focus()
            Exit Sub
        End If

        'Prelevo il passo di integrazione dal relativo campo
        'Testo il passo
        '--------------------------------------------------
        h = TextBox_e.Text
        ' L'inserimento del simbolo x comporta un ERRORE del parser (che lo considera 0)
        If InStr(h, "x") > 0 Then
            MsgBox("Non è lecito utilizzare il simbolo x", MsgBoxStyle.Exclamation)
            TextBox_e.Focus()
            Exit Sub
        End If
        'Chiede al preprocessore di effettuare i propri controlli
        h_temp = preprocessa(h)
        If h_temp = "" Then
            ' Uses the message set that says parameters are not allowed, matching the lack of
            ' parameter substitution for the step.
            Msg1Preprocessore()
            TextBox_e.Focus()
            Exit Sub
        End If
        h_temp = valuta(h_temp, "1")
        ' Here any parser code stops, unlike the checks on the other fields. h_temp is overwritten
        ' with the evaluated value, so later uses see a number, not the expression.
        If Errore_Parser > 0 Then
            MsgBox("Errore di sintassi (parser) o errore nei dati", MsgBoxStyle.Exclamation)
            TextBox_e.Focus()
            Exit Sub
        End If
        'Il passo non può essere nullo
        If CDbl(h_temp) = 0 Then
            MsgBox("Il passo non può essere nullo", MsgBoxStyle.Exclamation)
            TextBox_e.Focus()
            Exit Sub
        End If

        passi = TextBox_f.Text
        'Verifica correttezza del numero di passi
        If Not utilità.ValidaNumeroInteroPositivo(passi) Then
            TextBox_f.Focus()
            Exit Sub
        End If

        Cursor.Current = Cursors.WaitCursor

        'Calcola il numero di cifre dopo la virgola (arrotondamento del risultato)
        Dim val_formato As Integer
        ' The list offers 0 to 12 and cannot be typed into. For example, 3 gives "0.###", so
        ' 1.23456 shows as 1.235 and 1.5 as 1.5, with trailing zeros dropped.
        val_formato = CInt(ComboBox1.Text)
        formato = "0." & StrDup(val_formato, "#")

        'Sostituisce i parametri con i loro valori
        '-----------------------------------------
        With FrmDefFunz.DataGridParametri
            For i_par1 = 0 To NumeroParametri - 1
                'Campi che accettano parametri
                espr_base = Replace(espr_base, .Item(0, i_par1).Value, "(" & .Item(4, i_par1).Value.ToString & ")")
                y0_temp = Replace(y0_temp, .Item(0, i_par1).Value, "(" & .Item(4, i_par1).Value.ToString & ")")
                yp0_temp = Replace(yp0_temp, .Item(0, i_par1).Value, "(" & .Item(4, i_par1).Value.ToString & ")")
                x0_temp = Replace(x0_temp, .Item(0, i_par1).Value, "(" & .Item(4, i_par1).Value.ToString & ")")
            Next i_par1
        End With

        'Calcola l'equazione differenziale manipolando l'espressione inserita dall'utente
        '--------------------------------------------------------------------------------
        ris = "y"
        ' After these four swaps t is the abscissa, x holds y and y holds y'. For example,
        ' "y'+x*y" becomes "@+x*y", then "@+t*y", then "@+t*x", and finally "y+t*x". y' must be
        ' hidden first, or the y→x swap would turn it into x'. Replace is case-sensitive, so only
        ' lowercase letters are touched, but every lowercase x, y or t left in the expression is
        ' swapped, not only the variables.
        espr_base = Replace(espr_base, "y'", "@")     'Scambio temporaneo (la y dev'essere sostituita con x nel ciclo)
        espr_base = Replace(espr_base, "x", "t")       'tempo (tale nome di variabile deve coincidere con quello nella modalità Cauchy)
        espr_base = Replace(espr_base, "y", "x")       'valore della funzione (tale nome di variabile deve coincidere con quello nella modalità Cauchy)
        espr_base = Replace(espr_base, "@", "y")      'torno alla situazione iniziale

        'Valuta le tre condizioni iniziali (x0, y(x0), y'(x0) )
        '------------------------------------------------------
        x0 = valuta(x0_temp, "1")     'Assegna il parametro di t (x0) al relativo campo
        If Errore_Parser > 0 Then Exit Sub
        y0 = valuta(y0_temp, "1")     'Assegna il parametro di y(t) (y0) al relativo campo
        If Errore_Parser > 0 Then Exit Sub
        yp0 = valuta(yp0_temp, "1")    'Assegna il parametro di y'(t) (yp0) al relativo campo
        ' Parser errors on the initial conditions end the run without a message and with an empty
        ' table.
        If Errore_Parser > 0 Then
            Exit Sub
        End If

        'Comincia il ciclo principale (Runge-Kutta 4)
        '--------------------------------------------
        Dim val_passi1 As Integer
        passo = h_temp
        passi1 = CInt(passi)             'Converto la stringa nel valore numerico
        passo_t = CDbl(passo)            'Incremento del valore in ascissa
        val_passi1 = passi1
        For i = 1 To val_passi1         'Trascinamento equazione secondo Runge-Kutta
            'h_ris_k1
            '--------
            'Applica in sequenza i due parametri: iniziale e f(iniziale) [primo termine incremento k1]
            xt = Replace(ris, "x", "(" & y0 & ")")
            xt = Replace(xt, "y", "(" & yp0 & ")")
            xt = Replace(xt, "t", "(" & x0 & ")")
            xt = valuta(xt, "1")

            If Errore_Parser > 0 Then
                Exit For
            End If

            yt = Replace(espr_base, "x", "(" & y0 & ")")
            yt = Replace(yt, "y", "(" & yp0 & ")")
            yt = Replace(yt, "t", "(" & x0 & ")")
            yt = valuta(yt, "1")

            If Errore_Parser > 0 Then
                Exit For
            End If

            ' passo and xt are strings, and the multiplication converts them with the current
            ' culture, the same culture Format uses to build them. That keeps the decimal
            ' separator consistent (the default step is typed "0,1").
            h_ris_k1 = passo * xt
            h_ris_h1 = passo * yt

            'Passo successivo
            'Parametro "t" finale
            x2 = Format(x0 + (passo / 2), "0.##############")
            'Parametro "y" finale
            y2 = Format(y0 + (h_ris_k1 / 2), "0.############")
            'Parametro "y'" finale
            t2 = Format(yp0 + (h_ris_h1 / 2), "0.############")

            'h_ris_k2
            '--------
            'Applica in sequenza i due parametri: iniziale e f(iniziale) [primo termine incremento k2]
            xt = Replace(ris, "x", "(" & y2 & ")")
            xt = Replace(xt, "y", "(" & t2 & ")")
            xt = Replace(xt, "t", "(" & x2 & ")")
            xt = valuta(xt, "1")

            If Errore_Parser > 0 Then
                Exit For
            End If

            yt = Replace(espr_base, "x", "(" & y2 & ")")
            yt = Replace(yt, "y", "(" & t2 & ")")
            yt = Replace(yt, "t", "(" & x2 & ")")
            yt = valuta(yt, "1")

            If Errore_Parser > 0 Then
                Exit For
            End If

            h_ris_k2 = passo * xt
            h_ris_h2 = passo * yt

            'Passo successivo
            'Parametro "t" finale
            x2 = Format(x0 + (passo / 2), "0.##############")
            'Parametro "y" finale
            y2 = Format(y0 + (h_ris_k2 / 2), "0.##############")
            'Parametro "y'" finale
            t2 = Format(yp0 + (h_ris_h2 / 2), "0.##############")

            'h_ris_k3
            '--------
            'Applica in sequenza i due parametri: iniziale e f(iniziale) [primo termine incremento k3]
            xt = Replace(ris, "x", "(" & y2 & ")")
            xt = Replace(xt, "y", "(" & t2 & ")")
            xt = Replace(xt, "t", "(" & x2 & ")")
            xt = valuta(xt, "1")

            If Errore_Parser > 0 Then
                Exit For
            End If

            yt = Replace(espr_base, "x", "(" & y2 & ")")
            yt = Replace(yt, "y", "(" & t2 & ")")
            yt = Replace(yt, "t", "(" & x2 & ")")
            yt = valuta(yt, "1")

            If Errore_Parser > 0 Then
                Exit For
            End If

            h_ris_k3 = passo * xt
            h_ris_h3 = passo * yt

            'Passo successivo
            'Parametro "t" finale
            x3 = Format(x0 + (passo / 1), "0.##############")
            'Parametro "y" finale
            y3 = Format(y0 + (h_ris_k3 / 1), "0.##############")
            'Parametro "y'" finale
            t3 = Format(yp0 + (h_ris_h3 / 1), "0.##############")

            'h_ris_k4
            '--------
            'Applica in sequenza i due parametri: iniziale e f(iniziale) [primo termine incremento k4]
            xt = Replace(ris, "x", "(" & y3 & ")")
            xt = Replace(xt, "y", "(" & t3 & ")")
            xt = Replace(xt, "t", "(" & x3 & ")")
            xt = valuta(xt, "1")

            If Errore_Parser > 0 Then
                Exit For
            End If

            yt = Replace(espr_base, "x", "(" & y3 & ")")
            yt = Replace(yt, "y", "(" & t3 & ")")
            yt = Replace(yt, "t", "(" & x3 & ")")
            yt = valuta(yt, "1")

            If Errore_Parser > 0 Then
                Exit For
            End If

            h_ris_k4 = passo * xt
            h_ris_h4 = passo * yt

            'Calcolo di h_ris_x
            '------------------
            'parametro h_ris_x
            h_ris_k = (1 / 6) * (h_ris_k1 + (2 * h_ris_k2) + (2 * h_ris_k3) + h_ris_k4)

            'Parametro h_ris_y
            h_ris_h = (1 / 6) * (h_ris_h1 + (2 * h_ris_h2) + (2 * h_ris_h3) + h_ris_h4)

            'Calcolo dei parametri x e y ed incremento dei valori per l'iterazione successiva
            '--------------------------------------------------------------------------------
            'In ogni iterazione incrementa il valore di partenza
            val_x_temp = x0 + passo_t
            ' x advances by the numeric step, not by a value rebuilt from text.
            val_y_temp = y0 + h_ris_k
            'Ora incremento lo y'(t)
            val_yp_temp = yp0 + h_ris_h

            'Assegnamento dei due parametri alla griglia sullo schermo
            '---------------------------------------------------------
            DataGridView1.Rows.Add(Format(CDbl(x0), "0.########"), Format(CDbl(y0), formato))

            'E' l'ultimo passo di incremento delle variabili (necessario prima di eseguire Exit For)
            x0 = Format(val_x_temp, "0.##############")
            y0 = Format(val_y_temp, "0.##############")
            yp0 = Format(val_yp_temp, "0.##############")
        Next i 'Fine ciclo for

        'Conclusione e gestione degli errori
        '-----------------------------------
        testo = "Il calcolo non può procedere oltre. "
        ' Errore_Parser still holds the result of the last evaluation, so it tells whether the
        ' loop ended normally.
        If Errore_Parser = 0 Then
            'Scrive l'ultima coppia di valori
            DataGridView1.Rows.Add(Format(CDbl(x0), "0.########"), Format(CDbl(y0), formato))
            Label8.ForeColor = Color.Gray
            Label8.Text = ("Nessun problema durante il calcolo")
        Else
            Label8.ForeColor = Color.Red
            Select Case Errore_Parser
                Case 7
                    Label8.Text = testo & "Errore parser: 7 [Infinito]."
                    'Cancella l'ultimo passo (infinito con segno inziale)
                    If i > 1 Then DataGridView1.Rows.RemoveAt(i - 2)
                    If i > 2 Then DataGridView1.Rows.RemoveAt(i - 3)
                Case 2
                    Label8.Text = testo & "Errore parser: 2 [± infinito o divisione per zero]."
                Case 3
                    Label8.Text = testo & "Errore parser: 3 [Dominio radice]."
                Case 4
                    Label8.Text = testo & "Errore parser: 4 [Dominio logaritmo]."
                Case 5
                    Label8.Text = testo & "Errore parser: 5 [Dominio ASIN]."
                Case 6
                    Label8.Text = testo & "Errore parser: 6 [Dominio potenza]."
                Case 8
                    Label8.Text = testo & "Errore parser: 8 [Dominio TAN]."
                Case 9
                    Label8.Text = testo & "Errore parser: 9 [Dominio ACOS]."
                Case 12
                    Label8.Text = testo & "Errore parser: 12 [NAN]."
                Case Else
                    Label8.Text = "Errore parser: " & Errore_Parser.ToString
            End Select
        End If
    End Sub

    Private Sub CopiaToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CopiaToolStripMenuItem.Click
        If DataGridView1.RowCount = 0 OrElse DataGridView1.SelectedCells.Count = 0 OrElse DataGridView1.SelectedCells(0).Value Is Nothing Then Exit Sub
        ' MultiSelect is off, so at most one cell is selected, and its value is copied as shown.
        Clipboard.SetText(DataGridView1.SelectedCells(0).Value)
    End Sub

    Private Sub MsgPreprocessore()
        ' Only codes 1 to 4 produce a message. Any other code fails silently.
        Select Case Errore_Preprocessore
            Case 1
                MsgBox("Dato non definito", MsgBoxStyle.Exclamation)
            Case 2
                MsgBox("Simboli non consentiti o parametro non dichiarato", MsgBoxStyle.Exclamation)
            Case 3
                MsgBox("Parentesi non bilanciate", MsgBoxStyle.Exclamation)
            Case 4
                MsgBox("Errore di sintassi (preprocessore)", MsgBoxStyle.Exclamation)
        End Select
    End Sub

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

    Private Sub Label5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label5.Click
        MsgBox("Tabella curva integrale (EDO secondo ord.)" & vbNewLine & vbNewLine & _
               "Per modificare l'ampiezza di una colonna trascinarne" & vbNewLine & _
               "il bordo nella prima riga (riga di intestazione)." & vbNewLine & _
               vbNewLine & _
               "Doppio clic sulla riga: viene tracciato il relativo punto (x, y(x))" & vbNewLine & vbNewLine & _
               "Clic col destro: menu contestuale", MsgBoxStyle.Information, "Tabella equazione differenziale del secondo ordine")
    End Sub

    Private Sub Label5_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label5.MouseEnter
        Label5.ForeColor = Color.DodgerBlue
    End Sub

    Private Sub Label5_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label5.MouseLeave
        Label5.ForeColor = Color.DarkBlue
    End Sub

    ' Salva la tabella su file
    '-------------------------
    Private Sub Salva1ToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Salva1ToolStripMenuItem.Click
        Dim n_righe, i_righe As Integer
        With DataGridView1
            n_righe = .RowCount
            ' With RestoreDirectory off, the process current directory follows the folder chosen
            ' in the dialog.
            SaveFileDialog1.RestoreDirectory = False
            SaveFileDialog1.DefaultExt = "txt"
            If SaveFileDialog1.ShowDialog = System.Windows.Forms.DialogResult.OK Then
                'Serve il nome completo (forse anche se richiesta la soggrafia del grafico
                Dim stream As FileStream
                ' FileMode.Create overwrites an existing file. Each line is the x and y text
                ' exactly as displayed, so it carries the chosen rounding and the current decimal
                ' separator, separated by a tab.
                stream = New FileStream(SaveFileDialog1.FileName, FileMode.Create, FileAccess.Write)
                Dim streamWriter As StreamWriter
                streamWriter = New StreamWriter(stream)
                For i_righe = 0 To n_righe - 1
                    streamWriter.WriteLine(.Item(0, i_righe).Value.ToString & vbTab & .Item(1, i_righe).Value.ToString)
                Next i_righe
                streamWriter.Flush()
                stream.Close()
            End If
        End With
    End Sub

    ' Traccia curve forzando le coordinate di partenza come doppio click
    '-------------------------------------------------------------------
    Private Sub DataGridView1_CellMouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles DataGridView1.CellMouseDoubleClick
        If DataGridView1.RowCount = 0 Then Exit Sub
        Dim punto As String, colore As Color, stringa1, stringa2 As String
        ' Uses the current row, not the clicked cell's row index. The values are display strings,
        ' and CDbl reads them back with the same culture that formatted them.
        stringa1 = DataGridView1.CurrentRow.Cells(0).Value
        stringa2 = DataGridView1.CurrentRow.Cells(1).Value
        'Controlla se esiste già un punto forzato
        '----------------------------------------
        ControllaPuntoForzato()
        'Scrive nella collection il punto
        '--------------------------------
        punto = "PUNTO" & " (" & stringa1 & "; " & stringa2 & ")"
        colore = Color.Red
        Dim c As Integer
        ' The rendering choice is passed as 1 or 0 both to the stored object row and to
        ' TracciaPunto.
        If FrmImpostazioni.CheckBoxRendering.Checked = True Then
            c = 1
        Else
            c = 0
        End If
        FrmGrafico.ListBoxOggetti.Items.Add(punto)
        FrmGrafico.DataGridOggetti.Rows.Add(colore, 1, 1, 0, 100, 1, 0, "PUNTO", stringa1, stringa2, raggio_punto, 0, 0, 0, 20, c)
        FrmGrafico.PictureBox2.BackColor = colore
        ' This selects the item just added only while cont_grafici equals the number of list items
        ' before the Add.
        FrmGrafico.ListBoxOggetti.SelectedIndex = cont_grafici
        'Conteggio sulle curve
        '---------------------
        cont_grafici = cont_grafici + 1
        'Plottaggio della coppia
        '-----------------------
        TracciaPunto(CDbl(stringa1), CDbl(stringa2), raggio_punto, colore, c)
    End Sub

    'Cella della colonna sel usata come check-box a singolo click
    '------------------------------------------------------------
    Private Sub DataGridView1_CellContentClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView1.CellContentClick
        Dim senderGrid = CType(sender, DataGridView)

        ' The grid and the column are read-only, so the checkbox never toggles by itself. The
        ' value is flipped here on each single click. A cell starts as Nothing, which CBool reads
        ' as False, so the first click ticks it.
        If TypeOf senderGrid.Columns(e.ColumnIndex) Is DataGridViewCheckBoxColumn AndAlso
           e.RowIndex >= 0 Then
            'da checkbox triState a checkbox semplice
            senderGrid.CommitEdit(DataGridViewDataErrorContexts.Commit)

            Dim cella As DataGridViewCell = senderGrid.Rows(e.RowIndex).Cells(e.ColumnIndex)
            Dim selezionata As Boolean = CBool(cella.Value)
            cella.Value = Not selezionata
        End If
    End Sub

    ' Salva su file solo righe selezionate
    '-------------------------------------
    Private Sub Salva2ToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Salva2ToolStripMenuItem.Click
        Dim n_righe, i_righe As Integer
        With DataGridView1
            n_righe = .RowCount
            SaveFileDialog1.RestoreDirectory = False
            SaveFileDialog1.DefaultExt = "txt"
            If SaveFileDialog1.ShowDialog = System.Windows.Forms.DialogResult.OK Then
                'Serve il nome completo (forse anche se richiesta la soggrafia del grafico
                Dim stream As FileStream
                stream = New FileStream(SaveFileDialog1.FileName, FileMode.Create, FileAccess.Write)
                Dim streamWriter As StreamWriter
                streamWriter = New StreamWriter(stream)
                For i_righe = 0 To n_righe - 1
                    ' An unticked cell holds Nothing, which compares as False, so only rows
                    ' clicked to True are written.
                    If .Item(2, i_righe).Value = True Then
                        streamWriter.WriteLine(.Item(0, i_righe).Value.ToString & vbTab & .Item(1, i_righe).Value.ToString)
                    End If
                Next i_righe
                streamWriter.Flush()
                stream.Close()
            End If
        End With
    End Sub

    ' Seleziona punti per interpolazione fatta da tabella con algoritmo di Chebyshev
    '-------------------------------------------------------------------------------
    Private Sub ChebyshevToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChebyshevToolStripMenuItem.Click
        Dim posiz As New Point

        ' Places the dialog 20 pixels right of and below this form's corner.
        posiz.X = Me.Location.X + 20
        posiz.Y = Me.Location.Y + 20
        'Identifica la tabella che ha attivato il comando e riempe di conseguenza i campi
        FrmSelezionaNodi.tabella = 2
        'Assegna posizione
        FrmSelezionaNodi.Location = posiz
        'Prepone il valore di "n" nella combobox
        FrmSelezionaNodi.ComboBox_n.SelectedIndex = "10"
        'Visualizza il form
        FrmSelezionaNodi.ShowDialog()
        'Passa il focus al relativo campo del form
        FrmSelezionaNodi.TextBox_a.Focus()
    End Sub
End Class
