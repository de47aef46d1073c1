' Fits a least-squares parabola y = Ax^2 + Bx + C to x, y pairs typed into DataGridView1, imported
' from a tab-delimited text file, or reloaded by ImpostaValoriDefault from an object row kept in
' FrmGrafico. PulsOk_Click validates the grid, solves the normal equations, shows the equation and
' the centroid of the points, and registers the result in FrmGrafico's list and table and in
' FrmCronologia's history, advancing the shared counter cont_grafici. Saving writes the same "x
' TAB y" line format that importing reads. Every loop over the grid treats its last row as the
' empty entry row, so the data rows number Rows.Count - 1.
Imports System.IO
Public Class FrmParabolaRegressione

    ''' <summary>
    ''' Reads and cleans the grid, computes the power sums, solves for A, B, C by Cramer's rule, and
    ''' publishes the result to the graph and history forms. Any invalid input shows a message and
    ''' exits before anything is added to those forms.
    ''' </summary>
    Private Sub PulsOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PulsOk.Click
        'introduzione variabili 
        Dim a, b As Double
        Dim c, Descriz_PuntiVisual, Descriz_Baric, Descriz_Scarti, Descriz_QuadScarti, Visualizza_PuntiBaric, Visualizz, VisualizzScarti, VisualizzQuadScarti As String
        Dim n As Integer

        'salvo inmediatamente il num. punti inseriti
        n = DataGridView1.Rows.Count

        If n > 2000 Then
            MsgBox("Sono state inserite più di 2000 coppie di dati", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        ' n includes the trailing entry row, so n < 4 means fewer than three data pairs, too few
        ' to determine three coefficients.
        If n < 4 Then
            MsgBox("Inserire almeno tre coppie x, y di dati", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        'creo gli array con i dati
        Dim x(n - 2), y(n - 2) As Double
        With DataGridView1
            For i As Integer = 0 To n - 2
                Try
                    c = .Item(0, i).Value
                    ' CDbl parses with the current culture, so a dot is turned into a comma first.
                    ' Under a comma-decimal culture, "2.5" becomes "2,5" and reads as 2.5. Writing
                    ' the value back with ToString normalises the cell text, which the next loop
                    ' and the saved data string depend on.
                    c = Replace(c, ".", ",")
                    a = CDbl(c)
                    .Item(0, i).Value = a.ToString
                Catch ex As Exception
                    ' The bad cell is selected so the user can see which entry failed, and nothing
                    ' is computed.
                    .CurrentCell = DataGridView1.Item(0, i)
                    MsgBox("Caratteri non consentiti nel formato numerico", MsgBoxStyle.Exclamation)
                    Exit Sub
                End Try
                Try
                    c = .Item(1, i).Value
                    c = Replace(c, ".", ",")
                    b = CDbl(c)
                    .Item(1, i).Value = b.ToString
                Catch ex As Exception
                    .CurrentCell = DataGridView1.Item(1, i)
                    MsgBox("Caratteri non consentiti nel formato numerico", MsgBoxStyle.Exclamation)
                    Exit Sub
                End Try
            Next i

            'popolo gli array
            For i As Integer = 0 To n - 2
                ' The implicit String-to-Double conversion succeeds because the loop above has
                ' just rewritten each cell in the current culture's format.
                x(i) = .Item(0, i).Value
                y(i) = .Item(1, i).Value
            Next
        End With

        'assegnazioni in caso siano state messe o meno le checkbox

        If CheckBox1.Checked = True Then Descriz_PuntiVisual = " PUNTI VISUALIZZATI" : Visualizz = "1" Else Descriz_PuntiVisual = " PUNTI NON VISUALIZZATI" : Visualizz = "0"
        ' Each checkbox yields a fragment of the description text and a "1"/"0" flag. The flags go
        ' into table columns 9, 11, 12 and 13, which ImpostaValoriDefault reads back.
        If CheckBox2.Checked = True Then Descriz_QuadScarti = "; QUADRATO SCARTI" : VisualizzQuadScarti = "1" Else Descriz_QuadScarti = "" : VisualizzQuadScarti = "0"
        If CheckBox3.Checked = True Then Descriz_Scarti = "; SCARTI" : VisualizzScarti = "1" Else Descriz_Scarti = "" : VisualizzScarti = "0"
        If CheckBox4.Checked = True Then Descriz_Baric = "; BARICENTRO" : Visualizza_PuntiBaric = "1" Else Descriz_Baric = "" : Visualizza_PuntiBaric = "0"

        'calcolo a, b, c dell'equazione
        Dim somma_x2 As Double = n - 1
        ' The sums fill the normal-equation matrix by rows: [N, Σx, Σx²], [Σx, Σx², Σx³], [Σx²,
        ' Σx³, Σx⁴], with right-hand side Σy, Σxy, Σx²y. somma_x5, x6, x8 and x9 simply copy
        ' earlier sums into the symmetric positions.
        Dim somma_x3 As Double = 0
        For i As Integer = 0 To n - 2
            somma_x3 = somma_x3 + x(i)
        Next
        Dim somma_x4 As Double = 0
        For i As Integer = 0 To n - 2
            somma_x4 = somma_x4 + x(i) ^ 2
        Next
        Dim somma_x5 As Double = somma_x3
        Dim somma_x6 As Double = somma_x4
        Dim somma_x7 As Double = 0
        For i As Integer = 0 To n - 2
            somma_x7 = somma_x7 + x(i) ^ 3
        Next
        Dim somma_x8 As Double = somma_x4
        Dim somma_x9 As Double = somma_x7
        Dim somma_x10 As Double = 0
        For i As Integer = 0 To n - 2
            somma_x10 = somma_x10 + x(i) ^ 4
        Next
        Dim somma_y2 As Double = 0
        For i As Integer = 0 To n - 2
            somma_y2 = somma_y2 + y(i)
        Next
        Dim somma_y3 As Double = 0
        For i As Integer = 0 To n - 2
            somma_y3 = somma_y3 + x(i) * y(i)
        Next
        Dim somma_y4 As Double = 0
        For i As Integer = 0 To n - 2
            somma_y4 = somma_y4 + x(i) ^ 2 * y(i)
        Next

        Dim DescrCoefA, DescrCoefB, DescrCoefC As String
        ' This is the determinant of that matrix, expanded along its first row. It is exactly zero
        ' when the x values take fewer than three distinct values, for example when all x are
        ' equal. Only an exact zero is caught here.
        If (somma_x2 * (somma_x6 * somma_x10 - somma_x7 * somma_x9) + somma_x3 * (somma_x7 * somma_x8 - somma_x5 * somma_x10) + somma_x4 * (somma_x5 * somma_x9 - somma_x6 * somma_x8)) = 0 Then
            MsgBox("Impossibile procedere", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        ' Cramer's rule with the third column replaced by the right-hand side gives A, the x²
        ' coefficient. For (0,1), (1,2), (2,5) the sums are N=3, Σx=3, Σx²=5, Σx³=9, Σx⁴=17, Σy=8,
        ' Σxy=12, Σx²y=22. The determinant is 4 and this numerator is 4, so A = 1. The result is
        ' formatted to at most eight decimals.
        DescrCoefA = Format(((somma_x2 * (somma_x6 * somma_y4 - somma_x9 * somma_y3) + somma_x3 * (somma_x8 * somma_y3 - somma_x5 * somma_y4) + somma_y2 * (somma_x5 * somma_x9 - somma_x6 * somma_x8)) / (somma_x2 * (somma_x6 * somma_x10 - somma_x7 * somma_x9) + somma_x3 * (somma_x7 * somma_x8 - somma_x5 * somma_x10) + somma_x4 * (somma_x5 * somma_x9 - somma_x6 * somma_x8))), "0.########")
        ' B replaces the second column, and the leading minus is that cofactor's sign. With the
        ' example above the numerator is -(-18 - 30 + 48) = 0, so B = 0.
        DescrCoefB = Format((-(somma_x2 * (somma_x7 * somma_y4 - somma_x10 * somma_y3) + somma_x4 * (somma_x8 * somma_y3 - somma_x5 * somma_y4) + somma_y2 * (somma_x5 * somma_x10 - somma_x7 * somma_x8)) / (somma_x2 * (somma_x6 * somma_x10 - somma_x7 * somma_x9) + somma_x3 * (somma_x7 * somma_x8 - somma_x5 * somma_x10) + somma_x4 * (somma_x5 * somma_x9 - somma_x6 * somma_x8))), "0.########")
        ' C replaces the first column. With the example the numerator is -18 - 10 + 32 = 4, so C =
        ' 1, giving y = x^2 + 1.
        DescrCoefC = Format(((somma_x3 * (somma_x7 * somma_y4 - somma_x10 * somma_y3) + somma_x4 * (somma_x9 * somma_y3 - somma_x6 * somma_y4) + somma_y2 * (somma_x6 * somma_x10 - somma_x7 * somma_x9)) / (somma_x2 * (somma_x6 * somma_x10 - somma_x7 * somma_x9) + somma_x3 * (somma_x7 * somma_x8 - somma_x5 * somma_x10) + somma_x4 * (somma_x5 * somma_x9 - somma_x6 * somma_x8))), "0.########")

        'controllo esistenza della parabola
        If DescrCoefA = "Non un numero reale" Or DescrCoefB = "Non un numero reale" Or DescrCoefC = "Non un numero reale" Then
            ' This catches a non-numeric quotient, such as infinity divided by infinity when the
            ' power sums overflow, by comparing the formatted text.
            MsgBox("Impossibile procedere", MsgBoxStyle.Exclamation)
            Exit Sub
        End If


        'assegno i coeff. all'equazione
        c = TermineMonomiale("x^2", DescrCoefA, True) & TermineMonomiale("x", DescrCoefB, False) & TermineMonomiale("", DescrCoefC, False)
        ' The three terms are concatenated. An all-empty result is shown as "0", and a leading "+"
        ' is dropped so the equation does not begin with a sign.
        If c = "" Then c = "0"
        If Mid(c, 1, 1) = "+" Then c = Mid(c, 2)

        ' The centroid is the mean of x and y, Σx/N and Σy/N; the example gives (1; 2,66666667).
        TextBoxEquazione.Text = "y= " & c & vbCrLf & "Coord. baricentro punti= (" & Format(somma_x3 / (n - 1), "0.########") & "; " & Format(somma_y2 / (n - 1), "0.########") & ")"

        'assegnazioni dei valori all'oggetto inserito, grafico, stringa ecc.
        With FrmGrafico
            ' c is reused to build the data string "x|y;" per pair, for example "0|1;1|2;2|5;".
            ' ImpostaValoriDefault splits exactly this format.
            c = ""
            For i As Integer = 0 To n - 2
                c = c + DataGridView1.Item(0, i).Value + "|" + DataGridView1.Item(1, i).Value + ";"
            Next

            ' In the table row added below, column 7 holds the "PARABREGRES" tag, column 8 the
            ' data string, column 9 the points flag, column 11 the centroid flag, column 12 the
            ' residuals flag and column 13 the squared-residuals flag.
            .ListBoxOggetti.Items.Add("PARABOLA DI REGRESSIONE; DATI: " + c + Descriz_PuntiVisual + Descriz_Baric + Descriz_Scarti + Descriz_QuadScarti)

            'numerazione progressiva automatica per gli ogetti inseriti grazie a cont_grafici
            .ListBoxOggetti.SelectedIndex = cont_grafici
            'inserisce nella tabella  tutte le variabili definite dalla creazione dell'oggetto inserito (anche visible e label) 
            '1 sta a ricoprire il posto di areadatigruppo che non è presente (lo metto uguale a 1 in quanto ha un valore di default =1; se forato sarà sicuramente= 0 in quanto non c'è)

            .DataGridOggetti.Rows.Add(Me.BackColor, 0, 1, 0, 100, 0, 0, "PARABREGRES", c, Visualizz, 0, Visualizza_PuntiBaric, VisualizzScarti, VisualizzQuadScarti)

        End With

        ' The selection above uses the value before this increment. The new entry is therefore
        ' selected when cont_grafici equals the number of entries already in the list.
        cont_grafici = cont_grafici + 1

        'controlla se è stato inserito il punto forzato
        ControllaPuntoForzato()

        ' The same description goes into the history, and num_oggetti is kept equal to its count
        ' so that the last entry can be selected.
        FrmCronologia.ListBoxCronologia.Items.Add("PARABOLA DI REGRESSIONE; DATI: " + c + Descriz_PuntiVisual + Descriz_Baric + Descriz_Scarti + Descriz_QuadScarti)
        FrmCronologia.num_oggetti += 1
        FrmCronologia.ListBoxCronologia.SelectedIndex = FrmCronologia.num_oggetti - 1
        FrmGrafico.Focus()
    End Sub

    ''' <summary>
    ''' Replaces the grid contents with the lines of a text file, split at the first tab into x and
    ''' y.
    ''' </summary>
    Private Sub PulsImporta_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PulsImporta.Click
        Try
            With OpenFileDialog1
                Dim nome, valore As String
                Dim pos_tabul As Integer
                Dim c As Char
                .RestoreDirectory = False
                .DefaultExt = "txt"

                If .ShowDialog() = Windows.Forms.DialogResult.OK Then
                    Dim file1 As FileStream
                    file1 = New FileStream(.FileName, FileMode.Open, FileAccess.Read)
                    Dim read1 As New StreamReader(file1)
                    Try
                        Dim car As String
                        Me.DataGridView1.Rows.Clear()
                        c = vbTab
                        While read1.Peek() >= 0
                            car = read1.ReadLine()
                            'cerco la prima tabulazione
                            pos_tabul = InStr(car, c)
                            ' A line without a tab makes InStr return 0 and Mid receive length -1,
                            ' which throws. The outer Catch then clears the rows loaded so far and
                            ' shows the message. For example, "1,5<TAB>2" yields x "1,5" and y
                            ' "2".
                            nome = Mid(car, 1, pos_tabul - 1)
                            valore = Mid(car, pos_tabul + 1)
                            'inserisco nella tabella e incremento la riga di inserimento
                            DataGridView1.Rows.Add(nome, valore)
                        End While
                    Finally
                        ' The reader and stream are closed before the exception, if any, reaches
                        ' the outer handler.
                        read1.Close()
                        file1.Close()
                    End Try
                End If
            End With

            ' This runs after the dialog whether or not a file was chosen, so any shown equation
            ' is cleared.
            TextBoxEquazione.Text = ""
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
        ' Any exception is ignored, for example when no cell is current, and the equation text
        ' then stays unchanged.
        Try
            Dim riga As Integer
            riga = DataGridView1.CurrentCell.RowIndex
            DataGridView1.Rows.RemoveAt(riga)

            TextBoxEquazione.Text = ""
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Shows the input rules and the accepted import format.
    ''' </summary>
    Private Sub Label1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label1.Click
        MsgBox("I dati x e y devono essere numeri interi o decimali: non sono consentiti valori simbolici o parametri." & vbCrLf & vbCrLf & _
               "I dati possono essere importati da un file testo (txt) delimitato da tabulazione (utilizzare ad esempio Excel per creare un file di questo tipo, disponendo i dati su due colonne).", MsgBoxStyle.Information, "Parabola di regressione")
    End Sub

    Private Sub Label1_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label1.MouseEnter
        Label1.ForeColor = Color.DodgerBlue
    End Sub

    Private Sub Label1_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label1.MouseLeave
        Label1.ForeColor = Color.DarkBlue
    End Sub

    ''' <summary>
    ''' Writes rows 0 to RowCount - 2, skipping the entry row. Each row becomes an "x TAB y" line
    ''' that PulsImporta_Click can read back.
    ''' </summary>
    Private Sub SalvaToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SalvaToolStripMenuItem.Click
        With DataGridView1
            Dim righe, i As Integer

            righe = .RowCount
            SaveFileDialog1.RestoreDirectory = False
            SaveFileDialog1.DefaultExt = "txt"

            If SaveFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
                Try
                    Dim file2 As System.IO.FileStream
                    file2 = New System.IO.FileStream(SaveFileDialog1.FileName, System.IO.FileMode.Create, System.IO.FileAccess.Write)
                    Dim write2 As New System.IO.StreamWriter(file2)

                    For i = 0 To righe - 2
                        write2.WriteLine(.Item(0, i).Value + vbTab + .Item(1, i).Value)
                    Next i

                    ' Flush pushes the buffered text to the stream before the stream is closed.
                    write2.Flush()
                    file2.Close()
                Catch ex As Exception
                    MsgBox("Impossibile salvare il file" & vbCrLf & "(il file potrebbe essere utilizzato da un altro programma)", MsgBoxStyle.Exclamation)
                End Try
            End If
        End With
    End Sub

    ''' <summary>
    ''' Refills the grid and checkboxes from row i of FrmGrafico.DataGridOggetti, using the layout
    ''' that PulsOk_Click writes.
    ''' </summary>
    Public Sub ImpostaValoriDefault(ByVal i As Integer)
        'pulisco la tabella
        Me.DataGridView1.Rows.Clear()
        'Legge i valori dalla tabella oggetti
        With FrmGrafico
            'leggo i valori da inserire in tabella dati
            Dim stringadati As String = .DataGridOggetti.Item(8, i).Value
            'dati
            Do Until stringadati = ""
                Dim x, y As String
                Dim a, b As Integer
                ' Each pair must end with ';', as PulsOk_Click writes it; the loop takes one "x|y"
                ' pair per pass until the string is empty.
                a = InStr(stringadati, ";")
                Dim dato As String = Mid(stringadati, 1, a - 1)
                'estraggo la x e y in dato
                b = InStr(dato, "|")
                'intercetto la x in una variabile
                x = Mid(dato, 1, b - 1)
                'e la y in un'altra variablile
                y = Mid(dato, b + 1)
                'poi li aggiungo come 2 caselle di una riga della tabella dati
                Me.DataGridView1.Rows.Add(x, y)
                ' The remainder after the ';' is kept. For example, "1|2;3|4;" becomes "3|4;" and
                ' then "".
                stringadati = Mid(stringadati, a + 1)
            Loop

            'Mostra punti
            stringadati = .DataGridOggetti.Item(9, i).Value
            ' The checkboxes are restored from columns 9, 13, 12 and 11, the reverse of the flag
            ' mapping in PulsOk_Click.
            If .DataGridOggetti.Item(9, i).Value = "1" Then Me.CheckBox1.Checked = True Else Me.CheckBox1.Checked = False

            'mostra quadrato degli scarti
            If .DataGridOggetti.Item(13, i).Value = "1" Then Me.CheckBox2.Checked = True Else Me.CheckBox2.Checked = False

            'mostra gli scarti
            If .DataGridOggetti.Item(12, i).Value = "1" Then Me.CheckBox3.Checked = True Else Me.CheckBox3.Checked = False

            'mostra baricentro punti
            If .DataGridOggetti.Item(11, i).Value = "1" Then Me.CheckBox4.Checked = True Else Me.CheckBox4.Checked = False

            ' The equation is cleared because it is recomputed only when OK is pressed.
            Me.TextBoxEquazione.Text = ""
        End With
    End Sub
End Class
