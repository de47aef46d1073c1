''' <summary>
''' Takes up to twelve (x, y) pairs, typed or imported into a two-column grid, and validates each
''' cell with preprocessa and Parser.valuta. InterpolazioneLagrange then builds the interpolating
''' polynomial as coefficients from lowest to highest degree, using the sum, product and scalar
''' helpers. PulsOk_Click turns those coefficients into an expression and checks it again with the
''' parser. It then registers the result as a graph on FrmGrafico, FrmCronologia and FrmDefPunto and
''' advances the shared cont_grafici counter. Double-clicking a row instead plots that single pair
''' as a point. Failures are read from Parser.Errore_Parser and Parser.Errore_Preprocessore right
''' after each call.
''' </summary>
Public Class FrmInterpola

    Private Sub PulsOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PulsOk.Click
        Dim k, n As Integer
        Dim ascissa, ordinata As String
        Dim x(), y() As Double
        ' Both loops stop at n - 2, so the last grid row is never read; 13 rows therefore means 12
        ' pairs.
        n = DataGridView1.Rows.Count
        If n > 13 Then
            MsgBox("Sono state inserite più di 12 coppie di dati", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        With DataGridView1
            For k = 0 To n - 2
                ascissa = .Item(0, k).Value

                ' Cells must hold constant values, so any "x" stops the whole procedure and moves
                ' the cursor to that cell before anything is computed.
                If InStr(ascissa, "x") > 0 Then
                    MsgBox("Non è lecito utilizzare il simbolo x", MsgBoxStyle.Exclamation)
                    .CurrentCell = DataGridView1(0, k)
                    Exit Sub
                End If

                '  ***** PREPROCESSORE
                ascissa = preprocessa(ascissa)
                ' An empty result marks a preprocessor failure; its reason code is in
                ' Parser.Errore_Preprocessore, which Msg1Preprocessore turns into a message.
                If ascissa = "" Then
                    Msg1Preprocessore()
                    .CurrentCell = DataGridView1(0, k)
                    Exit Sub
                End If

                '  ***** PARSER
                ascissa = Parser.valuta(ascissa, "1")
                ' The cell is overwritten only after the parser succeeds, so a rejected row keeps
                ' what the user typed.
                If Parser.Errore_Parser > 0 Then
                    MsgBox("Errore di sintassi (parser) o errore nei dati", MsgBoxStyle.Exclamation)
                    .CurrentCell = DataGridView1(0, k)
                    Exit Sub
                End If
                .Item(0, k).Value = ascissa     ' sovrascrive il valore con quello espresso con max 8 cifre (valuta ritorna valore Double senza separatori delle migliaia e decimale col punto)

                ordinata = .Item(1, k).Value

                If InStr(ordinata, "x") > 0 Then
                    MsgBox("Non è lecito utilizzare il simbolo x", MsgBoxStyle.Exclamation)
                    .CurrentCell = DataGridView1(1, k)
                    Exit Sub
                End If

                '  ***** PREPROCESSORE
                ordinata = preprocessa(ordinata)
                If ordinata = "" Then
                    Msg1Preprocessore()
                    .CurrentCell = DataGridView1(1, k)
                    Exit Sub
                End If
                '   ***** PARSER
                ordinata = Parser.valuta(ordinata, "1")
                If Parser.Errore_Parser > 0 Then
                    MsgBox("Errore di sintassi (parser) o errore nei dati", MsgBoxStyle.Exclamation)
                    .CurrentCell = DataGridView1(1, k)
                    Exit Sub
                End If
                .Item(1, k).Value = ordinata    ' sovrascrive il valore con quello espresso con max 8 cifre (valuta ritorna valore Double senza separatori delle migliaia e decimale col punto)
            Next
        End With

        Dim dim1, i As Integer
        Dim pol As String
        Dim cx, cf As String
        Dim np As String
        Dim sep As String

        dim1 = n - 2
        ' There is one array element per data pair. With only the last row present, the bounds are
        ' -1 and the arrays are empty, so InterpolazioneLagrange returns {0} and the text box
        ' shows "0".
        ReDim x(dim1), y(dim1)

        With DataGridView1
            For i = 0 To n - 2
                ' These cells now hold the values the parser wrote back above, not the raw input.
                x(i) = .Item(0, i).Value
                y(i) = .Item(1, i).Value
            Next
        End With

        Dim polinomioInterpolante() As Double = InterpolazioneLagrange(x, y)
        pol = ""
        For i = 0 To polinomioInterpolante.Length - 1
            ' Up to twelve decimals with trailing zeros dropped, e.g. 2.5 gives "2.5" and 3 gives
            ' "3".
            cf = Format(polinomioInterpolante(i), "0.############")
            cx = ""
            ' For degree 1 and up, a coefficient of 1 prints the power alone and -1 prints "-"
            ' before it. For the constant term, cx itself carries "1" or "-1" while np is empty,
            ' so the number still appears.
            If i > 1 Then cx = "x^" + Format(i, "")
            If i = 1 Then cx = "x"
            If i = 0 And cf = "1" Then cx = 1
            If i = 0 And cf = "-1" Then cx = -1
            If cf = "1" Then
                np = ""
            ElseIf cf = "-1" And i > 0 Then
                np = "-"
            ElseIf cf = "-1" And i = 0 Then
                np = ""
            Else
                np = cf
            End If
            sep = "+"
            ' A value that is negative but rounds to zero formats as "-0"; turning it into "0"
            ' lets the next line drop the term.
            If cf = "-0" Then cf = "0"  ' corregge problema calcolatrice Windows
            If cf <> "0" Then pol = pol + np + cx + sep
        Next

        ' Every coefficient formatted to zero (e.g. all y equal to 0), so only "0" is shown and no
        ' graph is added.
        If pol = "" Then
            TextBox1.Text = "0"
            Exit Sub
        End If

        ' Example: coefficients {2, -3} build "2+-3x+"; the trailing "+" is removed and "+-"
        ' becomes "-", giving "2-3x".
        If pol.Substring(pol.Length - 1, 1) = "+" Then pol = pol.Substring(0, pol.Length - 1)
        pol = pol.Replace("+-", "-")

        ' When two abscissae coincide, a Lagrange denominator is zero. The Double coefficients
        ' then become infinite or NaN and the text no longer parses, which is why the message
        ' names that cause.
        Parser.valuta(pol, "1")
        If Parser.Errore_Parser > 0 Then
            MsgBox("Verificare che tutte le ascisse dei punti siano distinte", MsgBoxStyle.Exclamation)
            MsgParser()
            Exit Sub
        End If

        TextBox1.Text = pol
        ' The text box keeps the readable form, while the preprocessed form goes into the
        ' description and the graph record.
        pol = preprocessa(pol)
        Dim descr As String
        descr = pol + " CON x IN (-INF; +INF)"

        FrmGrafico.Focus()

        FrmGrafico.ListBoxOggetti.Items.Add(descr)
        ' The new item is selected at cont_grafici before the counter is incremented, so
        ' cont_grafici must equal the list's item count; adding and incrementing in this order
        ' keeps the two aligned.
        FrmGrafico.ListBoxOggetti.SelectedIndex = cont_grafici

        FrmGrafico.DataGridOggetti.Rows.Add(BackColor, 0, 1, 0, 100, 1, 0, "GRAF", "-INF", "+INF", 0, pol, 0) ' 0 in coda per funzione definita

        cont_grafici += 1
        ' After the increment, num_oggetti - 1 is the index of the entry just added to the history
        ' list.
        FrmCronologia.ListBoxCronologia.Items.Add(descr)
        FrmCronologia.num_oggetti += 1
        FrmCronologia.ListBoxCronologia.SelectedIndex = FrmCronologia.num_oggetti - 1

        ' Enables continuity and the point-definition controls now that a function exists to work
        ' on.
        FrmImpostazioni.CheckBoxContinuità.Checked = True
        FrmDefPunto.TextBoxFunzSel.Text = "f(x) = " + pol
        FrmDefPunto.CheckBoxOrdinata.Enabled = True
        FrmDefPunto.Label2.Enabled = True

        FrmGrafico.CopiaFunzioneContextMenuItem.Enabled = True
        FrmGrafico.TabulaFunzioneContextMenuItem.Enabled = True

    End Sub

    ''' <summary>
    ''' The result is as long as the longer operand, and missing high coefficients of the shorter
    ''' one count as zero: {1, 2} + {3} gives {4, 2}.
    ''' </summary>
    Function PolinomioSomma(ByVal a() As Double, ByVal b() As Double) As Double()
        ' Somma due polinomi rappresentati come array di coefficienti (dal grado più basso al più alto)
        Dim max_length As Integer = Math.Max(a.Length, b.Length)
        Dim risultato(max_length - 1) As Double

        For i As Integer = 0 To a.Length - 1
            risultato(i) += a(i)
        Next
        For i As Integer = 0 To b.Length - 1
            risultato(i) += b(i)
        Next

        Return risultato
    End Function

    ''' <summary>
    ''' The result has a.Length + b.Length - 1 coefficients, and each product a(i)*b(j) adds into
    ''' degree i + j: {-2, 1} * {-3, 1} gives {6, -5, 1}.
    ''' </summary>
    Function PolinomioMoltiplica(ByVal a() As Double, ByVal b() As Double) As Double()
        ' Moltiplica due polinomi rappresentati come array di coefficienti (dal grado più basso al più alto)
        Dim risultato(a.Length + b.Length - 2) As Double

        For i As Integer = 0 To a.Length - 1
            For j As Integer = 0 To b.Length - 1
                risultato(i + j) += a(i) * b(j)
            Next
        Next

        Return risultato
    End Function

    ''' <summary>
    ''' Returns a new array and leaves p unchanged.
    ''' </summary>
    Function MoltiplicaPerScalare(ByVal p() As Double, ByVal k As Double) As Double()
        ' Moltiplica un polinomio per una costante
        Dim risultato(p.Length - 1) As Double

        For i As Integer = 0 To p.Length - 1
            risultato(i) = p(i) * k
        Next

        Return risultato
    End Function

    ''' <summary>
    ''' For each i, the numerator is the product of (x - x_j) over j ≠ i and the denominator is the
    ''' product of (x_i - x_j). Example: x = {1, 2}, y = {3, 5} gives L0 = -3*{-2, 1} = {6, -3} and
    ''' L1 = 5*{-1, 1} = {-5, 5}. Their sum {1, 2} is 1 + 2x.
    ''' </summary>
    Function InterpolazioneLagrange(ByVal x() As Double, ByVal y() As Double) As Double()
        ' Ritorna l'array dei coefficienti del polinomio interpolante nella base canonica 1,x,x^2,...
        ' (dal grado più basso al più alto).
        Dim n As Integer = x.Length
        ' Starting from {0} gives the sums a base and makes empty input return the zero
        ' polynomial.
        Dim p(0) As Double ' polinomio avente 1 coefficiente (0 oppure altra costante)

        For i As Integer = 0 To n - 1
            Dim numeratore() As Double = {1}
            Dim denominatore As Double = 1

            For j As Integer = 0 To n - 1
                If j <> i Then
                    ' (x - x_j)
                    Dim termine() As Double = {-x(j), 1}
                    numeratore = PolinomioMoltiplica(numeratore, termine)
                    ' A repeated abscissa makes this product zero; Double division then yields
                    ' infinity or NaN instead of raising an exception.
                    denominatore *= x(i) - x(j)
                End If
            Next

            ' (y_i / denominatore) * numeratore
            Dim Li() As Double = MoltiplicaPerScalare(numeratore, y(i) / denominatore)

            ' Somma al risultato
            p = PolinomioSomma(p, Li)
        Next
        Return p
    End Function

    ''' <summary>
    ''' Loads one pair per line, split at the first tab.
    ''' </summary>
    Private Sub PulsImporta_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PulsImporta.Click
        Dim ascissa, ordinata As String
        Dim n As Integer
        Dim delim As Char
        Try
            With (OpenFileDialog1)
                .RestoreDirectory = False
                .DefaultExt = "txt"
                .FileName = ""
                If .ShowDialog = Windows.Forms.DialogResult.OK Then

                    Using fs As New System.IO.FileStream(.FileName, IO.FileMode.Open, IO.FileAccess.Read)
                        Using r As New System.IO.StreamReader(fs)
                            ' Read data in
                            Dim readLine As String
                            ' The grid is emptied first, so an import replaces any existing rows.
                            Me.DataGridView1.Rows.Clear()
                            delim = "" & Chr(9)

                            Do While r.Peek() >= 0
                                readLine = r.ReadLine()
                                ' InStr is 1-based: for "1<TAB>2", n = 2, giving "1" and "2". A
                                ' line with no tab gives n = 0, and Mid with length -1 throws, so
                                ' the Catch clears the grid and reports the file as unreadable.
                                n = InStr(readLine, delim)
                                ascissa = Mid(readLine, 1, n - 1)
                                ordinata = Mid(readLine, n + 1)
                                Me.DataGridView1.Rows.Add(ascissa, ordinata)
                            Loop

                            fs.Close()
                        End Using
                    End Using
                End If
            End With
        Catch Ex As Exception
            Me.DataGridView1.Rows.Clear()
            MsgBox("Questo file non può essere letto da EffeDiX" & vbCrLf & "" & _
                   "(il formato del file non è compatibile oppure il file è utilizzato da un altro programma)", MsgBoxStyle.Exclamation)
        End Try
    End Sub

    Private Sub PulsCancella_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PulsCancella.Click
        Me.DataGridView1.Rows.Clear()
    End Sub

    ''' <summary>
    ''' Any error while removing, such as having no current cell, is ignored and the grid stays as
    ''' it was.
    ''' </summary>
    Private Sub PulsCancRiga_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PulsCancRiga.Click
        Try
            Dim ind As Integer = DataGridView1.CurrentCell.RowIndex
            DataGridView1.Rows.RemoveAt(ind)
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Runs the same checks as PulsOk_Click on the current row's two cells, then adds and draws the
    ''' pair as a point.
    ''' </summary>
    Private Sub DataGridView1_CellMouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles DataGridView1.CellMouseDoubleClick
        If DataGridView1.RowCount = 0 Then Exit Sub
        Dim desc, x, y As String
        Dim imp, i As Integer
        Dim colore As Color
        i = e.RowIndex
        x = CStr(Me.DataGridView1.CurrentRow.Cells(0).Value)
        y = CStr(Me.DataGridView1.CurrentRow.Cells(1).Value)
        ' A row whose y cell reads "Non def." is skipped without any message.
        If y = "Non def." Then Exit Sub
        With DataGridView1

            If InStr(x, "x") > 0 Then
                .CurrentCell = DataGridView1(0, i)
                MsgBox("Non è lecito utilizzare il simbolo x", MsgBoxStyle.Exclamation)
                Exit Sub
            End If

            '  ***** PREPROCESSORE
            x = preprocessa(x)
            If x = "" Then
                .CurrentCell = DataGridView1(0, i)
                Msg1Preprocessore()
                Exit Sub
            End If

            '  ***** PARSER
            x = Parser.valuta(x, "1")
            If Parser.Errore_Parser > 0 Then
                .CurrentCell = DataGridView1(0, i)
                MsgBox("Errore di sintassi (parser) o errore nei dati", MsgBoxStyle.Exclamation)
                Exit Sub
            End If

            If InStr(y, "x") > 0 Then
                .CurrentCell = DataGridView1(1, i)
                MsgBox("Non è lecito utilizzare il simbolo x", MsgBoxStyle.Exclamation)
                Exit Sub
            End If

            '  ***** PREPROCESSORE
            y = preprocessa(y)
            If y = "" Then
                .CurrentCell = DataGridView1(1, i)
                Msg1Preprocessore()
                Exit Sub
            End If
            '   ***** PARSER
            y = Parser.valuta(y, "1")
            If Parser.Errore_Parser > 0 Then
                .CurrentCell = DataGridView1(1, i)
                MsgBox("Errore di sintassi (parser) o errore nei dati", MsgBoxStyle.Exclamation)
                Exit Sub
            End If

            colore = MotoreGrafico.colore_grafico
            ' imp carries the rendering setting into both the object row and TracciaPunto.
            If FrmImpostazioni.CheckBoxRendering.Checked Then
                imp = 1
            Else
                imp = 0
            End If
            desc = "PUNTO (" + x + "; " + y + ")"
            ' The object row is stored and selected at cont_grafici before the counter advances,
            ' and the point is drawn last.
            MotoreGrafico.ControllaPuntoForzato()
            FrmGrafico.ListBoxOggetti.Items.Add(desc)
            FrmGrafico.DataGridOggetti.Rows.Add(colore, 1, 1, 0, 100, 1, 0, "PUNTO", x, y, raggio_punto, 0, 0, 0, 20, imp)
            FrmGrafico.PictureBox2.BackColor = colore 'selezione automaticamente il colore 
            FrmGrafico.ListBoxOggetti.SelectedIndex = cont_grafici
            cont_grafici = cont_grafici + 1
            MotoreGrafico.TracciaPunto(CDbl(x), CDbl(y), raggio_punto, colore, imp)
        End With
    End Sub


    ''' <summary>
    ''' Maps preprocessor codes 1 to 4 to messages; any other code shows nothing.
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
    ''' Opens the PDF stored in the application folder; any failure to start it jumps to the message
    ''' at l0.
    ''' </summary>
    Private Sub Label15_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label15.Click
        Dim appPath As String = My.Application.Info.DirectoryPath
        On Error GoTo l0
        Process.Start(appPath & "\Info_interpolazione.pdf")
        Exit Sub
l0:
        MsgBox("File non accessibile." & vbCrLf & vbCrLf & _
               "Possibili cause:" & vbCrLf & _
               "    - Adobe Reader non installato" & vbCrLf & _
               "    - File non trovato")
    End Sub

    ''' <summary>
    ''' Together with MouseEnter, this switches the label between two blues so it reacts like a link
    ''' on hover.
    ''' </summary>
    Private Sub Label15_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label15.MouseLeave
        Label15.ForeColor = Color.DarkBlue
    End Sub

    Private Sub Label15_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label15.MouseEnter
        Label15.ForeColor = Color.DodgerBlue
    End Sub
End Class
