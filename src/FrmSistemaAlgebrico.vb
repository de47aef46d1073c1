''' <summary>
''' Looks for solutions of the system f(x,y)=0, g(x,y)=0 inside a rectangle by running a
''' two-variable Newton method from every node of a grid. PulsOk_Click checks both expressions and
''' the four bounds through preprocessa and valuta, then stores the equation texts in f_str and
''' g_str, which Newton2D and the two derivative functions read. RisolviSistema starts Newton2D at
''' each node and adds converged points to soluzioni and the grid, skipping duplicates. Err,
''' cont_j_nullo and punti_esaminati are shared counters and flags across these calls, and Escape
''' clears continua to stop the scan. Row double-clicks and Label14 send a point or a quadrilateral
''' to FrmGrafico.
''' </summary>
Public Class FrmSistemaAlgebrico
    ''' <summary>
    ''' First equation text after Da_minuscolo_a_maiuscolo and InseriscePer1; Newton2D, df_dx and
    ''' df_dy replace its x and y with numbers.
    ''' </summary>
    Dim f_str As String
    Dim g_str As String
    ''' <summary>
    ''' Set to 1 by df_dx or df_dy when evaluation fails; Newton2D resets it to 0 before computing
    ''' the four partials and stops if it is set.
    ''' </summary>
    Dim Err As Integer = 0
    ''' <summary>
    ''' Counts Newton runs abandoned for a near-zero determinant; PulsOk_Click compares it with 80%
    ''' of punti_esaminati.
    ''' </summary>
    Dim cont_j_nullo As Integer = 0
    Dim punti_esaminati As Integer = 0
    ''' <summary>
    ''' Accepted roots, kept at full precision so that SoluzioneGiaTrovata can reject
    ''' near-duplicates; cleared on each click.
    ''' </summary>
    Dim soluzioni As New List(Of (Double, Double))
    ''' <summary>
    ''' Set True when a scan starts and False by Escape; RisolviSistema checks it once per grid
    ''' column.
    ''' </summary>
    Dim continua As Boolean

    Private Sub PulsOk_Click(sender As Object, e As EventArgs) Handles PulsOk.Click
        soluzioni.Clear()
        DataGridView1.Rows.Clear()
        Dim x1, y1, x2, y2 As Double
        Dim n_celle As Integer
        My.Application.DoEvents()
        f_str = TextBox_f.Text
        f_str = Da_minuscolo_a_maiuscolo(f_str)
        ' Replacing x and y with (1) turns the equation into a constant expression, so its syntax
        ' can be checked before any real point is substituted.
        Dim res = f_str
        res = Replace(res, "x", "(1)")
        res = Replace(res, "y", "(1)")
        res = preprocessa(res)
        ' preprocessa signals failure with an empty string and leaves the reason in
        ' Errore_Preprocessore, which Msg1Preprocessore reports.
        If res = "" Then
            Msg1Preprocessore()
            TextBox_f.Focus()
            Return
        End If
        ' The value is discarded; only Errore_Parser matters for this check.
        valuta(res, "1")
        If Errore_Parser = 1 Then
            MsgBox("Errore di sintassi (parser)", vbExclamation)
            TextBox_f.Focus()
            Return
        End If
        ' f_str is stored only after the check passes.
        f_str = InseriscePer1(f_str)
        g_str = TextBox_g.Text
        g_str = Da_minuscolo_a_maiuscolo(g_str)
        res = g_str
        res = Replace(res, "x", "(1)")
        res = Replace(res, "y", "(1)")
        res = preprocessa(res)
        If res = "" Then
            Msg1Preprocessore()
            TextBox_g.Focus()
            Return
        End If
        valuta(res, "1")
        If Errore_Parser = 1 Then
            MsgBox("Errore di sintassi (parser)", vbExclamation)
            TextBox_g.Focus()
            Return
        End If
        g_str = InseriscePer1(g_str)

        res = TextBox_x1.Text
        ' A bound must evaluate to a plain number, so text containing x is rejected before
        ' evaluation.
        If InStr(res, "x") > 0 Then
            MsgBox("Non utilizzare la lettera x", vbExclamation)
            TextBox_x1.Focus()
            Return
        End If
        res = preprocessa(res)
        If res = "" Then
            Msg1Preprocessore()
            TextBox_x1.Focus()
            Return
        End If
        res = valuta(res, "1")
        If Errore_Parser > 0 Then
            MsgBox("Errore di sintassi (parser) o errore nei dati", vbExclamation)
            MsgParser()
            TextBox_x1.Focus()
            Return
        End If
        ' valuta returns text, so CDbl converts the evaluated bound.
        x1 = CDbl(res)

        res = TextBox_y1.Text
        If InStr(res, "x") > 0 Then
            MsgBox("Non utilizzare la lettera x", vbExclamation)
            TextBox_y1.Focus()
            Return
        End If
        res = preprocessa(res)
        If res = "" Then
            Msg1Preprocessore()
            TextBox_y1.Focus()
            Return
        End If
        res = valuta(res, "1")
        If Errore_Parser > 0 Then
            MsgBox("Errore di sintassi (parser) o errore nei dati", vbExclamation)
            MsgParser()
            TextBox_y1.Focus()
            Return
        End If
        y1 = CDbl(res)

        res = TextBox_x2.Text
        If InStr(res, "x") > 0 Then
            MsgBox("Non utilizzare la lettera x", vbExclamation)
            TextBox_x2.Focus()
            Return
        End If
        res = preprocessa(res)
        If res = "" Then
            Msg1Preprocessore()
            TextBox_x2.Focus()
            Return
        End If
        res = valuta(res, "1")
        If Errore_Parser > 0 Then
            MsgBox("Errore di sintassi (parser) o errore nei dati", vbExclamation)
            MsgParser()
            TextBox_x2.Focus()
            Return
        End If
        x2 = CDbl(res)

        res = TextBox_y2.Text
        If InStr(res, "x") > 0 Then
            MsgBox("Non utilizzare la lettera x", vbExclamation)
            TextBox_y2.Focus()
            Return
        End If
        res = preprocessa(res)
        If res = "" Then
            Msg1Preprocessore()
            TextBox_y2.Focus()
            Return
        End If
        res = valuta(res, "1")
        If Errore_Parser > 0 Then
            MsgBox("Errore di sintassi (parser) o errore nei dati", vbExclamation)
            MsgParser()
            TextBox_y2.Focus()
            Return
        End If
        y2 = CDbl(res)

        res = TextBox_n_celle.Text
        ' The same count is used for both axes, so 10 gives an 11×11 grid of 121 starting points.
        If Not ValidaNumeroInteroPositivo(res) Then
            TextBox_n_celle.Focus()
            Return
        End If
        n_celle = CType(res, Integer)

        ' Bounds go in as xmin, xmax, ymin, ymax. Either order works, because RisolviSistema tests
        ' membership with Math.Min/Math.Max, and reversed bounds only make the step negative.
        RisolviSistema(x1, x2, y1, y2, n_celle, n_celle)

        ' With 121 points examined, the singular-system message appears at 97 or more singular
        ' runs (more than 96.8). Otherwise the count reported is the grid's row count.
        If cont_j_nullo > 80 * punti_esaminati / 100 Then
            MsgBox("La matrice jacobiana sembra essere nulla in tutti i" &
                  " punti della regione. Verificare che le equazioni non siano " &
                  "dipendenti nel qual caso il sistema avrebbe infinite soluzioni." &
                  "", MsgBoxStyle.Information, "Sistema")
        Else
            MsgBox("Trovate " & DataGridView1.RowCount.ToString & " soluzioni",
                  MsgBoxStyle.Information, "Sistema")
        End If

    End Sub

    ''' <summary>
    ''' Central difference with h = 1e-6: f is evaluated at x+h and x−h with y fixed, and the result
    ''' is (a−b)/(2h). For f = x*x at x = 3, a−b = 0.000012, giving 6.
    ''' </summary>
    Function df_dx(f As String, x As Double, y As Double) As Double

        ' Calcola la derivata parziale prima f_x(x, y)
        ' della funzione di due variabili indicata con f(x,y)

        Dim r1 As String
        Const h As String = "0,000001"
        Const h_r As Double = 0.000001
        Dim a, b As Double

        ' x is substituted first and y second. The inserted x text holds only digits, separators,
        ' signs and parentheses, so the y pass cannot alter it. The step enters the text as h but
        ' the divisor uses h_r, so the two must stay equal.
        r1 = valuta(Replace(Replace(f, "x", "(" & Format(x, "0.##########") & "+" & h & ")"), "y", "(" & Format(y, "0.##########") & ")"), "1")
        If Errore_Parser > 0 Then
            ' Returning 0 is only a placeholder; Err tells Newton2D to stop instead of using it.
            Err = 1
            Return 0
        Else
            a = CDbl(r1)
        End If

        Dim r2 = valuta(Replace(Replace(f, "x", "(" & Format(x, "0.##########") & "-" & h & ")"), "y", "(" & Format(y, "0.##########") & ")"), "1")
        If Errore_Parser > 0 Then
            Err = 1
            Return 0
        Else
            b = CDbl(r2)
        End If

        Return (a - b) / (2 * h_r)

    End Function

    Function df_dy(f As String, x As Double, y As Double) As Double

        ' Calcola la derivata parziale prima f_y(x, y)
        ' della funzione di due variabili indicata con f(x,y)

        Dim r1 As String
        Const h As String = "0,000001"
        Const h_r As Double = 0.000001
        Dim a, b As Double

        ' The substitution order is the reverse of df_dx: y goes in first with the step, then x as
        ' a fixed value.
        r1 = valuta(Replace(Replace(f, "y", "(" & Format(y, "0.##########") & "+" & h & ")"), "x", "(" & Format(x, "0.##########") & ")"), "1")
        If Errore_Parser > 0 Then
            Err = 1
            Return 0
        Else
            a = CDbl(r1)
        End If

        Dim r2 = valuta(Replace(Replace(f, "y", "(" & Format(y, "0.##########") & "-" & h & ")"), "x", "(" & Format(x, "0.##########") & ")"), "1")
        If Errore_Parser > 0 Then
            Err = 1
            Return 0
        Else
            b = CDbl(r2)
        End If

        Return (a - b) / (2 * h_r)

    End Function

    ''' <summary>
    ''' Returns the last iterate and a flag. The flag is True only when a step shorter than tol
    ''' occurs. A parser error, a singular Jacobian or running out of maxIter all yield False.
    ''' </summary>
    Function Newton2D(x0 As Double, y0 As Double, tol As Double, maxIter As Integer) As (Double, Double, Boolean)

        Dim x = x0
        Dim y = y0

        For i As Integer = 1 To maxIter
            Dim res = Replace(f_str, "x", "(" & Format(x, "0.##########") & ")")
            res = Replace(res, "y", "(" & Format(y, "0.##########") & ")")
            res = valuta(res, 1)
            ' Leaving the loop falls through to the final return with False.
            If Errore_Parser > 0 Then Exit For
            Dim f_valore As Double = CDbl(res)

            res = Replace(g_str, "x", "(" & Format(x, "0.##########") & ")")
            res = Replace(res, "y", "(" & Format(y, "0.##########") & ")")
            res = valuta(res, 1)
            If Errore_Parser > 0 Then Exit For
            Dim g_valore As Double = CDbl(res)
            ' Err must be cleared here, or a failure from an earlier iteration or point would stop
            ' this one at once.
            Err = 0
            Dim fx = df_dx(f_str, x, y)             ' calcola derivata parziale prima
            If Err > 0 Then Exit For
            Dim fy = df_dy(f_str, x, y)             ' calcola derivata parziale prima
            If Err > 0 Then Exit For
            Dim gx = df_dx(g_str, x, y)             ' calcola derivata parziale prima
            If Err > 0 Then Exit For
            Dim gy = df_dy(g_str, x, y)             ' calcola derivata parziale prima
            If Err > 0 Then Exit For

            ' Determinante della Jacobiana
            Dim det = fx * gy - fy * gx
            ' A determinant below 1e-12 counts as singular. Because the method returns
            ' immediately, each starting point adds at most one to cont_j_nullo.
            If Math.Abs(det) < 0.000000000001 Then
                cont_j_nullo += 1
                Return (x, y, False) ' matrice singolare
            End If

            ' Soluzione dell'incremento
            Dim dx = (-f_valore * gy + g_valore * fy) / det
            Dim dy = (-g_valore * fx + f_valore * gx) / det

            x += dx
            y += dy

            ' Convergence is judged by the length of the step, not by the size of f and g.
            If Math.Sqrt(dx * dx + dy * dy) < tol Then
                Return (x, y, True)
            End If
        Next

        Return (x, y, False)

    End Function

    Sub RisolviSistema(xmin As Double, xmax As Double, ymin As Double, ymax As Double, Nx As Integer, Ny As Integer)
        ' Nodes include both edges: xmin = −2, xmax = 2, Nx = 4 gives x = −2, −1, 0, 1, 2.
        Dim dx = (xmax - xmin) / Nx
        Dim dy = (ymax - ymin) / Ny

        Cursor.Current = Cursors.WaitCursor
        ProgressBar1.Visible = True
        ProgressBar1.Value = 0
        ' Nx+1 matches one increment per outer iteration, so the value never exceeds the maximum.
        ProgressBar1.Maximum = Nx + 1
        PulsOk.Enabled = False
        continua = True
        cont_j_nullo = 0
        punti_esaminati = 0

        For i As Integer = 0 To Nx
            ProgressBar1.Value += 1
            ' Processing pending messages here lets the Escape handler run and set continua during
            ' the long loop.
            Application.DoEvents()
            If Not continua Then
                ProgressBar1.Visible = False
                PulsOk.Enabled = True
                ' An early stop keeps the solutions already found in the grid and restores the
                ' button and the bar.
                Return
            End If
            For j As Integer = 0 To Ny
                punti_esaminati += 1
                Dim xTest = xmin + i * dx
                Dim yTest = ymin + j * dy

                ' Each node gets at most 30 iterations with a step tolerance of 1e-6.
                Dim risultato = Newton2D(xTest, yTest, 0.000001, 30)
                Dim ok = risultato.Item3
                Dim xSol = risultato.Item1
                Dim ySol = risultato.Item2

                ' A root is kept only if it converged, lies in the rectangle whatever the bound
                ' order, and is not within 1e-4 of an earlier root, so the first occurrence wins.
                If ok AndAlso xSol >= Math.Min(xmin, xmax) AndAlso xSol <= Math.Max(xmin, xmax) AndAlso
               ySol >= Math.Min(ymin, ymax) AndAlso ySol <= Math.Max(ymin, ymax) AndAlso
               Not SoluzioneGiaTrovata(xSol, ySol) Then

                    soluzioni.Add((xSol, ySol))
                    ' The grid shows up to 8 decimals, while soluzioni keeps the unrounded values.
                    DataGridView1.Rows.Add(Format(xSol, "0.########"), Format(ySol, "0.########"))
                End If
            Next
        Next
        ProgressBar1.Value = ProgressBar1.Maximum
        Pausa(0.5)
        PulsOk.Enabled = True
        ProgressBar1.Visible = False
    End Sub

    ''' <summary>
    ''' Linear scan: a point matches only if both coordinates are within 1e-4 of a stored root, so
    ''' (1.00005, 2) matches (1, 2) but (1.0002, 2) does not.
    ''' </summary>
    Function SoluzioneGiaTrovata(x As Double, y As Double) As Boolean
        For Each s In soluzioni
            If Math.Abs(s.Item1 - x) < 0.0001 AndAlso Math.Abs(s.Item2 - y) < 0.0001 Then
                Return True
            End If
        Next
        Return False
    End Function

    Private Sub Msg1Preprocessore()
        ' Codes other than 1–4 produce no message.
        Select Case Errore_Preprocessore
            Case 1 : MsgBox("Valore non definito", vbExclamation)
            Case 2 : MsgBox("Simboli non consentiti. Non utilizzare parametri", vbExclamation)
            Case 3 : MsgBox("Parentesi non bilanciate", vbExclamation)
            Case 4 : MsgBox("Errore di sintassi (preprocessore)", vbExclamation)
        End Select
    End Sub

    Private Sub FrmSistemaAlgebrico_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        DataGridView1.AllowUserToResizeColumns = False
        DataGridView1.EnableHeadersVisualStyles = False
        DataGridView1.ColumnHeadersDefaultCellStyle.BackColor = Color.LightGray
        DataGridView1.ColumnHeadersDefaultCellStyle.ForeColor = Color.Black
        DataGridView1.ColumnHeadersBorderStyle = DataGridViewHeaderBorderStyle.Single
    End Sub

    Private Sub CopiaToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles CopiaToolStripMenuItem.Click
        If DataGridView1.RowCount = 0 Then Return
        ' The empty-grid guard avoids reading a selected cell that does not exist.
        Clipboard.SetText(DataGridView1.SelectedCells(0).Value)
    End Sub

    Private Sub DataGridView1_CellMouseDoubleClick(sender As Object, e As DataGridViewCellMouseEventArgs) Handles DataGridView1.CellMouseDoubleClick
        If DataGridView1.RowCount = 0 Then Return
        ' The coordinates are read back as the grid's formatted text, so the plotted point uses
        ' the rounded values.
        Dim x = CStr(DataGridView1.CurrentRow.Cells(0).Value)
        Dim y = CStr(DataGridView1.CurrentRow.Cells(1).Value)
        ControllaPuntoForzato()
        Dim col As Color = colore_grafico
        Dim RenderingOn_Punto As Integer
        ' The rendering flag is passed on as 1 or 0 both to the object grid row and to
        ' TracciaPunto.
        If FrmImpostazioni.CheckBoxRendering.Checked Then
            RenderingOn_Punto = 1
        Else
            RenderingOn_Punto = 0
        End If
        Dim a = "PUNTO (" & x & "; " & y & ")"
        FrmGrafico.ListBoxOggetti.Items.Add(a)
        FrmGrafico.DataGridOggetti.Rows.Add(col, 1, 1, 0, 100, 1, 0, "PUNTO", x, y, raggio_punto, 0, 0, 0, 20, RenderingOn_Punto)
        FrmGrafico.PictureBox2.BackColor = col
        ' The new entry is selected through cont_grafici before the increment, so the counter must
        ' track the list's item count.
        FrmGrafico.ListBoxOggetti.SelectedIndex = cont_grafici
        cont_grafici += 1
        TracciaPunto(CDbl(x), CDbl(y), raggio_punto, col, RenderingOn_Punto)
    End Sub

    Private Sub FrmSistemaAlgebrico_KeyDown(sender As Object, e As KeyEventArgs) Handles MyBase.KeyDown

        If e.KeyCode = Keys.Escape Then
            ' Only clears the flag; RisolviSistema notices it at the start of the next column.
            continua = False
        End If
    End Sub

    Private Sub Label13_MouseLeave(sender As Object, e As EventArgs) Handles Label13.MouseLeave
        Label13.ForeColor = Color.DarkBlue
    End Sub

    Private Sub Label13_MouseEnter(sender As Object, e As EventArgs) Handles Label13.MouseEnter
        Label13.ForeColor = Color.DodgerBlue
    End Sub

    Private Sub Label13_Click(sender As Object, e As EventArgs) Handles Label13.Click
        TextBox_x1.Text = x1
        TextBox_x2.Text = x2
        TextBox_y1.Text = y1
        TextBox_y2.Text = y2
    End Sub

    Private Sub Label14_MouseLeave(sender As Object, e As EventArgs) Handles Label14.MouseLeave
        Label14.ForeColor = Color.DarkBlue
    End Sub

    Private Sub Label14_MouseEnter(sender As Object, e As EventArgs) Handles Label14.MouseEnter
        Label14.ForeColor = Color.DodgerBlue
    End Sub

    Private Sub Label14_Click(sender As Object, e As EventArgs) Handles Label14.Click
        ' The four bounds are checked and evaluated exactly as in PulsOk_Click, then combined into
        ' vertex strings of the rectangle to draw.
        Dim x1, y1, x2, y2, x3, y3, x4, y4 As String
        Dim a As String
        Dim res = TextBox_x1.Text
        If InStr(res, "x") > 0 Then
            MsgBox("Non utilizzare la lettera x", vbExclamation)
            TextBox_x1.Focus()
            Exit Sub
        End If
        res = preprocessa(res)
        If res = "" Then
            Msg1Preprocessore()
            TextBox_x1.Focus()
            Exit Sub
        End If
        res = valuta(res, "1")
        If Errore_Parser > 0 Then
            MsgBox("Errore di sintassi (parser) o errore nei dati", vbExclamation)
            TextBox_x1.Focus()
            Exit Sub
        End If
        Dim ris1 As String = res

        res = TextBox_y1.Text
        If InStr(res, "x") > 0 Then
            MsgBox("Non utilizzare la lettera x", vbExclamation)
            TextBox_y1.Focus()
            Exit Sub
        End If
        res = preprocessa(res)
        If res = "" Then
            Msg1Preprocessore()
            TextBox_y1.Focus()
            Exit Sub
        End If
        res = valuta(res, "1")
        If Errore_Parser > 0 Then
            MsgBox("Errore di sintassi (parser) o errore nei dati", vbExclamation)
            TextBox_y1.Focus()
            Exit Sub
        End If
        Dim ris2 As String = res

        res = TextBox_x2.Text
        If InStr(res, "x") > 0 Then
            MsgBox("Non utilizzare la lettera x", vbExclamation)
            TextBox_x2.Focus()
            Exit Sub
        End If
        res = preprocessa(res)
        If res = "" Then
            Msg1Preprocessore()
            TextBox_x2.Focus()
            Exit Sub
        End If
        res = valuta(res, "1")
        If Errore_Parser > 0 Then
            MsgBox("Errore di sintassi (parser) o errore nei dati", vbExclamation)
            TextBox_x2.Focus()
            Exit Sub
        End If
        Dim ris3 As String = res

        res = TextBox_y2.Text
        If InStr(res, "x") > 0 Then
            MsgBox("Non utilizzare la lettera x", vbExclamation)
            TextBox_y2.Focus()
            Exit Sub
        End If
        res = preprocessa(res)
        If res = "" Then
            Msg1Preprocessore()
            TextBox_y2.Focus()
            Exit Sub
        End If
        res = valuta(res, "1")
        If Errore_Parser > 0 Then
            MsgBox("Errore di sintassi (parser) o errore nei dati", vbExclamation)
            TextBox_y2.Focus()
            Exit Sub
        End If
        Dim ris4 As String = res

        x1 = ris1
        y1 = ris2
        x2 = ris3
        y2 = ris2
        x3 = ris3
        y3 = ris4
        x4 = ris1
        y4 = ris4

        Dim Errore_Grafico As Integer
        If Errore_Grafico > 0 Then
            MsgBox("Errore nella definizione della regione R", vbExclamation)
            TextBox_x1.Focus()
            Exit Sub
        End If

        ' The quadrilateral uses the form's background color.
        Dim col As Color = BackColor
        a = "QUADRILATERO DI VERTICI (" & x1 & "; " & y1 & "); (" & x2 & "; " & y2 & "); (" & x3 & "; " & y3 & "); (" & x4 & "; " & y4 & ")"
        With FrmGrafico
            .ListBoxOggetti.Items.Add(a)
            .ListBoxOggetti.SelectedIndex = cont_grafici
            ' Vertices are stored as "x;y" text pairs in the columns the QUAD row layout expects.
            .DataGridOggetti.Rows.Add(col, 0, 1, 0, 0, 0, 0, "QUAD", x1 & ";" & y1, x2 & ";" & y2, 0, x3 & ";" & y3, x4 & ";" & y4, 0, 0)
        End With
        cont_grafici += 1

        With FrmCronologia
            .ListBoxCronologia.Items.Add(a)
            .num_oggetti += 1
            ' num_oggetti is incremented first, so num_oggetti − 1 selects the item just added.
            .ListBoxCronologia.SelectedIndex = .num_oggetti - 1
        End With
    End Sub

    Private Sub Label16_Click(sender As Object, e As EventArgs) Handles Label16.Click
        Dim percorso As String = My.Application.Info.DirectoryPath
        ' On Error sends a failure of Process.Start to the message below; the document is looked
        ' up in the application folder.
        On Error GoTo errore
        Process.Start(percorso + "\info_sistema.pdf")
        ' Without this Return, a successful start would fall through into the error message.
        Return

errore:
        MsgBox("File non accessibile." & vbCrLf & vbLf &
               "Possibili cause:" & vbCrLf &
               "    - Adobe Reader non installato" & vbCrLf &
               "    - File non trovato")
    End Sub

    Private Sub Label16_MouseLeave(sender As Object, e As EventArgs) Handles Label16.MouseLeave
        Label16.ForeColor = Color.DarkBlue
    End Sub

    Private Sub Label16_MouseEnter(sender As Object, e As EventArgs) Handles Label16.MouseEnter
        Label16.ForeColor = Color.DodgerBlue
    End Sub

End Class
