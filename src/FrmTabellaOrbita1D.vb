''' <summary>
''' Builds a table of the discrete one-dimensional orbit x0, f(x0), f(f(x0)), … of a user-entered
''' function and reports the first value that repeats. PulsOk_Click preprocesses the function and
''' the start value through Parser and substitutes parameter values from FrmDefFunz's grid. It then
''' iterates the function, fills DataGridView1 and passes the collected values to FindFirstRepeated.
''' Double-clicking a row adds the point (xi, xi) to FrmGrafico's object list and draws it through
''' MotoreGrafico. Context-menu handlers copy a cell or save the whole table as text.
''' </summary>
Public Class FrmTabellaOrbita1D


    Private Sub SplitContainer1_SplitterMoved(sender As Object, e As SplitterEventArgs) Handles SplitContainer1.SplitterMoved
        ' Caps the splitter at 215 pixels; a drag past that point snaps back.
        If SplitContainer1.SplitterDistance > 215 Then SplitContainer1.SplitterDistance = 215
    End Sub

    Private Sub PulsOk_Click(sender As Object, e As EventArgs) Handles PulsOk.Click
        Dim nIterazioni, formato, valore, funz, fX0, scala As String
        Dim minimo As Integer
        Dim vett = New List(Of Double)()
        Dim n0 As String
        ' Clearing first makes row index i equal iteration i, which the red colouring of Rows(i)
        ' below relies on.
        DataGridView1.Rows.Clear()

        ''' Analisi della funzione iterata y=f(x) **********************************
        funz = TextBoxFunzione.Text
        ' preprocessa returns an empty string on failure and sets Errore_Preprocessore, which
        ' MsgPreprocessore turns into a message.
        funz = Parser.preprocessa(funz)
        If funz = "" Then
            Call MsgPreprocessore()
            TextBoxFunzione.Focus()
            Exit Sub
        End If
        ' Verifica dello stato delle variabili (queste saranno sostituite ai simboli)
        With FrmDefFunz.DataGridParametri
            For k = 0 To MotoreGrafico.NumeroParametri - 1
                ' Each parameter symbol (column 0) is replaced everywhere by its value (column 4)
                ' in parentheses, so a = -2 turns "a*x" into "(-2)*x" and keeps precedence.
                funz = Replace(funz, .Item(0, k).Value, "(" & (.Item(4, k).Value.ToString) & ")")
            Next
        End With
        ' Trial evaluation at x = 1 only checks syntax; its result is discarded.
        Call Parser.valuta(funz, "1")
        If Parser.Errore_Parser = 1 Then
            MsgBox("Errore di sintassi (parser)", MsgBoxStyle.Exclamation)
            TextBoxFunzione.Focus()
            Exit Sub
        End If

        ''' Analisi reale iniziale x0 *********************************************
        fX0 = TextBoxX0.Text
        ' The start value must be a constant, so any "x" is rejected before preprocessing.
        If InStr(fX0, "x") > 0 Then
            MsgBox("Non è lecito utilizzare il simbolo x", MsgBoxStyle.Exclamation)
            TextBoxX0.Focus()
            Exit Sub
        End If
        fX0 = Parser.preprocessa(fX0)
        If fX0 = "" Then
            Call MsgPreprocessore()
            TextBoxX0.Focus()
            Exit Sub
        End If
        ' Verifica dello stato delle variabili (queste saranno sostituite ai simboli)
        With FrmDefFunz.DataGridParametri
            For k = 0 To MotoreGrafico.NumeroParametri - 1
                fX0 = Replace(fX0, .Item(0, k).Value, "(" & (.Item(4, k).Value.ToString) & ")")
            Next
        End With
        ' The evaluated start value stays a string because it is fed straight back to valuta as
        ' the argument of the first iteration.
        fX0 = Parser.valuta(fX0, "1")
        If Parser.Errore_Parser = 1 Then
            MsgBox("Errore di sintassi (parser)", MsgBoxStyle.Exclamation)
            TextBoxX0.Focus()
            Exit Sub
        End If
        ' An error code other than 1 means the expression parsed but has no value, so x0 is shown
        ' as undefined and the loop is never reached.
        If Parser.Errore_Parser > 0 Then fX0 = "Non def."

        ''' Analisi del numero di iterazioni: n ***********************************
        nIterazioni = TextBoxN.Text
        If Not utilità.ValidaNumeroInteroPositivo(nIterazioni) Then
            TextBoxN.Focus()
            Exit Sub
        End If

        ''' Analisi della scala: i ***********************************
        scala = TextBoxScala.Text
        If Not utilità.ValidaNumeroDecimale(scala) Then
            TextBoxScala.Focus()
            Exit Sub
        End If

        '''''  tabella ***********************************************************
        Cursor.Current = Cursors.WaitCursor

        ' The chosen number of decimals drives both display and rounding.
        minimo = ComboBox1.Text
        ' For example, minimo = 3 gives "0.###": up to three decimals, with trailing zeros
        ' dropped.
        formato = "0." & StrDup(minimo, "#")
        Dim i As Integer
        n0 = 0

        ' Row 0 shows x0 unformatted with index 0, independent of the scale.
        DataGridView1.Rows.Add(0, fX0) 'valore (indice di iterazione), f(0) = x0
        If fX0 = "Non def." Then
            DataGridView1.Rows(0).DefaultCellStyle.ForeColor = Color.Red
            TextBoxRipetuto.Text = "?"
            Exit Sub
        End If
        ' x0 is stored unrounded, while later values are rounded to minimo decimals before they
        ' are compared for repeats.
        vett.Add(CType(fX0, Double)) 'memorizza nuova entrata
        For i = 1 To nIterazioni 'ciclo sull'indice di iterazione i-esimo
            ' The full-precision result string, not the rounded one, is fed back in, so rounding
            ' never changes the orbit itself.
            valore = Parser.valuta(funz, fX0)
            If Parser.Errore_Parser = 0 Then
                ' The first column is i times the scale, so scala = 0.5 labels the rows 0.5, 1,
                ' 1.5, ….
                DataGridView1.Rows.Add(i * scala, Format(CType(valore, Double), formato)) 'valore (indice di iterazione), f(i)
                vett.Add(Math.Round(CType(valore, Double), minimo)) 'memorizza nuova entrata
            Else
                DataGridView1.Rows.Add(i * scala, "Non def.")
                DataGridView1.Rows(i).DefaultCellStyle.ForeColor = Color.Red
                TextBoxRipetuto.Text = "?"
                ' The orbit stops at the first undefined value, and the repeat search is skipped.
                Exit Sub
            End If
            fX0 = valore
        Next

        ''' Stampa del primo numero ripetuto in tabella *****************************
        Dim FirstRepeatedNumber = FindFirstRepeated(vett)
        If FirstRepeatedNumber IsNot Nothing Then
            TextBoxRipetuto.Text = FirstRepeatedNumber.Value
        Else
            TextBoxRipetuto.Text = " Nessuno"
        End If
    End Sub

    ''' <summary>
    ''' Returns the first element equal to an earlier one, in list order. Returns Nothing for an
    ''' empty list or when all values differ; for example, 0.5, 0.25, 0.25, 0.5 gives 0.25.
    ''' </summary>
    Public Function FindFirstRepeated(numbers As List(Of Double)) As Double?
        Dim seenNumbers As New HashSet(Of Double)()

        For Each num As Double In numbers
            If seenNumbers.Contains(num) Then
                Return num
            End If

            seenNumbers.Add(num)
        Next

        Return Nothing
    End Function

    Private Sub CopiaToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles CopiaToolStripMenuItem.Click
        ' A nonzero RowCount is treated as True.
        If DataGridView1.RowCount Then Clipboard.SetText(DataGridView1.SelectedCells(1).Value)
    End Sub

    Private Sub DataGridView1_CellMouseDoubleClick(sender As Object, e As DataGridViewCellMouseEventArgs) Handles DataGridView1.CellMouseDoubleClick
        If DataGridView1.RowCount = 0 Then Exit Sub
        ' Column 1 holds the orbit value; it serves as both coordinates because the point lies on
        ' y = x.
        Dim Punti As String = DataGridView1.CurrentRow.Cells(1).Value
        If Punti = "Non def." Then Exit Sub
        MotoreGrafico.ControllaPuntoForzato()
        Dim nome As String = "PUNTO (" & Punti & "; " & Punti & ")", colore As Color = Color.Red, rend As Integer
        If FrmImpostazioni.CheckBoxRendering.Checked = True Then rend = 1 Else rend = 0
        ' alias dropdown-menu nome = (x0,y0), parametri, colore, rendering
        FrmGrafico.ListBoxOggetti.Items.Add(nome)
        ' The list entry and the grid row are added together so their indices stay aligned.
        FrmGrafico.DataGridOggetti.Rows.Add(colore, 1, 1, 0, 100, 1, 0, "PUNTO", Punti, Punti, MotoreGrafico.raggio_punto, 0, 0, 0, 20, rend)
        FrmGrafico.PictureBox2.BackColor = colore
        ' This selects the new entry provided cont_grafici equals the item count before the add;
        ' the counter is then advanced.
        FrmGrafico.ListBoxOggetti.SelectedIndex = MotoreGrafico.cont_grafici
        MotoreGrafico.cont_grafici = MotoreGrafico.cont_grafici + 1
        ' definisce il punto (x,y)
        MotoreGrafico.TracciaPunto(Punti, Punti, MotoreGrafico.raggio_punto, colore, rend)
    End Sub

    Private Sub MsgPreprocessore()
        ' Codes 1 to 4 each have a message; any other value shows nothing.
        Select Case Parser.Errore_Preprocessore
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

    Private Sub Label5_Click(sender As System.Object, e As System.EventArgs) Handles Label5.Click
        Dim txt As String = "Tabella orbita discreta 1D" & vbCrLf & vbCrLf &
                            "Doppio clic sulla riga i-esima: viene tracciato il punto (xi, xi)" & vbCrLf &
                            "sulla retta y=x (vedi diag. a ragnatela)" & vbCrLf & vbCrLf &
                            "Clic col destro: menu contestuale"
        MsgBox(txt, MsgBoxStyle.Information, "Tabella orbita discreta 1D")
    End Sub

    Private Sub Label5_MouseEnter(sender As System.Object, e As System.EventArgs) Handles Label5.MouseEnter
        Label5.ForeColor = Color.DodgerBlue
    End Sub

    Private Sub Label5_MouseLeave(sender As System.Object, e As System.EventArgs) Handles Label5.MouseLeave
        Label5.ForeColor = Color.DarkBlue
    End Sub

    Private Sub SalvaToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles SalvaToolStripMenuItem.Click
        With DataGridView1
            Dim righe As Integer = .RowCount
            SaveFileDialog1.RestoreDirectory = False
            SaveFileDialog1.DefaultExt = "txt"
            If SaveFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
                ' FileMode.Create overwrites an existing file, and each row is written as index,
                ' tab, value.
                Dim file_out As New IO.FileStream(SaveFileDialog1.FileName, IO.FileMode.Create, IO.FileAccess.Write)
                Dim scrivi_file As New IO.StreamWriter(file_out)
                For i = 0 To righe - 1
                    scrivi_file.WriteLine(.Item(0, i).Value.ToString & Chr(9) & .Item(1, i).Value.ToString)
                Next
                ' Flushing before the underlying stream is closed pushes the writer's buffered
                ' lines to disk; without it, the last rows would be lost.
                scrivi_file.Flush()
                file_out.Close()
            End If
        End With
    End Sub

End Class
