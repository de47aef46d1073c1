''' <summary>
''' Fits a least-squares line y = mx + q to up to 2000 x, y pairs entered in a two-column grid, then
''' shows the equation, the linear correlation coefficient and the mean point of the data.
''' PulsOk_Click checks and normalizes the cells, computes the sums once and reuses them for the
''' slope, the intercept and r. It then adds a "RETTAREGRES" row to FrmGrafico.DataGridOggetti and a
''' line to FrmCronologia, and increments cont_grafici. That row stores the pairs as "x|y;" text and
''' the checkbox states as "1"/"0" flags, and ImpostaValoriDefault reads the same columns back to
''' refill the grid and checkboxes. Import and save both use one tab-separated pair per line.
''' </summary>
Public Class FrmRegressioneLineare

    Private Sub PulsOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PulsOk.Click
        Dim x, y As Double
        Dim ss, ss1, ss2, ss0, strvisual, ss_scarti, ss3, ss_baric, ss4 As String
        Dim num_riga As Integer
        ' The last grid row is never read as data, so the number of pairs is num_riga - 1; both
        ' limits below are checked against that count.
        num_riga = DataGridView1.Rows.Count
        If num_riga - 1 > 2000 Then
            MsgBox("Sono state inserite più di 2000 coppie di dati", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        If num_riga < 3 Then
            MsgBox("Inserire almeno due coppie x, y di dati", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        Dim num_dati As Integer
        Dim mat_x(num_riga - 2), mat_y(num_riga - 2) As Double
        With DataGridView1
            For num_dati = 0 To num_riga - 2
                Try
                    ss = .Item(0, num_dati).Value
                    ' Every dot becomes a comma, so CDbl reads "2.5" the same as "2,5" in a
                    ' culture that uses the comma as decimal mark; a cell that still fails to
                    ' convert gets the focus and the whole calculation stops.
                    ss = Replace(ss, ".", ",", 1)
                    x = CDbl(ss)
                    ' The converted number is written back to the cell, so the second loop and the
                    ' "x|y;" text built later both use the normalized form.
                    .Item(0, num_dati).Value = x.ToString
                Catch ex As Exception
                    .CurrentCell = DataGridView1.Item(0, num_dati)
                    MsgBox("Caratteri non consentiti nel formato numerico", MsgBoxStyle.Exclamation)
                    Exit Sub
                End Try
                Try
                    ss = .Item(1, num_dati).Value
                    ss = Replace(ss, ".", ",", 1)
                    y = CDbl(ss)
                    .Item(1, num_dati).Value = y.ToString
                Catch ex As Exception
                    .CurrentCell = DataGridView1.Item(1, num_dati)
                    MsgBox("Caratteri non consentiti nel formato numerico", MsgBoxStyle.Exclamation)
                    Exit Sub
                End Try
            Next
            For num_dati = 0 To num_riga - 2
                mat_x(num_dati) = CDbl(.Item(0, num_dati).Value)
                mat_y(num_dati) = CDbl(.Item(1, num_dati).Value)
            Next
        End With
        ' Each checkbox sets two things: a label appended to the description text and a "1"/"0"
        ' flag stored in the FrmGrafico row.
        If CheckBox1.Checked = True Then
            strvisual = " PUNTI VISUALIZZATI"
            ss1 = "1"
        Else
            strvisual = " PUNTI NON VISUALIZZATI"
            ss1 = "0"
        End If
        If CheckBox2.Checked = True Then
            ss0 = "; QUADRATO SCARTI"
            ss2 = "1"
        Else
            ss0 = ""
            ss2 = "0"
        End If
        If CheckBox3.Checked = True Then
            ss_scarti = "; SCARTI"
            ss3 = "1"
        Else
            ss_scarti = ""
            ss3 = "0"
        End If
        If CheckBox4.Checked = True Then
            ss_baric = "; BARICENTRO"
            ss4 = "1"
        Else
            ss_baric = ""
            ss4 = "0"
        End If
        '------------------------------------------
        Dim n, somma_x, somma_x1, somma_y, somma_xy, somma_x2 As Double
        Dim ss_m, ss_q As String
        n = num_riga - 1
        somma_x = 0
        For num_dati = 0 To num_riga - 2
            somma_x = somma_x + mat_x(num_dati)
        Next
        ' somma_x1 is a copy of somma_x; both appear in the formulas below and hold the same
        ' value.
        somma_x1 = somma_x
        somma_x2 = 0
        For num_dati = 0 To num_riga - 2
            somma_x2 = somma_x2 + mat_x(num_dati) ^ 2
        Next
        somma_y = 0
        For num_dati = 0 To num_riga - 2
            somma_y = somma_y + mat_y(num_dati)
        Next
        somma_xy = 0
        For num_dati = 0 To num_riga - 2
            somma_xy = somma_xy + mat_x(num_dati) * mat_y(num_dati)
        Next
        '------------------------------------------
        'm=(n*somma_xy-somma_x*somma_y)/(n*somma_x2-somma_x*somma_x)
        'q=(somma_x2*somma_y-somma_x*somma_xy)/(n*somma_x2-somma_x*somma_x)

        ss_m = Format((n * somma_xy - somma_x1 * somma_y) / (n * somma_x2 - somma_x * somma_x1), "0.########")
        ' q = (Σx²·Σy − Σx·Σxy) / (same denominator); for the example above (45−39)/6 = 1, giving
        ' y = 2x + 1.
        ss_q = Format((somma_x2 * somma_y - somma_x * somma_xy) / (n * somma_x2 - somma_x * somma_x1), "0.########")
        If ss_m = "Non un numero reale" Or ss_q = "Non un numero reale" Then
            MsgBox("Impossibile procedere", MsgBoxStyle.Exclamation)
            Exit Sub
        Else
            ss = TermineMonomiale("x", ss_m, True) + TermineMonomiale("", ss_q, False)
        End If
        ' If both terms come back empty the equation reads 0, and a leading plus sign is removed
        ' so the text begins with the first coefficient.
        If ss = "" Then ss = "0"
        If Mid(ss, 1, 1) = "+" Then ss = Mid(ss, 2)
        '------------------------------------------
        'Calcolo del coeff. di correlazione lin.
        Dim num_punti As Integer
        Dim somma_tot_x, somma_tot_y, somma_tot_xy, somma_tot_x2, somma_tot_y2, r As Double
        Dim ss_r As String
        num_punti = num_riga - 1
        somma_tot_x = somma_x
        somma_tot_y = somma_y
        somma_tot_xy = somma_xy
        somma_tot_x2 = somma_x2
        somma_tot_y2 = 0
        For num_dati = 0 To num_riga - 2
            somma_tot_y2 = somma_tot_y2 + mat_y(num_dati) ^ 2
        Next
        ' Pearson r from the same sums plus Σy². In the example Σy² = 35, so r = 12 / (√6 · √24) =
        ' 12/12 = 1, a perfect linear fit.
        r = (num_punti * somma_tot_xy - somma_tot_x * somma_tot_y) / (((num_punti * somma_tot_x2 - somma_tot_x ^ 2) ^ 0.5) * ((num_punti * somma_tot_y2 - somma_tot_y ^ 2) ^ 0.5))
        ss_r = Format(r, "0.########")

        ' The mean point is (Σx/n; Σy/n), which is (1; 3) for the example points.
        TextBoxEquazione.Text = "y= " + ss + vbCrLf + "Coeff. correlazione lin.=" + " " + ss_r + vbCrLf + "Coord. baricentro punti= (" + Format(somma_tot_x / num_punti, "0.########") + "; " + Format(somma_tot_y / num_punti, "0.########") + ")"

        With FrmGrafico
            ' ss is reused here: from this point it holds the serialized data, not the equation,
            ' and that data text is what goes to FrmCronologia further down.
            ss = ""
            For num_dati = 0 To num_riga - 2
                ' Each pair becomes "x|y;", for example "0|1;1|3;2|5;". ImpostaValoriDefault
                ' splits this exact format, so both places must change together.
                ss = ss + DataGridView1.Item(0, num_dati).Value + "|" + DataGridView1.Item(1, num_dati).Value + ";"
            Next
            .ListBoxOggetti.Items.Add("RETTA DI REGRESSIONE; DATI: " + ss + strvisual + ss_baric + ss_scarti + ss0)
            ' cont_grafici is read before it is incremented below, so it has to equal the index of
            ' the list item just added.
            .ListBoxOggetti.SelectedIndex = cont_grafici
            ' The column positions are fixed: column 8 holds the data text, 9 the point flag, 11
            ' the mean-point flag, 12 the deviations flag and 13 the squared-deviations flag.
            ' ImpostaValoriDefault reads these same positions.
            .DataGridOggetti.Rows.Add(Me.BackColor, 0, 1, 0, 100, 0, 0, "RETTAREGRES", ss, ss1, 0, ss4, ss3, ss2)
        End With
        cont_grafici = cont_grafici + 1
        ControllaPuntoForzato()
        FrmCronologia.ListBoxCronologia.Items.Add("RETTA DI REGRESSIONE; DATI: " + ss + strvisual + ss_baric + ss_scarti + ss0)
        FrmCronologia.num_oggetti += 1
        FrmCronologia.ListBoxCronologia.SelectedIndex = FrmCronologia.num_oggetti - 1
        FrmGrafico.Focus()
    End Sub

    Private Sub PulsImporta_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PulsImporta.Click
        Dim filestr As IO.FileStream = Nothing
        Dim filereader As IO.StreamReader
        Dim ss As String
        Dim x, y As String
        Dim punt As Integer
        Dim sep As Char
        Try
            With OpenFileDialog1
                .RestoreDirectory = False
                .DefaultExt = "txt"
                If .ShowDialog() = Windows.Forms.DialogResult.OK Then
                    ' Each line is split at its first tab into x and y. A line with no tab makes
                    ' Mid receive a negative length and throw, and the catch then clears the
                    ' partly filled grid.
                    filestr = New IO.FileStream(.FileName, _
                    IO.FileMode.Open, IO.FileAccess.Read)
                    filereader = New IO.StreamReader(filestr)
                    DataGridView1.Rows.Clear()
                    sep = Chr(9)
                    Do While filereader.Peek >= 0
                        ss = filereader.ReadLine  'Legge una riga dal file
                        punt = InStr(ss, sep)
                        x = Mid(ss, 1, punt - 1)
                        y = Mid(ss, punt + 1)
                        DataGridView1.Rows.Add(x, y)
                    Loop
                    filestr.Close()
                End If
            End With
            TextBoxEquazione.Text = ""
        Catch ex As Exception
            ' The stream is closed in the failure path too, and the grid is emptied so no
            ' half-imported data remains.
            If filestr IsNot Nothing Then filestr.Close()
            DataGridView1.Rows.Clear()
            MsgBox("Questo file non può essere letto da EffeDiX" + CStr(vbCrLf) + "(il formato del file non è compatibile oppure il file è utilizzato da un altro programma)", MsgBoxStyle.Exclamation)
        End Try
    End Sub


    Private Sub PulsCancella_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PulsCancella.Click
        DataGridView1.Rows.Clear()
        TextBoxEquazione.Text = ""
    End Sub

    Private Sub PulsCancRiga_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PulsCancRiga.Click
        ' Errors are swallowed on purpose: there may be no current cell, or the current row may be
        ' one the grid will not remove.
        Try
            Dim riga As Integer
            riga = DataGridView1.CurrentCell.RowIndex
            DataGridView1.Rows.RemoveAt(riga)
            TextBoxEquazione.Text = ""
        Catch ex As Exception
        End Try
    End Sub

    Private Sub Label1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label1.Click
        MsgBox("I dati x e y devono essere numeri interi o decimali: non sono consentiti valori simbolici o parametri." _
        & vbCrLf _
        & vbCrLf _
        & "I dati possono essere importati da un file testo (txt) delimitato da tabulazione (utilizzare ad esempio Excel per creare un file di questo tipo, disponendo i dati su due colonne)." _
               , MsgBoxStyle.Information, "Regressione lineare")
    End Sub


    ''' <summary>
    ''' The colour change on hover and the click handler present the label as a link to the help
    ''' text.
    ''' </summary>
    Private Sub Label1_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label1.MouseEnter
        Me.Label1.ForeColor = System.Drawing.Color.DodgerBlue
    End Sub

    Private Sub Label1_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label1.MouseLeave
        Me.Label1.ForeColor = System.Drawing.Color.DarkBlue
    End Sub

    Private Sub SalvaToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SalvaToolStripMenuItem.Click
        Dim filestr As IO.FileStream
        Dim filewriter As IO.StreamWriter
        Dim r As Integer
        With DataGridView1
            r = .RowCount
            SaveFileDialog1.RestoreDirectory = False
            SaveFileDialog1.DefaultExt = "txt"
            If SaveFileDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
                Try
                    filestr = New IO.FileStream(SaveFileDialog1.FileName, _
                             IO.FileMode.Create, IO.FileAccess.Write)
                    filewriter = New IO.StreamWriter(filestr)
                    Dim i As Integer
                    ' The last grid row is skipped, as in PulsOk_Click; the output uses the
                    ' tab-separated layout that PulsImporta_Click reads.
                    For i = 0 To r - 2
                        filewriter.WriteLine(.Item(0, i).Value + vbTab + .Item(1, i).Value)
                    Next i
                    filewriter.Flush()
                    filestr.Close()
                Catch ex As Exception
                    MsgBox("Impossibile salvare il file" & vbCrLf & "(il file potrebbe essere utilizzato da un altro programma)", MsgBoxStyle.Exclamation)
                End Try
            End If
        End With
    End Sub

    ''' <summary>
    ''' Refills the form from row i of FrmGrafico.DataGridOggetti, which must be a row written by
    ''' PulsOk_Click.
    ''' </summary>
    Public Sub ImpostaValoriDefault(ByVal i As Integer)
        '-----I valori inseriti vengono acquisiti dalla tabella FrmGrafico.DataGridOggetti-----

        Dim ss, x, y As String
        Dim punt As Integer
        DataGridView1.Rows.Clear()
        ss = FrmGrafico.DataGridOggetti.Item(8, i).Value
        ' Each pass cuts one "x|y;" segment from the front. Every segment must end in ";", because
        ' a missing ";" gives punt = 0 and Mid receives a negative length.
        Do While ss <> ""
            punt = InStr(ss, ";")
            Dim s As String = Mid(ss, 1, punt - 1)
            Dim p As Integer = InStr(s, "|")
            x = Mid(s, 1, p - 1)
            y = Mid(s, p + 1)
            DataGridView1.Rows.Add(x, y)
            ss = Mid(ss, punt + 1)
        Loop
        ss = FrmGrafico.DataGridOggetti.Item(9, i).Value
        ' Columns 9, 13, 12 and 11 map back to CheckBox1 through CheckBox4, the reverse of the
        ' flags written in PulsOk_Click.
        If FrmGrafico.DataGridOggetti.Item(9, i).Value = "1" Then
            Me.CheckBox1.Checked = True
        Else
            Me.CheckBox1.Checked = False
        End If
        If FrmGrafico.DataGridOggetti.Item(13, i).Value = "1" Then
            Me.CheckBox2.Checked = True
        Else
            Me.CheckBox2.Checked = False
        End If
        If FrmGrafico.DataGridOggetti.Item(12, i).Value = "1" Then
            Me.CheckBox3.Checked = True
        Else
            Me.CheckBox3.Checked = False
        End If
        If FrmGrafico.DataGridOggetti.Item(11, i).Value = "1" Then
            Me.CheckBox4.Checked = True
        Else
            Me.CheckBox4.Checked = False
        End If
        ' The equation box is cleared because the shown result no longer matches the reloaded data
        ' until OK is pressed again.
        Me.TextBoxEquazione.Text = ""
    End Sub

End Class
