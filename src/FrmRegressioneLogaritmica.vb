''' <summary>
''' Fits y = A + B·ln(x) by least squares to the x, y pairs typed into the grid or imported from a
''' tab-separated text file, then shows the equation and the points' centroid. PulsOk_Click checks
''' and normalizes the grid cells, computes the coefficients, and registers the curve in FrmGrafico
''' (list text plus a settings row) and in FrmCronologia. The data string and the four checkbox
''' flags it stores in DataGridOggetti are read back by ImpostaValoriDefault, so both methods must
''' keep the same format and column positions. The last grid row is never read, saved or counted as
''' data.
''' </summary>
Public Class FrmRegressioneLogaritmica

    Private Sub PulsOk_Click(sender As Object, e As EventArgs) Handles PulsOk.Click
        Dim coeffA, coeffB, eq As String
        Dim n As Integer
        Dim sx, sy, sxq, a, b As Double
        Dim suff1, colVis, stileVis, appaiatoVis, spessVis, etich_scarti, appaiatoSc As String
        Dim quadr_scarti As String
        ' The row count includes the final grid row, which is skipped everywhere; data rows are 0
        ' to n-2, so n < 3 means fewer than two usable pairs.
        n = DataGridView1.Rows.Count
        If n > 2000 Then
            MsgBox("Sono state inserite più di 2000 coppie di dati", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly)
            Exit Sub
        End If
        If n < 3 Then
            MsgBox("Inserire almeno due coppie x, y di dati", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly)
            Exit Sub
        End If
        Dim i As Integer
        Dim xx(n - 2) As Double
        Dim yy(n - 2) As Double
        With DataGridView1
            For i = 0 To n - 2
                Try
                    eq = .Item(0, i).Value
                    ' Dots become commas before CDbl, and the parsed value is written back to the
                    ' cell, so the later read into xx/yy and the saved data string both use the
                    ' normalized text.
                    eq = Replace(eq, ".", ",")
                    a = CDbl(eq)
                    .Item(0, i).Value = a.ToString
                    ' x must be positive because it later goes through Math.Log; zero or a
                    ' negative value stops the method with that cell selected.
                    If a <= 0 Then
                        .CurrentCell = DataGridView1.Item(0, i)
                        MsgBox("I dati x devono essere maggiori di zero", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly)
                        Exit Sub
                    End If
                Catch ex As Exception
                    .CurrentCell = DataGridView1.Item(0, i)
                    MsgBox("Caratteri non consentiti nel formato numerico", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly)
                    Exit Sub
                End Try
                Try
                    eq = .Item(1, i).Value
                    eq = Replace(eq, ".", ",")
                    b = CDbl(eq)
                    .Item(1, i).Value = b.ToString
                Catch ex As Exception
                    .CurrentCell = DataGridView1.Item(1, i)
                    MsgBox("Caratteri non consentiti nel formato numerico", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly)
                    Exit Sub
                End Try
            Next i
            ' Arrays are filled only after every cell has passed validation, so an early Exit Sub
            ' never leaves them half filled.
            For i = 0 To n - 2
                xx(i) = .Item(0, i).Value
                yy(i) = .Item(1, i).Value
            Next i
        End With
        If CheckBox1.Checked = True Then
            colVis = " PUNTI VISUALIZZATI"
            spessVis = "1"
        Else
            colVis = " PUNTI NON VISUALIZZATI"
            spessVis = "0"
        End If
        If CheckBox2.Checked = True Then
            quadr_scarti = "; QUADRATO SCARTI"
            appaiatoSc = "1"
        Else
            quadr_scarti = ""
            appaiatoSc = "0"
        End If
        If CheckBox3.Checked = True Then
            etich_scarti = "; SCARTI"
            stileVis = "1"
        Else
            etich_scarti = ""
            stileVis = "0"
        End If
        If CheckBox4.Checked = True Then
            suff1 = "; BARICENTRO"
            appaiatoVis = "1"
        Else
            suff1 = ""
            appaiatoVis = "0"
        End If

        'Applicazione dei minimi quadrati----------------
        Dim ybarra_labile As Double
        ybarra_labile = 0
        For i = 0 To n - 2
            ybarra_labile = ybarra_labile + xx(i)
        Next i
        For i = 0 To n - 2
            xx(i) = Math.Log(xx(i))
        Next i
        sx = 0
        For i = 0 To n - 2
            sx = sx + xx(i)
        Next i
        sy = 0
        For i = 0 To n - 2
            ' Despite its name, sy holds the sum of ln(x)·y, while sommax below holds the sum of
            ' y.
            sy = sy + xx(i) * yy(i)
        Next i
        sxq = 0
        For i = 0 To n - 2
            sxq = sxq + Math.Pow(xx(i), 2)
        Next i
        Dim sommax As Double = 0
        For i = 0 To n - 2
            sommax = sommax + yy(i)
        Next i
        ' n_cifre is the number of data pairs. Example: points (1, 2) and (e, 5) give ln x = 0 and
        ' 1, so N=2, Σln x=1, Σln x·y=5, Σ(ln x)²=1, Σy=7, then B=(2·5−7·1)/(2·1−1)=3 and
        ' A=(7−3·1)/2=2, i.e. y=2+3ln(x).
        Dim n_cifre = n - 1
        coeffB = Format(((n_cifre * sy - sommax * sx) / (n_cifre * sxq - Math.Pow(sx, 2))), "0.########")
        ' A is computed from the B already rounded to eight decimals and parsed back, so A is
        ' consistent with the B that is displayed.
        coeffA = Format((sommax - CDbl(coeffB) * sx) / n_cifre, "0.########")
        '-------------------------------------------------
        If coeffA = "Non un numero reale" Or coeffB = "Non un numero reale" Then
            MsgBox("Impossibile procedere", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        'Costruzione e visualizzazione dell'equazione---
        eq = coeffA & TermineMonomiale("ln(x)", coeffB, False)
        ' When A formats as "0" the constant term is dropped, by replacing "0+" with nothing, or
        ' "0-" with "-" so the sign of B is kept.
        If coeffA = "0" And CDbl(coeffB) > 0 Then
            eq = Replace(eq, "0+", "") 'Non interessa la parte vuota che appare quando b>0
        End If
        If coeffA = "0" And CDbl(coeffB) < 0 Then
            eq = Replace(eq, "0-", "-") 'Non interessa la parte vuota che appare quando b<0
        End If
        ' The centroid is (mean of the raw x values, mean of y); it is always shown, whatever the
        ' state of CheckBox4.
        TextBoxEquazione.Text = "y= " & eq & vbCrLf & "Coord. baricentro punti= (" & Format((ybarra_labile / n_cifre), "0.########") & "; " & Format((sommax / n_cifre), "0.########") & ")"
        '------------------------------------------------
        'Memorizzazione della curva nella FrmGrafico
        With FrmGrafico
            ' eq is reused to build the stored data string "x|y;x|y;…", with every pair ending in
            ' ";"; ImpostaValoriDefault relies on that terminator to split it.
            eq = ""
            For i = 0 To n - 2
                eq = eq + DataGridView1.Item(0, i).Value + "|" + DataGridView1.Item(1, i).Value + ";"
            Next i
            .ListBoxOggetti.Items.Add("CURVA DI REGRESSIONE LOGARITMICA; DATI: " + eq + colVis + suff1 + etich_scarti + quadr_scarti)
            .ListBoxOggetti.SelectedIndex = cont_grafici
            ' Column 8 holds the data string and columns 9, 11, 12 and 13 hold the flags for
            ' CheckBox1, CheckBox4, CheckBox3 and CheckBox2; ImpostaValoriDefault reads those same
            ' indexes.
            .DataGridOggetti.Rows.Add(Me.BackColor, 0, 1, 0, 100, 0, 0, "REGRESLOG", eq, spessVis, 0, appaiatoVis, stileVis, appaiatoSc)
        End With
        cont_grafici += 1  'incrementa contatore grafici

        ControllaPuntoForzato()
        'Memorizzazione in cronologia
        FrmCronologia.ListBoxCronologia.Items.Add("CURVA DI REGRESSIONE LOGARITMICA; DATI: " + eq + colVis + suff1 + etich_scarti + quadr_scarti)
        FrmCronologia.num_oggetti += 1
        ' num_oggetti is incremented first, so num_oggetti - 1 selects the entry just added.
        FrmCronologia.ListBoxCronologia.SelectedIndex = FrmCronologia.num_oggetti - 1
        FrmGrafico.Focus()
    End Sub

    Private Sub PulsImporta_Click(sender As Object, e As EventArgs) Handles PulsImporta.Click
        Try
            Dim eq1, eq2 As String
            Dim pos As Integer
            Dim carattere As Char
            With OpenFileDialog1
                'Imped. la perd. della directory di lav..
                .RestoreDirectory = False

                'Visual. elenco file di estens. .txt..
                .DefaultExt = "txt"

                'Se viene selez. un file e sono premuti
                'OK o Apri, esegue...
                If (.ShowDialog() = Windows.Forms.DialogResult.OK) Then

                    'Crea oggetto file stream, stream reader...
                    Dim fs As New IO.FileStream(.FileName, IO.FileMode.Open,
                    IO.FileAccess.Read)
                    Dim sr As New IO.StreamReader(fs)

                    Dim r As String
                    ' Imported pairs replace the grid contents rather than being appended.
                    DataGridView1.Rows.Clear()
                    'Leggi e visualizza le coppie x, y nel DataGrid
                    carattere = Chr(9) 'tabulazione
                    ' Each line is split at its first tab: text before it is x, the rest is y. A
                    ' line without a tab gives pos = 0, so Mid gets length -1 and throws, and the
                    ' Catch clears the grid.
                    Do While sr.Peek >= 0
                        r = sr.ReadLine()
                        pos = InStr(r, carattere)
                        eq1 = Mid(r, 1, pos - 1)
                        eq2 = Mid(r, pos + 1)

                        DataGridView1.Rows.Add(eq1, eq2)
                    Loop

                    'Chiudi stream file...
                    fs.Close()

                End If
            End With
            ' The previous equation is cleared because it no longer matches the grid.
            TextBoxEquazione.Text = ""
        Catch ex As Exception
            DataGridView1.Rows.Clear()
            MsgBox("Questo file non può essere letto da EffeDiX" & vbCrLf & "(il formato del file non è compatibile oppure il file è utilizzato da un altro programma)", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly)
        End Try

    End Sub

    Private Sub PulsCancella_Click(sender As Object, e As EventArgs) Handles PulsCancella.Click
        DataGridView1.Rows.Clear() 'Svuota il DataGridView1
        TextBoxEquazione.Text = ""
    End Sub

    Private Sub PulsCancRiga_Click(sender As Object, e As EventArgs) Handles PulsCancRiga.Click
        Try
            Dim riga As Integer
            ' If no cell is current, or the row can't be removed, the exception is swallowed and
            ' nothing changes.
            riga = DataGridView1.CurrentCell.RowIndex
            DataGridView1.Rows.RemoveAt(riga) 'Elimina la riga corrente
            TextBoxEquazione.Text = ""
        Catch ex As Exception

        End Try
    End Sub

    Private Sub Label1_Click(sender As Object, e As EventArgs) Handles Label1.Click
        MsgBox("I dati x e y devono essere numeri interi o decimali: non sono consentiti valori simbolici o parametri." & vbCrLf & vbCrLf & "I dati possono essere importati da un file testo (txt) delimitato da tabulazione (utilizzare ad esempio Excel per creare un file di questo tipo, disponendo i dati su due colonne).", MsgBoxStyle.Information, "Regressione logaritmica")
    End Sub

    Private Sub Label1_MouseEnter(sender As Object, e As EventArgs) Handles Label1.MouseEnter
        Label1.ForeColor = Color.DodgerBlue
    End Sub

    Private Sub Label1_MouseLeave(sender As Object, e As EventArgs) Handles Label1.MouseLeave
        Label1.ForeColor = Color.DarkBlue
    End Sub


    Private Sub SalvaToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles SalvaToolStripMenuItem.Click
        Dim nriga, riga As Integer
        With DataGridView1
            nriga = .RowCount
            ' Salva l'elenco in un file...
            SaveFileDialog1.RestoreDirectory = False
            SaveFileDialog1.DefaultExt = "txt"
            If (SaveFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK) Then
                Try

                    'Crea un file e prepara la scrittura...
                    Dim fs As New IO.FileStream(SaveFileDialog1.FileName,
                    IO.FileMode.Create, IO.FileAccess.Write)
                    Dim sw As New IO.StreamWriter(fs)

                    'Scrive sul file
                    For riga = 0 To nriga - 2
                        sw.WriteLine(.Item(0, riga).Value + vbTab + .Item(1, riga).Value)
                    Next riga

                    'Alla fine chiudi il file...
                    sw.Flush()
                    fs.Close()
                Catch ex As Exception
                    MsgBox("Impossibile salvare il file" & vbCrLf & "(il file potrebbe essere utilizzato da un altro programma)", MsgBoxStyle.Exclamation)
                End Try
            End If
        End With
    End Sub

    ''' <summary>
    ''' i is a row index in FrmGrafico.DataGridOggetti; the grid and the four checkboxes are rebuilt
    ''' from that stored row.
    ''' </summary>
    Sub ImpostaValoriDefault(i As Integer)
        DataGridView1.Rows.Clear()
        Dim s, st As String
        s = FrmGrafico.DataGridOggetti.Item(8, i).Value
        ' Each pass takes one "x|y" record up to the next ";" and drops it from s; the loop ends
        ' when s is empty, so a record without its terminating ";" makes Mid throw.
        Do While s <> ""
            Dim r, x, y As String
            Dim pos, pos2 As Integer
            pos = InStr(s, ";")
            r = Mid(s, 1, pos - 1)
            pos2 = InStr(r, "|")
            x = Mid(r, 1, pos2 - 1)
            y = Mid(r, pos2 + 1)
            DataGridView1.Rows.Add(x, y)
            s = Mid(s, pos + 1)
        Loop
        st = FrmGrafico.DataGridOggetti.Item(9, i).Value
        ' A checkbox is ticked only when its stored flag is exactly "1"; any other value clears
        ' it.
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
        TextBoxEquazione.Text = ""
    End Sub


End Class
