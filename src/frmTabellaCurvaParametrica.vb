Imports System.IO
Public Class FrmTabellaCurvaParametrica
    ''' <summary>
    ''' Clamps the splitter so the left panel can be at most 218 pixels wide; a drag past that snaps
    ''' back to 218.
    ''' </summary>
    Private Sub SplitContainer1_SplitterMoved(sender As Object, e As SplitterEventArgs) Handles SplitContainer1.SplitterMoved

        If SplitContainer1.SplitterDistance > 218 Then
            SplitContainer1.SplitterDistance = 218
        End If
    End Sub

    ''' <summary>
    ''' Validates five inputs in a fixed order: x(t), y(t), a, b and the step. It then fills the
    ''' grid with one row per t from a up to b. The grid is cleared first, so the first invalid
    ''' input shows a message, focuses its box and leaves the table empty.
    ''' </summary>
    Private Sub PulsOk_Click(sender As Object, e As EventArgs) Handles PulsOk.Click
        Dim i As Integer
        Dim numero_righe As Integer
        Dim s11, s21 As String
        Dim s12, s22 As String
        Dim s13, s23 As String
        Dim s14 As String
        Dim Errore1, Errore2 As Integer
        Dim cd As Integer
        Dim formato As String
        Dim x1, y1, x, y, p As Double
        Dim passo As Double

        DataGridView1.Rows.Clear()

        s11 = TextBox_f.Text
        ' The lowercase t is renamed to x below, which is the variable the parser evaluates. A
        ' user-typed x would then be indistinguishable from t, so it is refused.
        If InStr(s11, "x") > 0 Then
            MsgBox("Utilizzare t al posto di x", MsgBoxStyle.Exclamation)
            TextBox_f.Focus()
            Exit Sub
        End If
        s11 = Parser.Da_minuscolo_a_maiuscolo(s11)
        s11 = Replace(s11, "t", "x")
        s11 = Parser.preprocessa(s11)
        ' preprocessa signals failure by returning an empty string. Errore_Preprocessore then
        ' selects the message shown.
        If s11 = "" Then
            MsgPreprocessore()
            TextBox_f.Focus()
            Exit Sub
        End If
        'Sostituzione dei parametri con il loro valore numerico (tra parentesi)
        With FrmDefFunz.DataGridParametri
            ' Column 0 of each parameter row holds its name and column 4 its value. The value is
            ' wrapped in parentheses so that a negative number stays one operand. Rows 0 to
            ' numeroparametri - 1 must exist in that grid.
            For i = 0 To numeroparametri - 1
                s11 = Replace(s11, .Item(0, i).Value, "(" & .Item(4, i).Value.ToString & ")")
            Next
        End With
        ' A trial evaluation at x = 1 that only checks syntax; its result is discarded. Only
        ' Errore_Parser = 1 rejects the input, so an expression that fails at t = 1 with another
        ' code is still accepted.
        Parser.valuta(s11, "1")
        If Parser.Errore_Parser = 1 Then
            MsgBox("Errore di sintassi (parser)", MsgBoxStyle.Exclamation)
            TextBox_f.Focus()
            Exit Sub
        End If


        s21 = TextBox_g.Text
        If InStr(s21, "x") > 0 Then
            MsgBox("Utilizzare t al posto di x", MsgBoxStyle.Exclamation)
            TextBox_g.Focus()
            Exit Sub
        End If
        s21 = Parser.Da_minuscolo_a_maiuscolo(s21)
        s21 = Replace(s21, "t", "x")
        s21 = Parser.preprocessa(s21)
        If s21 = "" Then
            MsgPreprocessore()
            TextBox_g.Focus()
            Exit Sub
        End If
        'Sostituzione dei parametri con il loro valore numerico (tra parentesi)
        With FrmDefFunz.DataGridParametri
            For i = 0 To numeroparametri - 1
                s21 = Replace(s21, .Item(0, i).Value, "(" & .Item(4, i).Value.ToString & ")")
            Next
        End With
        Parser.valuta(s21, "1")
        If Parser.Errore_Parser = 1 Then
            MsgBox("Errore di sintassi (parser)", MsgBoxStyle.Exclamation)
            TextBox_g.Focus()
            Exit Sub
        End If

        ' The bounds and the step get no parameter substitution and are replaced by their
        ' evaluated numeric text. Any parser error is rejected here, unlike the looser check on
        ' the two functions.
        s12 = TextBox_a.Text
        If InStr(s12, "x") > 0 Then
            MsgBox("Non è lecito utilizzare il simbolo x", MsgBoxStyle.Exclamation)
            TextBox_a.Focus()
            Exit Sub
        End If

        s12 = Parser.preprocessa(s12)
        If s12 = "" Then
            Msg1Preprocessore()
            TextBox_a.Focus()
            Exit Sub
        End If
        s12 = Parser.valuta(s12, "1")
        If (Parser.Errore_Parser > 0) Then
            MsgBox("Errore di sintassi (parser) o errore nei dati", MsgBoxStyle.Exclamation)
            TextBox_a.Focus()
            Exit Sub
        End If

        s22 = TextBox_b.Text
        If InStr(s22, "x") > 0 Then
            MsgBox("Non è lecito utilizzare il simbolo x", MsgBoxStyle.Exclamation)
            TextBox_b.Focus()
            Exit Sub
        End If

        s22 = Parser.preprocessa(s22)
        If s22 = "" Then
            Msg1Preprocessore()
            TextBox_b.Focus()
            Exit Sub
        End If
        s22 = Parser.valuta(s22, "1")
        If (Parser.Errore_Parser > 0) Then
            MsgBox("Errore di sintassi (parser) o errore nei dati", MsgBoxStyle.Exclamation)
            TextBox_b.Focus()
            Exit Sub
        End If

        ' Written as Not (a < b) so that a = b is also refused.
        If Not (CDbl(s12) < CDbl(s22)) Then
            MsgBox("Deve essere a < b", MsgBoxStyle.Exclamation)
            TextBox_a.Focus()
            Exit Sub
        End If

        s14 = TextBoxPasso.Text
        If InStr(s14, "x") > 0 Then
            MsgBox("Non è lecito utilizzare il simbolo x", MsgBoxStyle.Exclamation)
            TextBoxPasso.Focus()
            Exit Sub
        End If

        s14 = Parser.preprocessa(s14)
        If s14 = "" Then
            Msg1Preprocessore()
            TextBoxPasso.Focus()
            Exit Sub
        End If
        s14 = Parser.valuta(s14, "1")
        If (Parser.Errore_Parser > 0) Then
            MsgBox("Errore di sintassi (parser) o errore nei dati", MsgBoxStyle.Exclamation)
            TextBoxPasso.Focus()
            Exit Sub
        End If
        ' A zero or negative step is stopped here, before the row count below divides by it.
        If CDbl(s14) <= 0 Then
            MsgBox("Il passo deve essere positivo", MsgBoxStyle.Exclamation)
            TextBoxPasso.Focus()
            Exit Sub
        End If

        ' The quotient is truncated, and rows run from 0 to numero_righe inclusive. So a=0, b=1,
        ' passo=0,1 gives 10, which is 11 rows up to t=1. Passo 0,4 gives 2,5, truncated to 2,
        ' so the last t is 0,8. A quotient above 100000 is capped before CInt, so it reaches
        ' the 100000 check.
        numero_righe = CInt(Math.Min(Math.Floor(CDbl(Format((CDbl(s22) - CDbl(s12)) / CDbl(s14), "0.############"))), 100001))
        If (numero_righe > 100000) Then
            MsgBox("La tabella contiene più di 100000 righe", MsgBoxStyle.Exclamation)
            TextBoxPasso.Focus()
            Exit Sub
        Else
            ' ComboBox1 gives the number of decimals for the x and y columns. For example, 3
            ' builds "0.###", so 1.23456 prints as 1.235 and 2.5 prints with no trailing zeros.
            cd = CInt(ComboBox1.Text)
            formato = "0" & "."
            formato = formato & StrDup(cd, "#")

            Cursor.Current = Cursors.WaitCursor

            x1 = CDbl(s12)
            y1 = CDbl(s22)
            passo = CDbl(s14)

            For i = 0 To numero_righe
                ' Each t is computed from a and i rather than by adding the step repeatedly, so
                ' rounding error does not build up over up to 100001 rows.
                p = x1 + i * passo

                Errore1 = 0
                ' t is passed to the parser as text with up to 12 decimals. valuta returns the
                ' result as a string and sets Errore_Parser, which is read at once because the
                ' next call overwrites it.
                s13 = Format(p, "0.############")
                s13 = Parser.valuta(s11, s13)
                Errore1 = Parser.Errore_Parser

                Errore2 = 0
                s23 = Format(p, "0.############")
                s23 = Parser.valuta(s21, s23)
                Errore2 = Parser.Errore_Parser

                ' A coordinate whose evaluation failed is shown as "Non def." and the whole row is
                ' coloured red. Rows(i) is the row just added, because the grid was cleared and
                ' each i adds exactly one row. The t column always uses up to 10 decimals,
                ' whatever ComboBox1 says.
                If (Errore1 + Errore2) = 0 Then
                    DataGridView1.Rows.Add(Format(p, "0.##########"), Format(CDbl(s13), formato), Format(CDbl(s23), formato))
                Else
                    If Errore1 = 0 And Errore2 > 0 Then
                        DataGridView1.Rows.Add(Format(p, "0.##########"), Format(CDbl(s13), formato), "Non def.")
                        DataGridView1.Rows(i).DefaultCellStyle.ForeColor = Color.Red
                    ElseIf Errore1 > 0 And Errore2 = 0 Then
                        DataGridView1.Rows.Add(Format(p, "0.##########"), "Non def.", Format(CDbl(s23), formato))
                        DataGridView1.Rows(i).DefaultCellStyle.ForeColor = Color.Red
                    Else
                        DataGridView1.Rows.Add(Format(p, "0.##########"), "Non def.", "Non def.")
                        DataGridView1.Rows(i).DefaultCellStyle.ForeColor = Color.Red
                    End If


                End If
            Next
        End If

    End Sub

    ''' <summary>
    ''' Double-clicking a row adds the point (x(t), y(t)) to FrmGrafico's object list and draws it.
    ''' Holding Shift also adds a label showing t. Rows with "Non def." in either coordinate are
    ''' ignored.
    ''' </summary>
    Private Sub DataGridView1_CellMouseDoubleClick(sender As Object, e As DataGridViewCellMouseEventArgs) Handles DataGridView1.CellMouseDoubleClick
        If DataGridView1.RowCount Then
            Dim st1 As String
            Dim st2 As String = DataGridView1.CurrentRow.Cells(1).Value
            Dim st3 As String = DataGridView1.CurrentRow.Cells(2).Value
            Dim st4 As String
            Dim st5 As String = DataGridView1.CurrentRow.Cells(0).Value
            If Not IsNumeric(st2) OrElse Not IsNumeric(st3) Then Exit Sub

            Dim x1 As Double
            Dim col As Color
            Dim vc As Integer

            Dim diviz As Integer
            Dim formato As String
            ' The coordinates keep the decimals chosen when the table was built. t, however, is
            ' reformatted with ComboBox1's current setting, which may differ.
            x1 = CDbl(st5)
            diviz = CInt(ComboBox1.Text)
            formato = "0" & "."
            formato = formato & StrDup(diviz, "#")
            st5 = Format(x1, formato)

            st1 = "PUNTO (" & st2 & "; " & st3 & ")"

            ' The new point uses the shared colour colore_grafico. The rendering checkbox becomes
            ' the flag vc, which is stored in the object row and passed to the drawing call.
            col = colore_grafico

            If FrmImpostazioni.CheckBoxRendering.Checked = True Then
                vc = 1
            Else
                vc = 0
            End If

            ' The list entry and the DataGridOggetti row are added together. cont_grafici is used
            ' as the new entry's index before it is incremented, so it must equal the list's item
            ' count beforehand.
            FrmGrafico.ListBoxOggetti.Items.Add(st1)
            FrmGrafico.DataGridOggetti.Rows.Add(col, 1, 1, 0, 100, 1, 0, "PUNTO", st2, st3, 3, 0, 0, 0, 20, vc)
            FrmGrafico.PictureBox2.BackColor = col
            FrmGrafico.ListBoxOggetti.SelectedIndex = cont_grafici
            cont_grafici = cont_grafici + 1
            TracciaPunto(CDbl(st2), CDbl(st3), 3, col, vc)

            ' Shift is read when the handler runs, so Shift+double-click also places a small text
            ' label above the same point.
            If My.Computer.Keyboard.ShiftKeyDown = True Then

                st4 = "TESTO (" & st2 & "; " & st3 & "); ALTO; NORMALE; t= " & st5

                FrmGrafico.ListBoxOggetti.Items.Add(st4)

                FrmGrafico.DataGridOggetti.Rows.Add(col, 1, 1, 0, 100, 1, 0, "TESTO", st2, st3, 3, "t= " & st5, "PICCOLO", "ALTO", 20, vc)
                FrmGrafico.ListBoxOggetti.SelectedIndex = cont_grafici
                cont_grafici = cont_grafici + 1

                TracciaTesto(CDbl(st2), CDbl(st3), "t= " & st5, col, "PICCOLO", "ALTO")
            End If

        End If
    End Sub

    ''' <summary>
    ''' Clicking the label shows usage help for the grid's double-click actions; the hover handlers
    ''' below only change its colour.
    ''' </summary>
    Private Sub Label5_Click(sender As Object, e As EventArgs) Handles Label5.Click
        MsgBox("Doppio clic sulla riga: traccia il punto (x(t), y(t))" _
        & vbCrLf & vbCrLf & "Shift+doppio clic sulla riga: visualizza il valore di t", MsgBoxStyle.Information, "Tabella curva parametrica x=x(t), y=y(t)")
    End Sub

    Private Sub Label5_MouseEnter(sender As Object, e As EventArgs) Handles Label5.MouseEnter
        Label5.ForeColor = Color.DodgerBlue
    End Sub

    Private Sub Label5_MouseLeave(sender As Object, e As EventArgs) Handles Label5.MouseLeave
        Label5.ForeColor = Color.DarkBlue
    End Sub
    ''' <summary>
    ''' Message for failures in the x(t) and y(t) fields. An Errore_Preprocessore code outside 1–4
    ''' shows nothing.
    ''' </summary>
    Private Sub MsgPreprocessore()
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

    ''' <summary>
    ''' Variant used for a, b and the step; code 2 tells the user that parameters are not allowed
    ''' there. Codes outside 1–4 show nothing.
    ''' </summary>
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
    ''' <summary>
    ''' Writes the x and y columns separated by a tab, one line per grid row; the t column is left
    ''' out and "Non def." is written as text. FileMode.Create replaces an existing file. The writer
    ''' is flushed before the stream is closed so buffered text reaches the file.
    ''' </summary>
    Private Sub Salva3ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles Salva3ToolStripMenuItem.Click

        Dim d As Integer
        Dim i As Integer
        With DataGridView1
            d = .RowCount()

            SaveFileDialog1.RestoreDirectory = False
            SaveFileDialog1.DefaultExt = "txt"
            If SaveFileDialog1.ShowDialog = DialogResult.OK Then
                Dim f = New FileStream(SaveFileDialog1.FileName, FileMode.Create, FileAccess.Write)
                Dim testo = New StreamWriter(f)
                For i = 0 To d - 1

                    testo.WriteLine(.Item(1, i).Value.ToString & vbTab & .Item(2, i).Value.ToString)

                Next
                testo.Flush()
                f.Close()
            End If
        End With
    End Sub

    ''' <summary>
    ''' Copies only the first selected cell's value, as text. The RowCount test skips the copy when
    ''' the table is empty.
    ''' </summary>
    Private Sub CopiaToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles CopiaToolStripMenuItem.Click
        If DataGridView1.RowCount Then
            Clipboard.SetText(CStr(DataGridView1.SelectedCells(0).Value))
        End If

    End Sub

End Class
