''' <summary>
''' Form that plots, as a scatter graph, the set of grid points in a rectangle R where a typed
''' function f(x,y) is zero, negative or positive. PulsOk_Click checks the function text and the
''' four corner coordinates with preprocessa and valuta, then stores the results in the form's
''' string fields. PrimaOpzione (zero set) or AltreOpzioni (sign condition) reads those fields and
''' writes the points into FrmGraficoDispersione.DataGridView1. It then reads the rows back into one
''' data string and adds a graph entry to FrmGrafico. The continua flag is shared between these
''' loops and the Escape handler, which can stop a run while DoEvents is pumping messages.
''' </summary>
Public Class FrmLuogoPunti

    ''' <summary>
    ''' Stop flag for the sampling loops: set True at the start of each run, set False by the Escape
    ''' key or by the 15000-point limit, and tested at the top of every inner iteration.
    ''' </summary>
    Dim continua As Boolean
    ''' <summary>
    ''' Filled by PulsOk_Click only after each value passes its checks; the coordinate fields then
    ''' hold the evaluated result of valuta rather than the typed text, and the option routines
    ''' convert them implicitly to Double or Integer.
    ''' </summary>
    Dim x1_str, y1_str, x2_str, y2_str, n_str, f_str As String

    Private Sub PulsOk_Click(sender As Object, e As EventArgs) Handles PulsOk.Click
        ' Analisi della funzione f(x,y) [controlli]

        Dim s As String

        ' The function text is checked first; any failure focuses the offending box and returns
        ' before any coordinate is read.
        f_str = TextBox_f.Text

        f_str = Da_minuscolo_a_maiuscolo(f_str)

        s = f_str

        ' Both variables are replaced by (1) so that the expression has no variables and valuta
        ' can test its syntax alone; a function undefined at (1,1) would also be rejected here.
        s = Replace(s, "x", "(1)")
        s = Replace(s, "y", "(1)")

        s = preprocessa(s)

        ' An empty result from preprocessa means failure; MsgPreprocessore reports the reason
        ' stored in Errore_Preprocessore.
        If s = "" Then
            MsgPreprocessore()
            TextBox_f.Focus()
            Return
        End If

        Call valuta(s, "1")

        If Errore_Parser = 1 Then
            MsgBox("Errore di sintassi (parser)", vbExclamation)
            TextBox_f.Focus()
            Return
        End If

        ' The text stored in f_str is the one later searched for the letters x and y and
        ' substituted with numbers in the sampling loops.
        f_str = InseriscePer1(f_str)

        ' ---
        ' Analisi delle coordinate [controlli]
        '
        x1_str = TextBox_x1.Text
        ' A coordinate must be a constant expression, so any lowercase x is rejected before
        ' evaluation; the same three-step check (letter, preprocessa, valuta) is repeated for y1,
        ' x2 and y2.
        If InStr(x1_str, "x") > 0 Then
            MsgBox("Non utilizzare la lettera x", vbExclamation)
            TextBox_x1.Focus()
            Return
        End If
        x1_str = preprocessa(x1_str)
        If x1_str = "" Then
            MsgPreprocessore()
            TextBox_x1.Focus()
            Return
        End If
        ' The evaluated result replaces the typed text, so an entry such as 2*3 is stored as the
        ' result of evaluating it.
        x1_str = valuta(x1_str, "1")
        If Errore_Parser > 0 Then
            MsgBox("Errore di sintassi (parser) o errore nei dati", vbExclamation)
            TextBox_x1.Focus()
            Return
        End If

        y1_str = TextBox_y1.Text
        If InStr(y1_str, "x") > 0 Then
            MsgBox("Non utilizzare la lettera x", vbExclamation)
            TextBox_y1.Focus()
            Return
        End If
        y1_str = preprocessa(y1_str)
        If y1_str = "" Then
            MsgPreprocessore()
            TextBox_y1.Focus()
            Return
        End If
        y1_str = valuta(y1_str, "1")
        If Errore_Parser > 0 Then
            MsgBox("Errore di sintassi (parser) o errore nei dati", vbExclamation)
            TextBox_y1.Focus()
            Return
        End If

        x2_str = TextBox_x2.Text
        If InStr(x2_str, "x") > 0 Then
            MsgBox("Non utilizzare la lettera x", vbExclamation)
            TextBox_x2.Focus()
            Return
        End If
        x2_str = preprocessa(x2_str)
        If x2_str = "" Then
            MsgPreprocessore()
            TextBox_x2.Focus()
            Return
        End If
        x2_str = valuta(x2_str, "1")
        If Errore_Parser > 0 Then
            MsgBox("Errore di sintassi (parser) o errore nei dati", vbExclamation)
            TextBox_x2.Focus()
            Return
        End If

        y2_str = TextBox_y2.Text
        If InStr(y2_str, "x") > 0 Then
            MsgBox("Non utilizzare la lettera x", vbExclamation)
            TextBox_y2.Focus()
            Return
        End If
        y2_str = preprocessa(y2_str)
        If y2_str = "" Then
            MsgPreprocessore()
            TextBox_y2.Focus()
            Return
        End If
        y2_str = valuta(y2_str, "1")
        If Errore_Parser > 0 Then
            MsgBox("Errore di sintassi (parser) o errore nei dati", vbExclamation)
            TextBox_y2.Focus()
            Return
        End If

        ' ---
        ' Analisi del numero di intervalli
        '
        n_str = TextBox_n.Text
        ' Only when this check returns True does the run continue; n_str is then converted to
        ' Integer as the grid size in both option routines.
        If Not ValidaNumeroInteroPositivo(n_str) Then
            TextBox_n.Focus()
            Return
        End If

        ' RadioButton1 selects the zero-set trace; any other choice goes to the sign test, where
        ' RadioButton2 means f < 0 and otherwise f > 0.
        If RadioButton1.Checked = True Then
            PrimaOpzione()
        Else
            AltreOpzioni()
        End If

    End Sub
    ''' <summary>
    ''' Traces f(x,y) = 0 by splitting R into num_int × num_int cells, evaluating f at each cell's
    ''' four corners, recording corners where f is exactly 0, and placing one linearly interpolated
    ''' point on every edge whose endpoint values have opposite signs.
    ''' </summary>
    Private Sub PrimaOpzione()

        ' Punto iniziale
        Dim x1 As Double = x1_str
        Dim y1 As Double = y1_str
        Dim x_data, y_data As Double

        ' Punto finale
        Dim x2 As Double = x2_str
        Dim y2 As Double = y2_str

        ' Incremento
        Dim dx, dy As Double

        Dim i, j As Integer

        ' Implicit conversion of the validated text; num_int sets both the cell count per side and
        ' the progress bar maximum.
        Dim num_int As Integer = n_str

        Dim expr_s1 As String

        Dim s1, s2 As Double

        Dim f1, f2, f3, f4 As Double

        Dim i1 As Double
        Dim j1 As Double

        ' Example: x1 = -2, x2 = 2, num_int = 200 gives dx = 0.02; if x2 < x1 the step is negative
        ' and the grid runs leftwards.
        dx = (x2 - x1) / num_int
        dy = (y2 - y1) / num_int

        Cursor.Current = Cursors.WaitCursor

        Dim cont_punti, cont_celle As Integer

        cont_punti = 0 : cont_celle = 0

        ProgressBar1.Visible = True
        ProgressBar1.Value = 0
        ProgressBar1.Maximum = num_int
        PulsOk.Enabled = False
        FrmGraficoDispersione.ControlBox = False

        ' Earlier rows are cleared because the data string is later rebuilt by reading rows 0 to
        ' cont_punti - 1 of this grid.
        FrmGraficoDispersione.DataGridView1.Rows.Clear()

        continua = True

        Dim errore_funzione_non_definita As Boolean
        Dim c_sing As Boolean = False

        ' The outer index i walks along x and advances the progress bar once per column of cells;
        ' the inner index j walks along y.
        For i = 0 To num_int - 1
            For j = 0 To num_int - 1
                ' A stop leaves the rows already added in the grid, but no graph entry is created
                ' and no summary is shown.
                If continua = False Then
                    ProgressBar1.Visible = False
                    PulsOk.Enabled = True
                    FrmGraficoDispersione.ControlBox = True
                    Return
                End If
                errore_funzione_non_definita = False
                cont_celle += 1
                ' Punto (x1, y1)
                x_data = x1 + i * dx
                ' Lower-left corner of cell (i, j); the opposite corner (i1, j1) is one step
                ' further, so with i = num_int - 1 it reaches x2 and the cells cover all of R.
                y_data = y1 + j * dy
                ' Punto (x2, y2)
                i1 = x_data + dx
                j1 = y_data + dy
                ' Each value is formatted with up to 12 decimals and wrapped in parentheses before
                ' substitution, so a negative value such as -0.5 stays grouped as (-0.5) inside
                ' the expression; x is replaced before y.
                expr_s1 = valuta(Replace( _
                    Replace(f_str, "x", "(" & Format(x_data, "0.############") & ")"), _
                    "y", "(" & Format(y_data, "0.############") & ")"), "1")
                ' Errore_Parser is reset by each valuta call as read here; any failing corner
                ' marks the whole cell as undefined, so none of its points are recorded.
                If Errore_Parser = 0 Then f1 = expr_s1 Else errore_funzione_non_definita = True
                ' Punto (x2, y1)
                expr_s1 = valuta(Replace( _
                    Replace(f_str, "x", "(" & Format(i1, "0.############") & ")"), _
                    "y", "(" & Format(y_data, "0.############") & ")"), "1")
                If Errore_Parser = 0 Then f2 = expr_s1 Else errore_funzione_non_definita = True
                ' Punto (x1, y2)
                expr_s1 = valuta(Replace( _
                    Replace(f_str, "x", "(" & Format(x_data, "0.############") & ")"), _
                    "y", "(" & Format(j1, "0.############") & ")"), "1")
                If Errore_Parser = 0 Then f3 = expr_s1 Else errore_funzione_non_definita = True
                ' Punto (x2, y2)
                expr_s1 = valuta(Replace( _
                    Replace(f_str, "x", "(" & Format(i1, "0.############") & ")"), _
                    "y", "(" & Format(j1, "0.############") & ")"), "1")
                If Errore_Parser = 0 Then f4 = expr_s1 Else errore_funzione_non_definita = True

                ' The four corner values are now valid; exact zeros are recorded first, then edge
                ' crossings. Cells sharing an edge or corner each record it, so the same point can
                ' appear more than once and counts toward the 15000 limit.
                If errore_funzione_non_definita = False Then

                    ' La funzione è definita nei quattro vertici della cella

                    ' Vertici della cella in cui la funzione si annulla
                    If f1 = 0 Then
                        ' The test f1 = 0 is exact, so a zero is recorded here only when the
                        ' evaluated value is exactly 0; other zeros show up through the
                        ' sign-change tests below.
                        cont_punti += 1
                        FrmGraficoDispersione.DataGridView1.Rows.Add( _
                            Format(x_data, "0.############"), _
                            Format(y_data, "0.############"))
                    End If
                    If f2 = 0 Then
                        cont_punti += 1
                        FrmGraficoDispersione.DataGridView1.Rows.Add( _
                            Format(i1, "0.############"), _
                            Format(y_data, "0.############"))
                    End If
                    If f3 = 0 Then
                        cont_punti += 1
                        FrmGraficoDispersione.DataGridView1.Rows.Add( _
                            Format(x_data, "0.############"), _
                            Format(j1, "0.############"))
                    End If
                    If f4 = 0 Then
                        cont_punti += 1
                        FrmGraficoDispersione.DataGridView1.Rows.Add( _
                            Format(i1, "0.############"), _
                            Format(j1, "0.############"))
                    End If
                    '
                    ' Cambi di segno lungo i lati della cella
                    If f1 * f2 < 0 Then
                        ' A product below zero means a strict sign change, so f2 differs from f1
                        ' and InterpZero never divides by zero; equal-signed or zero products add
                        ' nothing.
                        s1 = InterpZero(x_data, i1, f1, f2)
                        cont_punti += 1
                        FrmGraficoDispersione.DataGridView1.Rows.Add( _
                            Format(s1, "0.############"), _
                            Format(y_data, "0.############"))
                    End If
                    If f1 * f3 < 0 Then
                        ' Left and right edges interpolate along y with x fixed, while bottom and
                        ' top edges interpolate along x with y fixed.
                        s2 = InterpZero(y_data, j1, f1, f3)
                        cont_punti += 1
                        FrmGraficoDispersione.DataGridView1.Rows.Add( _
                            Format(x_data, "0.############"), _
                            Format(s2, "0.############"))
                    End If
                    If f3 * f4 < 0 Then
                        s1 = InterpZero(x_data, i1, f3, f4)
                        cont_punti += 1
                        FrmGraficoDispersione.DataGridView1.Rows.Add( _
                            Format(s1, "0.############"), _
                            Format(j1, "0.############"))
                    End If
                    If f2 * f4 < 0 Then
                        s2 = InterpZero(y_data, j1, f2, f4)
                        cont_punti += 1
                        FrmGraficoDispersione.DataGridView1.Rows.Add( _
                            Format(i1, "0.############"), _
                            Format(s2, "0.############"))
                    End If

                Else
                    c_sing = True
                End If

                ' Verifica se è stato premuto ESC
                System.Windows.Forms.Application.DoEvents()

                ' The limit only clears continua, so the run stops at the next cell; if this was
                ' the last cell, the loops end normally and the points are still plotted.
                If cont_punti > 15000 Then
                    MsgBox("Superato il limite di 15000 punti da tracciare. " & _
                        "Ridurre la regione R o ridurre il numero di intervalli.", MsgBoxStyle.Exclamation)
                    ProgressBar1.Visible = False
                    continua = False
                End If

            Next
            ProgressBar1.Value += 1
        Next

        ' No zero found: the counts are reported and the controls are restored without adding a
        ' graph entry.
        If cont_punti = 0 Then
            MsgBox("Punti tracciati: " & Format(cont_punti, "0.") & vbCrLf & _
                "Celle esaminate: " & Format(cont_celle, "0."), _
                MsgBoxStyle.Information, "Luogo di punti")
            If c_sing Then
                MsgBox("Ci sono punti della regione R in cui la funzione f(x,y) non è definita", _
                    MsgBoxStyle.Exclamation, "Parser")
            End If
            ProgressBar1.Visible = False
            PulsOk.Enabled = True
            FrmGraficoDispersione.ControlBox = True
            Return
        End If

        Dim s As String

        With FrmGrafico

            s = ""
            ' The data string has one "x|y;" pair per row, in grid order; for example, rows (0.25,
            ' 0) and (1, 0.5) give 0.25|0;1|0.5;.
            For i = 0 To cont_punti - 1
                s = s + FrmGraficoDispersione.DataGridView1.Item(0, i).Value _
                    + "|" + FrmGraficoDispersione.DataGridView1.Item(1, i).Value + ";"
            Next

            .ListBoxOggetti.Items.Add("GRAFICO A DISPERSIONE [LUOGO DI PUNTI " + f_str + " = 0]; DATI: ...; PUNTI NON COLLEGATI")
            ' Selects the entry just added, which requires cont_grafici to equal the number of
            ' entries before the Add; the increment below keeps that true for the next graph.
            .ListBoxOggetti.SelectedIndex = cont_grafici
            .DataGridOggetti.Rows.Add( _
                BackColor, 0, 1, 0, 100, 0, 0, "DISPERSIONE", s, 0, 1)

        End With

        cont_grafici += 1

        ' Sets display options on FrmGraficoDispersione and FrmImpostazioni before the new scatter
        ' entry is shown.
        FrmGraficoDispersione.CheckBox1.Checked = True
        FrmGraficoDispersione.RadioButton1.Checked = False

        raggio_punto = 1

        FrmImpostazioni.RadioButton7.Checked = True
        FrmImpostazioni.CheckBoxRendering.Checked = False

        ProgressBar1.Value = ProgressBar1.Maximum
        Pausa(0.5)

        ProgressBar1.Visible = False
        PulsOk.Enabled = True
        FrmGraficoDispersione.ControlBox = True

        MsgBox("Punti tracciati: " & Format(cont_punti, "0.") & vbCrLf & _
            "Celle esaminate: " & Format(cont_celle, "0."), _
            MsgBoxStyle.Information, "Luogo di punti")
        If c_sing Then
            MsgBox("Ci sono punti della regione R in cui la funzione f(x,y) non è definita", _
                MsgBoxStyle.Exclamation, "Parser")
        End If

        FrmGrafico.Focus()

    End Sub
    ''' <summary>
    ''' Samples f at the num_int × num_int grid nodes and records each node where f &lt; 0
    ''' (RadioButton2) or f &gt; 0 (otherwise); nodes where f is exactly 0 are never recorded.
    ''' </summary>
    Private Sub AltreOpzioni()

        ' Punto iniziale
        Dim x1 As Double = x1_str
        Dim y1 As Double = y1_str
        Dim x_data, y_data As Double

        ' Punto finale
        Dim x2 As Double = x2_str
        Dim y2 As Double = y2_str

        ' Incremento
        Dim dx, dy As Double

        Dim num_int As Integer = n_str

        Dim expr_s1 As String

        Dim s, s_cond As String

        Dim f1 As Double

        ' Example: x1 = 0, x2 = 2, num_int = 4 gives dx = 0.5 and nodes at x = 0, 0.5, 1, 1.5,
        ' because i stops at num_int - 1 and the edge at x2 is not sampled.
        dx = (x2 - x1) / num_int
        dy = (y2 - y1) / num_int

        Cursor.Current = Cursors.WaitCursor

        Dim cont_punti, cont_punti_esaminati As Integer

        cont_punti = 0 : cont_punti_esaminati = 0

        ProgressBar1.Visible = True
        ProgressBar1.Value = 0
        ProgressBar1.Maximum = num_int
        PulsOk.Enabled = False
        FrmGraficoDispersione.ControlBox = False

        FrmGraficoDispersione.DataGridView1.Rows.Clear()

        continua = True

        Dim c_sing As Boolean = False
        Dim i, j As Integer
        Dim errore_funzione_non_definita As Boolean

        For i = 0 To num_int - 1
            For j = 0 To num_int - 1
                If continua = False Then
                    ProgressBar1.Visible = False
                    PulsOk.Enabled = True
                    FrmGraficoDispersione.ControlBox = True
                    Return
                End If
                errore_funzione_non_definita = False
                cont_punti_esaminati += 1
                x_data = x1 + i * dx
                y_data = y1 + j * dy
                ' Same parenthesised substitution as in PrimaOpzione, but only one evaluation per
                ' node, so 100 intervals means 10000 evaluations.
                expr_s1 = valuta(Replace( _
                    Replace(f_str, "x", "(" & Format(x_data, "0.############") & ")"), _
                    "y", "(" & Format(y_data, "0.############") & ")"), "1")
                ' An evaluation failure skips the node and sets c_sing, which triggers the
                ' undefined-function warning after the summary.
                If Errore_Parser = 0 Then f1 = expr_s1 Else errore_funzione_non_definita = True

                If errore_funzione_non_definita = False Then
                    ' La funzione è definita nel punto
                    If RadioButton2.Checked Then
                        If f1 < 0 Then
                            cont_punti += 1
                            FrmGraficoDispersione.DataGridView1.Rows.Add( _
                                Format(x_data, "0.############"), _
                                Format(y_data, "0.############"))
                        End If
                    Else
                        If f1 > 0 Then
                            cont_punti += 1
                            FrmGraficoDispersione.DataGridView1.Rows.Add( _
                                Format(x_data, "0.############"), _
                                Format(y_data, "0.############"))
                        End If
                    End If
                Else
                    c_sing = True
                End If

                ' Verifica se è stato premuto ESC
                System.Windows.Forms.Application.DoEvents()

                ' Same 15000-point cap as in the zero-set trace; clearing continua makes the next
                ' iteration return early.
                If cont_punti > 15000 Then
                    MsgBox("Superato il limite di 15000 punti da tracciare. " & _
                        "Ridurre la regione R o ridurre il numero di intervalli.", MsgBoxStyle.Exclamation)
                    ProgressBar1.Visible = False
                    continua = False
                End If

            Next
            ProgressBar1.Value += 1
        Next

        If cont_punti = 0 Then
            MsgBox("Punti tracciati: " & Format(cont_punti, "0.") & vbCrLf & _
                "Punti esaminati: " & Format(cont_punti_esaminati, "0."), _
                MsgBoxStyle.Information, "Luogo di punti")
            If c_sing Then
                MsgBox("Ci sono punti della regione R in cui la funzione f(x,y) non è definita", _
                    MsgBoxStyle.Exclamation, "Parser")
            End If
            ProgressBar1.Visible = False
            PulsOk.Enabled = True
            FrmGraficoDispersione.ControlBox = True
            Return
        End If

        ' The condition text is added to the graph label so the entry shows which inequality was
        ' plotted.
        If RadioButton2.Checked Then s_cond = " < 0" Else s_cond = " > 0"

        With FrmGrafico

            s = ""
            ' Rows are read back in insertion order; cont_punti equals the row count because a row
            ' is added each time the counter is incremented.
            For i = 0 To cont_punti - 1
                s = s + FrmGraficoDispersione.DataGridView1.Item(0, i).Value _
                    + "|" + FrmGraficoDispersione.DataGridView1.Item(1, i).Value + ";"
            Next

            .ListBoxOggetti.Items.Add("GRAFICO A DISPERSIONE [LUOGO DI PUNTI " + f_str + s_cond + "]; DATI: ...; PUNTI NON COLLEGATI")
            .ListBoxOggetti.SelectedIndex = cont_grafici
            .DataGridOggetti.Rows.Add( _
                BackColor, 0, 1, 0, 100, 0, 0, "DISPERSIONE", s, 0, 1)
        End With

        cont_grafici += 1

        FrmGraficoDispersione.CheckBox1.Checked = True
        FrmGraficoDispersione.RadioButton1.Checked = False

        raggio_punto = 1

        FrmImpostazioni.RadioButton7.Checked = True
        FrmImpostazioni.CheckBoxRendering.Checked = False

        ProgressBar1.Value = ProgressBar1.Maximum
        Pausa(0.5)

        ProgressBar1.Visible = False
        PulsOk.Enabled = True
        FrmGraficoDispersione.ControlBox = True

        MsgBox("Punti tracciati: " & Format(cont_punti, "0.") & vbCrLf & _
            "Punti esaminati: " & Format(cont_punti_esaminati, "0."), _
            MsgBoxStyle.Information, "Luogo di punti")
        If c_sing Then
            MsgBox("Ci sono punti della regione R in cui la funzione f(x,y) non è definita", _
                MsgBoxStyle.Exclamation, "Parser")
        End If

        FrmGrafico.Focus()

    End Sub
    ''' <summary>
    ''' Linear root of the line through (x1, f1) and (x2, f2); for example, x1 = 0, x2 = 1, f1 = -1,
    ''' f2 = 3 gives 0 - (-1)(1)/4 = 0.25. Callers pass opposite-signed values, so the result lies
    ''' between x1 and x2.
    ''' </summary>
    Private Function InterpZero(ByVal x1 As Double, ByVal x2 As Double, ByVal f1 As Double, ByVal f2 As Double) As Double
        Return x1 - f1 * (x2 - x1) / (f2 - f1)
    End Function
    Private Sub MsgPreprocessore()
        ' Codes 1 to 4 each map to a message; any other value shows nothing, and the caller still
        ' returns.
        Select Case Errore_Preprocessore
            Case 1 : MsgBox("Valore non definito", vbExclamation)
            Case 2 : MsgBox("Simboli non consentiti", vbExclamation)
            Case 3 : MsgBox("Parentesi non bilanciate", vbExclamation)
            Case 4 : MsgBox("Errore di sintassi (preprocessore)", vbExclamation)
        End Select
    End Sub
    Private Sub Label13_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) _
        Handles Label13.MouseLeave

        Label13.ForeColor = Color.DarkBlue

    End Sub
    Private Sub Label13_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) _
        Handles Label13.MouseEnter

        Label13.ForeColor = Color.DodgerBlue

    End Sub
    Private Sub Label13_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label13.Click

        ' Fills the four region boxes from x1, x2, y1 and y2 as they stand; they are only
        ' validated when OK or Label14 is used.
        TextBox_x1.Text = x1
        TextBox_x2.Text = x2
        TextBox_y1.Text = y1
        TextBox_y2.Text = y2

    End Sub
    ''' <summary>
    ''' Checks the four region boxes with the same steps as PulsOk_Click, then adds R to FrmGrafico
    ''' and FrmCronologia as a quadrilateral so the region can be drawn; nothing is stored in the
    ''' form's fields.
    ''' </summary>
    Private Sub Label14_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label14.Click

        ' Analisi dei punti [controlli]
        Dim s1 As String = TextBox_x1.Text
        If InStr(s1, "x") > 0 Then
            MsgBox("Non utilizzare la lettera x", vbExclamation)
            TextBox_x1.Focus()
            Return
        End If
        s1 = preprocessa(s1)
        If s1 = "" Then
            MsgPreprocessore()
            TextBox_x1.Focus()
            Return
        End If
        s1 = valuta(s1, "1")
        If Errore_Parser > 0 Then
            MsgBox("Errore di sintassi (parser) o errore nei dati", vbExclamation)
            TextBox_x1.Focus()
            Return
        End If

        Dim s2 As String = TextBox_y1.Text
        If InStr(s2, "x") > 0 Then
            MsgBox("Non utilizzare la lettera x", vbExclamation)
            TextBox_y1.Focus()
            Return
        End If
        s2 = preprocessa(s2)
        If s2 = "" Then
            MsgPreprocessore()
            TextBox_y1.Focus()
            Return
        End If
        s2 = valuta(s2, "1")
        If Errore_Parser > 0 Then
            MsgBox("Errore di sintassi (parser) o errore nei dati", vbExclamation)
            TextBox_y1.Focus()
            Return
        End If

        Dim s4 As String = TextBox_x2.Text
        If InStr(s4, "x") > 0 Then
            MsgBox("Non utilizzare la lettera x", vbExclamation)
            TextBox_x2.Focus()
            Return
        End If
        s4 = preprocessa(s4)
        If s4 = "" Then
            MsgPreprocessore()
            TextBox_x2.Focus()
            Return
        End If
        s4 = valuta(s4, "1")
        If Errore_Parser > 0 Then
            MsgBox("Errore di sintassi (parser) o errore nei dati", vbExclamation)
            TextBox_x2.Focus()
            Return
        End If

        Dim s6 As String = TextBox_y2.Text
        If InStr(s6, "x") > 0 Then
            MsgBox("Non utilizzare la lettera x", vbExclamation)
            TextBox_y2.Focus()
            Return
        End If
        s6 = preprocessa(s6)
        If s6 = "" Then
            MsgPreprocessore()
            TextBox_y2.Focus()
            Return
        End If
        s6 = valuta(s6, "1")
        If Errore_Parser > 0 Then
            MsgBox("Errore di sintassi (parser) o errore nei dati", vbExclamation)
            TextBox_y2.Focus()
            Return
        End If

        Dim s, s7, s8, s9, s10, s11, s12, s13, s14 As String

        ' Vertices are taken in order (x1,y1), (x2,y1), (x2,y2), (x1,y2), so consecutive pairs are
        ' the sides of the rectangle R.
        s7 = s1
        s8 = s2
        s9 = s4
        s10 = s2
        s11 = s4
        s12 = s6
        s13 = s1
        s14 = s6

        Dim nvgl As Integer

        If nvgl > 0 Then
            MsgBox("Errore nella definizione della regione R", vbExclamation)
            TextBox_x1.Focus()
            Return
        End If

        With FrmGrafico
            s = "QUADRILATERO DI VERTICI (" + s7 + "; " + s8 + "); (" + _
                s9 + "; " + s10 + "); (" + s11 + "; " + s12 + "); (" + _
                s13 + "; " + s14 + ")"
            .ListBoxOggetti.Items.Add(s)
            .ListBoxOggetti.SelectedIndex = cont_grafici
            .DataGridOggetti.Rows.Add( _
                BackColor, 0, 1, 0, 0, 0, 0, "QUAD", s7 + ";" + s8, s9 + ";" + s10, 0, s11 + ";" + s12, s13 + ";" + s14, 0, 0)
        End With

        cont_grafici += 1

        ' num_oggetti is increased before it is used, so the selected index points at the item
        ' just added.
        FrmCronologia.ListBoxCronologia.Items.Add(s)
        FrmCronologia.num_oggetti += 1
        FrmCronologia.ListBoxCronologia.SelectedIndex = FrmCronologia.num_oggetti - 1

    End Sub
    Private Sub Label14_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) _
        Handles Label14.MouseLeave

        Label14.ForeColor = Color.DarkBlue

    End Sub
    Private Sub Label14_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) _
        Handles Label14.MouseEnter

        Label14.ForeColor = Color.DodgerBlue

    End Sub
    Private Sub FrmLuogoPunti_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) _
        Handles Me.KeyDown
        ' Only sets the flag; the loops see it after their DoEvents call and stop at the start of
        ' the next iteration.
        If e.KeyCode = Keys.Escape Then continua = False
    End Sub
    Private Sub Label16_Click(ByVal sender As Object, ByVal e As System.EventArgs) _
        Handles Label16.Click

        Dim s As String

        s = My.Application.Info.DirectoryPath

        ' Any failure in Process.Start, such as a missing file or no program to open it, jumps to
        ' l0.
        On Error GoTo l0

        Process.Start(s + "\info_luogo_di_punti.pdf")

        ' This return keeps the success path from falling through into the error message.
        Return

l0:
        MsgBox("File non accessibile." & vbCr & vbLf + vbCr + vbLf + _
            "Possibili cause:" + vbCr + vbLf + _
            "    -" + " Adobe Reader non installato" + vbCr + vbLf + _
            "    -" + " File non trovato")

    End Sub
    Private Sub Label16_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) _
        Handles Label16.MouseLeave

        Label16.ForeColor = Color.DarkBlue

    End Sub
    Private Sub Label16_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) _
        Handles Label16.MouseEnter

        Label16.ForeColor = Color.DodgerBlue

    End Sub
    Private Sub RadioButton1_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) _
        Handles RadioButton1.CheckedChanged
        If RadioButton1.Checked = True Then
            ' Selecting a mode overwrites the interval count with its default: 200 for the zero
            ' set (40000 cells, four evaluations each) and 100 for the sign tests (10000 nodes).
            TextBox_n.Text = "200"
        End If
    End Sub
    Private Sub RadioButton2_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) _
        Handles RadioButton2.CheckedChanged
        If RadioButton2.Checked = True Then
            TextBox_n.Text = "100"
        End If
    End Sub
    Private Sub RadioButton3_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) _
        Handles RadioButton3.CheckedChanged
        If RadioButton3.Checked = True Then
            TextBox_n.Text = "100"
        End If
    End Sub
End Class
