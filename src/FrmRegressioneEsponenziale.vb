''' <summary>
''' Fits an exponential regression curve y = a·e^(bx) to x, y pairs typed into a grid, imported from
''' a tab-delimited text file, or reloaded from a stored plot object. PulsOk_Click validates and
''' normalizes the cells, fits ln y against x by least squares, and shows the equation and the
''' centroid of the points. It then adds the curve to FrmGrafico's object list and grid, and to
''' FrmCronologia's history. The four check boxes become both descriptive text and "1"/"0" flags in
''' columns 9, 11, 12 and 13 of DataGridOggetti, and ImpostaValoriDefault reads those same columns
''' back.
''' </summary>
Public Class FrmRegressioneEsponenziale
    Private Sub PulsOk_Click(sender As Object, e As EventArgs) Handles PulsOk.Click
        ' Rows.Count includes the grid's trailing new-entry row, so there are n - 1 data pairs,
        ' indexed 0 to n - 2, and n < 3 means fewer than two pairs.
        Dim n As Integer = DataGridView1.Rows.Count
        Dim num As Double
        Dim x As Integer
        Dim testo As String
        If n > 2000 Then
            MsgBox("Sono state inserite più di 2000 coppie di dati", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        If n < 3 Then
            MsgBox("Inserire almeno due coppie x, y di dati", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        Dim X_Label As String
        Dim Y_Label As String
        Dim Xi(n - 2) As Double
        Dim Yi(n - 2) As Double
        With DataGridView1
            For riga As Integer = 0 To n - 2
                Try
                    testo = .Item(0, riga).Value
                    ' Points become commas before the implicit String-to-Double conversion, so a
                    ' decimal point is accepted as a decimal comma; a failed conversion lands in
                    ' the Catch, which selects the offending cell.
                    testo = Replace(testo, ".", ",")
                    num = testo
                    ' The parsed value is written back, so the cells hold normalized number text;
                    ' the Xi/Yi loop and the stored data string both read this text.
                    .Item(0, riga).Value = num.ToString
                Catch ex As Exception
                    .CurrentCell = DataGridView1.Item(0, riga)
                    MsgBox("Caratteri non consentiti nel formato numerico", MsgBoxStyle.Exclamation)
                    Exit Sub
                End Try
                Try
                    testo = .Item(1, riga).Value
                    testo = Replace(testo, ".", ",")
                    num = testo
                    .Item(1, riga).Value = num.ToString
                    ' y must be strictly positive because the fit takes Math.Log of every y.
                    If num <= 0 Then
                        .CurrentCell = DataGridView1.Item(1, riga)
                        MsgBox("I dati y devono essere maggiori di zero", MsgBoxStyle.Exclamation)
                        Exit Sub
                    End If
                Catch ex As Exception
                    .CurrentCell = DataGridView1.Item(1, riga)
                    MsgBox("Caratteri non consentiti nel formato numerico", MsgBoxStyle.Exclamation)
                    Exit Sub
                End Try
            Next
            For i As Integer = 0 To n - 2
                Xi(i) = .Item(0, i).Value
                Yi(i) = .Item(1, i).Value
            Next
        End With

        Dim stringa_punti As String
        Dim stringa_visual_punti As String
        If CheckBox1.Checked Then
            stringa_punti = " PUNTI VISUALIZZATI"
            stringa_visual_punti = "1"
        Else
            stringa_punti = " PUNTI NON VISUALIZZATI"
            stringa_visual_punti = "0"
        End If
        Dim stringa_visualquad As String
        Dim stringa_visualquad_bis As String
        If CheckBox2.Checked Then
            stringa_visualquad = "; QUADRATO SCARTI"
            stringa_visualquad_bis = "1"
        Else
            stringa_visualquad = ""
            stringa_visualquad_bis = "0"
        End If

        Dim stringa_visual_scarti As String
        Dim stringa_visual_scarti_bis As String
        If CheckBox3.Checked Then
            stringa_visual_scarti = "; SCARTI"
            stringa_visual_scarti_bis = "1"
        Else
            stringa_visual_scarti = ""
            stringa_visual_scarti_bis = "0"
        End If
        Dim stringa_baricentro As String
        Dim stringa_baricentro_bis As String
        If CheckBox4.Checked Then
            stringa_baricentro = "; BARICENTRO"
            stringa_baricentro_bis = "1"
        Else
            stringa_baricentro = ""
            stringa_baricentro_bis = "0"
        End If

        ' Ybar is summed before the logarithm is taken, so the reported centroid uses the mean of
        ' the original y values.
        Dim Ybar As Double
        For i = 0 To n - 2
            Ybar += Yi(i)
        Next
        For i = 0 To n - 2  'Effettuiamo il cambiamento di variabile Y=Ln y
            Yi(i) = Math.Log(Yi(i))
        Next
        Dim SommaN As Double
        SommaN = n - 1
        Dim SommaXi As Double
        For i = 0 To n - 2
            SommaXi += Xi(i)
        Next
        Dim SommaA As Double
        SommaA = SommaXi
        Dim SommaAquad As Double
        For i = 0 To n - 2
            SommaAquad += Xi(i) ^ 2
        Next
        Dim SommaB As Double
        For i = 0 To n - 2
            SommaB += Yi(i)
        Next
        Dim SommaA_B As Double
        For i = 0 To n - 2
            SommaA_B += Xi(i) * Yi(i)
        Next
        ' Slope b = (NΣxY − ΣxΣY)/(NΣx² − (Σx)²) and ln a = (Σx²ΣY − ΣxΣxY)/(same denominator),
        ' where Y = ln y. Example: points (0,1) and (1,e) give Y = 0 and 1, N = 2, Σx = 1, Σx² =
        ' 1, ΣY = 1, ΣxY = 1. The denominator is 1, b = 1 and a = e^0 = 1.
        x = n - 1
        X_Label = Format((SommaN * SommaA_B - SommaA * SommaB) / (SommaN * SommaAquad - SommaXi * SommaA), "0.########")
        Y_Label = Format(Math.E ^ ((SommaAquad * SommaB - SommaXi * SommaA_B) / (SommaN * SommaAquad - SommaXi * SommaA)), "0.########")
        ' When every x is equal, both numerator and denominator are zero, the division gives NaN,
        ' and Format returns the NaN text this compares against.
        If X_Label = "Non un numero reale" Or Y_Label = "Non un numero reale" Then
            MsgBox("Impossibile procedere", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        ' Tidies the raw "a*E^(bx)" text. In the example above, "1*E^(1x)" becomes "1*E^x", and
        ' then "E^x" because Y_Label is 1. A slope that formats as 0 drops the exponential
        ' entirely, leaving just the constant.
        testo = Y_Label & "*E^(" & X_Label & "x)"
        If Mid(testo, 1, 1) = "+" Then testo = Mid(testo, 2)
        testo = Replace(testo, "(1x)", "x")
        testo = Replace(testo, "(-1x)", "-x")
        testo = Replace(testo, "*E^(0x)", "")
        If Y_Label = 1 Then testo = Replace(testo, "1*", "")
        If Y_Label = -1 Then testo = Replace(testo, "-1*", "-")
        ' x holds the number of pairs, so the centroid is (mean x, mean of the original y).
        TextBoxEquazione.Text = "y= " & testo _
         & vbCrLf & "Coord. baricentro punti= (" & Format(SommaA / x, "0.########") & "; " & Format(Ybar / x, "0.########") & ")"
        With FrmGrafico
            testo = ""
            ' Serializes the pairs as "x|y;" segments. The same text goes into column 8 of
            ' DataGridOggetti, which ImpostaValoriDefault splits back into rows.
            For i = 0 To n - 2
                testo = (testo + DataGridView1.Item(0, i).Value + "|" + DataGridView1.Item(1, i).Value + ";")
            Next
            .ListBoxOggetti.Items.Add("CURVA DI REGRESSIONE ESPONENZIALE; DATI: " & testo & stringa_punti & stringa_baricentro & stringa_visual_scarti & stringa_visualquad)
            ' The new item is selected by cont_grafici before it is incremented, so the counter
            ' must equal the list's item count at this point.
            .ListBoxOggetti.SelectedIndex = cont_grafici
            ' Column positions matter: 7 carries the "REGRESESP" tag, 8 the data, 9 the point
            ' flag, 11 the centroid flag, 12 the residuals flag and 13 the squared-residuals flag,
            ' matching the indices read in ImpostaValoriDefault.
            .DataGridOggetti.Rows.Add(Me.BackColor, 0, 1, 0, 100, 0, 0, "REGRESESP", testo, stringa_visual_punti, 0, stringa_baricentro_bis, stringa_visual_scarti_bis, stringa_visualquad_bis)
        End With
        cont_grafici += 1
        ControllaPuntoForzato()
        ' The history entry repeats the FrmGrafico list text, and num_oggetti is kept equal to the
        ' history count so that its last entry can be selected.
        FrmCronologia.ListBoxCronologia.Items.Add("CURVA DI REGRESSIONE ESPONENZIALE; DATI: " & testo & stringa_punti & stringa_baricentro & stringa_visual_scarti & stringa_visualquad)
        FrmCronologia.num_oggetti += 1
        FrmCronologia.ListBoxCronologia.SelectedIndex = FrmCronologia.num_oggetti - 1

        FrmGrafico.Focus()
    End Sub

    Private Sub PulsImporta_Click(sender As Object, e As EventArgs) Handles PulsImporta.Click
        Try
            With OpenFileDialog1
                .RestoreDirectory = False
                .DefaultExt = "txt"
                If (.ShowDialog() = DialogResult.OK) Then
                    Using fstream As New System.IO.FileStream(.FileName, System.IO.FileMode.Open, System.IO.FileAccess.Read)
                        Dim leggivalore As New System.IO.StreamReader(fstream)
                        Dim testo As String
                        Dim stringa1, stringa2 As String
                        Dim contatore As Integer
                        ' The grid is cleared before reading, and cleared again in the Catch, so a
                        ' failed import never leaves partial data behind.
                        DataGridView1.Rows.Clear()
                        Dim carattere As Char = Chr(9)
                        Do While leggivalore.Peek >= 0
                            testo = leggivalore.ReadLine()
                            ' Each line is split at its first tab. A line with no tab, including
                            ' an empty one, makes InStr return 0; Mid then gets a length of −1 and
                            ' throws, and the whole import is rejected.
                            contatore = InStr(testo, carattere)
                            stringa1 = Mid(testo, 1, contatore - 1)
                            stringa2 = Mid(testo, contatore + 1)
                            DataGridView1.Rows.Add(stringa1, stringa2)
                        Loop
                        fstream.Close()
                    End Using
                End If
            End With
            TextBoxEquazione.Text = ""
        Catch exc As Exception
            DataGridView1.Rows.Clear()
            MsgBox("Questo file non può essere letto da EffeDiX" & vbCrLf & "(il formato del file non è compatibile oppure il file è utilizzato da un altro programma)", MsgBoxStyle.Exclamation)
        End Try
    End Sub

    Private Sub PulsCancella_Click(sender As Object, e As EventArgs) Handles PulsCancella.Click
        DataGridView1.Rows.Clear()
        TextBoxEquazione.Text = ""
    End Sub

    Private Sub PulsCancRiga_Click(sender As Object, e As EventArgs) Handles PulsCancRiga.Click
        Try
            ' With no current cell, or with the new-entry row selected, this throws, and the
            ' exception is swallowed so nothing happens.
            Dim num_riga As Integer = DataGridView1.CurrentCell.RowIndex
            DataGridView1.Rows.RemoveAt(num_riga)
            TextBoxEquazione.Text = ""
        Catch exc As Exception
            'Non si verifica alcun errore
        End Try
    End Sub

    Private Sub Label1_Click(sender As Object, e As EventArgs) Handles Label1.Click
        MsgBox("I dati x e y devono essere numeri interi o decimali: non sono consentiti valori simbolici o parametri." &
               vbCrLf & vbCrLf & "I dati possono essere importati da un file testo (txt) delimitato da tabulazione (utilizzare ad esempio Excel per creare un file di questo tipo, disponendo i dati su due colonne).",
               MsgBoxStyle.Information, "Regressione esponenziale")
    End Sub

    Private Sub Label1_MouseEnter(sender As Object, e As EventArgs) Handles Label1.MouseEnter
        Label1.ForeColor = Color.DodgerBlue
    End Sub

    Private Sub Label1_MouseLeave(sender As Object, e As EventArgs) Handles Label1.MouseLeave
        Label1.ForeColor = Color.DarkBlue
    End Sub

    Private Sub SalvaToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles SalvaToolStripMenuItem.Click

        With DataGridView1
            Dim righe As Integer = .RowCount
            Dim i As Integer
            SaveFileDialog1.RestoreDirectory = False
            SaveFileDialog1.DefaultExt = "txt"
            If (SaveFileDialog1.ShowDialog = Windows.Forms.DialogResult.OK) Then
                Try
                    Using fstream As New System.IO.FileStream(SaveFileDialog1.FileName, IO.FileMode.Create, IO.FileAccess.Write)
                        Dim scrivivalore As New System.IO.StreamWriter(fstream)
                        ' Stops at righe − 2 to skip the new-entry row, and writes the same
                        ' tab-separated layout that PulsImporta_Click reads.
                        For i = 0 To righe - 2
                            scrivivalore.WriteLine(.Item(0, i).Value + vbTab + .Item(1, i).Value)
                        Next
                        scrivivalore.Flush()
                        fstream.Close()
                    End Using
                Catch exc As Exception
                    MsgBox("Impossibile salvare il file" & vbCrLf & "(il file potrebbe essere utilizzato da un altro programma)", MsgBoxStyle.Exclamation)
                End Try
            End If
        End With
    End Sub

    Public Sub ImpostaValoriDefault(i As Integer)
        'Legge i parametri dalla lista FrmGrafico.DataGridOggetti e imposta i valori nel form
        DataGridView1.Rows.Clear()
        Dim stringa As String
        Dim s3, s1, s2 As String
        Dim riduzione As Integer
        ' Column 8 holds the "x|y;" text built by PulsOk_Click. The loop ends only when the text
        ' is fully consumed, so every pair must end with ";".
        stringa = FrmGrafico.DataGridOggetti.Item(8, i).Value
        Do While stringa <> ""
            Dim pos As Integer = InStr(stringa, ";")
            s3 = Mid(stringa, 1, pos - 1)
            riduzione = InStr(s3, "|")
            s1 = Mid(s3, 1, riduzione - 1)
            s2 = Mid(s3, riduzione + 1)
            DataGridView1.Rows.Add(s1, s2)
            stringa = Mid(stringa, pos + 1)
        Loop

        stringa = FrmGrafico.DataGridOggetti.Item(9, i).Value
        ' Each check box is restored from the flag column PulsOk_Click wrote for it, and any value
        ' other than "1" unchecks it.
        If FrmGrafico.DataGridOggetti.Item(9, i).Value = "1" Then CheckBox1.Checked = True Else CheckBox1.Checked = False

        If FrmGrafico.DataGridOggetti.Item(13, i).Value = "1" Then CheckBox2.Checked = True Else CheckBox2.Checked = False

        If FrmGrafico.DataGridOggetti.Item(12, i).Value = "1" Then CheckBox3.Checked = True Else CheckBox3.Checked = False

        If FrmGrafico.DataGridOggetti.Item(11, i).Value = "1" Then CheckBox4.Checked = True Else CheckBox4.Checked = False

        TextBoxEquazione.Text = ""
    End Sub
End Class
