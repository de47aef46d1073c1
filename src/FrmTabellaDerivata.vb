' Builds a table of x, a numeric estimate of f'(x) and f(x) over a range, colours each row by the
' sign of the derivative, and on double click plots the point and the unit tangent vector on
' FrmGrafico. Input text goes through preprocessa, then parameter substitution, then valuta. The
' code reads the shared globals Errore_Preprocessore and Errore_Parser right after each call to
' learn whether it failed. The plotting handler shares cont_grafici with FrmGrafico and keeps its
' object list and data grid growing together. The grid can also be copied and saved as a text
' file.
Imports System.IO

Public Class FrmTabellaDerivata

    Private Sub SplitContainer1_SplitterMoved(sender As Object, e As SplitterEventArgs) Handles SplitContainer1.SplitterMoved
        ' Caps the left pane at 180 pixels however far the splitter is dragged.
        If SplitContainer1.SplitterDistance > 180 Then
            SplitContainer1.SplitterDistance = 180
        End If
    End Sub

    Private Sub PulsOk_Click(sender As Object, e As EventArgs) Handles PulsOk.Click
        DataGridView1.Rows.Clear()
        Dim xx, xmin, xmax, passo As Double
        Dim riga, i, err As Integer
        Dim s1, s2, s21, f0, f1, f2, f3 As String, X As String
        Dim t1 As String
        Dim fun As String = TextBoxFunzione.Text
        ' Preprocessing comes before parameter substitution. An empty result is treated as failure
        ' and explained from Errore_Preprocessore.
        fun = preprocessa(fun)
        If fun = "" Then MsgPreprocessore() : TextBoxFunzione.Focus() : Exit Sub
        'Parametri
        For k As Integer = 0 To NumeroParametri - 1
            ' Each parameter name in column 0 is replaced with its value from column 4, wrapped in
            ' parentheses. With a = -2, "a*x" becomes "(-2)*x", so the sign keeps its precedence.
            fun = Replace(fun, FrmDefFunz.DataGridParametri.Item(0, k).Value, "(" & FrmDefFunz.DataGridParametri.Item(4, k).Value.ToString & ")")
        Next
        'La f dovrebbe essere corretta
        valuta(fun, "1")
        ' The evaluation above uses the dummy x = "1" only to check syntax. Its value is
        ' discarded, and only Errore_Parser is read.
        If Errore_Parser = 1 Then
            MsgBox("Errore di sintassi (parser)", MsgBoxStyle.Exclamation) : TextBoxFunzione.Focus() : Exit Sub
        Else
            'f corretta
        End If
        'Controllo Min, occorre preprocessore in quanto poi il testo va processato dal parser e trasformato in un double / float
        s1 = TextBoxMin.Text
        ' Bounds must be constants: they are evaluated once with a dummy x, so an x would silently
        ' take that value.
        If InStr(s1, "x") > 0 Then
            MsgBox("Non è lecito utilizzare il simbolo x", MsgBoxStyle.Exclamation) : TextBoxMin.Focus() : Exit Sub
        End If
        'Da preprocessare in quanto poi deve essere valutato dal parser
        s1 = preprocessa(s1)
        If s1 = "" Then Msg1Preprocessore() : TextBoxMin.Focus() : Exit Sub
        'A questo punto il costrutto algebrico viene inglobato (non equivale a un moltiplicatore in quanto può anche contenere operatori con pari priorità es. 2Log(10;100) )
        'Viene valutato e "trasformato" in un float
        s1 = valuta(s1, "1")
        ' The text now holds the number produced by valuta, which CDbl converts below.
        If Errore_Parser > 0 Then
            MsgBox("Errore di sintassi (parser) o errore nei dati", MsgBoxStyle.Exclamation) : TextBoxMin.Focus() : Exit Sub
        End If
        'Conversione
        xmin = CDbl(s1)
        '-----------------------------------------------------
        'Controllo Max
        s2 = TextBoxMax.Text
        If InStr(s2, "x") > 0 Then
            MsgBox("Non è lecito utilizzare il simbolo x", MsgBoxStyle.Exclamation) : TextBoxMax.Focus() : Exit Sub
        End If
        s2 = preprocessa(s2)
        If s2 = "" Then Msg1Preprocessore() : TextBoxMax.Focus() : Exit Sub
        s2 = valuta(s2, "1")
        If Errore_Parser > 0 Then
            MsgBox("Errore di sintassi (parser) o errore nei dati", MsgBoxStyle.Exclamation) : TextBoxMax.Focus() : Exit Sub
        End If
        xmax = CDbl(s2)
        '------------------------------------------------------
        'Controllo minmax
        If Not xmin < xmax Then MsgBox("Deve essere Min < Max") : TextBoxMin.Focus() : Exit Sub
        '-------------------------------------------------------
        'Controllo Passo (equivalente a Min e Max)
        t1 = TextBoxPasso.Text
        If InStr(t1, "x") > 0 Then
            MsgBox("Non è lecito utilizzare il simbolo x", MsgBoxStyle.Exclamation) : TextBoxPasso.Focus() : Exit Sub
        End If
        t1 = preprocessa(t1)
        If t1 = "" Then Msg1Preprocessore() : TextBoxPasso.Focus() : Exit Sub
        t1 = valuta(t1, "1")
        If Errore_Parser > 0 Then
            MsgBox("Errore di sintassi (parser) o errore nei dati", MsgBoxStyle.Exclamation) : TextBoxPasso.Focus() : Exit Sub
        End If
        passo = CDbl(t1)
        If passo <= 0 Then
            MsgBox("Il passo deve essere positivo", MsgBoxStyle.Exclamation) : TextBoxPasso.Focus() : Exit Sub
        End If
        '-----------------------------------------------------------------
        riga = Math.Min((xmax - xmin) / passo, 100001)
        ' Assigning the Double ratio to an Integer rounds it, and the 100001 cap keeps a huge
        ' ratio from overflowing. Example: Min 0, Max 1, step 0.25 gives 4, so the loop below
        ' writes 5 rows, x = 0, 0.25, 0.5, 0.75, 1.
        If riga > 100000 Then
            MsgBox("La tabella contiene più di 100000 righe", MsgBoxStyle.Exclamation) : TextBoxPasso.Focus() : Exit Sub 'Capita ad esempio se passo troppo piccolo
        End If
        ' The combo text becomes the number of decimals shown for f'. With 3, X is "0.###".
        i = ComboBox1.Text
        X = "0." & StrDup(i, "#")
        'Calcolo e tabella-------------------------------------------------------------
        Cursor.Current = Cursors.WaitCursor
        ' The loop reuses riga; its end value is read once, before riga is overwritten. Because
        ' the grid was cleared at the start, the loop counter equals the index of the row just
        ' added.
        For riga = 0 To riga
            xx = xmin + riga * passo 'xx è la x da sostituire nella funzione
            err = 0
            ' h = 0,0000001 is written with a comma decimal separator, like the other literals fed
            ' to valuta. f3 is the central difference (f(x+h) - f(x-h)) / 2h. It is built from the
            ' shifted texts before f1 and f2 are overwritten with the forward and backward
            ' quotients.
            f1 = Replace(fun, "x", "(x+0,0000001)")
            f2 = Replace(fun, "x", "(x-0,0000001)")
            f3 = "(" & f1 & "-(" & f2 & "))/0,0000002"
            f1 = "(" & f1 & "-(" & fun & "))/0,0000001"
            f2 = "(" & f2 & "-(" & fun & "))/-0,0000001"
            ' Up to ten decimals of xx are passed, so the x value is rounded to that precision
            ' before evaluation.
            f0 = valuta(fun, Format(xx, "0.##########"))
            ' Errore_Parser is added after each of the four evaluations, so any nonzero total
            ' means at least one of them failed.
            err = err + Errore_Parser
            s21 = valuta(f3, Format(xx, "0.##########"))
            err = err + Errore_Parser
            f1 = valuta(f1, Format(xx, "0.##########"))
            err = err + Errore_Parser
            f2 = valuta(f2, Format(xx, "0.##########"))
            err = err + Errore_Parser
            'Provo a vedere se è una funzione differenziabile in xx
            If err = 0 AndAlso Math.Abs(CDbl(f1) - CDbl(f2)) > 0.5 Then 'Non differenziabile
                ' Forward and backward slopes that differ by more than 0.5 mark a corner. For |x|
                ' at 0 they are 1 and -1, a difference of 2, so the row shows "Non deriv.". The
                ' column order is x, f', f.
                DataGridView1.Rows.Add(Format(xx, "0.######"), "Non deriv.", "Non def.")
                DataGridView1.Rows.Item(riga).DefaultCellStyle.ForeColor = Color.Red
            ElseIf err > 0 Then
                ' At least one evaluation failed, so neither f nor f' is shown.
                DataGridView1.Rows.Add(Format(xx, "0.######"), "Non def.", "Non def.")
                DataGridView1.Rows.Item(riga).DefaultCellStyle.ForeColor = Color.Red
            Else 'Differenziabile
                ' The central difference is shown as f'. f0 is shown as valuta returned it.
                DataGridView1.Rows.Add(Format(xx, "0.######"), Format(CDbl(s21), X), f0)
                ' Only an exact zero gives a white row, so a derivative that is merely very small
                ' still shows as green or orange.
                If CDbl(s21) < 0 Then 'Decrescente
                    DataGridView1.Rows.Item(riga).DefaultCellStyle.BackColor = Color.DarkGreen
                    DataGridView1.Rows.Item(riga).DefaultCellStyle.ForeColor = Color.White
                ElseIf CDbl(s21) > 0 Then 'Crescente
                    DataGridView1.Rows.Item(riga).DefaultCellStyle.BackColor = Color.DarkOrange
                    DataGridView1.Rows.Item(riga).DefaultCellStyle.ForeColor = Color.White
                Else
                    DataGridView1.Rows.Item(riga).DefaultCellStyle.BackColor = Color.White
                    DataGridView1.Rows.Item(riga).DefaultCellStyle.ForeColor = Color.Black
                End If
            End If
        Next
    End Sub

    Private Sub DataGridView1_CellMouseDoubleClick(sender As Object, e As DataGridViewCellMouseEventArgs) Handles DataGridView1.CellMouseDoubleClick
        ' CurrentRow is read below, so an empty grid must exit first.
        If DataGridView1.RowCount = 0 Then Exit Sub
        Dim x0, y0 As String
        x0 = DataGridView1.CurrentRow.Cells.Item(0).Value
        Dim dfdx As String
        dfdx = DataGridView1.CurrentRow.Cells.Item(1).Value
        y0 = DataGridView1.CurrentRow.Cells.Item(2).Value
        ' Both failure kinds write "Non def." in the f column, so this one test skips corner rows
        ' and undefined rows alike.
        If y0 = "Non def." Then Exit Sub 'Non differenziabile
        Dim p, v As String, coloreretta As Color
        Dim c As Integer
        coloreretta = DataGridView1.CurrentRow.DefaultCellStyle.BackColor
        ' Rows with f' = 0 are plotted in black rather than in their white row colour.
        If coloreretta = Color.White Then coloreretta = Color.Black
        ' c is 1 or 0 from the rendering checkbox. It goes to both grid rows and both tracing
        ' calls.
        If FrmImpostazioni.CheckBoxRendering.Checked = True Then
            c = 1
        Else
            c = 0
        End If

        ' These texts are the entries shown in FrmGrafico's object list. The grid rows added below
        ' carry the drawing data in the same order.
        p = "PUNTO (" & x0 & "; " & y0 & ")"
        v = "VETTORE (1; " & dfdx & ") APPLICATO IN (" & x0 & "; " & y0 & "); NORM; K=1"
        'Tracciamento nella cartella degli oggetti e nella grafica
        ControllaPuntoForzato()
        FrmGrafico.ListBoxOggetti.Items.Add(p)
        FrmGrafico.ListBoxOggetti.Items.Add(v)
        'Dati (consideriamo il punto leggermente più di "spessore")
        FrmGrafico.DataGridOggetti.Rows.Add(coloreretta, 1, 1, 0, 100, 1, 0, "PUNTO", x0, y0, 3, 0, 0, 0, 20, c)
        FrmGrafico.DataGridOggetti.Rows.Add(coloreretta, 1, 1, 0, 100, 1, 0, "VETTORE", x0, y0, 5, 1, dfdx, "NORM; K=1", 20, c)
        FrmGrafico.PictureBox2.BackColor = coloreretta
        ' One list entry and one grid row are added per object, two in all, so cont_grafici
        ' advances by 2. Index cont_grafici + 1 is the second of the two new entries when
        ' cont_grafici counts the entries already there.
        FrmGrafico.ListBoxOggetti.SelectedIndex = cont_grafici + 1
        cont_grafici = cont_grafici + 2
        TracciaPunto(x0, y0, 3, coloreretta, c)
        'Versore tangente----------------------------------------------------
        Dim mod0 As Double
        ' The string dfdx is converted to a number implicitly. The tangent (1, f') is divided by
        ' its length: for f' = 0.75, mod0 = 1.25 and the vector is (0.8, 0.6).
        mod0 = Math.Sqrt(1 + dfdx ^ 2)
        TracciaVettore(x0, y0, 1 / mod0, dfdx / mod0, coloreretta, 1, 0, c)
    End Sub
    ''' <summary>
    ''' Used for Min, Max and step, where parameters are not accepted. Codes other than 1 to 4 show
    ''' no message.
    ''' </summary>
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
    ''' <summary>
    ''' Used for the function text, where code 2 may also mean an undeclared parameter.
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

    Private Sub CopiaToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles CopiaToolStripMenuItem.Click
        If DataGridView1.RowCount = 0 Then Exit Sub
        ' Only the first selected cell is copied, even when several are selected.
        Clipboard.SetText(DataGridView1.SelectedCells.Item(0).Value)
    End Sub

    Private Sub Label5_Click(sender As Object, e As EventArgs) Handles Label5.Click
        MsgBox("Tabella x, f'(x)" & vbCrLf & vbCrLf & _
               "Riga arancione: f' positiva, f crescente" & vbCrLf & _
               "Riga verde: f' negativa, f decrescente" & vbCrLf & _
               "Riga bianca: f'=0, POSSIBILE punto di max o min per f" & vbCrLf & vbCrLf & _
               "Doppio clic sulla riga: traccia il versore tangente al grafico di f(x)" & vbCrLf & _
               "Clic col destro: menu contestuale", MsgBoxStyle.Information, "Tabella x, f'(x)")
    End Sub

    Private Sub Label5_MouseEnter(sender As Object, e As EventArgs) Handles Label5.MouseEnter
        Label5.ForeColor = Color.DodgerBlue
    End Sub

    Private Sub Label5_MouseLeave(sender As Object, e As EventArgs) Handles Label5.MouseLeave
        Label5.ForeColor = Color.DarkBlue
    End Sub

    Private Sub SalvaToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles SalvaToolStripMenuItem.Click
        Dim i, n As Integer
        With DataGridView1

            ' n is read once, before the dialog opens.
            n = .RowCount
            'Sceglie il file da salvare
            SaveFileDialog1.RestoreDirectory = False
            SaveFileDialog1.DefaultExt = "txt"
            If SaveFileDialog1.ShowDialog() = DialogResult.OK Then
                ' FileMode.Create overwrites an existing file. Each line holds x and f' separated
                ' by a tab, and the f column is not written.
                Dim miofile As New FileStream(SaveFileDialog1.FileName, IO.FileMode.Create, IO.FileAccess.Write)
                Dim myStreamWriter As New StreamWriter(miofile)
                For i = 0 To n - 1
                    myStreamWriter.WriteLine(.Item(0, i).Value + vbTab + .Item(1, i).Value)
                Next
                ' The StreamWriter itself is never closed, so this Flush is what moves its
                ' buffered text into the FileStream before that stream is closed.
                myStreamWriter.Flush() ' pulisco il buffer

                miofile.Close() 'Chiudo il file
            End If
        End With
    End Sub

End Class
