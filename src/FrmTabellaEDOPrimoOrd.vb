''' <summary>
''' Tabulates a numerical solution of a first-order differential equation by the classic four-stage
''' Runge-Kutta method, working entirely on expression strings. PulsOk_Click first checks each input
''' field with preprocessa and valuta, substituting parameters from FrmDefFunz.DataGridParametri. It
''' then steps the solution, adds (x, y) rows to DataGridView1 and reports the outcome in Label8.
''' Errors travel through the shared Errore_Preprocessore and Errore_Parser values, which are read
''' right after each preprocessa or valuta call. The other handlers copy a cell, save rows as
''' tab-separated text, plot a double-clicked row on FrmGrafico and open FrmSelezionaNodi.
''' </summary>
Public Class FrmTabellaEDOPrimoOrd
    Private Sub SplitContainer1_SplitterMoved(sender As Object, e As SplitterEventArgs) Handles SplitContainer1.SplitterMoved
        ' Caps the left panel at 208 pixels, so any drag beyond that is snapped back.
        If SplitContainer1.SplitterDistance > 208 Then SplitContainer1.SplitterDistance = 208
    End Sub

    Private Sub PulsOk_Click(sender As Object, e As EventArgs) Handles PulsOk.Click

        ' Each run starts from an empty table, which the row-trimming done for error code 7 relies
        ' on.
        DataGridView1.Rows.Clear()

        ' ast_per is passed as the second argument to every valuta call, and in the loop it also
        ' supplies the slope expression for x.
        Dim ast_per As String = "1"

        Dim risultato As String
        Dim yp0 As String

        Dim item_e As String
        Dim item_f As String

        Dim item_x0 As String
        Dim item_y0 As String

        Dim x0 As String
        Dim y0 As String
        Dim f As String

        Dim i As Integer

        Dim xp_1 As Double
        Dim yp_1 As Double
        Dim xp_2 As Double
        Dim yp_2 As Double
        Dim xp_3 As Double
        Dim yp_3 As Double
        Dim xp_4 As Double
        Dim yp_4 As Double
        Dim incx As Double
        Dim incy As Double

        Dim vart_succ As Double
        Dim x0_succ As Double
        Dim y0_succ As Double

        Dim f_intero As Double
        Dim num_passi As Integer

        Dim vart As String
        Dim startx As String
        Dim starty As String
        Dim startt As String

        Dim format_num_cifre As String
        Dim num_cifre As Integer

        ' item_b is the slope expression for y, re-evaluated at every Runge-Kutta stage.
        Dim item_b As String = TextBox_b.Text

        item_b = Da_minuscolo_a_maiuscolo(item_b)

        '
        'Primo preprocessing col dato per controllare il dominio del dato
        '
        Dim bep As String = item_b
        ' Trial copy only: x and y become (1) so the expression can be evaluated once as a number
        ' to catch errors early, while item_b itself stays untouched.
        bep = Replace(bep, "x", "(1)")
        bep = Replace(bep, "y", "(1)")
        ' preprocessa returns an empty string on failure and leaves the reason in
        ' Errore_Preprocessore, which MsgPreprocessore turns into a message.
        bep = preprocessa(bep)

        If bep = "" Then
            MsgPreprocessore()
            TextBox_b.Focus()
            Exit Sub
        End If

        Dim params As Integer

        For params = 0 To NumeroParametri - 1
            ' Validation uses the parameter value in column 1, wrapped in parentheses; the real
            ' computation further down uses column 4 instead.
            bep = Replace(bep, FrmDefFunz.DataGridParametri.Item(0, params).Value, "(" & FrmDefFunz.DataGridParametri.Item(1, params).Value.ToString & ")")
        Next params

        valuta(bep, ast_per)

        ' Only code 1 rejects the input here, so other codes from the trial evaluation at x = y =
        ' 1 do not stop the run.
        If Errore_Parser = 1 Then
            MsgBox("Errore di sintassi (parser)", vbExclamation)
            TextBox_b.Focus()
            Exit Sub
        End If

        '
        'E preprocessing senza cambiamento x-> y, e senza parametri
        '
        item_b = InseriscePer2(item_b)

        item_x0 = TextBox_x0.Text

        ' The starting values must not depend on x.
        If InStr(item_x0, "x") > 0 Then
            MsgBox("Non utilizzare la lettera x (utilizzare, se necessario, un parametro)", MsgBoxStyle.Exclamation)
            TextBox_x0.Focus()
            Exit Sub
        End If

        item_x0 = preprocessa(item_x0)

        If item_x0 = "" Then
            MsgPreprocessore()
            TextBox_x0.Focus()
            Exit Sub
        End If

        bep = item_x0
        For params = 0 To NumeroParametri - 1
            bep = Replace(bep, FrmDefFunz.DataGridParametri.Item(0, params).Value, "(" & FrmDefFunz.DataGridParametri.Item(1, params).Value.ToString & ")")
        Next params

        valuta(bep, ast_per)

        If Errore_Parser = 1 Then
            MsgBox("Errore di sintassi (parser)", vbExclamation)
            TextBox_x0.Focus()
            Exit Sub
        End If

        item_y0 = TextBox_d.Text

        If InStr(item_y0, "x") > 0 Then
            MsgBox("Non utilizzare la lettera x (utilizzare, se necessario, un parametro)", MsgBoxStyle.Exclamation)
            TextBox_d.Focus()
            Exit Sub
        End If

        item_y0 = preprocessa(item_y0)

        If item_y0 = "" Then
            MsgPreprocessore()
            TextBox_d.Focus()
            Exit Sub
        End If

        bep = item_y0
        For params = 0 To NumeroParametri - 1
            bep = Replace(bep, FrmDefFunz.DataGridParametri.Item(0, params).Value, "(" & FrmDefFunz.DataGridParametri.Item(1, params).Value.ToString & ")")
        Next params

        valuta(bep, ast_per)

        If Errore_Parser = 1 Then
            MsgBox("Errore di sintassi (parser)", vbExclamation)
            TextBox_d.Focus()
            Exit Sub
        End If

        ' The step is evaluated without parameter substitution, which is why its errors go through
        ' Msg1Preprocessore, whose wording tells the user not to use parameters.
        item_e = TextBox_e.Text

        If InStr(item_e, "x") > 0 Then
            MsgBox("Non è lecito utilizzare il simbolo x", MsgBoxStyle.Exclamation)
            TextBox_e.Focus()
            Exit Sub
        End If

        item_e = preprocessa(item_e)

        If item_e = "" Then
            Msg1Preprocessore()
            TextBox_e.Focus()
            Exit Sub
        End If

        item_e = valuta(item_e, ast_per)

        ' Unlike the checks above, any positive error code rejects the step.
        If Errore_Parser > 0 Then
            MsgBox("Errore di sintassi (parser) o errore nei dati", vbExclamation)
            TextBox_e.Focus()
            Exit Sub
        Else
            ' A zero step would turn every stage increment into zero, so the table would only
            ' repeat the starting point.
            If item_e = 0 Then
                MsgBox("Il passo non può essere nullo", MsgBoxStyle.Exclamation)
                TextBox_e.Focus()
                Exit Sub
            End If
        End If


        item_f = TextBox_f.Text

        ' ValidaNumeroInteroPositivo is left to report the problem itself; this handler only moves
        ' the focus back.
        If Not ValidaNumeroInteroPositivo(item_f) Then
            TextBox_f.Focus()
            Exit Sub
        End If

        System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.WaitCursor


        'Lavora con num_cifre che peggiora la leggibilità, ma meglio evitare variabili globali
        'per evitare conflitti
        num_cifre = CType(ComboBox1.Text, Integer)

        ' For example, num_cifre = 4 gives "0.####", so y is shown with up to four decimals and no
        ' trailing zeros: 2.5 prints as "2.5".
        format_num_cifre = "0." & StrDup(num_cifre, "#")

        'rimpiazza parametri con loro valori...
        With FrmDefFunz.DataGridParametri
            For i = 0 To NumeroParametri - 1
                ' Parameter names are replaced textually by the column 4 values in parentheses, so
                ' a negative value keeps its sign under operators, as in "(-2)^2".
                item_b = Replace(item_b, .Item(0, i).Value, "(" & .Item(4, i).Value.ToString() & ")")
                item_y0 = Replace(item_y0, .Item(0, i).Value, "(" & .Item(4, i).Value.ToString() & ")")
                item_x0 = Replace(item_x0, .Item(0, i).Value, "(" & .Item(4, i).Value.ToString() & ")")
            Next i
        End With

        'Solo per prova
        ast_per = "1"

        x0 = valuta(item_x0, ast_per)
        ' y0 is evaluated only if x0 evaluated without error.
        If Errore_Parser <= 0 Then y0 = valuta(item_y0, ast_per)

        If Errore_Parser <= 0 Then

            f = item_e
            num_passi = CType(item_f, Integer)

            ' f stays as text for the stage formulas, while f_intero is its Double form, used to
            ' advance t.
            f_intero = CType(f, Double)
            ' t always starts at 0, whatever x0 is.
            vart = "0"

            For i = 1 To num_passi
                'Metodo di Runge-Kutta

                'k1
                yp0 = Replace(ast_per, "x", "(" & x0 & ")")
                ' Stage k1 uses the current point. Values are inserted as text in the order x, y,
                ' t, and since the inserted numbers contain no letters, the later replacements
                ' cannot alter them.
                yp0 = Replace(yp0, "y", "(" & y0 & ")")
                yp0 = Replace(yp0, "t", "(" & vart & ")")
                yp0 = valuta(yp0, ast_per)
                If Errore_Parser > 0 Then
                    Exit For
                End If

                risultato = Replace(item_b, "x", "(" & x0 & ")")
                risultato = Replace(risultato, "y", "(" & y0 & ")")
                risultato = Replace(risultato, "t", "(" & vart & ")")
                risultato = valuta(risultato, ast_per)
                If Errore_Parser > 0 Then
                    Exit For
                End If

                ' Each slope is multiplied by the step, so xp_k and yp_k are increments rather
                ' than derivatives.
                xp_1 = CType(f, Double) * CType(yp0, Double)
                yp_1 = CType(f, Double) * CType(risultato, Double)

                ' Midpoint for k2 is half a step in t plus half the k1 increments. The values are
                ' formatted back to text because valuta reads strings, which rounds them to 14
                ' decimals for t and 12 for x and y.
                startt = Format(CType(vart, Double) + CType(f, Double) / 2, "0.##############")
                startx = Format(CType(x0, Double) + xp_1 / 2, "0.############")
                starty = Format(CType(y0, Double) + yp_1 / 2, "0.############")

                'k2
                yp0 = Replace(ast_per, "x", "(" & startx & ")")
                yp0 = Replace(yp0, "y", "(" & starty & ")")
                yp0 = Replace(yp0, "t", "(" & startt & ")")
                yp0 = valuta(yp0, ast_per)
                If Errore_Parser > 0 Then
                    Exit For
                End If

                risultato = Replace(item_b, "x", "(" & startx & ")")
                risultato = Replace(risultato, "y", "(" & starty & ")")
                risultato = Replace(risultato, "t", "(" & startt & ")")
                risultato = valuta(risultato, ast_per)
                If Errore_Parser > 0 Then
                    Exit For
                End If

                xp_2 = CType(f, Double) * CType(yp0, Double)
                yp_2 = CType(f, Double) * CType(risultato, Double)

                ' k3 uses the same midpoint in t but shifts x and y by half the k2 increments.
                startt = Format(CType(vart, Double) + CType(f, Double) / 2, "0.##############")
                startx = Format(CType(x0, Double) + xp_2 / 2, "0.##############")
                starty = Format(CType(y0, Double) + yp_2 / 2, "0.##############")


                'k3
                yp0 = Replace(ast_per, "x", "(" & startx & ")")
                yp0 = Replace(yp0, "y", "(" & starty & ")")
                yp0 = Replace(yp0, "t", "(" & startt & ")")
                yp0 = valuta(yp0, ast_per)
                If Errore_Parser > 0 Then
                    Exit For
                End If

                risultato = Replace(item_b, "x", "(" & startx & ")")
                risultato = Replace(risultato, "y", "(" & starty & ")")
                risultato = Replace(risultato, "t", "(" & startt & ")")
                risultato = valuta(risultato, ast_per)
                If Errore_Parser > 0 Then
                    Exit For
                End If

                xp_3 = CType(f, Double) * CType(yp0, Double)

                yp_3 = CType(f, Double) * CType(risultato, Double)

                ' k4 is evaluated at the end of the step, using the full k3 increments.
                startt = Format(CType(vart, Double) + CType(f, Double), "0.##############")
                startx = Format(CType(x0, Double) + xp_3, "0.##############")
                starty = Format(CType(y0, Double) + yp_3, "0.##############")

                'k4
                yp0 = Replace(ast_per, "x", "(" & startx & ")")
                yp0 = Replace(yp0, "y", "(" & starty & ")")
                yp0 = Replace(yp0, "t", "(" & startt & ")")
                yp0 = valuta(yp0, ast_per)
                If Errore_Parser > 0 Then
                    Exit For
                End If

                risultato = Replace(item_b, "x", "(" & startx & ")")
                risultato = Replace(risultato, "y", "(" & starty & ")")
                risultato = Replace(risultato, "t", "(" & startt & ")")
                risultato = valuta(risultato, ast_per)
                If Errore_Parser > 0 Then
                    Exit For
                End If

                xp_4 = CType(f, Double) * CType(yp0, Double)
                yp_4 = CType(f, Double) * CType(risultato, Double)


                'k

                incx = 1 / 6 * (xp_1 + 2 * xp_2 + 2 * xp_3 + xp_4)
                ' Weighted RK4 average. For y' = y, y0 = 1 and f = 0.1: yp_1 = 0.1, yp_2 = 0.105,
                ' yp_3 = 0.10525 and yp_4 = 0.110525, so incy is about 0.1051708 and the next y is
                ' about 1.1051708.
                incy = 1 / 6 * (yp_1 + 2 * yp_2 + 2 * yp_3 + yp_4)

                ' The next point is computed before the current one is shown, so the row added
                ' below still holds the start of this step.
                vart_succ = CType(vart, Double) + f_intero
                x0_succ = CType(x0, Double) + incx
                y0_succ = CType(y0, Double) + incy

                'Risultato visualizzato con numero cifre decimali

                DataGridView1.Rows.Add({Format(CType(x0, Double), "0.########"), Format(CType(y0, Double), format_num_cifre)})

                ' The new point is stored as text for the next iteration's substitution, rounded
                ' to at most 14 decimals.
                vart = Format(vart_succ, "0.##############")
                x0 = Format(x0_succ, "0.##############")
                y0 = Format(y0_succ, "0.##############")
            Next i

            ' item_b is no longer needed as an expression and is reused as the message prefix.
            item_b = "Il calcolo non può procedere oltre. "

            If Errore_Parser = 0 Then
                ' A clean run adds the final point, so n steps give n + 1 rows; for example, 10
                ' steps list x0 through x0 + 10f.
                DataGridView1.Rows.Add({Format(CType(x0, Double), "0.########"), Format(CType(y0, Double), format_num_cifre)})
                Label8.ForeColor = Color.Gray
                Label8.Text = "Nessun problema durante il calcolo"
            Else
                Label8.ForeColor = Color.Red
                Select Case Errore_Parser
                    Case 7
                        Label8.Text = item_b & "Errore parser: 7 [Infinito]."
                        ' After Exit For at step i, rows 0 to i-2 exist, and code 7 drops the last
                        ' two. For example, i = 5 leaves rows 0 and 1, i = 2 removes only row 0,
                        ' and i = 1 removes nothing. Removing index i-2 first keeps index i-3
                        ' valid.
                        If i > 1 Then DataGridView1.Rows.RemoveAt(i - 2)
                        If i > 2 Then DataGridView1.Rows.RemoveAt(i - 3)
                    Case 2
                        Label8.Text = item_b & "Errore parser: 2 [± infinito o divisione per zero]."
                    Case 3
                        Label8.Text = item_b & "Errore parser: 3 [Dominio radice]."
                    Case 4
                        Label8.Text = item_b & "Errore parser: 4 [Dominio logaritmo]."
                    Case 5
                        Label8.Text = item_b & "Errore parser: 5 [Dominio ASIN]."
                    Case 6
                        Label8.Text = item_b & "Errore parser: 6 [Dominio potenza]."
                    Case 8
                        Label8.Text = item_b & "Errore parser: 8 [Dominio TAN]."
                    Case 9
                        Label8.Text = item_b & "Errore parser: 9 [Dominio ACOS]."
                    Case 12
                        Label8.Text = item_b & "Errore parser: 12 [NAN]."
                    Case Else
                        ' Codes without a case here are shown without the prefix.
                        Label8.Text = "Errore parser: " & Errore_Parser.ToString()
                End Select
            End If
        Else
            ' This branch is reached when x0 or y0 fails once the column 4 parameter values are
            ' substituted.
            Label8.ForeColor = Color.Red
            Label8.Text = "Errore parser: " & Errore_Parser.ToString()
            MsgBox("Errore di sintassi (parser) o errore nei dati", vbExclamation)
        End If

    End Sub
    Private Sub CopiaToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles CopiaToolStripMenuItem.Click

        ' Only the first selected cell is copied, and only when the grid has rows, a selection
        ' exists and the cell holds a value.
        If DataGridView1.RowCount <> 0 AndAlso DataGridView1.SelectedCells.Count > 0 AndAlso DataGridView1.SelectedCells(0).Value IsNot Nothing Then
            Clipboard.SetText(DataGridView1.SelectedCells(0).Value)
        End If

    End Sub

    Private Sub MsgPreprocessore()

        ' Codes outside 1 to 4 show no message, although the caller still stops.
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

        ' Same codes as MsgPreprocessore, worded for the step field, where parameters are not
        ' accepted.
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

    Private Sub Label5_Click(sender As Object, e As EventArgs) Handles Label5.Click
        MsgBox("Tabella curva integrale (EDO primo ord.)" & vbCrLf & vbCrLf & _
               "Per modificare l'ampiezza di una colonna trascinarne" & vbCrLf & _
               "il bordo nella prima riga (riga di intestazione)." & vbCrLf & _
               vbCrLf & _
               "Doppio clic sulla riga: viene tracciato il relativo punto (x, y(x))" & vbCrLf & _
               vbCrLf & _
               "Clic col destro: menu contestuale", MsgBoxStyle.Information, "Tabella equazione differenziale del primo ordine")
    End Sub

    Private Sub Label5_MouseEnter(sender As Object, e As EventArgs) Handles Label5.MouseEnter
        ' Highlights the help label while the pointer is over it; MouseLeave restores the colour.
        Label5.ForeColor = Color.DodgerBlue
    End Sub

    Private Sub Label5_MouseLeave(sender As Object, e As EventArgs) Handles Label5.MouseLeave
        Label5.ForeColor = Color.DarkBlue
    End Sub

    Private Sub Salva1ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles Salva1ToolStripMenuItem.Click

        Dim i As Integer
        With DataGridView1
            Dim totriga As Integer = .RowCount
            SaveFileDialog1.RestoreDirectory = False
            SaveFileDialog1.DefaultExt = "txt"
            If SaveFileDialog1.ShowDialog() = DialogResult.OK Then
                ' FileMode.Create overwrites any existing file with the chosen name.
                Dim nomefile As New System.IO.FileStream(SaveFileDialog1.FileName, System.IO.FileMode.Create, System.IO.FileAccess.Write)
                Dim scriviFile As New System.IO.StreamWriter(nomefile)
                For i = 0 To totriga - 1
                    ' Every row is written as the displayed x, a tab, then the displayed y.
                    scriviFile.WriteLine(.Item(0, i).Value.ToString & Chr(9) & .Item(1, i).Value.ToString)
                Next
                ' Only the FileStream is closed, so without this Flush any text still buffered in
                ' the StreamWriter would be lost.
                scriviFile.Flush()
                nomefile.Close()
            End If
        End With

    End Sub

    Private Sub DataGridView1_CellMouseDoubleClick(sender As Object, e As DataGridViewCellMouseEventArgs) Handles DataGridView1.CellMouseDoubleClick

        If DataGridView1.RowCount <> 0 Then

            ' The current row is the one just double-clicked, and its text values become both the
            ' label and the plotted coordinates.
            Dim x As String = DataGridView1.CurrentRow.Cells(0).Value
            Dim y As String = DataGridView1.CurrentRow.Cells(1).Value

            ControllaPuntoForzato()

            Dim riga As String = "PUNTO (" & x & "; " & y & ")"
            Dim colori As Color = Color.Red
            Dim prova As Integer

            ' prova mirrors the rendering setting as 1 or 0 and is passed both in the object row
            ' and to TracciaPunto.
            If FrmImpostazioni.CheckBoxRendering.Checked = True Then
                prova = 1
            Else
                prova = 0
            End If

            FrmGrafico.ListBoxOggetti.Items.Add(riga)
            ' The value order must match the columns of FrmGrafico.DataGridOggetti, with the kind
            ' "PUNTO" followed by x and y.
            FrmGrafico.DataGridOggetti.Rows.Add({colori, 1, 1, 0, 100, 1, 0, "PUNTO", x, y, raggio_punto, 0, 0, 0, 20, prova})
            FrmGrafico.PictureBox2.BackColor = colori
            ' Selects the new list item on the assumption that its index equals cont_grafici, then
            ' increments the counter so the two stay in step.
            FrmGrafico.ListBoxOggetti.SelectedIndex = cont_grafici
            cont_grafici += 1

            TracciaPunto(CType(x, Double), CType(y, Double), raggio_punto, colori, prova)

        End If

    End Sub

    Private Sub DataGridView1_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView1.CellContentClick
        Dim grid As DataGridView = DirectCast(sender, DataGridView)
        'Verify if user has clicked on a DataGridViewCheckBoxColumn
        If TypeOf grid.Columns(e.ColumnIndex) Is DataGridViewCheckBoxColumn AndAlso e.RowIndex >= 0 Then
            ' The pending edit is committed first so Value reflects the cell, and then the negated
            ' value is written back.
            grid.CommitEdit(DataGridViewDataErrorContexts.Commit)
            Dim dataGridViewCheckBoxCell As DataGridViewCell = grid.Rows(e.RowIndex).Cells(e.ColumnIndex)
            Dim isChecked As Boolean = CBool(dataGridViewCheckBoxCell.Value)
            'Toggle value
            dataGridViewCheckBoxCell.Value = Not isChecked
        End If
    End Sub

    Private Sub Salva2ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles Salva2ToolStripMenuItem.Click
        Dim i As Integer
        With DataGridView1
            Dim totriga As Integer = .RowCount
            SaveFileDialog1.RestoreDirectory = False
            SaveFileDialog1.DefaultExt = "txt"
            If SaveFileDialog1.ShowDialog() = DialogResult.OK Then
                Dim nomefile As New System.IO.FileStream(SaveFileDialog1.FileName, System.IO.FileMode.Create, System.IO.FileAccess.Write)
                Dim scriviFile As New System.IO.StreamWriter(nomefile)
                For i = 0 To totriga - 1
                    ' Only rows whose third column holds True are written; otherwise the format
                    ' matches the full save.
                    If .Item(2, i).Value = True Then
                        scriviFile.WriteLine(.Item(0, i).Value.ToString & Chr(9) & .Item(1, i).Value.ToString)
                    End If
                Next
                scriviFile.Flush()
                nomefile.Close()
            End If
        End With
    End Sub

    Private Sub ChebyshevToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ChebyshevToolStripMenuItem.Click
        'Mostra form per punti interpolazione
        Dim ubicazione As New Point
        ' The dialog opens 20 pixels right of and below this form's corner.
        ubicazione.X = Location.X + 20
        ubicazione.Y = Location.Y + 20
        FrmSelezionaNodi.Location = ubicazione
        FrmSelezionaNodi.tabella = 1
        ' SelectedIndex is an index, so "10" is converted to 10 and selects the eleventh entry.
        FrmSelezionaNodi.ComboBox_n.SelectedIndex = "10"
        ' ShowDialog blocks until the dialog closes, so the Focus call runs only afterwards.
        FrmSelezionaNodi.ShowDialog()
        FrmSelezionaNodi.TextBox_a.Focus()
    End Sub

End Class
