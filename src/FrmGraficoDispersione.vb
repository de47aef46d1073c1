''' <summary>
''' Collects x/y pairs in a grid and turns them into a scatter-chart object on FrmGrafico: an entry
''' in ListBoxOggetti plus a row in DataGridOggetti whose column 8 holds the pairs as "x|y;" text
''' and column 9 a display code (-1, 0 or 1). Pairs come from typing, from tab-delimited text import
''' (replace or merge) or from ImpostaValoriDefault, which parses that same column 8 text back into
''' the grid, so the writer in PulsOk_Click and that parser must keep one format. Double-clicking a
''' row adds and draws a single point instead. Both paths select the new list item with the shared
''' cont_grafici and then increment it.
''' </summary>
Public Class FrmGraficoDispersione

    Private Sub PulsOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PulsOk.Click

        'memorizza dati in stringa che verrà passata al motore grafico
        '-------------------------------------------------------------

        Dim n As Integer = DataGridView1.Rows.Count

        ' The loops stop at n - 2 and so leave out the last grid row, the new-entry row, so a
        ' limit of 15001 rows means at most 15000 data pairs.
        If n > 15001 Then
            MsgBox("Sono state inserite più di 15000 coppie di dati", 48)
            Exit Sub
        End If

        Dim k, j As Integer
        Dim x_next, y_next As Double
        Dim ang_temp As String
        With DataGridView1
            For j = 0 To n - 2
                Try
                    ang_temp = .Item(0, j).Value
                    ' Dots become commas before the implicit String-to-Double conversion, so under
                    ' a comma-decimal culture "2.5" becomes "2,5" and converts to 2.5. Writing the
                    ' Double back to the cell stores the normalized text that is later serialized.
                    ang_temp = Replace(ang_temp, ".", ",")
                    x_next = ang_temp
                    .Item(0, j).Value = x_next.ToString
                Catch ex As Exception
                    ' Selecting the rejected cell shows the user which value failed. Exiting here
                    ' means nothing reaches FrmGrafico unless every row converts.
                    .CurrentCell = DataGridView1.Item(0, j)
                    MsgBox("Caratteri non consentiti nel formato numerico", 48)
                    Exit Sub
                End Try
                Try
                    ang_temp = .Item(1, j).Value
                    ang_temp = Replace(ang_temp, ".", ",")
                    y_next = ang_temp
                    .Item(1, j).Value = y_next.ToString
                Catch ex As Exception
                    .CurrentCell = DataGridView1.Item(1, j)
                    MsgBox("Caratteri non consentiti nel formato numerico", 48)
                    Exit Sub
                End Try
            Next j
        End With

        Dim ges As String
        Dim tip As String

        ' ges holds the display code read back by ImpostaValoriDefault: 0 unconnected, 1
        ' connected, -1 points hidden. The checkbox test comes last, so it overrides the radio
        ' choice.
        If RadioButton0.Checked Then
            tip = " PUNTI NON COLLEGATI"

            ges = 0
        Else
            tip = " PUNTI COLLEGATI"
            ges = 1
        End If

        If CheckBox1.Checked = False Then
            tip = " PUNTI NON VISUALIZZATI"
            ges = -1
        End If

        With FrmGrafico
            Dim stringa As String

            stringa = ""
            For k = 0 To n - 2
                ' Every pair ends with ";", because the parser in ImpostaValoriDefault splits on
                ' ";" until the text is empty. Rows (1, 2) and (3,5, 4) give "1|2;3,5|4;".
                stringa = stringa + DataGridView1.Item(0, k).Value + "|" + DataGridView1.Item(1, k).Value + ";"
            Next
            .ListBoxOggetti.Items.Add("GRAFICO A DISPERSIONE; DATI: ...; " & tip)
            ' cont_grafici must equal the index of the item just added, which holds only while it
            ' counts the items already in the list.
            .ListBoxOggetti.SelectedIndex = cont_grafici '09.07.09
            ' Position matters: column 8 receives the pair string and column 9 the display code
            ' ges.
            .DataGridOggetti.Rows.Add(Me.BackColor, 0, 1, 0, 100, 0, 0, "DISPERSIONE", stringa, ges, -1)

        End With
        cont_grafici = cont_grafici + 1

        ControllaPuntoForzato() '16.05.09

        FrmGrafico.Focus()

    End Sub

    Private Sub PulsImporta_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PulsImporta.Click
        Importa("NoUnione")

    End Sub
    Private Sub PulsUnisci_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PulsUnisci.Click
        Importa("Unione")
    End Sub

    ''' <summary>
    ''' With tipo "NoUnione" the grid is replaced by the file contents. With "Unione" the file rows
    ''' are appended to the existing ones.
    ''' </summary>
    Sub Importa(ByVal tipo As String)

        Try
            With OpenFileDialog1
                .RestoreDirectory = False  '22.05.09

                .DefaultExt = "txt"
                .FileName = ""
                Dim scelta As DialogResult = .ShowDialog()  '22.05.09
                If scelta = Windows.Forms.DialogResult.OK Then

                    Using myStream As New System.IO.FileStream(.FileName, IO.FileMode.Open, IO.FileAccess.Read)

                        Dim sr As New System.IO.StreamReader(myStream)

                        Dim testo As String
                        Dim x, y As String
                        Dim pos As Integer
                        Dim tabt As Char

                        If tipo = "NoUnione" Then
                            DataGridView1.Rows.Clear()
                        End If

                        tabt = Chr(9)    'identifica carattere tabulazione

                        Do While sr.Peek >= 0

                            testo = sr.ReadLine()
                            ' A line without a tab gives pos = 0, and Mid with length -1 throws.
                            ' Control then reaches the Catch, which clears the table unless
                            ' merging.
                            pos = InStr(testo, tabt)
                            ' x is the text before the first tab and y everything after it, so
                            ' "1,5<tab>2<tab>7" gives x "1,5" and y "2<tab>7". Nothing is
                            ' validated here; PulsOk_Click checks the values later.
                            x = Mid(testo, 1, pos - 1)
                            y = Mid(testo, pos + 1)
                            DataGridView1.Rows.Add(x, y)

                        Loop

                    End Using

                End If
            End With
        Catch ex As Exception
            ' Any read or parse failure empties the table, except when merging.
            If tipo = "NoUnione" Then
                DataGridView1.Rows.Clear()
            End If
            MsgBox("Questo file non può essere letto da EffeDiX" & vbCrLf & _
            "(il formato del file non è compatibile oppure il file è utilizzato da un altro programma)", 48)
        End Try
    End Sub

    Private Sub PulsCancella_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PulsCancella.Click

        DataGridView1.Rows.Clear()
    End Sub

    Private Sub PulsCancRiga_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PulsCancRiga.Click

        Try
            ' With no current cell, or with the new-entry row selected, the call throws and the
            ' Catch ignores it, leaving the grid unchanged.
            Dim indice As Integer = DataGridView1.CurrentCell.RowIndex

            DataGridView1.Rows.RemoveAt(indice)
        Catch ex As Exception
            ' IMPOSTA NESSUNA RIGA
        End Try
    End Sub

    Private Sub Label1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label1.Click

        MsgBox("I dati x e y devono essere numeri interi o decimali: non sono consentiti valori simbolici o parametri." & vbCrLf & vbCrLf & _
        "Se si sceglie di collegare i punti, i punti saranno collegati secondo l'ordine di inserimento." & vbCrLf & vbCrLf & _
        "I dati possono essere importati da un file testo (.txt) delimitato da tabulazione (tutti i file .txt creati da EffeDiX oppure, ad esempio, file .txt creati da Excel)." & vbCrLf & vbCrLf & _
        "Clic col pulsante destro sulla tabella apre un menu contestuale." & vbCrLf & vbCrLf & _
        "Doppio clic su una riga traccia il punto.", 64, "Grafico a dispersione")

    End Sub

    Private Sub Label1_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label1.MouseEnter
        Label1.ForeColor = Color.DodgerBlue
    End Sub

    Private Sub Label1_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label1.MouseLeave
        Label1.ForeColor = Color.DarkBlue
    End Sub

    Private Sub SalvaToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SalvaToolStripMenuItem.Click
        With DataGridView1
            ' RowCount - 1 leaves out the new-entry row.
            Dim num_righe As Integer = .RowCount - 1

            SaveFileDialog1.RestoreDirectory = False  '22.05.09
            SaveFileDialog1.DefaultExt = "txt"

            If SaveFileDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
                Try
                    Dim myStream As New System.IO.FileStream(SaveFileDialog1.FileName, System.IO.FileMode.Create, System.IO.FileAccess.Write)
                    Dim sw As New System.IO.StreamWriter(myStream)

                    For i As Integer = 0 To num_righe - 1
                        ' An empty or Nothing cell (VB compares Nothing equal to "") is set to "0"
                        ' in the grid itself before it is written.
                        If .Item(0, i).Value = "" Then
                            .Item(0, i).Value = "0"
                        End If
                        If .Item(1, i).Value = "" Then
                            .Item(1, i).Value = "0"
                        End If
                        ' Tab-separated lines match what Importa parses, so a saved file can be
                        ' imported again.
                        sw.WriteLine(.Item(0, i).Value + Chr(9) + .Item(1, i).Value)
                    Next
                    sw.Flush()
                    myStream.Close()
                Catch ex As Exception
                    MsgBox("Impossibile salvare il file" & vbCrLf & "(il file potrebbe essere utilizzato da un altro programma)", MsgBoxStyle.Exclamation)
                End Try
            End If
        End With
    End Sub

    ''' <summary>
    ''' Rebuilds the grid from row i of FrmGrafico.DataGridOggetti, the reverse of PulsOk_Click.
    ''' </summary>
    Public Sub ImpostaValoriDefault(ByVal i As Integer)  '31.05.09
        Dim pos As Integer
        Dim x_temp, y_temp As String
        DataGridView1.Rows.Clear()

        Dim stringa As String

        stringa = FrmGrafico.DataGridOggetti.Item(8, i).Value
        Do Until stringa = ""
            ' Each pair must end with ";". A missing terminator gives pos 0, and Mid with length
            ' -1 throws.
            pos = InStr(stringa, ";")
            Dim temp As String = Mid(stringa, 1, pos - 1)
            Dim pos_bis As Integer = InStr(temp, "|")
            x_temp = Mid(temp, 1, pos_bis - 1)
            y_temp = Mid(temp, pos_bis + 1)
            DataGridView1.Rows.Add(x_temp, y_temp)
            stringa = Mid(stringa, pos + 1)

        Loop

        stringa = FrmGrafico.DataGridOggetti.Item(9, i).Value

        ' Setting CheckBox1 first fires CheckBox1_CheckedChanged, which already disables the group
        ' and selects RadioButton1; the following lines repeat that state.
        If stringa = "-1" Then
            CheckBox1.Checked = False
            RadioButton1.Checked = True
            GroupBox1.Enabled = False
        End If
        If stringa = "0" Then
            GroupBox1.Enabled = True
            RadioButton0.Checked = True
            CheckBox1.Checked = True
            Exit Sub
        End If
        ' RadioButton1 is set after CheckBox1 because checking the box fires the handler that
        ' selects RadioButton0. Reversing the order would leave code 1 showing as unconnected.
        If stringa = "1" Then

            GroupBox1.Enabled = True
            CheckBox1.Checked = True
            RadioButton1.Checked = True
        End If

    End Sub

    Private Sub CheckBox1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox1.CheckedChanged

        ' Checking the box re-enables the radio choice and resets it to unconnected. Unchecking
        ' disables the choice and selects RadioButton1. The integers 1 and 0 convert to True and
        ' False.
        If CheckBox1.Checked Then
            GroupBox1.Enabled = 1
            RadioButton0.Checked = 1
        Else
            GroupBox1.Enabled = 0
            RadioButton1.Checked = 1
        End If
    End Sub

    Private Sub Salva2ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Salva2ToolStripMenuItem.Click
        Dim i As Integer

        With DataGridView1
            ' Unlike SalvaToolStripMenuItem_Click, this loop includes every row and writes only
            ' those whose column 2 checkbox value is True. Convert.ToString turns an empty cell
            ' into "".
            Dim num_righe As Integer = .RowCount


            SaveFileDialog1.RestoreDirectory = False  '22.05.09
            SaveFileDialog1.DefaultExt = "txt"

            If SaveFileDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
                Try

                    Dim myStream As New System.IO.FileStream(SaveFileDialog1.FileName, System.IO.FileMode.Create, System.IO.FileAccess.Write)


                    Dim sw As New System.IO.StreamWriter(myStream)

                    For i = 0 To num_righe - 1
                        If .Item(2, i).Value = True Then

                            sw.WriteLine(Convert.ToString(.Item(0, i).Value) & Chr(9) & Convert.ToString(.Item(1, i).Value))

                        End If
                    Next
                    sw.Flush()
                    myStream.Close()
                Catch ex As Exception
                    MsgBox("Impossibile salvare il file" & vbCrLf & "(il file potrebbe essere utilizzato da un altro programma)", MsgBoxStyle.Exclamation)
                End Try
            End If
        End With

    End Sub

    Private Sub ChebyshevToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChebyshevToolStripMenuItem.Click
        Dim posiz As New Point
        ' Opens the node dialog 20 pixels right of and below this form, as a modal dialog. The
        ' string "10" is converted to the integer index 10.
        posiz.X = Me.Location.X + 20
        posiz.Y = Me.Location.Y + 20
        FrmSelezionaNodi.Location = posiz
        FrmSelezionaNodi.tabella = 3
        FrmSelezionaNodi.ComboBox_n.SelectedIndex = "10"
        FrmSelezionaNodi.ShowDialog()
        ' Focus runs only after ShowDialog returns, that is after the dialog has closed.
        FrmSelezionaNodi.TextBox_a.Focus()
    End Sub

    Private Sub DataGridView1_CurrentCellDirtyStateChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles DataGridView1.CurrentCellDirtyStateChanged
        ' Commits a checkbox edit at once, so column 2 holds the new value without the user
        ' leaving the cell; Salva2ToolStripMenuItem_Click reads that value.
        If DataGridView1.CurrentCell IsNot Nothing _
                  AndAlso TypeOf DataGridView1.CurrentCell Is DataGridViewCheckBoxCell Then
            DataGridView1.CommitEdit(DataGridViewDataErrorContexts.Commit)
        End If
    End Sub

    Private Sub DataGridView1_CellMouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles DataGridView1.CellMouseDoubleClick
        ' The guard skips the new-entry row. The cell text is used as typed, without the
        ' dot-to-comma normalization done in PulsOk_Click.
        If DataGridView1.RowCount <> 0 AndAlso DataGridView1.CurrentRow IsNot Nothing _
                  AndAlso Not DataGridView1.CurrentRow.IsNewRow Then

            Dim xx_st As String = DataGridView1.CurrentRow.Cells(0).Value
            Dim yy_st As String = DataGridView1.CurrentRow.Cells(1).Value
            Dim stringa As String = "PUNTO (" & xx_st & "; " & yy_st & ")"
            ControllaPuntoForzato()
            With FrmGrafico
                .ListBoxOggetti.Items.Add(stringa)
                ' The point is stored as a DataGridOggetti row and drawn at once by TracciaPunto.
                ' cont_grafici is kept in step with the list exactly as in PulsOk_Click.
                .DataGridOggetti.Rows.Add(colore_grafico, 1, 1, 0, 100, 1, 0, "PUNTO", xx_st, yy_st, raggio_punto, 0, 0, 0, 20)
                .ListBoxOggetti.SelectedIndex = cont_grafici
            End With
            cont_grafici = cont_grafici + 1

            TracciaPunto(xx_st, yy_st, raggio_punto, colore_grafico, 0)

        End If
    End Sub

    Private Sub InvertiToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles InvertiToolStripMenuItem.Click
        Dim saves = New List(Of Object())()
        For Each row As DataGridViewRow In DataGridView1.Rows
            If row.IsNewRow Then Continue For
            ' Only the cell values are copied out before Clear removes the rows. Re-adding them in
            ' reverse turns rows A, B, C into C, B, A.
            saves.Add(row.Cells.Cast(Of Object)().Select(Function(c) c.Value).ToArray())
        Next
        DataGridView1.Rows.Clear()
        For i As Integer = saves.Count - 1 To 0 Step -1
            DataGridView1.Rows.Add(saves(i))
        Next
    End Sub
End Class
