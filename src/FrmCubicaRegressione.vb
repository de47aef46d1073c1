''' <summary>
''' Collects x, y pairs in a grid and checks that they are numbers. It then obtains cubic regression
''' coefficients from Regressione_cubica and shows the equation and the centroid of the points. The
''' result is added as a plot object on FrmGrafico and as a history line on FrmCronologia. The pairs
''' are stored as one "x|y;" string, and the checkbox states as "1"/"0" flags in set columns of
''' DataGridOggetti. ImpostaValoriDefault reads those columns back to rebuild the form. Every loop
''' treats the grid's last row as the blank entry row, not as data. Import and save use
''' tab-delimited text with one pair per line.
''' </summary>
Public Class FrmCubicaRegressione

    Private Sub PulsOk_Click(sender As Object, e As EventArgs) Handles PulsOk.Click

        Dim str, temp As String
        Dim temp2 As String
        Dim str_scarti As String
        Dim x() As Double
        Dim y() As Double
        Dim x0, y0, xm, ym As Double
        Dim a, b, c, d As String
        Dim str_grafici, str_prima As String
        Dim vis_grafici, vis_scarti, vis_barice As String
        Dim i As Integer
        Dim numero_punti As Integer

        ' Data rows run from 0 to numero_punti - 2 because the last row is the entry row. A count
        ' of 5 therefore means four pairs, the minimum the message asks for, and the 2000 limit
        ' allows at most 1999 pairs.
        numero_punti = DataGridView1.Rows.Count
        If numero_punti > 2000 Then
            MsgBox("Sono state inserite più di 2000 coppie di dati", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        If numero_punti < 5 Then
            MsgBox("Inserire almeno quattro coppie x, y di dati", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        ReDim x(0 To numero_punti - 2)
        ReDim y(0 To numero_punti - 2)

        With DataGridView1
            For i = 0 To numero_punti - 2
                Try
                    temp = .Item(0, i).Value
                    ' Dots become commas before CDbl, which parses with the current culture, so
                    ' "3.5" reads as 3,5 where the comma is the decimal separator. The parsed
                    ' value is written back, so the cell holds a normalized string that the second
                    ' loop and the serialized data string both reuse.
                    temp = Replace(temp, ".", ",")
                    x0 = CDbl(temp)
                    .Item(0, i).Value = x0.ToString
                Catch ex As Exception
                    ' On a bad cell the cursor moves to that cell and the whole click stops before
                    ' any array is filled.
                    .CurrentCell = DataGridView1.Item(0, i)
                    MsgBox("Caratteri non consentiti nel formato numerico", MsgBoxStyle.Exclamation)
                    Exit Sub
                End Try
                Try
                    temp = .Item(1, i).Value
                    temp = Replace(temp, ".", ",")
                    y0 = CDbl(temp)
                    .Item(1, i).Value = y0.ToString
                Catch ex As Exception
                    .CurrentCell = DataGridView1.Item(1, i)
                    MsgBox("Caratteri non consentiti nel formato numerico", MsgBoxStyle.Exclamation)
                    Exit Sub
                End Try
            Next

            ' This second pass converts the normalized cell text to Double. It runs only after
            ' every cell has parsed in the loop above.
            For i = 0 To numero_punti - 2
                x(i) = .Item(0, i).Value
                y(i) = .Item(1, i).Value
            Next
        End With

        ' Each checkbox gives a label fragment for the list entries and a "1"/"0" flag for the
        ' plot object row.
        If CheckBox1.Checked Then
            vis_grafici = " PUNTI VISUALIZZATI"
            str_grafici = "1"
        Else
            vis_grafici = " PUNTI NON VISUALIZZATI"
            str_grafici = "0"
        End If

        If CheckBox2.Checked Then
            str = "; QUADRATO SCARTI"
            str_prima = "1"
        Else
            str = ""
            str_prima = "0"
        End If

        If CheckBox3.Checked Then
            str_scarti = "; SCARTI"
            vis_scarti = "1"
        Else
            str_scarti = ""
            vis_scarti = "0"
        End If

        If CheckBox4.Checked Then
            temp2 = "; BARICENTRO"
            vis_barice = "1"
        Else
            temp2 = ""
            vis_barice = "0"
        End If

        a = ""
        b = ""
        c = ""
        d = ""
        Regressione_cubica(x, y, numero_punti - 1, a, b, c, d)        'procedura per il calcolo dei coefficienti a, b, c, d per la regressione cubica

        ' The coefficients come back as strings in a, b, c and d, which start empty. An a that is
        ' still empty after the call stops the procedure before anything is plotted.
        If a = "" Then
            MsgBox("Impossibile procedere", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        ' The terms are joined from the highest power down to the constant. An empty result
        ' becomes "0", and a leading "+" is removed so the equation does not begin with a plus
        ' sign.
        temp = TermineMonomiale("x^3", a, True) & TermineMonomiale("x^2", b, False) & TermineMonomiale("x", c, False) & TermineMonomiale("", d, False)
        If temp = "" Then temp = "0"
        If Mid(temp, 1, 1) = "+" Then temp = Mid(temp, 2)

        ' xm and ym start at zero and add up the coordinates. Dividing by numero_punti - 1, the
        ' number of pairs, gives the centroid. For example, pairs (1,2), (3,4), (5,6), (7,8) sum
        ' to 16 and 20, giving (4; 5), shown with up to eight decimals.
        For i = 0 To numero_punti - 2
            xm = xm + x(i)
        Next

        For i = 0 To numero_punti - 2
            ym = ym + y(i)
        Next

        TextBoxEquazione.Text = "y= " & temp & vbCrLf & "Coord. baricentro punti= (" & Format(xm / (numero_punti - 1), "0.########") & "; " & Format(ym / (numero_punti - 1), "0.########") & ")"

        With FrmGrafico
            ' temp is reused here to serialize the pairs as "x|y;" items, each ending in a
            ' semicolon, for example "1|2;3,5|4;". ImpostaValoriDefault parses this same format.
            temp = ""
            For i = 0 To numero_punti - 2
                temp = temp + DataGridView1.Item(0, i).Value + "|" + DataGridView1.Item(1, i).Value + ";"
            Next

            .ListBoxOggetti.Items.Add("CUBICA DI REGRESSIONE; DATI: " & temp & vis_grafici & temp2 & str_scarti & str)
            ' The new item is selected through cont_grafici, the shared object counter, read
            ' before it is incremented below.
            .ListBoxOggetti.SelectedIndex = cont_grafici
            ' Column positions matter: 8 holds the data string, 9 the points flag, 11 the centroid
            ' flag, 12 the residuals flag and 13 the squared-residuals flag. ImpostaValoriDefault
            ' reads these same indices.
            .DataGridOggetti.Rows.Add(BackColor, 0, 1, 0, 100, 0, 0, "CUBICAREGRES", temp, str_grafici, 0, vis_barice, vis_scarti, str_prima)
        End With

        cont_grafici = cont_grafici + 1
        ControllaPuntoForzato()

        ' The history line repeats the plot list label. num_oggetti is incremented first, so
        ' num_oggetti - 1 selects the line just added.
        FrmCronologia.ListBoxCronologia.Items.Add("CUBICA DI REGRESSIONE; DATI: " & temp & vis_grafici & temp2 & str_scarti & str)
        FrmCronologia.num_oggetti += 1
        FrmCronologia.ListBoxCronologia.SelectedIndex = FrmCronologia.num_oggetti - 1

        FrmGrafico.Focus()
    End Sub

    Private Sub PulsImporta_Click(sender As Object, e As EventArgs) Handles PulsImporta.Click
        Dim val_x, val_y As String
        Dim pos As Integer
        Dim c As Char
        Dim vari_stati_di_visual As String

        Try             'se il file è importato da una versione precedente di EffeDiX si verifica un errore e quindi il messaggio di warning
            With OpenFileDialog1
                .RestoreDirectory = False
                .DefaultExt = "txt"
                If .ShowDialog = Windows.Forms.DialogResult.OK Then
                    Dim obj As System.IO.FileStream
                    obj = New System.IO.FileStream(.FileName, System.IO.FileMode.Open, System.IO.FileAccess.Read)
                    Try
                        Dim rd As System.IO.StreamReader
                        rd = New System.IO.StreamReader(obj)
                        DataGridView1.Rows.Clear()
                        c = Chr(9)

                        ' Each line is split at its first tab: the text before it is x and the
                        ' rest is y. A line without a tab gives pos 0 and a negative length for
                        ' Mid, which throws; the outer Catch then clears the grid and shows the
                        ' message. Values are not checked as numbers here; PulsOk_Click does that.
                        While rd.Peek >= 0
                            vari_stati_di_visual = rd.ReadLine()
                            pos = InStr(vari_stati_di_visual, c)
                            val_x = Mid(vari_stati_di_visual, 1, pos - 1)
                            val_y = Mid(vari_stati_di_visual, pos + 1)
                            DataGridView1.Rows.Add(val_x, val_y)
                        End While

                    Finally
                        ' The stream is closed here even when a line fails, before the outer
                        ' handler runs.
                        obj.Close()
                    End Try
                End If
            End With
            ' The equation is cleared so the old result is not shown next to the imported data.
            TextBoxEquazione.Text = ""
        Catch ex As Exception
            DataGridView1.Rows.Clear()
            MsgBox("Questo file non può essere letto da EffeDiX" & vbCrLf & "(il formato del file non è compatibile oppure il file è utilizzato da un altro programma)", MsgBoxStyle.Exclamation)
        End Try

    End Sub

    Private Sub PulsCancella_Click(sender As Object, e As EventArgs) Handles PulsCancella.Click
        DataGridView1.Rows.Clear()
        TextBoxEquazione.Text = ""
    End Sub

    Private Sub PulsCancRiga_Click(sender As Object, e As EventArgs) Handles PulsCancRiga.Click
        Dim i As Integer

        Try
            ' If there is no current cell or the row cannot be removed, the exception is swallowed
            ' and the grid stays as it was.
            i = DataGridView1.CurrentCell.RowIndex
            DataGridView1.Rows.RemoveAt(i)
            TextBoxEquazione.Text = ""
        Catch ex As Exception

        End Try

    End Sub

    Private Sub Label1_Click(sender As Object, e As EventArgs) Handles Label1.Click
        MsgBox("I dati x e y devono essere numeri interi o decimali: non sono consentiti valori simbolici o parametri." & vbCrLf & vbCrLf & "I dati possono essere importati da un file testo (txt) delimitato da tabulazione (utilizzare ad esempio Excel per creare un file di questo tipo, disponendo i dati su due colonne).", MsgBoxStyle.Information, "Cubica di regressione")
    End Sub

    Private Sub Label1_MouseEnter(sender As Object, e As EventArgs) Handles Label1.MouseEnter
        ' The colour change on hover marks the label as clickable for the help message.
        Label1.ForeColor = Color.DodgerBlue
    End Sub

    Private Sub Label1_MouseLeave(sender As Object, e As EventArgs) Handles Label1.MouseLeave
        Label1.ForeColor = Color.DarkBlue
    End Sub

    Private Sub SalvaToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles SalvaToolStripMenuItem.Click
        Dim i, dataRow As Integer

        With DataGridView1
            dataRow = .RowCount
            SaveFileDialog1.RestoreDirectory = False
            SaveFileDialog1.DefaultExt = "txt"
            If SaveFileDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
                Try
                    Dim obj As System.IO.FileStream
                    obj = New System.IO.FileStream(SaveFileDialog1.FileName, System.IO.FileMode.Create, System.IO.FileAccess.Write)
                    Dim wr As System.IO.StreamWriter
                    wr = New System.IO.StreamWriter(obj)
                    ' The loop stops at RowCount - 2 to skip the entry row. It writes one
                    ' "x<tab>y" line per pair, the format PulsImporta_Click reads.
                    For i = 0 To dataRow - 2
                        wr.WriteLine(.Item(0, i).Value + vbTab + .Item(1, i).Value)
                    Next

                    wr.Flush()
                    obj.Close()
                Catch ex As Exception
                    MsgBox("Impossibile salvare il file" & vbCrLf & "(il file potrebbe essere utilizzato da un altro programma)", MsgBoxStyle.Exclamation)
                End Try
            End If
        End With
    End Sub

    ''' <summary>
    ''' Rebuilds the form from row i of FrmGrafico.DataGridOggetti, undoing what PulsOk_Click stored
    ''' there. The grid comes from the data string in column 8 and the checkboxes from the flag
    ''' columns.
    ''' </summary>
    Sub ImpostaValoriDefault(ByVal i As Integer)
        Dim str As String
        Dim val_x, val_y As String
        Dim pos1, pos2 As Integer

        DataGridView1.Rows.Clear()
        str = FrmGrafico.DataGridOggetti.Item(8, i).Value
        ' Each pass cuts the text up to the next ";" and splits it at "|", so "1|2;3,5|4;" gives
        ' rows (1, 2) and (3,5, 4). The loop ends when the string is empty, which relies on every
        ' pair ending with ";".
        Do Until str = ""
            pos1 = InStr(str, ";")
            val_x = Mid(str, 1, pos1 - 1)
            pos2 = InStr(val_x, "|")
            val_y = Mid(val_x, pos2 + 1)
            val_x = Mid(val_x, 1, pos2 - 1)
            DataGridView1.Rows.Add(val_x, val_y)
            str = Mid(str, pos1 + 1)
        Loop

        str = FrmGrafico.DataGridOggetti.Item(9, i).Value

        ' Flags map back as column 9 to CheckBox1, 13 to CheckBox2, 12 to CheckBox3 and 11 to
        ' CheckBox4, mirroring how PulsOk_Click wrote them.
        If FrmGrafico.DataGridOggetti.Item(9, i).Value = "1" Then
            CheckBox1.Checked = True
        Else
            CheckBox1.Checked = False
        End If

        If FrmGrafico.DataGridOggetti.Item(13, i).Value = "1" Then
            CheckBox2.Checked = True
        Else
            CheckBox2.Checked = False
        End If

        If FrmGrafico.DataGridOggetti.Item(12, i).Value = "1" Then
            CheckBox3.Checked = True
        Else
            CheckBox3.Checked = False
        End If

        If FrmGrafico.DataGridOggetti.Item(11, i).Value = "1" Then
            CheckBox4.Checked = True
        Else
            CheckBox4.Checked = False
        End If

        ' The equation box is emptied because no fit has been computed yet for the reloaded data.
        TextBoxEquazione.Text = ""
    End Sub

End Class
