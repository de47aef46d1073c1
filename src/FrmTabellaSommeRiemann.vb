''' <summary>
''' Builds a table of left, right and midpoint Riemann sums of a user-entered function over an
''' interval, one row per number of rectangles n. The OK handler preprocesses the function and both
''' bounds, substitutes parameter values read from FrmDefFunz's parameter grid and checks syntax
''' through valuta and Errore_Parser. It then evaluates the function at every sample point and
''' appends one row holding the three sums. The esci field is set by the Escape key handler and
''' polled after Application.DoEvents in each inner loop, so a run can stop early. Context-menu
''' handlers copy a cell or save n with one sum column to a text file, and two labels show help.
''' </summary>
Public Class FrmTabellaSommeRiemann

    ''' <summary>
    ''' Caps the splitter at 210 pixels: a drag past that point snaps back to 210, while smaller
    ''' distances stay as the user set them.
    ''' </summary>
    Private Sub SplitContainer1_SplitterMoved(ByVal sender As Object, ByVal e As System.Windows.Forms.SplitterEventArgs) Handles SplitContainer1.SplitterMoved
        If SplitContainer1.SplitterDistance > 210 Then SplitContainer1.SplitterDistance = 210
    End Sub

    ''' <summary>
    ''' Validates inputs in order (function, left bound, right bound, n, optional nMax, bound order)
    ''' and stops at the first failure with focus on the offending box, then fills the grid. Every
    ''' early exit jumps to fine, which re-enables OK.
    ''' </summary>
    Private Sub PulsOk_Click(ByVal sender As System.Object, ByVal ee As System.EventArgs) Handles PulsOk.Click
        Dim a As String
        Dim min As String                                            ' Estremo sinistro
        Dim max As String                                            ' Estremo destro
        Dim valore As String                                         ' Risultato del calcolo di un estremo
        Dim Sxi As String                                            ' Somme sinistra
        Dim Sxd As String                                            ' Somme destra
        Dim Sxm As String                                            ' Somme punto medio
        Dim i As Integer
        Dim nn As String                                             'num. massimo di somme visualizzate
        Dim nMax As String
        Dim n As Integer                                             'num. rettangolini
        Dim m As Integer
        Dim j As Integer
        Dim cifre As Integer
        Dim h As Double, k As Double, u As Double
        Dim q As String
        Dim colorex As Color, colorey As Color, cc As Color
        Dim Fmt As String

        ' Clearing first means a validation failure leaves an empty table rather than rows from a
        ' previous run.
        DataGridView1.Rows.Clear()                                                      ' resetta la tabella

        'Converte l'espressione
        a = TextBox_a.Text
        ' preprocessa returns an empty string on failure, and Errore_Preprocessore then holds the
        ' code that MsgPreprocessore turns into a message.
        a = preprocessa(a)
        If a = "" Then
            MsgPreprocessore()
            TextBox_a.Focus()
            GoTo fine
        End If

        'Sostituisce i nomi dei parametri col loro valore nella funzione
        With FrmDefFunz.DataGridParametri
            For i = 0 To NumeroParametri - 1
                ' Each parameter name (grid column 0) is replaced by its value (column 4) in
                ' parentheses, so a negative value stays grouped: with k = -2, k*x becomes (-2)*x.
                a = Replace(a, .Item(0, i).Value, "(" & .Item(4, i).Value.ToString & ")")
            Next i
        End With

        ' Evaluates the function once at the probe abscissa 1 and discards the result; only
        ' Errore_Parser is inspected, so a bad expression is rejected before any sums are
        ' attempted.
        valuta(a, "1")                                                               ' Analizza l'espressione per vedere se è sintatticamente corretta
        If Errore_Parser = 1 Then
            MsgBox("Errore di sintassi (parser)", MsgBoxStyle.Exclamation)
            TextBox_a.Focus()
            GoTo fine
        End If

        ' Estremo sinistro
        min = TextBoxMin.Text                                                           ' Acquisizione dei dati inseriti
        ' Bounds go through the same preprocessing and parameter substitution as the function, so
        ' a bound may be written as an expression of the parameters.
        min = preprocessa(min)
        If min = "" Then
            MsgPreprocessore()
            TextBoxMin.Focus()
            GoTo fine
        End If

        'Sostituisce i nomi dei parametri col loro valore
        With FrmDefFunz.DataGridParametri
            For i = 0 To NumeroParametri - 1
                min = Replace(min, .Item(0, i).Value, "(" & .Item(4, i).Value.ToString & ")")
            Next i
        End With

        ''''''''''''''''''
        'calcola min
        ''''''''''''''''''
        valore = valuta(min, "1")
        ' valuta returns the computed value as text; Errore_Parser above zero means it failed,
        ' otherwise that text replaces min.
        If Errore_Parser > 0 Then
            MsgBox("Errore di sintassi (parser)", MsgBoxStyle.Exclamation)
            TextBoxMin.Focus()
            GoTo fine
        End If

        'mette min. nella stringa
        min = valore

        ' Estremo destro
        max = TextBoxMax.Text                                                           ' Acquisizione dei dati inseriti
        max = preprocessa(max)
        If max = "" Then
            MsgPreprocessore()
            TextBoxMax.Focus()
            GoTo fine
        End If

        'Sostituisce i nomi dei parametri col loro valore
        With FrmDefFunz.DataGridParametri
            For i = 0 To NumeroParametri - 1
                max = Replace(max, .Item(0, i).Value, "(" & .Item(4, i).Value.ToString & ")")
            Next i
        End With

        ''''''''''''''''''
        'calcola max
        ''''''''''''''''''
        valore = valuta(max, "1")
        ' Same check for the right bound; on success max becomes the number valuta produced.
        If Errore_Parser > 0 Then
            MsgBox("Errore di sintassi (parser)", MsgBoxStyle.Exclamation)
            TextBoxMax.Focus()
            GoTo fine
        End If

        'mette il max nella stringa
        max = valore

        'Num. max rettang.
        nn = TextBoxN.Text

        ' n is the largest number of rectangles and so the last row of the table; when
        ' ValidaNumeroInteroPositivo rejects the text, only focus is moved here.
        If Not utilità.ValidaNumeroInteroPositivo(nn) Then
            TextBoxN.Focus()
            GoTo fine
        End If

        'Num. max somme visualizzate
        nMax = TextBoxM.Text
        ' nMax is only checked when CheckBox1 selects the last-rows mode; otherwise TextBoxM is
        ' ignored.
        If CheckBox1.Checked AndAlso Not utilità.ValidaNumeroInteroPositivo(nMax) Then
            TextBoxM.Focus()
            GoTo fine
        End If

        ' In last-rows mode the nMax rows end at n, so nMax may not exceed n: n = 10 with nMax =
        ' 12 is refused.
        If CheckBox1.Checked AndAlso CInt(nn) < CInt(nMax) Then
            MsgBox("Deve essere n ≤ nMax", MsgBoxStyle.Exclamation)
            TextBoxM.Focus()
            GoTo fine
        End If

        ''''''''''''''''''
        'controllo min e max
        ''''''''''''''''''
        ' min, max = Estremo sinistro e destro dell'intervallo
        ' h = Ampiezza dell'intervallo
        h = CDbl(max) - CDbl(min)

        ' h is only the interval width here; min = max gives h = 0 and is accepted, producing sums
        ' of zero.
        If h < 0 Then
            ' Emette un messaggio
            MsgBox("Deve essere Min ≤ Max", MsgBoxStyle.Exclamation)
            TextBoxMin.Focus()
            GoTo fine
        End If

        ' Estrae le cifre decimali da visualizzare
        cifre = CInt(ComboBox1.Text)

        ' Crea la stringa formato somme di Riemann
        Fmt = "0." & StrDup(cifre, "#")


        'algoritmo conteggio somme Riemann
        esci = False

        Cursor.Current = Cursors.WaitCursor
        ' DoEvents below lets clicks through, so OK stays disabled until the table is done.
        PulsOk.Enabled = False
        ' Chooses the first row: checked with n = 10 and nMax = 3 gives j = 10 − 3 + 1 = 8, so
        ' rows 8, 9 and 10 are built; unchecked, rows run from 1 to n.
        If CheckBox1.Checked = True Then
            'ultimi nMax
            j = CDbl(nn) - CDbl(nMax) + 1               'prima riga da calcolare
        Else
            'da 1 a nMax
            j = 1
        End If

        ' Each row recomputes all three sums from scratch for its own n, so rows 1 to 10 need 3 ×
        ' 55 = 165 calls to valuta.
        For n = j To CInt(nn)
            ' Resetta
            u = 0
            ''''''''''''''''''''''''''''''''''''''''''''''''''''
            ' Calcola somme di Riemann a sinistra ' 
            ''''''''''''''''''''''''''''''''''''''''''''''''''''
            h = (CDbl(max) - CDbl(min)) / n
            For i = 0 To n - 1
                ' DoEvents keeps the form responsive and lets the Escape handler set esci between
                ' evaluations; the next line checks it.
                Application.DoEvents()
                ' Jumping to fine abandons the current row without adding it, while rows already
                ' added stay in the table.
                If esci Then GoTo fine                  'conclude l'elaborazione
                ' Left sum samples min + h·i for i = 0 to n−1: with min = 0, max = 2 and n = 4, h
                ' = 0.5 and the points are 0, 0.5, 1, 1.5.
                k = CDbl(min) + h * i
                ' The abscissa is passed as text with up to twelve decimal places and no trailing
                ' zeros; the returned text is converted back with CDbl.
                q = valuta(a, Format(k, "0.############"))
                ' On an evaluation error the loop stops with Errore_Parser still nonzero, which
                ' the check below turns into a red Non def. cell.
                If Errore_Parser <> 0 Then Exit For
                ' Each rectangle adds f(x)·h, so negative function values lower the sum.
                u = u + CDbl(q) * h
            Next
            ' Stringa somme sinistra
            If Errore_Parser = 0 Then
                ' Fmt shows at most the chosen number of decimals and drops trailing zeros: with
                ' three digits, 1.23456 is rounded to three decimals while 1.25 keeps two.
                Sxi = Format(u, Fmt)                        'stringa somme
                cc = Color.Black                            'imposta colore: nero
            Else
                Sxi = "Non def."
                cc = Color.Red                              'imposta colore: rosso
            End If

            ''''''''''''''''''''''''''''''''''''''''''''''''''''
            ' Calcola somme di Riemann a destra ' 
            ''''''''''''''''''''''''''''''''''''''''''''''''''''
            u = 0
            For i = 0 To n - 1
                Application.DoEvents()
                If esci Then GoTo fine                  'conclude l'elaborazione
                ' Right sum reuses h and shifts each point one step, giving 0.5, 1, 1.5, 2 in the
                ' example above, so max is sampled and min is not.
                k = CDbl(min) + h * (i + 1)
                q = valuta(a, Format(k, "0.############"))
                If Errore_Parser <> 0 Then Exit For
                u = u + CDbl(q) * h
            Next
            ' Stringa somme destra
            If Errore_Parser = 0 Then
                Sxd = Format(u, Fmt)                        'stringa somme
                colorex = Color.Black                       'imposta colore: nero
            Else
                Sxd = "Non def."
                colorex = Color.Red                         'imposta colore: rosso
            End If

            ''''''''''''''''''''''''''''''''''''''''''''''''''''
            ' Calcola somme di Riemann del punto medio '
            ''''''''''''''''''''''''''''''''''''''''''''''''''''
            u = 0
            For i = 0 To n - 1
                Application.DoEvents()
                If esci Then GoTo fine                  'conclude l'elaborazione
                ' Midpoint sum samples the centre of each strip: 0.25, 0.75, 1.25, 1.75 for the
                ' same example.
                k = CDbl(min) + h * i + h / 2
                q = valuta(a, Format(k, "0.############"))
                If Errore_Parser <> 0 Then Exit For
                u = u + CDbl(q) * h
            Next
            ' Stringa somme al centro
            If Errore_Parser = 0 Then
                Sxm = Format(u, Fmt)                        'stringa somme
                colorey = Color.Black                       'imposta colore: nero
            Else
                Sxm = "Non def."
                colorey = Color.Red                         'imposta colore: rosso
            End If

            ''''''''''''''''''''''''''''''''''''''''''''''''''''
            ' Visualizzazione riga tabella ' 
            ''''''''''''''''''''''''''''''''''''''''''''''''''''
            ' Aggiunge una riga e ci inserisce i dati
            DataGridView1.Rows.Add(n, Sxi, Sxd, Sxm)
            ' Cerca l'indice della riga aggiunta
            m = DataGridView1.Rows.Count
            ' Formatta i valori aggiunti
            DataGridView1.Rows(m - 1).Cells(1).Style.ForeColor = cc         'colore sinistro
            ' Each sum cell gets its own colour, so one undefined sum does not mark the other two
            ' red.
            DataGridView1.Rows(m - 1).Cells(2).Style.ForeColor = colorex    'colore destro
            DataGridView1.Rows(m - 1).Cells(3).Style.ForeColor = colorey    'colore centro
        Next n
' Reached on normal completion and from every GoTo; validation exits arrive before OK was
' disabled, so re-enabling changes nothing there.
fine:
        PulsOk.Enabled = True
    End Sub

    Private Sub CopiaToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CopiaToolStripMenuItem.Click
        If DataGridView1.RowCount <> 0 Then
            ' Copies the value of the first selected cell as text; runs only when the table has
            ' rows.
            Clipboard.SetText(DataGridView1.SelectedCells(0).Value)
        End If
    End Sub

    ''' <summary>
    ''' Maps Errore_Preprocessore codes 1 to 4 to messages; any other code shows nothing.
    ''' </summary>
    Private Sub MsgPreprocessore()
        'Tavola errori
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

    ''' <summary>
    ''' Same mapping as MsgPreprocessore, with wording for values in which parameters may not
    ''' appear; other codes show nothing.
    ''' </summary>
    Private Sub Msg1Preprocessore()
        'Tavola errori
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

    ''' <summary>
    ''' TextBoxM only matters when the last n sums are shown. It is validated at OK only while
    ''' enabled.
    ''' </summary>
    Private Sub CheckBox1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox1.CheckedChanged
        If CheckBox1.Checked = True Then
            TextBoxM.Enabled = True
        Else
            TextBoxM.Enabled = False
        End If
    End Sub

    Private Sub Label5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label5.Click
        ' The help text points to ESC for interrupting the calculation, which the KeyDown handler
        ' turns into esci = True.
        MsgBox("Tabella somme di Riemann" & vbNewLine & vbNewLine & _
        "Per interrompere l'elaborazione ESC" & vbNewLine & vbNewLine & _
       "Per modificare l'ampiezza di una colonna trascinarne" & vbNewLine & "il bordo nella prima riga (riga di intestazione)." & vbNewLine & vbNewLine & _
        "Clic col destro: menu contestuale", MsgBoxStyle.Information, "Tabella somme di Riemann")
    End Sub

    Private Sub Label5_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label5.MouseEnter
        ' Hover colour, restored to dark blue by the MouseLeave handler.
        Label5.ForeColor = Color.DodgerBlue
    End Sub

    Private Sub Label5_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label5.MouseLeave
        Label5.ForeColor = Color.DarkBlue
    End Sub


    ''' <summary>
    ''' Saves column 0 (n) and column 1 (left sums) as one tab-separated line per row; the two
    ''' sibling handlers differ only in the column written.
    ''' </summary>
    Private Sub Salva1ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Salva1ToolStripMenuItem.Click
        Dim nrighe As Integer
        Dim i As Integer
        Dim stream As System.IO.FileStream
        Dim sout As System.IO.StreamWriter

        With DataGridView1
            nrighe = .RowCount

            SaveFileDialog1.RestoreDirectory = False
            SaveFileDialog1.DefaultExt = "txt"
            If SaveFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
                ' FileMode.Create overwrites an existing file of the same name.
                stream = New System.IO.FileStream(SaveFileDialog1.FileName, System.IO.FileMode.Create, System.IO.FileAccess.Write)
                sout = New System.IO.StreamWriter(stream)

                'salva le coordinate
                For i = 0 To nrighe - 1
                    ' Values are written as displayed, so an undefined sum is saved as the text
                    ' Non def.
                    sout.WriteLine(.Item(0, i).Value.ToString & vbTab & .Item(1, i).Value.ToString)
                Next i

                ' Flush pushes the writer's buffered text into the stream before the stream is
                ' closed; without it the file could end up short.
                sout.Flush()
                stream.Close()

            End If
        End With
    End Sub

    ''' <summary>
    ''' Same as the left-sum save, writing column 2 (right sums).
    ''' </summary>
    Private Sub Salva2ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Salva2ToolStripMenuItem.Click
        Dim nrighe As Integer
        Dim i As Integer
        Dim stream As System.IO.FileStream
        Dim sout As System.IO.StreamWriter

        With DataGridView1
            nrighe = .RowCount

            SaveFileDialog1.RestoreDirectory = False
            SaveFileDialog1.DefaultExt = "txt"
            If SaveFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
                stream = New System.IO.FileStream(SaveFileDialog1.FileName, System.IO.FileMode.Create, System.IO.FileAccess.Write)
                sout = New System.IO.StreamWriter(stream)

                'salva le coordinate
                For i = 0 To nrighe - 1
                    sout.WriteLine(.Item(0, i).Value.ToString & vbTab & .Item(2, i).Value.ToString)
                Next i

                sout.Flush()
                stream.Close()

            End If
        End With
    End Sub

    ''' <summary>
    ''' Same as the left-sum save, writing column 3 (midpoint sums).
    ''' </summary>
    Private Sub Salva3ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Salva3ToolStripMenuItem.Click
        Dim nrighe As Integer
        Dim i As Integer
        Dim stream As System.IO.FileStream
        Dim sout As System.IO.StreamWriter

        With DataGridView1
            nrighe = .RowCount

            SaveFileDialog1.RestoreDirectory = False
            SaveFileDialog1.DefaultExt = "txt"
            If SaveFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
                stream = New System.IO.FileStream(SaveFileDialog1.FileName, System.IO.FileMode.Create, System.IO.FileAccess.Write)
                sout = New System.IO.StreamWriter(stream)

                'salva le coordinate
                For i = 0 To nrighe - 1
                    sout.WriteLine(.Item(0, i).Value.ToString & vbTab & .Item(3, i).Value.ToString)
                Next i

                sout.Flush()
                stream.Close()

            End If
        End With
    End Sub

    Private Sub Label8_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label8.Click
        'Apre la guida in linea
        Dim dir As String
        dir = My.Application.Info.DirectoryPath
        ' Any error raised by Process.Start, such as a missing file or no program for PDFs, jumps
        ' to the message at errore.
        On Error GoTo errore
        ' Opens the PDF from the application folder with the program the shell associates with it.
        Process.Start(dir & "\Info_somme_riemann.pdf")

        Exit Sub

errore:
        MsgBox("File non accessibile." & vbNewLine &
               vbNewLine & "Possibili cause:" & vbNewLine &
               "    - Adobe Reader non installato" & vbNewLine &
               "    - File non trovato", MsgBoxStyle.OkOnly)

    End Sub

    Private Sub Label8_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label8.MouseLeave
        Label8.ForeColor = Color.DarkBlue
    End Sub

    Private Sub Label8_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label8.MouseEnter
        Label8.ForeColor = Color.DodgerBlue
    End Sub

    ''' <summary>
    ''' Cancel flag: cleared before each run, set by Escape in the KeyDown handler and polled after
    ''' each DoEvents in the sum loops.
    ''' </summary>
    Dim esci As Boolean

    Private Sub FrmTabellaSommeRiemann_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        ' Only Escape is acted on; other keys leave esci unchanged.
        If e.KeyCode = Keys.Escape Then
            'Chiude la procedura di calcolo
            esci = True
        End If
    End Sub
End Class
