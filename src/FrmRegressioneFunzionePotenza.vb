' Fits a power curve y = a·x^b to the x, y pairs typed into or imported into the grid. It fits a
' straight line to ln y against ln x by least squares, so the slope is b and e raised to the
' intercept is a. It shows the equation and the mean point. It then records the curve on
' FrmGrafico and FrmCronologia as a "x|y;" data string plus "1"/"0" option flags.
' ImpostaValoriDefault reads that same string and those flags back into this form. The other
' handlers load, save or clear the grid's two columns as tab-delimited text.
Imports System.Math
Public Class FrmRegressioneFunzionePotenza
    Private Sub PulsOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PulsOk.Click

        Dim a, b As Double

        ' Rows.Count includes the grid's trailing new-entry row, so the data pairs are rows 0 to
        ' righe-2. For that reason the minimum of 3 means at least two pairs.
        Dim righe As Integer = DataGridView1.Rows.Count

        If righe > 2000 Then
            MsgBox("Sono state inserite più di 2000 coppie di dati", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        If righe < 3 Then
            MsgBox("Inserire almeno due coppie x, y di dati", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        Dim x_media(righe - 2), y_media(righe - 2) As Double
        With DataGridView1

            Dim c As String

            For k = 0 To righe - 2
                Try
                    c = .Item(0, k).Value
                    ' Dots become commas before CDbl, so "2.5" and "2,5" parse alike where the
                    ' comma is the decimal separator; the cell then gets the normalised text back.
                    c = Replace(c, ".", ",")
                    a = CDbl(c)
                    .Item(0, k).Value = a.ToString
                    ' Both values must be positive because each is passed to Math.Log further
                    ' down.
                    If a <= 0 Then
                        'sbagliato
                        .CurrentCell = DataGridView1(0, k)
                        MsgBox("I dati x devono essere maggiori di zero", MsgBoxStyle.Exclamation)
                        Exit Sub
                    End If

                Catch ex As Exception
                    'sbagliato
                    .CurrentCell = DataGridView1(0, k)
                    MsgBox("Caratteri non consentiti nel formato numerico", MsgBoxStyle.Exclamation)
                    Exit Sub
                End Try
                Try
                    c = .Item(1, k).Value
                    c = Replace(c, ".", ",")
                    b = CDbl(c)
                    .Item(1, k).Value = b.ToString
                    If b <= 0 Then
                        'sbagliato
                        .CurrentCell = DataGridView1(1, k)
                        MsgBox("I dati y devono essere maggiori di zero", MsgBoxStyle.Exclamation)
                        Exit Sub

                    End If
                Catch ex As Exception
                    'sbagliato
                    .CurrentCell = DataGridView1(1, k)
                    MsgBox("Caratteri non consentiti nel formato numerico", MsgBoxStyle.Exclamation)
                    Exit Sub
                End Try

            Next k

            For k = 0 To righe - 2
                ' The cells now hold the normalised text written back in the check loop, which
                ' converts implicitly to Double here.
                x_media(k) = .Item(0, k).Value
                y_media(k) = .Item(1, k).Value
            Next k

        End With

        Dim d, f As String
        If CheckBox1.Checked = True Then
            d = " PUNTI VISUALIZZATI"
            f = "1"

        Else
            d = " PUNTI NON VISUALIZZATI"
            f = "0"
        End If
        Dim k1, k2 As String
        If CheckBox2.Checked = True Then
            k1 = "; QUADRATO SCARTI"
            k2 = "1"
        Else
            k1 = ""
            k2 = "0"
        End If

        Dim e1, e2 As String
        If CheckBox3.Checked = True Then
            e1 = "; SCARTI"
            e2 = "1"
        Else
            e1 = ""
            e2 = "0"
        End If

        Dim g, h As String
        If CheckBox4.Checked = True Then
            g = "; BARICENTRO"
            h = "1"
        Else
            g = ""
            h = "0"
        End If


        ' Sums of the raw values, taken before the arrays are overwritten with logarithms; they
        ' are used only for the mean point shown in TextBoxEquazione.
        Dim sigma_x As Double = 0.0
        For k = 0 To righe - 2
            sigma_x = sigma_x + x_media(k)
        Next k
        Dim sigma_y As Double = 0.0
        For k = 0 To righe - 2
            sigma_y = sigma_y + y_media(k)
        Next k

        For k = 0 To righe - 2
            x_media(k) = Math.Log(x_media(k))
        Next k

        For k = 0 To righe - 2
            y_media(k) = Math.Log(y_media(k))
        Next k


        Dim sigma_ln_x As Double = 0.0
        For k = 0 To righe - 2
            sigma_ln_x = sigma_ln_x + x_media(k)
        Next k

        Dim sigma_ln_y As Double = 0.0
        For k = 0 To righe - 2
            sigma_ln_y = sigma_ln_y + y_media(k)
        Next k

        Dim sigma_consecutivi_xy As Double = 0.0
        For k = 0 To righe - 2
            sigma_consecutivi_xy = sigma_consecutivi_xy + x_media(k) * y_media(k)
        Next k

        Dim sigma_quadrati As Double = 0.0
        For k = 0 To righe - 2
            sigma_quadrati = sigma_quadrati + Math.Pow(x_media(k), 2)
        Next k
        Dim termine_noto As String
        Dim coeff_angolare As String

        Dim h1 As Integer = righe - 1
        ' Least-squares slope in log space: (n·Σ(lnx·lny) − Σlnx·Σlny) / (n·Σ(lnx)² − (Σlnx)²),
        ' with n = h1, the number of pairs. For (1,2),(e,2e), ln x is 0,1 and ln y is 0.693,1.693,
        ' so the slope is (2·1.693 − 1·2.386)/(2·1 − 1) = 1.
        coeff_angolare = Format((h1 * sigma_consecutivi_xy - sigma_ln_x * sigma_ln_y) / (h1 * sigma_quadrati - Math.Pow(sigma_ln_x, 2)), "0.########")
        ' a = e^((Σlny − b·Σlnx)/n). The slope used here is the 8-decimal string from the line
        ' above, converted back to a number. For the example, e^((2.386 − 1)/2) = e^0.693 = 2.
        termine_noto = Format(Math.Pow(Math.E, (sigma_ln_y - coeff_angolare * sigma_ln_x) / h1), "0.########")

        ' If every x is equal, numerator and denominator of the slope are both 0, and 0/0 gives
        ' not-a-number. This test stops on the text that such a result formats to.
        If termine_noto = "Non un numero reale" Or coeff_angolare = "Non un numero reale" Then
            MsgBox("Impossibile procedere", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        Dim equa As String
        equa = termine_noto & "x^" & coeff_angolare
        Dim prime_due As String
        prime_due = Mid(equa, 1, 2)
        ' A leading coefficient of exactly 1 is dropped, so "1x^2" is shown as "x^2". Something
        ' like "12x^2" starts with "12" and is left alone.
        If prime_due = "1x" Then
            equa = Mid(equa, 2)
        End If

        TextBoxEquazione.Text = "y= " & equa & vbCrLf & "Coord. baricentro punti= (" & Format(sigma_x / h1, "0.########") & "; " & Format(sigma_y / h1, "0.########") & ")"

        Dim dati_input As String
        With FrmGrafico
            dati_input = ""
            For k = 0 To righe - 2
                ' Builds one "x|y;" entry per pair, for example "2|3;4|5;". ImpostaValoriDefault
                ' parses exactly this shape.
                dati_input = dati_input + CStr(DataGridView1.Item(0, k).Value) + "|" + CStr(DataGridView1.Item(1, k).Value) + ";"
            Next k

            .ListBoxOggetti.Items.Add("CURVA DI REGRESSIONE FUNZIONE POTENZA; DATI: " + dati_input & d & g & e1 & k1)
            ' cont_grafici is used as the index of the item just added, then incremented below.
            .ListBoxOggetti.SelectedIndex = cont_grafici

            '             colore riemp    riemp  moltepl  riemp   opac  trasp riemp
            '                   oggetto         num.    colore %        usata
            .DataGridOggetti.Rows.Add(Me.BackColor, 0, 1, 0, 100, 0, 0, "REGRESFPOT", dati_input, f, 0, h, e2, k2)

        End With

        cont_grafici = cont_grafici + 1

        ControllaPuntoForzato()
        FrmCronologia.ListBoxCronologia.Items.Add("CURVA DI REGRESSIONE FUNZIONE POTENZA; DATI: " + dati_input & d & g & e1 & k1)
        FrmCronologia.num_oggetti += 1
        FrmCronologia.ListBoxCronologia.SelectedIndex = FrmCronologia.num_oggetti - 1
        FrmGrafico.Focus()

    End Sub
    Private Sub PulsImporta_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PulsImporta.Click

        Try
            With OpenFileDialog1
                .RestoreDirectory = False
                .DefaultExt = "txt"

                If .ShowDialog() = DialogResult.OK Then

                    Dim fin As New System.IO.FileStream(.FileName, System.IO.FileMode.Open, System.IO.FileAccess.Read)
                    Dim Lett As New System.IO.StreamReader(fin)
                    Try

                        DataGridView1.Rows.Clear()
                        Dim x, y As String
                        Dim p As Integer
                        Dim c As Char
                        c = vbTab
                        ' Each line must hold x, a tab, then y. A line with no tab gives p = 0,
                        ' and Mid with length -1 throws. That exception reaches the outer Catch,
                        ' which empties the partly filled grid and shows the message.
                        While Lett.Peek >= 0
                            Dim s As String = Lett.ReadLine()
                            p = InStr(s, c)
                            x = Mid(s, 1, p - 1)
                            y = Mid(s, p + 1)
                            DataGridView1.Rows.Add(x, y)
                        End While
                    Finally
                        ' The stream is closed even when parsing fails, before the outer Catch
                        ' runs.
                        fin.Close()
                    End Try
                End If

                ' Runs even when the dialog is cancelled, so any shown equation is cleared either
                ' way.
                TextBoxEquazione.Text = ""

            End With
        Catch ex As Exception
            DataGridView1.Rows.Clear()
            MsgBox("Questo file non può essere letto da EffeDiX" & vbCrLf & "(il formato del file non è compatibile oppure il file è utilizzato da un altro programma)", MsgBoxStyle.Exclamation)
        End Try


    End Sub

    Private Sub PulsCancella_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PulsCancella.Click

        DataGridView1.Rows.Clear()
        TextBoxEquazione.Text = ""

    End Sub
    Private Sub PulsCancRiga_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PulsCancRiga.Click
        ' Errors are ignored, for example when there is no current cell or the current row is the
        ' uncommitted new-entry row.
        Try
            Dim riga As Integer = DataGridView1.CurrentCell.RowIndex
            DataGridView1.Rows.RemoveAt(riga)
            TextBoxEquazione.Text = ""
        Catch ex As Exception

        End Try
    End Sub

    Private Sub Label1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label1.Click
        MsgBox("I dati x e y devono essere numeri interi o decimali: non sono consentiti valori simbolici o parametri." + vbCrLf + vbCrLf + "I dati possono essere importati da un file testo (txt) delimitato da tabulazione (utilizzare ad esempio Excel per creare un file di questo tipo, disponendo i dati su due colonne).", MsgBoxStyle.Information, "Regressione funzione potenza")
    End Sub

    Private Sub Label1_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label1.MouseEnter
        Label1.ForeColor = Color.DodgerBlue
    End Sub

    Private Sub Label1_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label1.MouseLeave
        Label1.ForeColor = Color.DarkBlue
    End Sub

    Private Sub SalvaToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SalvaToolStripMenuItem.Click
        Dim i As Integer
        Dim righe As Integer
        With DataGridView1
            righe = .RowCount

            SaveFileDialog1.RestoreDirectory = False
            SaveFileDialog1.DefaultExt = "txt"


            If SaveFileDialog1.ShowDialog() = DialogResult.OK Then
                Try

                    Dim fout As New System.IO.FileStream(SaveFileDialog1.FileName, System.IO.FileMode.Create, System.IO.FileAccess.Write)
                    Dim vscrivi As New System.IO.StreamWriter(fout)

                    ' Stops at righe-2 so the new-entry row is not written. Each line is x, a tab,
                    ' then y, the same layout PulsImporta_Click reads.
                    For i = 0 To righe - 2
                        vscrivi.WriteLine(.Item(0, i).Value + vbTab + .Item(1, i).Value)
                    Next i
                    vscrivi.Flush()
                    fout.Close()
                Catch ex As Exception
                    MsgBox("Impossibile salvare il file" & vbCrLf & "(il file potrebbe essere utilizzato da un altro programma)", MsgBoxStyle.Exclamation)
                End Try
            End If

        End With
    End Sub
    ''' <summary>
    ''' Refills the form from row i of FrmGrafico.DataGridOggetti: the "x|y;" string in column 8 and
    ''' the "1"/"0" flags written by PulsOk_Click.
    ''' </summary>
    Public Sub ImpostaValoriDefault(ByVal i As Integer)
        DataGridView1.Rows.Clear()
        Dim lista_input As String = FrmGrafico.DataGridOggetti(8, i).Value
        ' Each pass cuts off the text before the next ";" and splits it at "|". "2|3;4|5;" gives
        ' rows (2,3) and (4,5) and then an empty string. Every pair needs its closing ";", because
        ' without it InStr returns 0 and Mid throws.
        While lista_input <> ""
            Dim x_input, y_input As String
            Dim posizione1 As Integer = InStr(lista_input, ";")
            Dim coppia_temp As String = Mid(lista_input, 1, posizione1 - 1)
            Dim posizione2 As Integer = InStr(coppia_temp, "|")
            x_input = Mid(coppia_temp, 1, posizione2 - 1)
            y_input = Mid(coppia_temp, posizione2 + 1)
            DataGridView1.Rows.Add(x_input, y_input)
            lista_input = Mid(lista_input, posizione1 + 1)

        End While
        lista_input = FrmGrafico.DataGridOggetti(9, i).Value
        If FrmGrafico.DataGridOggetti(9, i).Value = "1" Then CheckBox1.Checked = True Else CheckBox1.Checked = False
        If FrmGrafico.DataGridOggetti(13, i).Value = "1" Then CheckBox2.Checked = True Else CheckBox2.Checked = False
        If FrmGrafico.DataGridOggetti(12, i).Value = "1" Then CheckBox3.Checked = True Else CheckBox3.Checked = False
        If FrmGrafico.DataGridOggetti(11, i).Value = "1" Then CheckBox4.Checked = True Else CheckBox4.Checked = False
        TextBoxEquazione.Text = ""
    End Sub
End Class
