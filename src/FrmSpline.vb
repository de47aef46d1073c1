''' <summary>
''' Collects up to 2000 (x, y) pairs in a grid, checks and sorts them, and adds them to FrmGrafico
''' as a natural cubic spline entry. PulsOk_Click turns each cell into a number, sorts the pairs by
''' x and rejects repeated x values. It then writes the pairs as "x|y;" text into column 8 of
''' FrmGrafico.DataGridOggetti, with the node marker size in column 9. ImpostaValoriDefault does the
''' reverse, rebuilding the grid and radio buttons from a stored row. Pairs can also be loaded from
''' or saved to tab-delimited text files that use the same two-column layout.
''' </summary>
Public Class FrmSpline

    Private Sub PulsOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PulsOk.Click
        Dim n, nn As Integer
        Dim c As String
        Dim xa, xb, y As Double
        With DataGridView1
            ' Rows.Count includes the empty new-row placeholder at the bottom, so the grid holds n
            ' - 1 pairs: 2001 rows means 2000 pairs, and the minimum of 4 rows means 3 pairs.
            n = .Rows.Count
            If n > 2001 Then
                MsgBox("Sono state inserite più di 2000 coppie di dati", 48)
                Exit Sub
            End If
            If n < 4 Then
                MsgBox("Inserire almeno tre coppie x, y di dati", vbExclamation)
                Exit Sub
            End If
            'Controllo se esistono punti e li sostituisco con virgole
            For r As Integer = 0 To n - 2
                Try
                    c = CStr(.Item(0, r).Value)
                    c = Replace(c, ".", ",")
                    xa = CDbl(c)
                    .Item(0, r).Value = xa.ToString
                Catch ex As Exception
                    .CurrentCell = DataGridView1.Item(0, r)
                    MsgBox("Caratteri non consentiti nel formato numerico", vbExclamation)
                    Exit Sub
                End Try
                Try
                    c = CStr(.Item(1, r).Value)
                    c = Replace(c, ".", ",")
                    y = CDbl(c)
                    .Item(1, r).Value = y.ToString
                Catch ex As Exception
                    .CurrentCell = DataGridView1.Item(1, r)
                    MsgBox("Caratteri non consentiti nel formato numerico", vbExclamation)
                    Exit Sub
                End Try
            Next
            Dim v(), w() As Double
            ReDim v(n - 2), w(n - 2)
            ' Copies the pairs into parallel arrays. Array.Sort(v, w) then sorts by x and moves
            ' each y along with its x.
            For i As Integer = 0 To n - 2
                v(i) = CDbl(.Item(0, i).Value)
                w(i) = CDbl(.Item(1, i).Value)
            Next
            'Ordinamento lungo x crescente dei dati
            Array.Sort(v, w)
            'Formattazione in u nuova tabella
            For i As Integer = 0 To n - 2
                .Item(0, i).Value = Format(v(i), "0.############")
                .Item(1, i).Value = Format(w(i), "0.############")
            Next
            'verifica duplicazione x
            For i As Integer = 0 To n - 3
                xa = CDbl(.Item(0, i).Value)
                xb = CDbl(.Item(0, i + 1).Value)
                If xa = xb Then
                    .Item(0, i + 1).Selected = True
                    .CurrentCell = DataGridView1.Item(0, i + 1)
                    MsgBox("I valori di x devono essere distinti" + vbCrLf + "Primo valore non accettabile x=" + .Item(0, i + 1).Value, 48)
                    Exit Sub
                End If
            Next
        End With
        Dim s As String
        Dim marker, k As Integer
        ' marker is the node size stored in column 9 of the plot row: 0 for hidden nodes, or 3, 5
        ' or 7. ImpostaValoriDefault maps it back to the same buttons.
        If RadioButton0.Checked = True Then
            s = " NODI NON VISUALIZZATI"
            marker = (0)
        ElseIf RadioButton1.Checked = True Then
            s = " NODI PICCOLI"
            marker = (3)
        ElseIf RadioButton2.Checked = True Then
            s = " NODI MEDI"
            marker = (5)
        Else
            s = " NODI GRANDI"
            marker = (7)
        End If
        With FrmGrafico
            c = ""
            ' Writes each pair as x|y; so rows (1, 2) and (3, 4) give "1|2;3|4;". The trailing
            ' semicolon is what lets the parse loop in ImpostaValoriDefault end.
            For i As Integer = 0 To n - 2
                c = c + DataGridView1.Item(0, i).Value + "|" + DataGridView1.Item(1, i).Value + ";"
            Next
            .ListBoxOggetti.Items.Add("SPLINE CUBICA NATURALE; DATI: ..." & ";" & s)
            ' The new item is selected at index cont_grafici. The counter is then advanced so it
            ' matches the index of the next item added.
            .ListBoxOggetti.SelectedIndex = cont_grafici
            .DataGridOggetti.Rows.Add(Me.BackColor, 0, 1, 0, 100, 0, 0, "SPLINE", c, marker)
        End With
        cont_grafici += 1
        ' Row n - 2 is the last pair after sorting, so this checks the largest x. For example, a
        ' largest x of 0.3 shows the notice, but the spline has already been added.
        If Math.Abs(CDbl(DataGridView1.Item(0, n - 2).Value)) < 0.5 Then MsgBox("Se il valore x dell'ultima coppia di valori (x, y) è zero (o vicino a zero), l'algoritmo spline diventa instabile, utilizzare l'algoritmo alternativo (grafico a dispersione)", MsgBoxStyle.Information, "Spline cubica")
        FrmGrafico.Focus()
    End Sub

    ''' <summary>
    ''' Loads pairs from a text file, one pair per line, split at the first tab.
    ''' </summary>
    Private Sub PulsImporta_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PulsImporta.Click
        Dim s1, s2 As String
        Dim p As Integer
        Dim d As Char
        Try
            With Me.OpenFileDialog1
                .RestoreDirectory = False
                .DefaultExt = "txt"
                .FileName = "" 'Stringa
                If .ShowDialog() = DialogResult.OK Then
                    Dim fs As IO.FileStream
                    Dim sr As IO.StreamReader
                    fs = New IO.FileStream(.FileName, IO.FileMode.Open, IO.FileAccess.Read)
                    Try
                        sr = New IO.StreamReader(fs)
                        Me.DataGridView1.Rows.Clear()
                        d = Chr(Keys.Tab)
                        Dim s As String
                        Dim k As Integer
                        Do While sr.Peek >= 0
                            s = sr.ReadLine
                            ' If a line has no tab, k is 0 and Mid gets a length of -1, which
                            ' throws. The outer Catch then clears the partly filled grid and shows
                            ' the format message. The Finally block closes the stream on both
                            ' paths.
                            k = InStr(s, CStr(d))
                            s1 = Mid(s, 1, k - 1)
                            s2 = Mid(s, k + 1)
                            DataGridView1.Rows.Add(s1, s2)
                        Loop
                    Finally
                        fs.Close()
                    End Try
                End If
            End With
        Catch ex As Exception
            Me.DataGridView1.Rows.Clear()
            MsgBox("Questo file non può essere letto da EffeDiX" & vbCrLf & "(il formato del file non è compatibile oppure il file è utilizzato da un altro programma)", vbExclamation)
        End Try
    End Sub

    Private Sub PulsCancella_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PulsCancella.Click
        DataGridView1.Rows.Clear()
    End Sub


    ''' <summary>
    ''' Removes the row holding the current cell. Any exception, such as there being no current
    ''' cell, is swallowed, so the click then has no effect.
    ''' </summary>
    Private Sub PulsCancRiga_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PulsCancRiga.Click
        Try
            Dim r As Integer = DataGridView1.CurrentCell.RowIndex
            DataGridView1.Rows.RemoveAt(r)
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Label1 acts as a help link: clicking it shows the input rules, and the hover handlers below
    ''' change its colour.
    ''' </summary>
    Private Sub Label1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label1.Click
        MsgBox("I dati x e y devono essere numeri interi o decimali: non sono consentiti valori simbolici o parametri." & vbCrLf & vbCrLf & "Non sono consentite duplicazioni dei valori di x." & vbCrLf & vbCrLf & "Le coppie di dati (x, y) saranno disposte automaticamente secondo l'ordine crescente delle x (quindi possono essere inserite in un ordine qualsiasi)." & vbCrLf & vbCrLf & "I dati possono essere importati da un file testo (txt) delimitato da tabulazione (utilizzare ad esempio Excel per creare un file di questo tipo, disponendo i dati su due colonne).", 64, "Curva spline")
    End Sub

    Private Sub Label1_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label1.MouseEnter
        Label1.ForeColor = Color.DodgerBlue
    End Sub

    Private Sub Label1_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label1.MouseLeave
        Label1.ForeColor = Color.DarkBlue
    End Sub

    ''' <summary>
    ''' Writes each pair as x, tab, y, the layout PulsImporta_Click reads back. The loop stops at n
    ''' - 2 to skip the new-row placeholder.
    ''' </summary>
    Private Sub SalvaToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SalvaToolStripMenuItem.Click
        Dim n, r As Integer
        With DataGridView1
            n = .RowCount
            SaveFileDialog1.RestoreDirectory = False
            SaveFileDialog1.DefaultExt = "txt"
            If SaveFileDialog1.ShowDialog() = DialogResult.OK Then
                Try
                    Dim fs As IO.FileStream
                    Dim sw As IO.StreamWriter
                    fs = New IO.FileStream(SaveFileDialog1.FileName, IO.FileMode.Create, IO.FileAccess.Write)
                    sw = New IO.StreamWriter(fs)
                    For r = 0 To n - 2
                        sw.WriteLine(.Item(0, r).Value + vbTab + .Item(1, r).Value)
                    Next
                    sw.Flush()
                    fs.Close()
                Catch ex As Exception
                    MsgBox("Impossibile salvare il file" & vbCrLf & "(il file potrebbe essere utilizzato da un altro programma)", MsgBoxStyle.Exclamation)
                End Try
            End If
        End With
    End Sub

    ''' <summary>
    ''' Refills the grid from row i of FrmGrafico.DataGridOggetti, reversing the text layout built
    ''' in PulsOk_Click.
    ''' </summary>
    Public Sub ImpostaValoriDefault(ByVal i As Integer)
        DataGridView1.Rows.Clear()
        Dim valore0, valore1, s0 As String
        Dim a As Integer
        s0 = CStr(FrmGrafico.DataGridOggetti.Item(8, i).Value)
        ' Each pass cuts one "x|y;" segment off the front of s0 and splits it at the bar. The loop
        ' ends only when s0 is empty, so it relies on the text ending with a semicolon, as
        ' PulsOk_Click writes it.
        Do While s0 <> ""
            a = InStr(s0, ";")
            valore0 = Mid(s0, 1, a - 1) ' coppia chiave valore
            s0 = Mid(s0, a + 1)
            a = InStr(valore0, "|") ' dati della coppia separati da |
            valore1 = Mid(valore0, 1, a - 1)
            valore0 = Mid(valore0, a + 1)
            DataGridView1.Rows.Add(valore1, valore0)
        Loop
        s0 = CStr(FrmGrafico.DataGridOggetti.Item(9, i).Value)
        ' Any marker value other than 0, 3 or 5 selects the large-node button.
        If s0 = "0" Then
            RadioButton0.Checked = True
        ElseIf s0 = "3" Then
            RadioButton1.Checked = True
        ElseIf s0 = "5" Then
            RadioButton2.Checked = True
        Else
            RadioButton3.Checked = True
        End If
    End Sub
End Class
