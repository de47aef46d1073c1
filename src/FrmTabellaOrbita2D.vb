''' <summary>
''' Computes and tabulates the orbit of a two-dimensional discrete map, where each step feeds the
''' previous pair of values into two user-entered formulas. PulsOk_Click checks every input,
''' substitutes parameter values taken from FrmDefFunz.DataGridParametri, and then iterates the map
''' into DataGridView1. It stops at the first step that cannot be evaluated. The finished table
''' feeds the other handlers: double-clicking a row plots that point with an index label on
''' FrmGrafico through MotoreGrafico, and the context-menu items copy a cell or save two columns to
''' a text file. All evaluation goes through the shared valuta and preprocessa routines, which
''' report failures through Errore_Parser and Errore_Preprocessore.
''' </summary>
Public Class FrmTabellaOrbita2D

    ''' <summary>
    ''' Caps the left pane at 218 pixels whenever the user drags the splitter past that width.
    ''' </summary>
    Private Sub SplitContainer1_SplitterMoved(ByVal sender As Object, ByVal e As System.Windows.Forms.SplitterEventArgs) Handles SplitContainer1.SplitterMoved
        If SplitContainer1.SplitterDistance > 218 Then
            SplitContainer1.SplitterDistance = 218
        End If
    End Sub

    ''' <summary>
    ''' Rebuilds the whole table on each press. Row 0 holds the initial values, and each later row k
    ''' holds the map applied k times. Any invalid input shows a message, focuses the offending box
    ''' and leaves the grid empty.
    ''' </summary>
    Private Sub PulsOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PulsOk.Click
        DataGridView1.Rows.Clear()
        Dim form As String
        Dim vstringa, wstringa, xstringa, tstringa As String

        form = TextBox_a.Text
        form = Da_minuscolo_a_maiuscolo(form)
        Dim stringa_preproc As String = form
        ' Puts (1) in place of the variables so the formula can be checked as a constant
        ' expression. The working copy in form keeps x and y for later iteration.
        stringa_preproc = Replace(stringa_preproc, "x", "(1)")
        stringa_preproc = Replace(stringa_preproc, "y", "(1)")
        stringa_preproc = preprocessa(stringa_preproc)
        If stringa_preproc = "" Then
            MsgPreprocessore()
            TextBox_a.Focus()
            Exit Sub
        End If
        ' Replaces each declared parameter name (column 0) with its current value (column 4) in
        ' parentheses, in both the template and the test string.
        With FrmDefFunz.DataGridParametri
            For i As Integer = 0 To MotoreGrafico.NumeroParametri - 1
                form = Replace(form, .Item(0, i).Value, "(" & .Item(4, i).Value.ToString & ")")
                stringa_preproc = Replace(stringa_preproc, .Item(0, i).Value, "(" & .Item(4, i).Value.ToString & ")")
            Next
        End With
        ' Evaluates the substituted test string only to see whether Errore_Parser flags a syntax
        ' error; the result is discarded.
        valuta(stringa_preproc, "1")
        If Errore_Parser = 1 Then
            MsgBox("Errore di sintassi (parser)", MsgBoxStyle.Exclamation)
            TextBox_a.Focus()
            Exit Sub
        End If
        form = InseriscePer1(form)

        ' The second formula, the one producing the y column, goes through the same preprocess,
        ' parameter and parser checks as the first.
        Dim form_x As String
        form_x = TextBox_b.Text
        form_x = Da_minuscolo_a_maiuscolo(form_x)
        stringa_preproc = form_x
        stringa_preproc = Replace(stringa_preproc, "x", "(1)")
        stringa_preproc = Replace(stringa_preproc, "y", "(1)")
        stringa_preproc = preprocessa(stringa_preproc)
        If stringa_preproc = "" Then
            MsgPreprocessore()
            TextBox_b.Focus()
            Exit Sub
        End If
        With FrmDefFunz.DataGridParametri
            For i As Integer = 0 To MotoreGrafico.NumeroParametri - 1
                form_x = Replace(form_x, .Item(0, i).Value, "(" & .Item(4, i).Value.ToString & ")")
                stringa_preproc = Replace(stringa_preproc, .Item(0, i).Value, "(" & .Item(4, i).Value.ToString & ")")
            Next
        End With
        valuta(stringa_preproc, "1")
        If Errore_Parser = 1 Then
            MsgBox("Errore di sintassi (parser)", MsgBoxStyle.Exclamation)
            TextBox_b.Focus()
            Exit Sub
        End If
        form_x = InseriscePer1(form_x)

        Dim x0 As String '  x(0)
        x0 = TextBox_c.Text
        ' Starting values must be constants or parameters, so any x in them is rejected before
        ' preprocessing.
        If InStr(x0, "x") > 0 Then
            MsgBox("Non utilizzare la lettera x (utilizzare, se necessario, un parametro)", MsgBoxStyle.Exclamation)
            TextBox_c.Focus()
            Exit Sub
        End If
        x0 = preprocessa(x0)
        If x0 = "" Then
            MsgPreprocessore()
            TextBox_c.Focus()
            Exit Sub
        End If
        stringa_preproc = x0
        With FrmDefFunz.DataGridParametri
            For i As Integer = 0 To MotoreGrafico.NumeroParametri - 1
                x0 = Replace(x0, .Item(0, i).Value, "(" & .Item(4, i).Value.ToString & ")")
                stringa_preproc = Replace(stringa_preproc, .Item(0, i).Value, "(" & .Item(4, i).Value.ToString & ")")
            Next
        End With
        valuta(stringa_preproc, "1")
        If Errore_Parser = 1 Then
            MsgBox("Errore di sintassi (parser)", MsgBoxStyle.Exclamation)
            TextBox_c.Focus()
            Exit Sub
        End If

        Dim y0 As String '  y(0)
        y0 = TextBox_d.Text
        If InStr(y0, "x") > 0 Then
            MsgBox("Non utilizzare la lettera x (utilizzare, se necessario, un parametro)", MsgBoxStyle.Exclamation)
            TextBox_d.Focus()
            Exit Sub
        End If
        y0 = preprocessa(y0)
        If y0 = "" Then
            MsgPreprocessore()
            TextBox_d.Focus()
            Exit Sub
        End If
        stringa_preproc = y0
        With FrmDefFunz.DataGridParametri
            For i As Integer = 0 To MotoreGrafico.NumeroParametri - 1
                y0 = Replace(y0, .Item(0, i).Value, "(" & .Item(4, i).Value.ToString & ")")
                stringa_preproc = Replace(stringa_preproc, .Item(0, i).Value, "(" & .Item(4, i).Value.ToString & ")")
            Next
        End With
        valuta(y0, "1")
        If Errore_Parser = 1 Then
            MsgBox("Errore di sintassi (parser)", MsgBoxStyle.Exclamation)
            TextBox_d.Focus()
            Exit Sub
        End If

        ' Number of iterations. A value that fails ValidaNumeroInteroPositivo stops here, so the
        ' loop below runs at least once when it gets this far.
        Dim n As String
        n = TextBox_n.Text
        If Not ValidaNumeroInteroPositivo(n) Then
            TextBox_n.Focus()
            Exit Sub
        End If

        Windows.Forms.Cursor.Current = Cursors.WaitCursor

        ' The starting pair is evaluated once and written unformatted as row 0. If evaluation
        ' fails, the text Non def. is stored instead and is then substituted into the formulas, so
        ' the first step reports an error.
        vstringa = valuta(x0, "1")
        If Errore_Parser > 0 Then vstringa = "Non def."
        wstringa = valuta(y0, "1")
        If Errore_Parser > 0 Then wstringa = "Non def."
        DataGridView1.Rows.Add(0, vstringa, wstringa)

        Dim dcifre As Integer
        dcifre = CInt(ComboBox1.Text)
        Dim formato As String
        ' Builds the display mask from the chosen digit count, for example 3 gives 0.###, which
        ' shows 1.23456 as 1.235 and 2.5 as 2.5.
        formato = "0." & StrDup(dcifre, "#")

        Dim nformati, nformati_x As Integer

        ' Each pass substitutes the current pair into both templates. The values are wrapped in
        ' parentheses so that a negative value such as -2 turns x^2 into (-2)^2 rather than -2^2.
        For k As Integer = 1 To CInt(n)
            nformati = 0
            tstringa = Replace(form, "x", "(" & vstringa & ")")
            tstringa = Replace(tstringa, "y", "(" & wstringa & ")")
            tstringa = valuta(tstringa, "1")
            nformati = nformati + Errore_Parser
            nformati_x = 0
            xstringa = Replace(form_x, "x", "(" & vstringa & ")")
            xstringa = Replace(xstringa, "y", "(" & wstringa & ")")
            xstringa = valuta(xstringa, "1")
            nformati_x = nformati_x + Errore_Parser
            ' Both values evaluated without error, so the row shows them with the display mask.
            If nformati + nformati_x = 0 Then
                DataGridView1.Rows.Add(k, Format(CDbl(tstringa), formato), Format(CDbl(xstringa), formato))
            Else
                ' On failure the row is added in red and the orbit stops. Rows(k) is the row just
                ' added, since rows 0 to k-1 already exist. The undefined coordinate or
                ' coordinates show Non def.
                If nformati = 0 And nformati_x > 0 Then
                    DataGridView1.Rows.Add(k, Format(CDbl(tstringa), formato), "Non def.")
                    DataGridView1.Rows(k).DefaultCellStyle.ForeColor = Color.Red
                    Exit Sub
                End If
                If nformati > 0 And nformati_x = 0 Then
                    DataGridView1.Rows.Add(k, "Non def.", Format(CDbl(xstringa), formato))
                    DataGridView1.Rows(k).DefaultCellStyle.ForeColor = Color.Red
                    Exit Sub
                End If
                DataGridView1.Rows.Add(k, "Non def.", "Non def.")
                DataGridView1.Rows(k).DefaultCellStyle.ForeColor = Color.Red
                Exit Sub
            End If
            ' The next step receives the full-precision strings from valuta, not the rounded
            ' display text, so rounding does not build up along the orbit.
            vstringa = tstringa
            wstringa = xstringa
        Next
    End Sub

    ''' <summary>
    ''' Copies only the first selected cell; an empty table does nothing.
    ''' </summary>
    Private Sub CopiaToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CopiaToolStripMenuItem.Click
        If DataGridView1.RowCount = 0 Then
            Exit Sub
        End If
        Clipboard.SetText(DataGridView1.SelectedCells(0).Value)
    End Sub
    ''' <summary>
    ''' Plots the double-clicked row's point on FrmGrafico together with a text label i= k placed at
    ''' the same coordinates. Rows containing Non def. are ignored.
    ''' </summary>
    Private Sub DataGridView1_CellMouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles DataGridView1.CellMouseDoubleClick
        If DataGridView1.RowCount = 0 Then
            Exit Sub
        End If
        Dim indice As String = DataGridView1.CurrentRow.Cells(0).Value
        Dim xi, yi As String
        xi = DataGridView1.CurrentRow.Cells(1).Value
        yi = DataGridView1.CurrentRow.Cells(2).Value
        If xi = "Non def." Or yi = "Non def." Then Exit Sub
        Dim d As String
        ' The point is recorded twice, once as a descriptive line in ListBoxOggetti and once as a
        ' property row in DataGridOggetti, and then drawn at once.
        MotoreGrafico.ControllaPuntoForzato()
        d = "PUNTO (" & xi & "; " & yi & ")"
        Dim rendering As Integer
        ' The rendering flag from the settings form, stored as 1 or 0, goes into the point's row
        ' and into TracciaPunto; the label row always stores 0.
        If FrmImpostazioni.CheckBoxRendering.Checked Then
            rendering = 1
        Else
            rendering = 0
        End If
        FrmGrafico.ListBoxOggetti.Items.Add(d)
        FrmGrafico.DataGridOggetti.Rows.Add(MotoreGrafico.colore_grafico, 1, 1, 0, 100, 1, 0, "PUNTO", xi, yi, 3, 0, 0, 0, 20, rendering)
        FrmGrafico.PictureBox2.BackColor = colore_grafico
        ' Selects the entry at index cont_grafici, then advances the counter so the next added
        ' object takes the next index. The text entry below repeats this step.
        FrmGrafico.ListBoxOggetti.SelectedIndex = MotoreGrafico.cont_grafici
        MotoreGrafico.cont_grafici = MotoreGrafico.cont_grafici + 1
        MotoreGrafico.TracciaPunto(xi, yi, MotoreGrafico.raggio_punto, colore_grafico, rendering)
        d = "TESTO (" & xi & "; " & yi & "); ALTO; NORMALE; i= " & indice
        FrmGrafico.ListBoxOggetti.Items.Add(d)
        FrmGrafico.DataGridOggetti.Rows.Add(colore_grafico, 1, 1, 0, 100, 1, 0, "TESTO", xi, yi, 3, "i= " & indice, "PICCOLO", "ALTO", 20, 0)
        FrmGrafico.ListBoxOggetti.SelectedIndex = MotoreGrafico.cont_grafici
        MotoreGrafico.cont_grafici = MotoreGrafico.cont_grafici + 1
        MotoreGrafico.TracciaTesto(xi, yi, "i= " & indice, MotoreGrafico.colore_grafico, "PICCOLO", "ALTO")
    End Sub

    ''' <summary>
    ''' Shows the message matching Errore_Preprocessore codes 1 to 4; any other code shows nothing.
    ''' </summary>
    Private Sub MsgPreprocessore()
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
    ''' Clicking the label explains the double-click plotting and the context menu; the hover
    ''' handlers below only change its colour.
    ''' </summary>
    Private Sub Label5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label5.Click
        MsgBox("Doppio clic sulla riga i-esima: viene tracciato l'indice del punto (xi, yi)" & vbCrLf & vbCrLf & _
               "Clic col destro: menu contestuale", MsgBoxStyle.Information, "Tabella orbita discreta 2D")
    End Sub

    Private Sub Label5_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label5.MouseEnter
        Label5.ForeColor = Color.DodgerBlue
    End Sub

    Private Sub Label5_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label5.MouseLeave
        Label5.ForeColor = Color.DarkBlue
    End Sub

    ''' <summary>
    ''' Writes one line per table row with the index and the first coordinate separated by a tab.
    ''' FileMode.Create overwrites an existing file of the same name.
    ''' </summary>
    Private Sub Salva1ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Salva1ToolStripMenuItem.Click
        Dim nrighe, i As Integer

        With DataGridView1
            nrighe = .RowCount

            SaveFileDialog1.RestoreDirectory = False
            SaveFileDialog1.DefaultExt = "txt"
            If SaveFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
                Dim fs As New System.IO.FileStream(SaveFileDialog1.FileName, System.IO.FileMode.Create, System.IO.FileAccess.Write)
                Dim fw As New System.IO.StreamWriter(fs)

                For i = 0 To nrighe - 1
                    fw.WriteLine(.Item(0, i).Value.ToString & vbTab & .Item(1, i).Value.ToString)
                Next
                fw.Flush()
                fs.Close()
            End If
        End With
    End Sub

    ''' <summary>
    ''' Same export as above, but pairing the index with the second coordinate.
    ''' </summary>
    Private Sub Salva2ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Salva2ToolStripMenuItem.Click
        Dim nrighe, i As Integer

        With DataGridView1
            nrighe = .RowCount

            SaveFileDialog1.RestoreDirectory = False
            SaveFileDialog1.DefaultExt = "txt"
            If SaveFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
                Dim fs As New System.IO.FileStream(SaveFileDialog1.FileName, System.IO.FileMode.Create, System.IO.FileAccess.Write)
                Dim fw As New System.IO.StreamWriter(fs)

                For i = 0 To nrighe - 1
                    fw.WriteLine(.Item(0, i).Value.ToString & vbTab & .Item(2, i).Value.ToString)
                Next
                fw.Flush()
                fs.Close()
            End If
        End With
    End Sub

    ''' <summary>
    ''' Exports the orbit itself as tab-separated coordinate pairs, first column then second, one
    ''' line per row including row 0.
    ''' </summary>
    Private Sub Salva3ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Salva3ToolStripMenuItem.Click
        Dim nrighe, i As Integer

        With DataGridView1
            nrighe = .RowCount

            SaveFileDialog1.RestoreDirectory = False
            SaveFileDialog1.DefaultExt = "txt"
            If SaveFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
                Dim fs As New System.IO.FileStream(SaveFileDialog1.FileName, System.IO.FileMode.Create, System.IO.FileAccess.Write)
                Dim fw As New System.IO.StreamWriter(fs)

                For i = 0 To nrighe - 1
                    fw.WriteLine(.Item(1, i).Value.ToString & vbTab & .Item(2, i).Value.ToString)
                Next
                fw.Flush()
                fs.Close()
            End If
        End With
    End Sub
End Class
