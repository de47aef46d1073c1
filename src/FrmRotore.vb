''' <summary>
''' Computes the scalar curl of a plane vector field (f, g), that is ∂g/∂x − ∂f/∂y, from central
''' differences evaluated through the Parser module. PulsOk_Click validates f and g and then, by
''' mode, either evaluates the curl at one point and draws it as a point with a text label in
''' FrmGrafico, or samples a grid over a rectangle and registers a scatter plot of the points whose
''' curl is negative, positive or inside an open interval. The fields f_str and g_str keep the
''' validated field so that Label7_Click can add a vector field plot afterwards. The field continua
''' is shared between the sampling loop and the Escape key handler, which can only run while the
''' loop calls DoEvents. Label13 and Label14 fill in or draw the rectangular region.
''' </summary>
Public Class FrmRotore
    ''' <summary>
    ''' Cleared by the Escape key or by the 15000-point limit; the grid loop checks it before each
    ''' new value of p.
    ''' </summary>
    Dim continua As Boolean
    Dim f_str As String
    Dim g_str As String

    Private Sub PulsOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PulsOk.Click

        ' Label7 stays disabled until every input below passes, so Label7_Click never sees a
        ' half-validated f_str or g_str.
        Label7.Enabled = False
        f_str = TextBox_f.Text
        ' The converted text is kept in f_str, and the syntax check below works on a copy so the
        ' variables survive for rot.
        f_str = Parser.Da_minuscolo_a_maiuscolo(f_str)
        Dim risultato As String
        risultato = f_str
        ' Replacing x and y with (1) turns f into a constant, so preprocessa and valuta can check
        ' the syntax without knowing the point.
        risultato = Replace(risultato, "x", "(1)")
        risultato = Replace(risultato, "y", "(1)")
        ' preprocessa returns "" on failure and leaves the reason in Errore_Preprocessore, which
        ' MsgPreprocessore turns into a message.
        risultato = Parser.preprocessa(risultato)
        If risultato = "" Then
            MsgPreprocessore()
            TextBox_f.Focus()
            Exit Sub
        End If
        Parser.valuta(risultato, "1")
        ' Only Errore_Parser = 1 is rejected here, unlike the data checks below that reject any
        ' nonzero code, so f is accepted even when another error code comes from evaluating it at
        ' (1, 1).
        If Parser.Errore_Parser = 1 Then
            MsgBox("Errore di sintassi (parser)", MsgBoxStyle.Exclamation)
            TextBox_f.Focus()
            Exit Sub
        End If
        ' InseriscePer1 is applied to the uppercased original, which still holds x and y, and that
        ' text is what rot substitutes into and what the plot names show.
        f_str = Parser.InseriscePer1(f_str)

        g_str = TextBox_g.Text
        g_str = Parser.Da_minuscolo_a_maiuscolo(g_str)
        risultato = g_str
        risultato = Replace(risultato, "x", "(1)")
        risultato = Replace(risultato, "y", "(1)")
        risultato = Parser.preprocessa(risultato)
        If risultato = "" Then
            MsgPreprocessore()
            TextBox_g.Focus()
            Exit Sub
        End If
        Parser.valuta(risultato, "1")
        If Parser.Errore_Parser = 1 Then
            MsgBox("Errore di sintassi (parser)", MsgBoxStyle.Exclamation)
            TextBox_g.Focus()
            Exit Sub
        End If
        g_str = Parser.InseriscePer1(g_str)

        Dim x0_str As String
        Dim y0_str As String
        Dim x1_str As String
        Dim y1_str As String
        Dim x2_str As String
        Dim y2_str As String
        Dim n_str As String

        ' Point mode and interval mode both read x0 and y0; in interval mode
        ' RadioButton_CheckedChanged relabels them as the bounds a and b.
        If RadioButton1.Checked Or RadioButton5.Checked Then
            x0_str = TextBox_x0.Text
            ' The values are pasted into f and g as text, so an x inside them would be substituted
            ' again by rot.
            If InStr(x0_str, "x") > 0 Then
                MsgBox("Non utilizzare la lettera x", MsgBoxStyle.Exclamation)
                TextBox_x0.Focus()
                Exit Sub
            End If
            x0_str = Parser.preprocessa(x0_str)
            If x0_str = "" Then
                MsgPreprocessore()
                TextBox_x0.Focus()
                Exit Sub
            End If
            ' The evaluated result is discarded here, so x0_str stays the preprocessed expression
            ' text and is evaluated again further down.
            risultato = x0_str
            Parser.valuta(risultato, "1")
            If Parser.Errore_Parser > 0 Then
                MsgBox("Errore di sintassi (parser) o errore nei dati", MsgBoxStyle.Exclamation)
                TextBox_x0.Focus()
                Exit Sub
            End If
            y0_str = TextBox_y0.Text
            If InStr(y0_str, "x") > 0 Then
                MsgBox("Non utilizzare la lettera x", MsgBoxStyle.Exclamation)
                TextBox_y0.Focus()
                Exit Sub
            End If
            y0_str = Parser.preprocessa(y0_str)
            If y0_str = "" Then
                MsgPreprocessore()
                TextBox_y0.Focus()
                Exit Sub
            End If
            risultato = y0_str
            Parser.valuta(risultato, "1")
            If Parser.Errore_Parser > 0 Then
                MsgBox("Errore di sintassi (parser) o errore nei dati", MsgBoxStyle.Exclamation)
                TextBox_y0.Focus()
                Exit Sub
            End If
        End If

        ' Every grid mode needs the rectangle corners and the step count. Unlike x0 and y0, these
        ' are replaced by their evaluated values, because CDbl converts them further down.
        If Not RadioButton1.Checked Then
            x1_str = TextBox_x1.Text
            If InStr(x1_str, "x") > 0 Then
                MsgBox("Non utilizzare la lettera x", MsgBoxStyle.Exclamation)
                TextBox_x1.Focus()
                Exit Sub
            End If
            x1_str = Parser.preprocessa(x1_str)
            If x1_str = "" Then
                MsgPreprocessore()
                TextBox_x1.Focus()
                Exit Sub
            End If
            x1_str = Parser.valuta(x1_str, "1")
            If Parser.Errore_Parser > 0 Then
                MsgBox("Errore di sintassi (parser) o errore nei dati", MsgBoxStyle.Exclamation)
                TextBox_x1.Focus()
                Exit Sub
            End If

            y1_str = TextBox_y1.Text
            If InStr(y1_str, "x") > 0 Then
                MsgBox("Non utilizzare la lettera x", MsgBoxStyle.Exclamation)
                TextBox_y1.Focus()
                Exit Sub
            End If
            y1_str = Parser.preprocessa(y1_str)
            If y1_str = "" Then
                MsgPreprocessore()
                TextBox_y1.Focus()
                Exit Sub
            End If
            y1_str = Parser.valuta(y1_str, "1")
            If Parser.Errore_Parser > 0 Then
                MsgBox("Errore di sintassi (parser) o errore nei dati", MsgBoxStyle.Exclamation)
                TextBox_y1.Focus()
                Exit Sub
            End If

            x2_str = TextBox_x2.Text
            If InStr(x2_str, "x") > 0 Then
                MsgBox("Non utilizzare la lettera x", MsgBoxStyle.Exclamation)
                TextBox_x2.Focus()
                Exit Sub
            End If
            x2_str = Parser.preprocessa(x2_str)
            If x2_str = "" Then
                MsgPreprocessore()
                TextBox_x2.Focus()
                Exit Sub
            End If
            x2_str = Parser.valuta(x2_str, "1")
            If Parser.Errore_Parser > 0 Then
                MsgBox("Errore di sintassi (parser) o errore nei dati", MsgBoxStyle.Exclamation)
                TextBox_x2.Focus()
                Exit Sub
            End If

            y2_str = TextBox_y2.Text
            If InStr(y2_str, "x") > 0 Then
                MsgBox("Non utilizzare la lettera x", MsgBoxStyle.Exclamation)
                TextBox_y2.Focus()
                Exit Sub
            End If
            y2_str = Parser.preprocessa(y2_str)
            If y2_str = "" Then
                MsgPreprocessore()
                TextBox_y2.Focus()
                Exit Sub
            End If
            y2_str = Parser.valuta(y2_str, "1")
            If Parser.Errore_Parser > 0 Then
                MsgBox("Errore di sintassi (parser) o errore nei dati", MsgBoxStyle.Exclamation)
                TextBox_y2.Focus()
                Exit Sub
            End If

            n_str = TextBox_n.Text

            ' Only the focus is moved here, and no message is shown on failure.
            If utilità.ValidaNumeroInteroPositivo(n_str) = False Then
                TextBox_n.Focus()
                Exit Sub
            End If
        End If

        ' Reached only when all the inputs needed by the selected mode are valid.
        Label7.Enabled = True

        Dim x0 As Double
        Dim y0 As Double

        If RadioButton1.Checked Or RadioButton5.Checked Then
            ' In point mode these are the coordinates; in interval mode they are the bounds that
            ' the curl values are compared against.
            x0 = CDbl(Parser.valuta(x0_str, "1"))
            y0 = CDbl(Parser.valuta(y0_str, "1"))
        End If

        Dim nome, cmd As String
        Dim valore_rot As String

        If RadioButton1.Checked Then

            ' rot returns "" after already showing its own message in point mode, so nothing is
            ' added here.
            valore_rot = rot(f_str, g_str, x0_str, y0_str)
            If valore_rot = "" Then Exit Sub

            nome = "PUNTO (" & x0_str & "; " & y0_str & ")"
            Dim colore As Color = MotoreGrafico.colore_grafico
            Dim rendering As Integer
            If FrmImpostazioni.CheckBoxRendering.Checked Then
                rendering = 1
            Else
                rendering = 0
            End If
            ' The list entry and the grid row are added together. Setting SelectedIndex to
            ' cont_grafici before incrementing it selects the new entry only while cont_grafici
            ' equals the number of items listed before the add.
            FrmGrafico.ListBoxOggetti.Items.Add(nome)
            FrmGrafico.DataGridOggetti.Rows.Add(colore, 1, 1, 0, 100, 1, 0, "PUNTO", x0_str, y0_str, 3, 0, 0, 0, 20, rendering)
            FrmGrafico.PictureBox2.BackColor = colore
            FrmGrafico.ListBoxOggetti.SelectedIndex = MotoreGrafico.cont_grafici
            MotoreGrafico.cont_grafici = MotoreGrafico.cont_grafici + 1
            MotoreGrafico.TracciaPunto(x0, y0, 3, colore, rendering)

            ' The curl value is attached as a text label at the same point, with the same index
            ' bookkeeping as the point above.
            nome = "TESTO (" & x0_str & "; " & y0_str & "); ALTO; NORMALE; " & valore_rot
            FrmGrafico.ListBoxOggetti.Items.Add(nome)
            FrmGrafico.DataGridOggetti.Rows.Add(colore, 1, 1, 0, 100, 1, 0, "TESTO", x0_str, y0_str, 3, valore_rot, "PICCOLO", "ALTO", 20, rendering)
            FrmGrafico.ListBoxOggetti.SelectedIndex = MotoreGrafico.cont_grafici
            MotoreGrafico.cont_grafici = MotoreGrafico.cont_grafici + 1
            MotoreGrafico.TracciaTesto(x0, y0, valore_rot, colore, "PICCOLO", "ALTO")

        Else

            ' The names do not match their sources: the x range is x1..x2 (xi..yf) and the y range
            ' is y1..y2 (yi..xf).
            Dim xi, yf As Double
            xi = CDbl(x1_str)
            yf = CDbl(x2_str)
            Dim yi As Double
            Dim xf As Double
            yi = CDbl(y1_str)
            xf = CDbl(y2_str)
            Dim n As Integer
            n = CInt(n_str)

            Dim hx As Double
            Dim hy As Double
            ' Example: with x1 = 0, x2 = 2 and n = 4, hx = 0.5, so x takes the 5 values 0, 0.5, 1,
            ' 1.5, 2, and the grid has (4+1)^2 = 25 samples.
            hx = (yf - xi) / n
            hy = (xf - yi) / n

            Dim x, y As Double
            Dim z As String
            Dim p As Integer

            Dim NaN As Boolean
            NaN = False

            Dim a, b As String
            Dim valore As Double

            System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.WaitCursor

            ProgressBar1.Visible = True
            ProgressBar1.Value = 0
            ' The maximum equals the number of samples, but Value only advances for points where
            ' the curl is defined, so the bar can finish short of it.
            ProgressBar1.Maximum = CInt((n + 1) ^ 2)

            ' The controls are locked because DoEvents inside the loop would otherwise let PulsOk
            ' or a mode change start again mid-run. Rows left from an earlier run are cleared.
            continua = True
            PulsOk.Enabled = False
            RadioButton1.Enabled = False
            RadioButton2.Enabled = False
            RadioButton4.Enabled = False
            RadioButton5.Enabled = False
            FrmGraficoDispersione.ControlBox = False
            FrmGraficoDispersione.DataGridView1.Rows.Clear()
            For p = 0 To n
                If continua = False Then Exit For
                For q As Integer = 0 To n
                    x = xi + p * hx
                    y = yi + q * hy
                    ' The grid coordinates go into rot as text, in the same way as the typed point
                    ' in point mode.
                    valore_rot = rot(f_str, g_str, CStr(x), CStr(y))
                    If valore_rot = "" Then
                        ' Undefined points are skipped without a message, since rot stays silent
                        ' when RadioButton1 is not checked; this flag reports them once at the
                        ' end.
                        NaN = True
                    Else
                        valore = CDbl(valore_rot)
                        a = Format(x, "0.##########")
                        b = Format(y, "0.##########")

                        ' The ±0.00001 margins keep curls near zero, after rot's rounding to six
                        ' decimals, out of both sign plots. The interval test is strict at both
                        ' ends.
                        If RadioButton2.Checked And valore < -0.00001 Then
                            FrmGraficoDispersione.DataGridView1.Rows.Add(a, b)
                        ElseIf RadioButton4.Checked And valore > 0.00001 Then
                            FrmGraficoDispersione.DataGridView1.Rows.Add(a, b)
                        ElseIf RadioButton5.Checked And x0 < valore And valore < y0 Then
                            FrmGraficoDispersione.DataGridView1.Rows.Add(a, b)
                        End If

                        ProgressBar1.Value += 1
                    End If
                    ' Lets pending UI events run, including the Escape key handler that clears
                    ' continua.
                    System.Windows.Forms.Application.DoEvents()

                    ' This Exit For leaves only the inner loop; clearing continua makes the outer
                    ' loop stop at its next check.
                    If FrmGraficoDispersione.DataGridView1.RowCount > 15000 Then
                        MsgBox("Superato il limite di 15000 punti da tracciare. Ridurre la regione R o ridurre il numero di intervalli.", _
                         MsgBoxStyle.Exclamation)
                        ProgressBar1.Visible = False
                        continua = False
                        Exit For
                    End If
                Next
            Next

            If RadioButton2.Checked Then
                cmd = " < 0"
            ElseIf RadioButton4.Checked Then
                cmd = " > 0"
            ElseIf RadioButton5.Checked Then
                cmd = " є (" & x0_str & ", " & y0_str & ")"
            End If

            With FrmGrafico
                z = ""
                ' The loop stops at RowCount - 2 and the final count subtracts 1, so the grid's
                ' last row is treated as not holding a point. Each point becomes "a|b;" in z,
                ' which is the data stored in the scatter row.
                For p = 0 To (FrmGraficoDispersione.DataGridView1.RowCount - 2)
                    z = z + FrmGraficoDispersione.DataGridView1.Item(0, p).Value + "|" + FrmGraficoDispersione.DataGridView1.Item(1, p).Value + ";"
                Next
                .ListBoxOggetti.Items.Add("GRAFICO A DISPERSIONE [ROT(" & f_str & ", " & g_str & ")" & cmd & " ]; DATI: ...; PUNTI NON COLLEGATI")
                .ListBoxOggetti.SelectedIndex = MotoreGrafico.cont_grafici
                .DataGridOggetti.Rows.Add(Me.BackColor, 0, 1, 0, 100, 0, 0, "DISPERSIONE", z, 0, 1)
            End With
            MotoreGrafico.cont_grafici = MotoreGrafico.cont_grafici + 1

            ' Restores the controls and sets the display settings used for the scatter plot, with
            ' point radius 1 and rendering off.
            FrmGraficoDispersione.ControlBox = True
            PulsOk.Enabled = True
            RadioButton1.Enabled = True
            RadioButton2.Enabled = True
            RadioButton4.Enabled = True
            RadioButton5.Enabled = True
            FrmGraficoDispersione.CheckBox1.Checked = True
            FrmGraficoDispersione.RadioButton1.Checked = False
            MotoreGrafico.raggio_punto = 1
            FrmImpostazioni.RadioButton7.Checked = True
            FrmImpostazioni.CheckBoxRendering.Checked = False

            ProgressBar1.Visible = False
            If NaN Then MsgBox("Ci sono punti della regione R in cui il rotore non è definito", MsgBoxStyle.Information)
            MsgBox("Punti tracciati: " & (FrmGraficoDispersione.DataGridView1.RowCount - 1).ToString, MsgBoxStyle.Information)

        End If

        FrmGrafico.Focus()

    End Sub

    ''' <summary>
    ''' Example: f = x*y and g = x^2 at (2, 3) give ∂f/∂y ≈ (2·3.0000001 − 2·2.9999999)/0.0000002 =
    ''' 2 and ∂g/∂x ≈ 4, so the result is "2". The function returns "" when either derivative cannot
    ''' be evaluated.
    ''' </summary>
    Function rot(ByVal f_str As String, ByVal g_str As String, ByVal x0_str As String, ByVal y0_str As String) As String

        Dim t As String
        ' x is fixed first so that only y carries the ±0.0000001 offset. The point values are
        ' wrapped in parentheses so that negative or compound expressions substitute correctly.
        t = Replace(f_str, "x", "(" + x0_str + ")")
        Dim a1, a2 As Object
        a1 = Replace(t, "y", "(" + y0_str + "+0,0000001)")
        a2 = Replace(t, "y", "(" + y0_str + "-0,0000001)")
        Dim det As Object
        ' The divisor is 2h for the central difference, and a2 is parenthesised so that its whole
        ' value is subtracted.
        det = "(" + a1 + "-(" + a2 + "))/0,0000002"
        det = Parser.valuta(det, "1")
        If Parser.Errore_Parser > 0 Then
            ' Messages are shown only in point mode; in grid mode the caller counts the failure as
            ' an undefined point.
            If RadioButton1.Checked Then
                MsgBox("La funzione f(x,y) non è derivabile nel punto (x0, y0)", MsgBoxStyle.Exclamation)
                utilità.MsgParser()
                TextBox_f.Focus()
            End If
            Return ""
        End If
        Dim detf As Double
        detf = CDbl(det)

        Dim u As String
        ' For g the roles are swapped: y is fixed and x carries the offset, giving ∂g/∂x.
        u = Replace(g_str, "y", "(" + y0_str + ")")
        a1 = Replace(u, "x", "(" + x0_str + "+0,0000001)")
        a2 = Replace(u, "x", "(" + x0_str + "-0,0000001)")
        det = "(" + a1 + "-(" + a2 + "))/0,0000002"
        det = Parser.valuta(det, "1")
        If Parser.Errore_Parser > 0 Then
            If RadioButton1.Checked Then
                MsgBox("La funzione g(x,y) non è derivabile nel punto (x0, y0)", MsgBoxStyle.Exclamation)
                utilità.MsgParser()
                TextBox_g.Focus()
            End If
            Return ""
        End If

        Dim detg As Double
        detg = CDbl(det)

        ' The result is rounded to six decimals, so a curl of 0.0000001 comes back as "0".
        Return Format(detg - detf, "0.######")

    End Function

    ''' <summary>
    ''' The handler fires for both the button losing the check and the one gaining it. It reads the
    ''' Checked states rather than sender, so both calls give the same result, and x0 and y0 are
    ''' cleared because their meaning changes with the mode.
    ''' </summary>
    Private Sub RadioButton_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles RadioButton1.CheckedChanged, _
 RadioButton2.CheckedChanged, RadioButton4.CheckedChanged, RadioButton5.CheckedChanged

        If RadioButton1.Checked Then
            GroupBox3.Enabled = False
            GroupBox2.Enabled = True
            GroupBox2.Text = "Punto (x₀, y₀)"
            TextBox_x0.Text = ""
            TextBox_y0.Text = ""
            Label5.Text = "x₀ ="
            Label4.Text = "y₀ ="
        End If

        If RadioButton5.Checked Then
            GroupBox3.Enabled = True
            GroupBox2.Enabled = True
            GroupBox2.Text = "Intervallo [a, b]"
            TextBox_x0.Text = ""
            TextBox_y0.Text = ""
            Label5.Text = "a ="
            Label4.Text = "b ="
        End If

        If RadioButton2.Checked Or RadioButton4.Checked Then
            TextBox_x0.Text = ""
            TextBox_y0.Text = ""
            GroupBox3.Enabled = True
            GroupBox2.Enabled = False
        End If

    End Sub

    ''' <summary>
    ''' Maps the preprocessor codes 1 to 4 to messages; any other code shows nothing.
    ''' </summary>
    Private Sub MsgPreprocessore()
        Select Case Parser.Errore_Preprocessore
            Case 1
                MsgBox("Valore non definito", MsgBoxStyle.Exclamation)
            Case 2
                MsgBox("Simboli non consentiti. Non utilizzare parametri.", MsgBoxStyle.Exclamation)
            Case 3
                MsgBox("Parentesi non bilanciate", MsgBoxStyle.Exclamation)
            Case 4
                MsgBox("Errore di sintassi (preprocessore)", MsgBoxStyle.Exclamation)
        End Select
    End Sub


    ''' <summary>
    ''' Takes effect during sampling only because the loop calls DoEvents.
    ''' </summary>
    Private Sub FrmRotore_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        If e.KeyCode = Keys.Escape Then
            continua = False
        End If

    End Sub

    ''' <summary>
    ''' Labels 7, 12, 13 and 14 act as links, and each pair of mouse handlers sets the hover colour.
    ''' </summary>
    Private Sub Label13_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label13.MouseLeave
        Label13.ForeColor = Color.DarkBlue
    End Sub

    Private Sub Label13_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label13.MouseEnter
        Label13.ForeColor = Color.DodgerBlue
    End Sub

    ''' <summary>
    ''' Copies MotoreGrafico's x1, x2, y1 and y2 into the region boxes, using the same pairing that
    ''' PulsOk_Click reads.
    ''' </summary>
    Private Sub Label13_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label13.Click
        TextBox_x1.Text = CStr(MotoreGrafico.x1)
        TextBox_x2.Text = CStr(MotoreGrafico.x2)
        TextBox_y1.Text = CStr(MotoreGrafico.y1)
        TextBox_y2.Text = CStr(MotoreGrafico.y2)
    End Sub

    ''' <summary>
    ''' Runs the same checks as PulsOk_Click on the four region values, then adds the rectangle to
    ''' the plot and to the history list.
    ''' </summary>
    Private Sub Label14_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label14.Click

        Dim cmd As String

        'Controllo erroti

        Dim x1_str As String
        Dim x2_str As String
        Dim y1_str As String
        Dim y2_str As String
        x1_str = TextBox_x1.Text
        If InStr(x1_str, "x") > 0 Then
            MsgBox("Non utilizzare la lettera x", MsgBoxStyle.Exclamation)
            TextBox_x1.Focus()
            Exit Sub
        End If
        x1_str = Parser.preprocessa(x1_str)
        If x1_str = "" Then
            MsgPreprocessore()
            TextBox_x1.Focus()
            Exit Sub
        End If
        x1_str = Parser.valuta(x1_str, "1")
        If Parser.Errore_Parser > 0 Then
            MsgBox("Errore di sintassi (parser) o errore nei dati", MsgBoxStyle.Exclamation)
            TextBox_x1.Focus()
            Exit Sub
        End If

        y1_str = TextBox_y1.Text
        If InStr(y1_str, "x") > 0 Then
            MsgBox("Non utilizzare la lettera x", MsgBoxStyle.Exclamation)
            TextBox_y1.Focus()
            Exit Sub
        End If
        y1_str = Parser.preprocessa(y1_str)
        If y1_str = "" Then
            MsgPreprocessore()
            TextBox_y1.Focus()
            Exit Sub
        End If
        y1_str = Parser.valuta(y1_str, "1")
        If Parser.Errore_Parser > 0 Then
            MsgBox("Errore di sintassi (parser) o errore nei dati", MsgBoxStyle.Exclamation)
            TextBox_y1.Focus()
            Exit Sub
        End If

        x2_str = TextBox_x2.Text
        If InStr(x2_str, "x") > 0 Then
            MsgBox("Non utilizzare la lettera x", MsgBoxStyle.Exclamation)
            TextBox_x2.Focus()
            Exit Sub
        End If
        x2_str = Parser.preprocessa(x2_str)
        If x2_str = "" Then
            MsgPreprocessore()
            TextBox_x2.Focus()
            Exit Sub
        End If
        x2_str = Parser.valuta(x2_str, "1")
        If Parser.Errore_Parser > 0 Then
            MsgBox("Errore di sintassi (parser) o errore nei dati", MsgBoxStyle.Exclamation)
            TextBox_x2.Focus()
            Exit Sub
        End If

        y2_str = TextBox_y2.Text
        If InStr(y2_str, "x") > 0 Then
            MsgBox("Non utilizzare la lettera x", MsgBoxStyle.Exclamation)
            TextBox_y2.Focus()
            Exit Sub
        End If
        y2_str = Parser.preprocessa(y2_str)
        If y2_str = "" Then
            MsgPreprocessore()
            TextBox_y2.Focus()
            Exit Sub
        End If
        y2_str = Parser.valuta(y2_str, "1")
        If Parser.Errore_Parser > 0 Then
            MsgBox("Errore di sintassi (parser) o errore nei dati", MsgBoxStyle.Exclamation)
            TextBox_y2.Focus()
            Exit Sub
        End If

        Dim v1x_str, v1y_str, v2x_str, v2y_str, v3x_str, v3y_str, v4x_str, v4y_str As String
        ' The vertices go round the rectangle: (x1, y1), (x2, y1), (x2, y2), (x1, y2).
        v1x_str = x1_str
        v1y_str = y1_str
        v2x_str = x2_str
        v2y_str = y1_str
        v3x_str = x2_str
        v3y_str = y2_str
        v4x_str = x1_str
        v4y_str = y2_str

        Dim num_errori As Integer
        If num_errori > 0 Then
            MsgBox("Errore nella definizione della regione R", MsgBoxStyle.Exclamation)
            TextBox_x1.Focus()
            Exit Sub
        End If

        With FrmGrafico
            cmd = "QUADRILATERO DI VERTICI (" & v1x_str & "; " & v1y_str + "); " & "(" & v2x_str & "; " & v2y_str + "); " & _
            "(" & v3x_str & "; " & v3y_str + "); " & "(" & v4x_str & "; " & v4y_str + ")"
            .ListBoxOggetti.Items.Add(cmd)
            .ListBoxOggetti.SelectedIndex = MotoreGrafico.cont_grafici
            .DataGridOggetti.Rows.Add(Me.BackColor, 0, 1, 0, 0, 0, 0, "QUAD", v1x_str + ";" + v1y_str, v2x_str + ";" + v2y_str, 0, v3x_str + ";" + v3y_str, v4x_str + ";" + v4y_str, 0, 0)
        End With
        MotoreGrafico.cont_grafici = MotoreGrafico.cont_grafici + 1

        ' Selecting num_oggetti - 1 after the increment picks the new history item only while
        ' num_oggetti matches the item count.
        FrmCronologia.ListBoxCronologia.Items.Add(cmd)
        FrmCronologia.num_oggetti += 1
        FrmCronologia.ListBoxCronologia.SelectedIndex = FrmCronologia.num_oggetti - 1

    End Sub

    Private Sub Label14_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label14.MouseLeave
        Label14.ForeColor = Color.DarkBlue
    End Sub

    Private Sub Label14_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label14.MouseEnter
        Label14.ForeColor = Color.DodgerBlue
    End Sub

    ''' <summary>
    ''' Adds a vector field plot of the last field that passed validation, since Label7 is enabled
    ''' only after PulsOk_Click succeeds.
    ''' </summary>
    Private Sub Label7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label7.Click

        With FrmGrafico 'Campo vettriale
            Dim cmd As String
            cmd = "CAMPO DI VETTORI (" & f_str & "; " & g_str & "); PASSO=1/2; K=1/4; VETTORI NORM."
            .DataGridOggetti.Rows.Add(Me.BackColor, 0, 1, 0, 100, 0, 0, "CAMPO", f_str, g_str, 0, "1/2", "1/4", "NORM")
            .ListBoxOggetti.Items.Add(cmd)
            .ListBoxOggetti.SelectedIndex = MotoreGrafico.cont_grafici
            MotoreGrafico.cont_grafici = MotoreGrafico.cont_grafici + 1
            FrmCronologia.ListBoxCronologia.Items.Add(cmd)
            FrmCronologia.num_oggetti += 1
            FrmCronologia.ListBoxCronologia.SelectedIndex = FrmCronologia.num_oggetti - 1
        End With

        FrmGrafico.Focus()

    End Sub

    Private Sub Label7_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label7.MouseLeave
        Label7.ForeColor = Color.DarkBlue
    End Sub

    Private Sub Label7_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label7.MouseEnter
        Label7.ForeColor = Color.DodgerBlue
    End Sub

    'parte con la guida

    Private Sub Label12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label12.Click
        ' The PDF is opened through Process.Start on the file path. Any failure, such as a missing
        ' file or no program for the file type, jumps to the message below.
        Dim Pathsort As String = My.Application.Info.DirectoryPath

        On Error GoTo errore

        System.Diagnostics.Process.Start(Pathsort & "\info_rotore.pdf")
        Exit Sub
errore:
        MsgBox("File non accessibile." & vbCrLf & vbCrLf & _
                "Possibili cause:" & vbCrLf & _
                "    - Adobe Reader non installato" & vbCrLf & _
                "    - File non trovato")

    End Sub

    ''' <summary>
    ''' Same hover colouring as the other link labels.
    ''' </summary>
    Private Sub Label12_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label12.MouseLeave
        Label12.ForeColor = Color.DarkBlue
    End Sub

    Private Sub Label12_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label12.MouseEnter
        Label12.ForeColor = Color.DodgerBlue
    End Sub

End Class
