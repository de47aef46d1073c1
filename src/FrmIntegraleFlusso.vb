''' <summary>
''' Computes the flux of a planar vector field (A(x,y), B(x,y)) across a parametric curve (x(t),
''' y(t)), a ≤ t ≤ b, as a midpoint sum, and can also send the curve, its normal or tangent vectors,
''' the field along the curve, a moving point or the whole field to FrmGrafico and FrmCronologia.
''' Validation and evaluation share state: controllo fills a_str, b_str, xt_str and yt_str from the
''' curve boxes, and controllo1 fills Axy and Bxy from the field boxes. PulsOk_Click and
''' Label9_Click need both checks to pass first. Every expression is checked and evaluated through
''' Parser, whose error flags are read right after each call. ErrParser restores the disabled
''' controls whenever an evaluation inside the integration loop fails.
''' </summary>
Public Class FrmIntegraleFlusso
    ''' <summary>
    ''' Filled by controllo. a_str and b_str end up holding the bounds already evaluated to numbers,
    ''' as strings. xt_str and yt_str hold x(t) and y(t) with t rewritten as x, so the value passed
    ''' as the second argument of Parser.valuta is used as the parameter.
    ''' </summary>
    Private a_str, b_str, xt_str, yt_str As String
    ''' <summary>
    ''' Field components filled by controllo1: uppercased and passed through InseriscePer1, with x
    ''' and y still present as variables to be substituted later.
    ''' </summary>
    Private Axy, Bxy As String

    Private Sub PulsOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PulsOk.Click
        ' controllo must run before the conversions below, because a_str, b_str, xt_str and yt_str
        ' are only set there.
        If controllo() = False Then Exit Sub
        TextBoxIntegrale.Text = ""
        Dim n_int As Integer
        Dim a, b, d, valore_str, f_str As String
        ' Implicit String-to-Double conversion of the bound value that controllo stored in a_str.
        Dim a1 As Double = a_str
        Dim b1 As Double = b_str
        a = xt_str
        b = yt_str
        ' Fills Axy and Bxy, which the loop substitutes into at every step.
        If controllo1() = False Then Exit Sub
        ' The checkbox picks 40000 subintervals for higher precision, or 10000 otherwise; the same
        ' choice later decides how many decimals are shown.
        If CheckBox1.Checked = True Then
            n_int = 40000
        Else
            n_int = 10000
        End If
        ' These controls are disabled because Application.DoEvents in the loop lets clicks
        ' through, which could otherwise start a second computation or add objects mid-run;
        ' ErrParser and the end of this method re-enable the same set.
        RadioButton1.Enabled = False
        RadioButton2.Enabled = False
        PulsOk.Enabled = False
        Label5.Enabled = False
        Label13.Enabled = False
        Label10.Enabled = False
        Label6.Enabled = False
        Label9.Enabled = False
        Label11.Enabled = False
        CheckBox1.Enabled = False
        ProgressBar1.Maximum = n_int
        ProgressBar1.Value = 0
        ProgressBar1.Visible = True
        '
        Dim passo_int As Double = (b1 - a1) / n_int
        Dim ta, tb, t_punto_medio As Double
        Dim xa, ya, xb, yb, xa_punto_medio, ya_punto_medio As Double
        Dim Dx, Dy, n1, n2, Axy_num, Bxy_num, Integranda As Double
        Dim somma As Double = 0
        '
        For i As Integer = 0 To n_int - 1
            ' Both endpoints are computed from the index rather than by repeated addition, so
            ' rounding does not build up over 40000 steps. Example with step 0.0001: i=0 gives
            ' ta=0, tb=0.0001 and midpoint 0.00005.
            ta = a1 + i * passo_int
            tb = a1 + (i + 1) * passo_int
            t_punto_medio = (ta + tb) / 2
            '
            d = Parser.valuta(a, "(" & Format(ta, "0.##############") & ")")
            ' ErrParser reads the flag left by the valuta call just above; on error it shows the
            ' message, restores the controls and returns True, so the loop stops with no result.
            If ErrParser(TextBox1, "x(t)") Then Exit Sub
            xa = d
            '
            d = Parser.valuta(b, "(" & Format(ta, "0.##############") & ")")
            If ErrParser(TextBox2, "y(t)") Then Exit Sub
            ya = d
            '
            d = Parser.valuta(a, "(" & Format(tb, "0.##############") & ")")
            If ErrParser(TextBox1, "x(t)") Then Exit Sub
            xb = d
            '
            d = Parser.valuta(b, "(" & Format(tb, "0.##############") & ")")
            If ErrParser(TextBox2, "y(t)") Then Exit Sub
            yb = d
            '
            d = Parser.valuta(a, "(" & Format(t_punto_medio, "0.##############") & ")")
            If ErrParser(TextBox1, "x(t)") Then Exit Sub
            xa_punto_medio = d
            '
            d = Parser.valuta(b, "(" & Format(t_punto_medio, "0.##############") & ")")
            If ErrParser(TextBox2, "y(t)") Then Exit Sub
            ya_punto_medio = d
            '
            Dx = xb - xa
            Dy = yb - ya
            '
            If RadioButton1.Checked = True Then
                n1 = Dy
                n2 = -Dx
            Else
                n1 = -Dy
                n2 = Dx
            End If
            '
            d = Replace(Axy, "x", "(" & Format(xa_punto_medio, "0.##############") & ")")
            d = Replace(d, "y", "(" & Format(ya_punto_medio, "0.##############") & ")")
            d = Parser.valuta(d, "1")
            If ErrParser(TextBoxA, "A( x(t), y(t) )") Then Exit Sub
            Axy_num = d
            '
            d = Replace(Bxy, "x", "(" & Format(xa_punto_medio, "0.##############") & ")")
            d = Replace(d, "y", "(" & Format(ya_punto_medio, "0.##############") & ")")
            d = Parser.valuta(d, "1")
            If ErrParser(TextBoxB, "B( x(t), y(t) )") Then Exit Sub
            Bxy_num = d
            '
            Integranda = n1 * Axy_num + n2 * Bxy_num
            somma = somma + Integranda
            ' Maximum was set to n_int, so after the last step the bar is exactly full.
            ProgressBar1.Value += 1
            ' Lets the form repaint the progress bar and stay responsive during the long loop.
            Application.DoEvents()
        Next
        '
        If CheckBox1.Checked = True Then
            If Math.Abs(somma) > 99 Then
                f_str = "0.##"
            ElseIf Math.Abs(somma) > 10 Then
                f_str = "0.####"
            Else
                f_str = "0.#####"
            End If
        Else
            If Math.Abs(somma) > 10 Then
                f_str = "0.#"
            Else
                f_str = "0.##"
            End If
        End If
        '
        valore_str = Format(somma, f_str)
        TextBoxIntegrale.Text = valore_str
        ' Normal completion restores the same controls that ErrParser restores on the error path.
        ProgressBar1.Visible = False
        RadioButton1.Enabled = True
        RadioButton2.Enabled = True
        PulsOk.Enabled = True
        Label5.Enabled = True
        Label13.Enabled = True
        Label10.Enabled = True
        Label6.Enabled = True
        Label9.Enabled = True
        Label11.Enabled = True
        CheckBox1.Enabled = True
        PulsOk.Focus()
        '
    End Sub

    ''' <summary>
    ''' Adds the curve itself as a "CURVA" object to FrmGrafico's list and grid and to the history
    ''' list, using the uppercased, preprocessed x(t) and y(t) and the preprocessed bounds.
    ''' </summary>
    Private Sub Label5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label5.Click
        '
        Dim lim_inf, lim_sup, Curva, xx, yy As String
        Dim i As Integer
        '
        If controllo() = False Then Exit Sub
        '
        lim_inf = Parser.preprocessa(TextBox_a.Text)
        lim_sup = Parser.preprocessa(TextBox_b.Text)
        ' t is swapped to x for preprocessa and then back. This round trip is reversible only
        ' because controllo has already rejected any literal x in the input.
        xx = Parser.Da_minuscolo_a_maiuscolo(TextBox1.Text)
        xx = Replace(xx, "t", "x")
        xx = Parser.preprocessa(xx)
        xx = Replace(xx, "x", "t")
        yy = Parser.Da_minuscolo_a_maiuscolo(TextBox2.Text)
        yy = Replace(yy, "t", "x")
        yy = Parser.preprocessa(yy)
        yy = Replace(yy, "x", "t")
        '
        With FrmGrafico
            '
            'riempi DataGrid
            '
            Curva = "CURVA DI EQUAZIONI x(t)=" & xx & "; y(t)=" & yy & " CON " & lim_inf & " ≤ t ≤ " & lim_sup
            .ListBoxOggetti.Items.Add(Curva)
            ' The new item's index equals the graphics count before the increment below, so the
            ' list and MotoreGrafico.cont_grafici must stay in step.
            .ListBoxOggetti.SelectedIndex = MotoreGrafico.cont_grafici
            .DataGridOggetti.Rows.Add(Me.BackColor, 0, 1, 0, 100, 0, 0, "CURVA", xx, yy, 0, lim_inf, lim_sup)
        End With
        MotoreGrafico.cont_grafici += 1
        ' Each object added to the graph is mirrored in FrmCronologia, with num_oggetti kept equal
        ' to the item count so the newest entry can be selected.
        FrmCronologia.ListBoxCronologia.Items.Add(Curva)
        FrmCronologia.num_oggetti += 1
        i = FrmCronologia.num_oggetti - 1
        FrmCronologia.ListBoxCronologia.SelectedIndex = i
        ' Adding a curve unchecks FrmImpostazioni.CheckBoxContinuità.
        FrmImpostazioni.CheckBoxContinuità.Checked = False
        FrmGrafico.Focus()
    End Sub

    Private Sub Label5_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label5.MouseEnter
        Label5.ForeColor = Color.DodgerBlue
    End Sub

    Private Sub Label5_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label5.MouseLeave
        Label5.ForeColor = Color.DarkBlue
    End Sub

    ''' <summary>
    ''' Adds a normalized vector applied at the moving curve point: the normal built from
    ''' forward-difference derivatives. CreaParametro_t must succeed first, using both the evaluated
    ''' and the textual bounds.
    ''' </summary>
    Private Sub Label6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label6.Click
        '
        Dim aa, bb, f_str, g_str As String
        Dim c_str, d_str As String
        Dim c, d, f, g, h As String
        Dim k_str, app_s As String
        '
        If controllo() = False Then Exit Sub
        aa = Parser.preprocessa(TextBox_a.Text)
        c = Parser.valuta(aa, "1")
        bb = Parser.preprocessa(TextBox_b.Text)
        d = Parser.valuta(bb, "1")
        If utilità.CreaParametro_t(c, d, aa, bb) = False Then Exit Sub
        'crea il parametro t
        '
        'ora applica la curva
        '
        aa = Parser.Da_minuscolo_a_maiuscolo(TextBox1.Text)                          'scrive x(t) e y(t) in maiuscolo
        bb = Parser.Da_minuscolo_a_maiuscolo(TextBox2.Text)
        ' Forward difference with h = 0.0001. Example: x(t)=t^2 gives ((t+0.0001)^2-(t^2))/0.0001,
        ' which equals 2t+0.0001. Only lowercase t is replaced, because aa was uppercased just
        ' above.
        f_str = Replace(aa, "t", "(t+0.0001)")              'incremento x(t)
        g_str = "-(" & aa & ")"
        c_str = "(" & f_str & g_str & ")/0.0001"            'x'(t)
        '
        f_str = Replace(bb, "t", "(t+0.0001)")              'incremento y(t)
        g_str = "-(" & bb & ")"
        d_str = "(" & f_str & g_str & ")/0.0001"            'y'(t)
        '
        If RadioButton1.Checked = True Then                                         'orientamento standard del versore normale
            app_s = c_str
            c_str = d_str
            d_str = "-" & app_s
        Else
            app_s = c_str
            c_str = "-" & d_str
            d_str = app_s
        End If
        '
        'definisci parametri funzione
        '
        c = Parser.preprocessa(aa)                         'curva nel piano
        d = Parser.preprocessa(bb)
        f = Parser.preprocessa(c_str)
        g = Parser.preprocessa(d_str)
        h = "1"
        FrmVettore.CheckBox1.Checked = True
        '
        With FrmGrafico
            '
            'riempi DataGrid
            '
            app_s = "VETTORE (" & f & "; " & g & ") APPLICATO IN (" & c & "; " & d & "); NORM."
            k_str = "NORM; K=" & h
            app_s = app_s & "; K=" & h
            .DataGridOggetti.Rows.Add(Me.BackColor, 0, 1, 0, 100, 0, 0, "VETTORE", c, d, 0, f, g, k_str)
            .ListBoxOggetti.Items.Add(app_s)
            .ListBoxOggetti.SelectedIndex = MotoreGrafico.cont_grafici
        End With
        '
        MotoreGrafico.cont_grafici += 1
        FrmCronologia.ListBoxCronologia.Items.Add(app_s)
        FrmCronologia.num_oggetti += 1
        FrmCronologia.ListBoxCronologia.SelectedIndex = FrmCronologia.num_oggetti - 1
        FrmGrafico.Focus()
    End Sub

    Private Sub Label6_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label6.MouseEnter
        Label6.ForeColor = Color.DodgerBlue
    End Sub

    Private Sub Label6_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label6.MouseLeave
        Label6.ForeColor = Color.DarkBlue
    End Sub

    ''' <summary>
    ''' Adds the field sampled along the curve as a non-normalized vector applied at (x(t), y(t)).
    ''' It needs both controllo and controllo1, because it substitutes the curve into Axy and Bxy.
    ''' </summary>
    Private Sub Label9_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label9.Click
        '
        Dim aa, bb, x_str, y_str, k_str, app_s As String
        Dim c, d As String
        '
        If controllo() = False Then Exit Sub
        If controllo1() = False Then Exit Sub
        aa = Parser.preprocessa(TextBox_a.Text)
        c = Parser.valuta(aa, "1")
        bb = Parser.preprocessa(TextBox_b.Text)
        d = Parser.valuta(bb, "1")
        If utilità.CreaParametro_t(c, d, aa, bb) = False Then Exit Sub
        'crea il parametro t
        '
        'ora applica il campo vettoriale
        '
        aa = TextBox1.Text
        bb = TextBox2.Text
        aa = Parser.preprocessa(aa)                     'curva nel piano
        bb = Parser.preprocessa(bb)
        ' Each x and y in the field is replaced by the whole parenthesized x(t) or y(t), turning
        ' A(x,y) into an expression in t. All x are replaced in both components before any y.
        x_str = Replace(Axy, "x", "(" & aa & ")")       'campo sul piano (sostituisce campo sulla curva)
        y_str = Replace(Bxy, "x", "(" & aa & ")")
        x_str = Replace(x_str, "y", "(" & bb & ")")
        y_str = Replace(y_str, "y", "(" & bb & ")")
        k_str = "1"
        FrmVettore.CheckBox1.Checked = True
        '
        With FrmGrafico
            '
            'riempi DataGrid
            '
            app_s = "VETTORE (" & x_str & "; " & y_str & ") APPLICATO IN (" & aa & "; " & bb & "); NON NORM.; K=" & k_str
            ' The grid row carries "NONORM; K=1", while the list text reads "NON NORM."; both mark
            ' the vectors as drawn at their true length.
            .DataGridOggetti.Rows.Add(Me.BackColor, 0, 1, 0, 100, 0, 0, "VETTORE", aa, bb, 0, x_str, y_str, "NONORM; K=" & k_str)
            .ListBoxOggetti.Items.Add(app_s)
            .ListBoxOggetti.SelectedIndex = MotoreGrafico.cont_grafici
        End With
        '
        MotoreGrafico.cont_grafici += 1
        FrmCronologia.ListBoxCronologia.Items.Add(app_s)
        FrmCronologia.num_oggetti += 1
        FrmCronologia.ListBoxCronologia.SelectedIndex = FrmCronologia.num_oggetti - 1
        FrmGrafico.Focus()
    End Sub

    Private Sub Label9_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label9.MouseEnter
        Label9.ForeColor = Color.DodgerBlue
    End Sub

    Private Sub Label9_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label9.MouseLeave
        Label9.ForeColor = Color.DarkBlue
    End Sub

    ''' <summary>
    ''' Adds a point whose coordinates are x(t) and y(t), so it moves with the parameter t that
    ''' CreaParametro_t creates.
    ''' </summary>
    Private Sub Label10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label10.Click
        '
        Dim xp_str, yp_str, aa, bb As String
        Dim h, i As String
        '
        If controllo() = False Then Exit Sub
        aa = Parser.preprocessa(TextBox_a.Text)
        h = Parser.valuta(aa, "1")
        bb = Parser.preprocessa(TextBox_b.Text)
        i = Parser.valuta(bb, "1")
        If utilità.CreaParametro_t(h, i, aa, bb) = False Then Exit Sub
        'crea il parametro t
        xp_str = TextBox1.Text
        yp_str = TextBox2.Text
        xp_str = Parser.preprocessa(xp_str)
        yp_str = Parser.preprocessa(yp_str)
        '
        MotoreGrafico.ControllaPuntoForzato()
        '
        'scrive in ListBoxOggetti e riempie DataGrid
        '
        With FrmGrafico
            aa = "PUNTO (" & xp_str & "; " & yp_str & ")"
            .ListBoxOggetti.Items.Add(aa)
            .ListBoxOggetti.SelectedIndex = MotoreGrafico.cont_grafici
            .DataGridOggetti.Rows.Add(Me.BackColor, 0, 1, 0, 100, 1, 0, "PUNTO", xp_str, yp_str, 0)
        End With
        MotoreGrafico.cont_grafici += 1
        FrmCronologia.ListBoxCronologia.Items.Add(aa)
        FrmCronologia.num_oggetti += 1
        FrmCronologia.ListBoxCronologia.SelectedIndex = FrmCronologia.num_oggetti - 1
        FrmGrafico.Focus()
    End Sub

    Private Sub Label10_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label10.MouseEnter
        Label10.ForeColor = Color.DodgerBlue
    End Sub

    Private Sub Label10_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label10.MouseLeave
        Label10.ForeColor = Color.DarkBlue
    End Sub

    ''' <summary>
    ''' Adds the whole vector field as a "CAMPO" object with step 1/2, K=1/4 and normalized vectors.
    ''' Only controllo1 is required, since the curve is not involved. The components are uppercased
    ''' and passed through InseriscePer1 but not preprocessed.
    ''' </summary>
    Private Sub Label11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label11.Click
        Dim xx_str, yy_str As String
        Dim app_s As String
        '
        If controllo1() = False Then Exit Sub
        xx_str = TextBoxA.Text
        xx_str = Parser.Da_minuscolo_a_maiuscolo(xx_str)
        xx_str = Parser.InseriscePer1(xx_str)
        yy_str = TextBoxB.Text
        yy_str = Parser.Da_minuscolo_a_maiuscolo(yy_str)
        yy_str = Parser.InseriscePer1(yy_str)
        '
        With FrmGrafico
            '
            'riempi DataGrid
            '
            app_s = "CAMPO DI VETTORI (" & xx_str & "; " & yy_str & "); PASSO=1/2; K=1/4; VETTORI NORM."
            .DataGridOggetti.Rows.Add(Me.BackColor, 0, 1, 0, 100, 0, 0, "CAMPO", xx_str, yy_str, 0, "1/2", "1/4", "NORM")
            .ListBoxOggetti.Items.Add(app_s)
            .ListBoxOggetti.SelectedIndex = MotoreGrafico.cont_grafici
        End With
        MotoreGrafico.cont_grafici += 1
        FrmCronologia.ListBoxCronologia.Items.Add(app_s)
        FrmCronologia.num_oggetti += 1
        FrmCronologia.ListBoxCronologia.SelectedIndex = FrmCronologia.num_oggetti - 1
        FrmGrafico.Focus()
    End Sub

    Private Sub Label11_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label11.MouseEnter
        Label11.ForeColor = Color.DodgerBlue
    End Sub

    Private Sub Label11_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label11.MouseLeave
        Label11.ForeColor = Color.DarkBlue
    End Sub

    Private Sub Label13_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label13.Click
        '
        Dim aa, bb, f_str, g_str As String
        Dim c_str, d_str As String
        Dim c, d, f, g, h As String
        Dim k_str, app_s As String
        '
        If controllo() = False Then Exit Sub
        aa = Parser.preprocessa(TextBox_a.Text)
        c = Parser.valuta(aa, "1")
        bb = Parser.preprocessa(TextBox_b.Text)
        d = Parser.valuta(bb, "1")
        If utilità.CreaParametro_t(c, d, aa, bb) = False Then Exit Sub
        'crea il parametro t
        '
        'ora applica la curva
        '
        aa = Parser.Da_minuscolo_a_maiuscolo(TextBox1.Text)                          'scrive x(t) e y(t) in maiuscolo
        bb = Parser.Da_minuscolo_a_maiuscolo(TextBox2.Text)
        f_str = Replace(aa, "t", "(t+0.0001)")              'incremento x(t)
        g_str = "-(" & aa & ")"
        c_str = "(" & f_str & g_str & ")/0.0001"            'x'(t)
        '
        f_str = Replace(bb, "t", "(t+0.0001)")              'incremento y(t)
        g_str = "-(" & bb & ")"
        d_str = "(" & f_str & g_str & ")/0.0001"            'y'(t)
        '
        'definisci parametri funzione
        '
        c = Parser.preprocessa(aa)                         'curva nel piano
        d = Parser.preprocessa(bb)
        f = Parser.preprocessa(c_str)
        g = Parser.preprocessa(d_str)
        h = "1"
        FrmVettore.CheckBox1.Checked = True
        '
        With FrmGrafico
            '
            'riempi DataGrid
            '
            app_s = "VETTORE (" & f & "; " & g & ") APPLICATO IN (" & c & "; " & d & "); NORM."
            k_str = "NORM; K=" & h
            app_s = app_s & "; K=" & h
            .DataGridOggetti.Rows.Add(Me.BackColor, 0, 1, 0, 100, 0, 0, "VETTORE", c, d, 0, f, g, k_str)
            .ListBoxOggetti.Items.Add(app_s)
            .ListBoxOggetti.SelectedIndex = MotoreGrafico.cont_grafici
        End With
        '
        MotoreGrafico.cont_grafici += 1
        FrmCronologia.ListBoxCronologia.Items.Add(app_s)
        FrmCronologia.num_oggetti += 1
        FrmCronologia.ListBoxCronologia.SelectedIndex = FrmCronologia.num_oggetti - 1
        FrmGrafico.Focus()
    End Sub

    Private Sub Label13_MouseEnter(ByVal sender As Object, ByVal e As EventArgs) Handles Label13.MouseEnter
        Label13.ForeColor = Color.DodgerBlue
    End Sub

    Private Sub Label13_MouseLeave(ByVal sender As Object, ByVal e As EventArgs) Handles Label13.MouseLeave
        Label13.ForeColor = Color.DarkBlue
    End Sub

    Private Sub Label14_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Label14.Click
        ' The PDF is expected in the executable's folder and is opened with its associated
        ' program. Any exception from Process.Start jumps to the handler, which shows possible
        ' causes.
        Dim path As String = My.Application.Info.DirectoryPath
        On Error GoTo errore
        Process.Start(path & "\Info_integrali_flusso.pdf")
        Exit Sub
errore:
        MsgBox("File non accessibile." & vbCrLf & vbCrLf _
        & "Possibili cause:" & vbCrLf _
        & "    - Adobe Reader non installato" & vbCrLf _
        & "    - File non trovato")
    End Sub

    Private Sub Label14_MouseEnter(ByVal sender As Object, ByVal e As EventArgs) Handles Label14.MouseEnter
        Label14.ForeColor = Color.DodgerBlue
    End Sub

    Private Sub Label14_MouseLeave(ByVal sender As Object, ByVal e As EventArgs) Handles Label14.MouseLeave
        Label14.ForeColor = Color.DarkBlue
    End Sub

    ''' <summary>
    ''' Validates a, b, x(t) and y(t) and stores their processed forms in the class fields. On the
    ''' first failure it shows a message, focuses the offending box and returns False. Lowercase x
    ''' is refused in all four boxes because x is the internal variable that t is mapped to.
    ''' </summary>
    Private Function controllo() As Boolean
        '
        'controlla la curva
        '
        a_str = TextBox_a.Text
        If InStr(a_str, "x") > 0 Then
            MsgBox("Non è lecito utilizzare il simbolo x", MsgBoxStyle.Exclamation)
            TextBox_a.Focus()
            Return (False)
        End If
        a_str = Parser.preprocessa(a_str)
        If a_str = "" Then
            MsgPreprocessore()
            TextBox_a.Focus()
            Return (False)
        End If
        ' After preprocessing, the bound is reduced to its numeric value; PulsOk_Click then
        ' converts that string to Double.
        a_str = Parser.valuta(a_str, "1")
        If Parser.Errore_Parser > 0 Then
            MsgBox("Errore di sintassi (parser) o errore nei dati", MsgBoxStyle.Exclamation)
            TextBox_a.Focus()
            Return (False)
        End If
        b_str = TextBox_b.Text
        If InStr(b_str, "x") > 0 Then
            MsgBox("Non è lecito utilizzare il simbolo x", MsgBoxStyle.Exclamation)
            TextBox_b.Focus()
            Return (False)
        End If
        b_str = Parser.preprocessa(b_str)
        If b_str = "" Then
            MsgPreprocessore()
            TextBox_b.Focus()
            Return (False)
        End If
        b_str = Parser.valuta(b_str, "1")
        If Parser.Errore_Parser > 0 Then
            MsgBox("Errore di sintassi (parser) o errore nei dati", MsgBoxStyle.Exclamation)
            TextBox_b.Focus()
            Return (False)
        End If
        ' Equal bounds pass. Reversed bounds are rejected, and the message explains how to flip
        ' orientation by swapping a and b and writing a+b-t in place of t.
        If CDbl(a_str) > CDbl(b_str) Then
            MsgBox("Deve essere a ≤ b." & vbCrLf _
            & "Se si vuole cambiare l'orientamento della curva, scambiare i valori di a e b e porre nelle espressioni di x(t) e y(t), a+b-t al posto di t", MsgBoxStyle.Exclamation)
            TextBox_a.Focus()
            Return (False)
        End If
        xt_str = TextBox1.Text
        If InStr(xt_str, "x") > 0 Then
            MsgBox("Non è lecito utilizzare il simbolo x", MsgBoxStyle.Exclamation)
            TextBox1.Focus()
            Return (False)
        End If
        xt_str = Parser.Da_minuscolo_a_maiuscolo(xt_str)
        ' t is rewritten as x so the expression can be evaluated with valuta's second argument as
        ' the parameter.
        xt_str = Replace(xt_str, "t", "x")
        xt_str = Parser.preprocessa(xt_str)
        If xt_str = "" Then
            MsgPreprocessore()
            TextBox1.Focus()
            Return (False)
        End If
        ' Evaluation at t=1 is only a syntax probe; the result is discarded. Here only an
        ' Errore_Parser value of 1 rejects, whereas the bounds above reject any value greater than
        ' 0.
        Parser.valuta(xt_str, "1")
        If Parser.Errore_Parser = 1 Then
            MsgBox("Errore di sintassi (parser)", MsgBoxStyle.Exclamation)
            TextBox1.Focus()
            Return (False)
        End If
        yt_str = TextBox2.Text
        If InStr(yt_str, "x") > 0 Then
            MsgBox("Non è lecito utilizzare il simbolo x", MsgBoxStyle.Exclamation)
            TextBox2.Focus()
            Return (False)
        End If
        yt_str = Parser.Da_minuscolo_a_maiuscolo(yt_str)
        yt_str = Replace(yt_str, "t", "x")
        yt_str = Parser.preprocessa(yt_str)
        If yt_str = "" Then
            MsgPreprocessore()
            TextBox2.Focus()
            Return (False)
        End If
        Parser.valuta(yt_str, "1")
        If Parser.Errore_Parser = 1 Then
            MsgBox("Errore di sintassi (parser)", MsgBoxStyle.Exclamation)
            TextBox2.Focus()
            Return (False)
        End If
        Return (True)
        '
    End Function

    ''' <summary>
    ''' Validates the field components A and B and stores them in Axy and Bxy, keeping x and y as
    ''' variables. An empty box is refused before preprocessing.
    ''' </summary>
    Private Function controllo1() As Boolean
        '
        'controlla il campo vettoriale
        '
        Dim testo As String
        '
        Axy = TextBoxA.Text
        If Axy = "" Then
            MsgBox("Dato non definito", MsgBoxStyle.Exclamation)
            TextBoxA.Focus()
            Return (False)
        End If
        Axy = Parser.Da_minuscolo_a_maiuscolo(Axy)
        Axy = Parser.InseriscePer1(Axy)
        testo = Axy
        ' Syntax is tested on a copy with x and y set to (1); the stored Axy keeps its variables
        ' for substitution later.
        testo = Replace(testo, "x", "(1)")
        testo = Replace(testo, "y", "(1)")
        testo = Parser.preprocessa(testo)
        If testo = "" Then
            MsgPreprocessore()
            TextBoxA.Focus()
            Return (False)
        End If
        Parser.valuta(testo, "1")
        If Parser.Errore_Parser = 1 Then
            MsgBox("Errore di sintassi (parser)", MsgBoxStyle.Exclamation)
            TextBoxA.Focus()
            Return (False)
        End If
        '
        Bxy = TextBoxB.Text
        If Bxy = "" Then
            MsgBox("Dato non definito", MsgBoxStyle.Exclamation)
            TextBoxB.Focus()
            Return (False)
        End If
        Bxy = Parser.Da_minuscolo_a_maiuscolo(Bxy)
        Bxy = Parser.InseriscePer1(Bxy)
        testo = Bxy
        testo = Replace(testo, "x", "(1)")
        testo = Replace(testo, "y", "(1)")
        testo = Parser.preprocessa(testo)
        If testo = "" Then
            MsgPreprocessore()
            TextBoxB.Focus()
            Return (False)
        End If
        Parser.valuta(testo, "1")
        If Parser.Errore_Parser = 1 Then
            MsgBox("Errore di sintassi (parser)", MsgBoxStyle.Exclamation)
            TextBoxB.Focus()
            Return (False)
        End If
        Return (True)
        '
    End Function

    ''' <summary>
    ''' Returns True when the last Parser evaluation set an error. In that case it shows the
    ''' messages, focuses the given box, hides the progress bar and re-enables the controls that
    ''' PulsOk_Click disabled, so the caller can simply exit. When there is no error it changes
    ''' nothing.
    ''' </summary>
    Public Function ErrParser(ByVal tbox As TextBox, ByVal funz As String) As Boolean
        If Parser.Errore_Parser > 0 Then
            MsgBox("Nell'intervallo impostato sono presenti punti in cui la funzione " & funz & " non è definita. Il calcolo non può procedere.", MsgBoxStyle.Exclamation)
            utilità.MsgParser()
            tbox.Focus()
            ProgressBar1.Visible = False
            RadioButton1.Enabled = True
            RadioButton2.Enabled = True
            PulsOk.Enabled = True
            Label5.Enabled = True
            Label13.Enabled = True
            Label10.Enabled = True
            Label6.Enabled = True
            Label9.Enabled = True
            Label11.Enabled = True
            CheckBox1.Enabled = True
            Return True
        Else
            Return False
        End If
    End Function

    ''' <summary>
    ''' Turns Parser.Errore_Preprocessore codes 1 to 4 into messages; any other code shows nothing.
    ''' </summary>
    Private Sub MsgPreprocessore()
        Select Case Parser.Errore_Preprocessore
            Case 1
                MsgBox("Dato non definito", MsgBoxStyle.Exclamation)
            Case 2
                MsgBox("Simboli non consentiti", MsgBoxStyle.Exclamation)
            Case 3
                MsgBox("Parentesi non bilanciate", MsgBoxStyle.Exclamation)
            Case 4
                MsgBox("Errore di sintassi (preprocessore)", MsgBoxStyle.Exclamation)
        End Select
    End Sub

End Class
