''' <summary>
''' Reads an augmented matrix typed into DGV1, evaluates each cell and classifies the linear system
''' by Gaussian elimination with partial pivoting, writing the ranks, kernel size, free-parameter
''' count and per-unknown results to the form. The field n is set to 3 on load and again whenever
''' ComboBox1 changes, and both grids are rebuilt to that size. PulsOK_Click reads exactly n rows
''' and n+1 columns, so the grids and n must agree before solving. The errore flag is raised when
''' input is rejected and consumed by the GotFocus handlers, which return focus to DGV1 once.
''' </summary>
Public Class FrmSistemaLineare
    ''' <summary>
    ''' Size of the system, shared by every method: rows run 0..n-1 and columns 0..n, with column n
    ''' holding the known terms.
    ''' </summary>
    Dim n As Integer
    ''' <summary>
    ''' Set True when PulsOK_Click rejects a cell; cleared by the next GotFocus of ComboBox1 or DGV2
    ''' after it moves focus back to DGV1.
    ''' </summary>
    Dim errore As Boolean = False

    ''' <summary>
    ''' Risolve un sistema lineare con classificazione per parametri (n equazioni, n incognite)
    ''' - Sistemi compatibili con infinite soluzioni: mostra il numero di parametri liberi
    ''' - Sistemi incompatibili: segnala la loro incompatibilità
    ''' </summary>
    ''' <param name="augmentedMatrix">Matrice aumentata [A|b] di dimensione n x (n+1)</param>
    ''' <returns>Sempre Nothing; i risultati sono mostrati nel form</returns>
    Public Function SolveWithClassification(ByVal augmentedMatrix(,) As Double)

        ' Working copy, so elimination never alters the caller's array, which may be larger than n
        ' x (n+1).
        Dim A(n - 1, n) As Double
        Dim i, j, k As Integer
        Dim rank As Integer
        ' Magnitudes at or below 1e-12 count as zero, both when choosing pivots and when testing
        ' rows for incompatibility.
        Dim tolerance As Double = 0.000000000001
        Dim maxAugmentedRank As Integer

        ' Copia la matrice input
        For i = 0 To n - 1
            For j = 0 To n
                A(i, j) = augmentedMatrix(i, j)
            Next
        Next

        ' ===== STEP 1: Eliminazione Gaussiana =====
        ' Trasforma la matrice in forma a scala
        rank = 0
        maxAugmentedRank = 0
        ' Holds the column of each pivot found, so its Count is the rank of the coefficient part.
        Dim pivotRows As New List(Of Integer)
        ' Advances only when a column yields a pivot, so a column without one is skipped without
        ' using up a row.
        Dim currentPivotRow = 0

        ' Only coefficient columns are scanned; column n is never a pivot column.
        For j = 0 To n - 1
            If currentPivotRow >= n Then Exit For

            ' Cerca un pivot (elemento massimo in valore assoluto)
            Dim maxRow = -1
            ' Starting at tolerance leaves maxRow at -1 when every entry from currentPivotRow down
            ' is within 1e-12. Example: entries 0.5, -3, 2 select the row holding -3.
            Dim maxValue = tolerance

            For i = currentPivotRow To n - 1
                If Math.Abs(A(i, j)) > maxValue Then
                    maxValue = Math.Abs(A(i, j))
                    maxRow = i
                End If
            Next

            ' Se trovato pivot significativo
            If maxRow <> -1 Then
                ' Scambia le righe
                If maxRow <> currentPivotRow Then
                    ' The swap covers all n+1 columns so each known term stays with its equation.
                    For k = 0 To n
                        Dim temp = A(currentPivotRow, k)
                        A(currentPivotRow, k) = A(maxRow, k)
                        A(maxRow, k) = temp
                    Next
                End If

                pivotRows.Add(j)

                ' Elimina gli altri elementi nella colonna
                For i = currentPivotRow + 1 To n - 1
                    ' Example: pivot 2 and entry 6 give factor 3; subtracting 3 times the pivot
                    ' row puts 0 in column j.
                    Dim factor = A(i, j) / A(currentPivotRow, j)
                    ' Starts at j because earlier columns are already zero in both rows.
                    For k = j To n
                        A(i, k) -= factor * A(currentPivotRow, k)
                    Next
                Next

                currentPivotRow += 1
            End If
        Next

        ' ===== STEP 2: Determina il rango =====
        rank = pivotRows.Count

        ' Controlla per equazioni incompatibili
        ' Un'equazione è incompatibile se 0=0 a sinistra ma ≠0 a destra
        maxAugmentedRank = rank

        ' A row whose coefficients are all zero but whose known term is not reads 0 = c with c ≠
        ' 0.
        For i = 0 To n - 1
            Dim rowIsZero = True
            For j = 0 To n - 1
                If Math.Abs(A(i, j)) > tolerance Then
                    rowIsZero = False
                    Exit For
                End If
            Next

            ' One such row is enough to raise the rank of [A|b] by one, so the scan stops at the
            ' first.
            If rowIsZero AndAlso Math.Abs(A(i, n)) > tolerance Then
                ' Equazione incompatibile trovata
                maxAugmentedRank = rank + 1
                Exit For
            End If
        Next

        ' Mostra il rango 
        TextBoxRango1.Text = rank
        ' Integer ranks are converted implicitly to text.
        TextBoxRango2.Text = maxAugmentedRank

        ' ===== STEP 3: Classificazione del sistema =====

        TextBoxKer.Text = n - rank

        ' Se i due ranghi sono diversi il sistema è incompatibile
        If rank = maxAugmentedRank Then
            ' Free parameters equal n minus rank; for example n = 3 and rank 2 give 1.
            TextBoxParam.Text = n - rank
        Else
            TextBoxParam.Text = "no sol."
        End If

        ' Caso 1: Sistema incompatibile
        If rank <> maxAugmentedRank Then
            Label3.Text = "Equazioni incompatibi-" & vbCrLf & "li, il sistema non ha soluzioni"
            ' Every unknown row of DGV2 gets the marker, since no value exists.
            For i = n - 1 To 0 Step -1
                DGV2(1, i).Value = "no sol."
            Next
            Return Nothing
        End If

        ' Caso 2: Sistema con infinite soluzioni (compatibile indeterminato)
        If rank < n Then

            Label3.Text = "Il sistema ha infinite soluzioni."

            ' Segnala le infinite soluzioni per ogni incognita
            For i = n - 1 To 0 Step -1
                DGV2(1, i).Value = "inf. sol."
            Next

            Return Nothing
        End If

        ' Caso 3: Sistema determinato (una sola soluzione)
        If rank = n Then
            Label3.Text = "Il sistema ha un'unica soluzione"
        End If

        ' ===== STEP 4: Sostituzione all'indietro =====
        Dim solution(n - 1) As Double

        ' Sostituisce soluzioni partendo dall'ultima equazione
        For i = n - 1 To 0 Step -1
            ' Reached only when rank = n, so each column gave a pivot in order and row i holds its
            ' pivot at A(i, i). Example: rows [2 1 | 5] and [0 3 | 6] give x2 = 2, then x1 = (5 -
            ' 1·2)/2 = 1.5.
            Dim sum = A(i, n) ' Termine noto

            ' Sottrae i termini già calcolati
            For j = i + 1 To n - 1
                sum -= A(i, j) * solution(j)
            Next

            ' Divide per il coefficiente pivot
            solution(i) = sum / A(i, i)
            ' The format shows up to eight decimals and drops trailing zeros, so 1.5 appears as
            ' "1.5" and 2 as "2".
            DGV2(1, i).Value = CStr(Format(sum / A(i, i), "0.########"))
        Next

        Return Nothing

    End Function

    Private Sub ComboBox1_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBox1.SelectedIndexChanged
        ' The combo text is converted implicitly to Integer, and both grids are rebuilt empty,
        ' discarding any entries.
        n = ComboBox1.Text
        ImpostaDGV1(n)
        ImpostaDGV2(n)
    End Sub

    Private Sub FrmSistemaLineare_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        n = 3
        ImpostaDGV1(3)
        ImpostaDGV2(3)
    End Sub

    ''' <summary>
    ''' Rebuilds DGV1 from scratch with n+1 text columns and n rows; column n, shaded light blue,
    ''' receives the known terms.
    ''' </summary>
    Function ImpostaDGV1(ByVal n)
        DGV1.Visible = True
        DGV1.Rows.Clear()
        DGV1.Columns.Clear()
        DGV1.Location = New System.Drawing.Point(10, 20)
        DGV1.Size = New System.Drawing.Size(320, 153)
        DGV1.AllowUserToAddRows = False
        DGV1.RowHeadersVisible = False
        DGV1.ColumnHeadersVisible = False
        DGV1.ScrollBars = ScrollBars.Both
        DGV1.DefaultCellStyle.ForeColor = Color.Black
        DGV1.MultiSelect = False
        DGV1.RowTemplate.Height = 22

        GroupBox1.Controls.Add(DGV1)

        For i = 0 To n
            Dim col As New DataGridViewTextBoxColumn
            col.ValueType = GetType(String)
            col.SortMode = DataGridViewColumnSortMode.NotSortable
            col.Width = 50
            DGV1.Columns.Add(col)
        Next

        For i = 1 To n
            DGV1.Rows.Add()
        Next

        DGV1.Columns(n).DefaultCellStyle.BackColor = Color.LightBlue
        DGV1.DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter

        GroupBox1.Controls.Add(DGV1)
        Return Nothing
    End Function

    ''' <summary>
    ''' Rebuilds DGV2 with a label column ("x1=", "x2=", …) and a result column at index 1, which
    ''' the solver writes.
    ''' </summary>
    Function ImpostaDGV2(ByVal n)
        DGV2.Visible = True
        DGV2.Rows.Clear()
        DGV2.Columns.Clear()
        DGV2.Location = New System.Drawing.Point(6, 22)
        DGV2.Size = New System.Drawing.Size(180, 157)
        DGV2.AllowUserToAddRows = False
        DGV2.RowHeadersVisible = False
        DGV2.ColumnHeadersVisible = False
        DGV2.ScrollBars = ScrollBars.Vertical
        DGV2.RowTemplate.Height = 22
        GroupBox2.Controls.Add(DGV2)

        Dim col1 As New DataGridViewTextBoxColumn
        col1.ValueType = GetType(String)
        col1.SortMode = DataGridViewColumnSortMode.NotSortable
        col1.Width = 35
        DGV2.Columns.Add(col1)

        Dim col2 As New DataGridViewTextBoxColumn
        col2.ValueType = GetType(String)
        col2.SortMode = DataGridViewColumnSortMode.NotSortable
        col2.Width = 120
        DGV2.Columns.Add(col2)

        For i = 1 To n
            DGV2.Rows.Add()
            DGV2(0, i - 1).Value = "x" + i.ToString + "="
        Next

        GroupBox2.Controls.Add(DGV2)
        Return Nothing
    End Function

    Private Sub PulsOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PulsOK.Click
        ' Fixed 12 x 12 array; the indices fit while n + 1 ≤ 12.
        Dim matrice(11, 11) As Double
        ' Clears results from a previous run before any input is read.
        ImpostaDGV2(n)
        For i As Integer = 0 To n - 1
            For j As Integer = 0 To n

                ' Blank cells are treated as zero, and the zero is written back into the grid.
                If DGV1(j, i).Value = "" Then DGV1(j, i).Value = "0"
                Dim espressione As String = DGV1(j, i).Value
                ' Cells containing "x" are rejected, the cell is selected and reading stops.
                If InStr(espressione, "x") > 0 Then
                    MsgBox("Non utilizzare la lettera x", vbExclamation)
                    DGV1(j, i).Selected = True
                    errore = True
                    Exit Sub
                End If
                ' An empty result from preprocessa signals an error whose kind MsgPreprocessore
                ' reads from Errore_Preprocessore.
                espressione = preprocessa(espressione)
                If espressione = "" Then
                    MsgPreprocessore()
                    DGV1(j, i).Selected = True
                    errore = True
                    Exit Sub
                End If
                ' A nonzero Errore_Parser after valuta aborts reading and selects the offending
                ' cell.
                espressione = valuta(espressione, "1")
                If Errore_Parser > 0 Then
                    MsgBox("Errore di sintassi (parser) o errore nei dati", vbExclamation)
                    Me.DGV1.Rows(i).Cells(j).Selected = True
                    errore = True
                    Exit Sub
                End If

                ' The evaluated text is converted implicitly to Double.
                matrice(i, j) = espressione

            Next
        Next

        ' The solver copies only the first n rows and n+1 columns of matrice.
        SolveWithClassification(matrice)

    End Sub

    Private Sub MsgPreprocessore()
        ' Codes 1 to 4 each map to one message; any other value shows nothing.
        Select Case Errore_Preprocessore
            Case 1
                MsgBox("Valore non definito", vbExclamation)
            Case 2
                MsgBox("Simboli non consentiti. Non utilizzare parametri.", vbExclamation)
            Case 3
                MsgBox("Parentesi non bilanciate", vbExclamation)
            Case 4
                MsgBox("Errore di sintassi (preprocessore)", vbExclamation)
        End Select

    End Sub

    Private Sub ComboBox1_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBox1.GotFocus
        If errore = True Then
            DGV1.Focus()
            errore = False
        End If
    End Sub

    Private Sub DGV2_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles DGV2.GotFocus
        If errore = True Then
            DGV1.Focus()
            errore = False
        End If
    End Sub

    Private Sub CopiaToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CopiaToolStripMenuItem.Click
        ' Only the first selected cell is copied, and an empty value is skipped.
        If DGV2.RowCount = 0 Then Exit Sub
        If DGV2.SelectedCells(0).Value = "" Then Exit Sub
        Clipboard.SetText(DGV2.SelectedCells(0).Value)
    End Sub

    Private Sub IncollaToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles IncollaToolStripMenuItem.Click
        If DGV1.RowCount = 0 Then Exit Sub
        ' Pasted text is not checked here; it is validated when PulsOK is pressed.
        DGV1.SelectedCells(0).Value = Clipboard.GetText()
    End Sub

End Class
