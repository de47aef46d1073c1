' Builds a table of x and f(x) for a function the user types, over a range with a given step, and
' colours each row by whether the function rises or falls around it. The OK handler checks the
' function, then min, max and step, through Parser: preprocessa first, then valuta, reading
' Errore_Preprocessore or Errore_Parser after each call. It then fills DataGridView1. On a double
' click, a row's back colour is read back to pick the colour of a point sent to the graph window,
' so the colours set while filling are the state the two handlers share. Other handlers copy a
' cell, save the table as tab-separated text, show help, or open FrmPuntoX0.
Imports System.IO
Public Class FrmTabella

    Private Sub SplitContainer1_SplitterMoved(ByVal sender As Object, ByVal e As System.Windows.Forms.SplitterEventArgs) Handles SplitContainer1.SplitterMoved
        ' Caps the left panel at 180 pixels; any drag past that snaps back.
        If SplitContainer1.SplitterDistance > 180 Then
            SplitContainer1.SplitterDistance = 180
        End If
    End Sub

    Private Sub PulsOk_Click(sender As Object, e As EventArgs) Handles PulsOk.Click
        Dim x, min, max, passo As Double
        Dim nPasso As Integer
        Dim Y, F, Fmeno, Fpiu, ho As String
        Dim i, n, formato As Integer
        Dim form As String
        Dim funz, min1, max1, passo1 As String

        Dim dg1 As DataGridView

        ' Clearing first means a rejected input below leaves an empty table rather than the
        ' previous results.
        DataGridView1.Rows.Clear()

        funz = Me.TextBoxFunzione.Text
        ' preprocessa reports failure by returning an empty string; the reason code is left in
        ' Parser.Errore_Preprocessore, which MsgPreprocessore reads.
        funz = Parser.preprocessa(funz)
        If funz = "" Then
            Me.MsgPreprocessore()
            Me.TextBoxFunzione.Focus()
            Exit Sub
        End If

        dg1 = FrmDefFunz.DataGridParametri

        ' Each parameter name in column 0 of FrmDefFunz's grid is replaced by its value from
        ' column 4, wrapped in parentheses, so a = -2 in a*x becomes (-2)*x and keeps its
        ' precedence. Replace is plain text substitution, so the name is replaced wherever its
        ' characters appear in the expression.
        For i = 0 To MotoreGrafico.NumeroParametri - 1
            funz = Replace(funz, CType(dg1(0, i).Value, String), "(" & dg1(4, i).Value.ToString & ")")
        Next

        ' Trial evaluation at x = 1 with the result discarded; only error code 1 stops here, so
        ' other nonzero codes from this trial do not block the table.
        Parser.valuta(funz, "1")

        If Parser.Errore_Parser = 1 Then
            MsgBox("Errore di sintassi (parser)", MsgBoxStyle.Exclamation)
            Me.TextBoxFunzione.Focus()
            Exit Sub
        End If

        '
        '#################################################
        '
        min1 = Me.TextBoxMin.Text
        ' Bounds and step must be constants: any text containing a lowercase x is refused before
        ' parsing.
        If InStr(min1, "x") > 0 Then
            MsgBox("Non è lecito utilizzare il simbolo x", MsgBoxStyle.Exclamation)
            Me.TextBoxMin.Focus()
            Exit Sub
        End If
        min1 = Parser.preprocessa(min1)
        If min1 = "" Then
            Me.Msg1Preprocessore()
            Me.TextBoxMin.Focus()
            Exit Sub
        End If
        ' valuta returns its result as a string; the second argument supplies x, which plays no
        ' part here. The string becomes a Double by implicit conversion when assigned to min.
        min1 = Parser.valuta(min1, "1")

        If Parser.Errore_Parser > 0 Then
            MsgBox("Errore di sintassi (parser) o errore nei dati", MsgBoxStyle.Exclamation)
            Me.TextBoxMin.Focus()
            Exit Sub
        End If
        min = min1
        '
        '#################################################
        '
        max1 = Me.TextBoxMax.Text
        If InStr(max1, "x") > 0 Then
            MsgBox("Non è lecito utilizzare il simbolo x", MsgBoxStyle.Exclamation)
            Me.TextBoxMax.Focus()
            Exit Sub
        End If
        max1 = Parser.preprocessa(max1)
        If max1 = "" Then
            Me.Msg1Preprocessore()
            Me.TextBoxMax.Focus()
            Exit Sub
        End If
        max1 = Parser.valuta(max1, "1")

        If Parser.Errore_Parser > 0 Then
            MsgBox("Errore di sintassi (parser) o errore nei dati", MsgBoxStyle.Exclamation)
            Me.TextBoxMax.Focus()
            Exit Sub
        End If

        max = max1
        ' Equal bounds are rejected as well, so the interval is never empty.
        If min >= max Then
            MsgBox("Deve essere Min < Max")
            Me.TextBoxMin.Focus()
            Exit Sub
        End If
        '
        '#################################################
        '
        passo1 = Me.TextBoxPasso.Text
        If InStr(passo1, "x") > 0 Then
            MsgBox("Non è lecito utilizzare il simbolo x", MsgBoxStyle.Exclamation)
            Me.TextBoxPasso.Focus()
            Exit Sub
        End If
        passo1 = Parser.preprocessa(passo1)
        If passo1 = "" Then
            Me.Msg1Preprocessore()
            Me.TextBoxPasso.Focus()
            Exit Sub
        End If
        passo1 = Parser.valuta(passo1, "1")

        If Parser.Errore_Parser > 0 Then
            MsgBox("Errore di sintassi (parser) o errore nei dati", MsgBoxStyle.Exclamation)
            Me.TextBoxPasso.Focus()
            Exit Sub
        End If

        passo = passo1
        ' Together with min < max, a positive step makes the ratio (max - min) / passo positive,
        ' so nPasso is at least 0 and the loop runs at least once.
        If passo <= 0 Then
            MsgBox("Il passo deve essere positivo", MsgBoxStyle.Exclamation)
            Me.TextBoxPasso.Focus()
            Exit Sub
        End If

        ' CInt rounds to nearest. Min -4, max 4, step 0.1 gives 80 steps and 81 rows with both
        ' ends included. A ratio of 80.6 gives 81, so the last x can pass max by up to half a
        ' step. The limit is checked on the rounded ratio before conversion to Integer.
        If Math.Round((max - min) / passo) > 100000 Then
            MsgBox("La tabella contiene più di 100000 righe", MsgBoxStyle.Exclamation)
            Me.TextBoxPasso.Focus()
            Exit Sub
        End If
        nPasso = CInt((max - min) / passo)
        '
        '###############################################################################
        '
        If Len(funz) < 18 Then
            DataGridView1.Columns(1).HeaderText = funz
        Else
            DataGridView1.Columns(1).HeaderText = "f(x)"
        End If
        '
        '###############################################################################
        '
        formato = ComboBox1.Text
        form = "0." & StrDup(formato, "#")
        Cursor.Current = Cursors.WaitCursor
        '
        '###############################################################################
        ' 
        For i = 0 To nPasso
            ' x is computed from min on every pass rather than by adding passo repeatedly, so
            ' rounding error does not build up over the rows. Formatting with at most 12 decimals
            ' sends a value like 0.30000000000000004 to the parser as 0.3.
            x = min + i * passo
            n = 0
            Y = Parser.valuta(funz, Format(x, "0.############"))
            ' n sums this row's error codes; any nonzero total marks the row undefined, or later
            ' skips its colouring.
            n = n + Parser.Errore_Parser
            '
            If n > 0 Then 'Non definito
                DataGridView1.Rows.Add(Format(x, "0.############"), "Non def.")
                ' Row index i matches the loop counter because the grid was cleared and each pass
                ' adds exactly one row.
                DataGridView1.Rows.Item(i).DefaultCellStyle.ForeColor = Color.Red
            Else
                DataGridView1.Rows.Add(Format(x, "0.############"), Format(CDbl(Y), form))
                ' Neighbours one step to either side, even outside min and max, decide the trend.
                ' For f = x^2 with step 0.1: at x = 1, 0.81 <= 1 <= 1.21 gives MistyRose; at x =
                ' 0, 0.01, 0, 0.01 fits neither test, so the row is white. If a neighbour is
                ' undefined, the row keeps its default colours.
                Fmeno = Parser.valuta(funz, Format(x - passo, "0.############"))
                n = n + Parser.Errore_Parser
                Fpiu = Parser.valuta(funz, Format(x + passo, "0.############"))
                n = n + Parser.Errore_Parser
                If n = 0 Then 'nessun errore
                    'SCANSIONE CRESCENTI-DECRESCENTI
                    If CDbl(Fmeno) <= CDbl(Y) And CDbl(Y) <= CDbl(Fpiu) Then 'crescente o non decresc.
                        DataGridView1.Rows.Item(i).DefaultCellStyle.BackColor = Color.MistyRose
                        DataGridView1.Rows.Item(i).DefaultCellStyle.ForeColor = Color.Black
                    ElseIf CDbl(Fmeno) >= CDbl(Y) And CDbl(Y) >= CDbl(Fpiu) Then 'decrescente
                        DataGridView1.Rows.Item(i).DefaultCellStyle.BackColor = Color.LightCyan
                        DataGridView1.Rows.Item(i).DefaultCellStyle.ForeColor = Color.Black
                    Else
                        DataGridView1.Rows.Item(i).DefaultCellStyle.BackColor = Color.White
                        DataGridView1.Rows.Item(i).DefaultCellStyle.ForeColor = Color.Black
                    End If
                End If
            End If
        Next i

    End Sub

    Private Sub DataGridView1_CellMouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles DataGridView1.CellMouseDoubleClick

        If DataGridView1.RowCount = 0 Then Exit Sub

        Dim ascissa, cs1, oggetto1 As String
        Dim u, colore1 As Color
        Dim rendering As Integer

        ' The cells hold the formatted strings, so the point uses the rounded y shown in the
        ' table, not the full-precision value.
        ascissa = CStr(DataGridView1.CurrentRow.Cells(0).Value)
        cs1 = CStr(DataGridView1.CurrentRow.Cells(1).Value)
        If cs1 = "Non def." Then Exit Sub
        ' The back colour is mapped to a point colour: MistyRose to Red, LightCyan to Blue, and
        ' white or unset (rows whose neighbours failed) to Black.
        u = DataGridView1.CurrentRow.DefaultCellStyle.BackColor
        If u = Color.White Or u = Color.Empty Then u = Color.Black
        If u = Color.MistyRose Then u = Color.Red
        If u = Color.LightCyan Then u = Color.Blue

        If FrmImpostazioni.CheckBoxRendering.Checked = True Then
            rendering = 1
        Else
            rendering = 0
        End If

        colore1 = u
        oggetto1 = "PUNTO (" & ascissa & "; " & cs1 & ")"
        ' The list entry and the grid row of FrmGrafico are added together; cont_grafici is used
        ' as the index of the new entry and then advanced, so it has to match the number of
        ' objects already listed.
        MotoreGrafico.ControllaPuntoForzato()
        FrmGrafico.ListBoxOggetti.Items.Add(oggetto1)
        FrmGrafico.DataGridOggetti.Rows.Add(colore1, 1, 1, 0, 100, 1, 0, "PUNTO",
         ascissa, cs1, MotoreGrafico.raggio_punto, 0, 0, 0, 20, rendering)
        FrmGrafico.PictureBox2.BackColor = colore1

        FrmGrafico.ListBoxOggetti.SelectedIndex = MotoreGrafico.cont_grafici
        MotoreGrafico.cont_grafici = MotoreGrafico.cont_grafici + 1
        ' CDbl parses the displayed strings using the current culture.
        MotoreGrafico.TracciaPunto(CDbl(ascissa), CDbl(cs1), MotoreGrafico.raggio_punto, colore1, rendering)
    End Sub

    ''' <summary>
    ''' Messages for the min, max and step inputs; they differ from MsgPreprocessore only in the
    ''' texts for codes 1 and 2, because parameters are refused there. Codes other than 1 to 4 show
    ''' nothing.
    ''' </summary>
    Private Sub Msg1Preprocessore()
        Select Case Parser.Errore_Preprocessore
            Case 1 : MsgBox("Valore non definito", MsgBoxStyle.Exclamation)
            Case 2 : MsgBox("Simboli non consentiti. Non utilizzare parametri", MsgBoxStyle.Exclamation)
            Case 3 : MsgBox("Parentesi non bilanciate", MsgBoxStyle.Exclamation)
            Case 4 : MsgBox("Errore di sintassi (preprocessore)", MsgBoxStyle.Exclamation)
        End Select
    End Sub
    Private Sub MsgPreprocessore()
        Select Case Parser.Errore_Preprocessore
            Case 1 : MsgBox("Dato non definito", MsgBoxStyle.Exclamation)
            Case 2 : MsgBox("Simboli non consentiti o parametro non dichiarato", MsgBoxStyle.Exclamation)
            Case 3 : MsgBox("Parentesi non bilanciate", MsgBoxStyle.Exclamation)
            Case 4 : MsgBox("Errore di sintassi (preprocessore)", MsgBoxStyle.Exclamation)
        End Select
    End Sub

    Private Sub CopiaToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles CopiaToolStripMenuItem.Click
        If DataGridView1.RowCount = 0 Then Exit Sub
        ' Copies only the first of the selected cells.
        Clipboard.SetText(CStr(DataGridView1.SelectedCells(0).Value))
    End Sub

    Private Sub Label5_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Label5.Click
        MsgBox("Tabella x, f(x)" & vbCrLf _
                   & vbCrLf & "Riga rossa: funzione crescente/non decrescente" _
                   & vbCrLf & "Riga azzurra: funzione decrescente" _
                   & vbCrLf & "Riga bianca: POSSIBILE punto di max o min" _
                   & vbCrLf & vbCrLf & "Doppio clic sulla riga: traccia il punto" _
                   & vbCrLf & "Clic col destro: menu contestuale", MsgBoxStyle.Information, "Tabella x, f(x)")


    End Sub

    Private Sub Label5_MouseEnter(ByVal sender As Object, ByVal e As EventArgs) Handles Label5.MouseEnter
        Label5.ForeColor = Color.DodgerBlue
    End Sub

    Private Sub Label5_MouseLeave(ByVal sender As Object, ByVal e As EventArgs) Handles Label5.MouseLeave
        Label5.ForeColor = Color.DarkBlue
    End Sub


    Private Sub SalvaToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles SalvaToolStripMenuItem.Click
        Dim strm As System.IO.FileStream
        Dim writer As System.IO.StreamWriter
        Dim j, n As Integer
        ' Each row is written as "x<TAB>y" from the displayed strings, so undefined rows are saved
        ' as "Non def.".
        With DataGridView1
            n = .RowCount
            SaveFileDialog1.RestoreDirectory = False
            SaveFileDialog1.DefaultExt = "txt"

            If SaveFileDialog1.ShowDialog() = DialogResult.OK Then
                ' Create the file stream and the stream writer
                strm = New System.IO.FileStream(SaveFileDialog1.FileName, IO.FileMode.Create, IO.FileAccess.Write)
                writer = New System.IO.StreamWriter(strm)
                For j = 0 To (n - 1)
                    writer.WriteLine(.Item(0, j).Value + vbTab + .Item(1, j).Value)
                Next
                writer.Flush()
                ' The writer is flushed before the stream is closed, so its buffered text reaches
                ' the file.
                strm.Close()
            End If
        End With

    End Sub

    Private Sub Label7_MouseLeave(sender As Object, e As EventArgs) Handles Label7.MouseLeave
        Label7.ForeColor = Color.DarkBlue
    End Sub


    Private Sub Label7_MouseEnter(sender As Object, e As EventArgs) Handles Label7.MouseEnter
        Label7.ForeColor = Color.DodgerBlue
    End Sub

    Private Sub Label7_Click(sender As Object, e As EventArgs) Handles Label7.Click
        ' Places FrmPuntoX0 20 pixels right of and below this form; ShowDialog blocks until that
        ' form closes.
        Dim location2 As New Point
        location2.X = Me.Location.X + 20
        location2.Y = Me.Location.Y + 20
        FrmPuntoX0.Location = location2
        FrmPuntoX0.TextBoxX0.SelectionStart = 1
        FrmPuntoX0.ShowDialog()
    End Sub
End Class
