''' <summary>
''' Computes the complex line integral of f = u + iv along a parametric curve x(t), y(t) with t in
''' [a, b], and can also send the curve, its tangent vector or a moving point to the graph window.
''' controllo validates the endpoints and curve expressions and stores them in the class fields, and
''' controllo1 does the same for u and v; PulsOk_Click reads those fields only after both return
''' True. Curve expressions have t renamed to x and are evaluated by passing the t value as valuta's
''' second argument, while u and v get x and y replaced textually by numbers. Each evaluation in the
''' integration loop is checked through ErrParser before its value is used, and ErrParser restores
''' the controls when the loop aborts.
''' </summary>
Public Class FrmIntegraleComplesso

    ''' <summary>
    ''' Filled by controllo (a_str and b_str as evaluated numbers in text form, xt_str and yt_str as
    ''' preprocessed expressions in which t has become x) and by controllo1 (Axy, Bxy); PulsOk_Click
    ''' reads them only after those checks return True.
    ''' </summary>
    Dim a_str, b_str, xt_str, yt_str, Axy, Bxy As String

    Private Sub PulsOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PulsOk.Click
        ' controllo must pass first because it fills a_str, b_str, xt_str and yt_str used below.
        If controllo() = False Then Exit Sub

        ' Cleared up front so an aborted run leaves no stale result in the box.
        TextBoxIntegrale.Text = ""

        Dim a, b As Double
        Dim x_str, y_str, format_str, xy_str As String

        a = CDbl(a_str)
        b = CDbl(b_str)
        x_str = xt_str
        y_str = yt_str

        ' controllo1 loads Axy and Bxy; no UI state has been changed yet, so a plain exit is
        ' enough on failure.
        If controllo1() = False Then Exit Sub

        Dim numsud As Integer
        ' The checkbox selects 40000 rather than 10000 subintervals; the same flag picks more
        ' decimals for the output below.
        If CheckBox1.Checked = True Then
            numsud = 40000
        Else
            numsud = 10000
        End If

        ProgressBar1.Maximum = numsud
        ProgressBar1.Value = 0
        ProgressBar1.Visible = True

        ' Controls are disabled because Application.DoEvents in the loop lets clicks through, and
        ' a second click could otherwise start another computation inside this one. ErrParser and
        ' the end of this method enable them again.
        PulsOk.Enabled = False
        Label5.Enabled = False : Label6.Enabled = False : Label10.Enabled = False
        CheckBox1.Enabled = False

        ' Width of each t-step: with a = 0, b = 1 and 10000 steps it is 0.0001. a = b gives zero
        ' width and a zero integral.
        Dim delta_x As Double = (b - a) / numsud

        Dim x, x_p, Ymed_p, xp, yp, xp1, y_p, xm, ym, Axyq, Bxyq, Axyqxp, Bxyqxp, dxp, dyp As Double
        Dim int_real, int_imag As Double
        int_real = 0 : int_imag = 0

        ' Each step evaluates the curve at t_i and t_i+1 to get dx and dy, and at the t-midpoint
        ' to get the point where u and v are sampled; the sums follow (u + iv)(dx + i dy) = (u dx
        ' − v dy) + i(v dx + u dy).
        For i As Integer = 0 To numsud - 1
            ' For i = 0 with a = 0 and step 0.0001, t runs from 0 to 0.0001 with midpoint 0.00005.
            x = a + i * delta_x
            x_p = a + (i + 1) * delta_x
            Ymed_p = (x + x_p) / 2
            ' Values are wrapped in parentheses so a negative number keeps its sign under powers
            ' and products; the format gives up to 14 decimals without exponent notation.
            xy_str = Parser.valuta(x_str, "(" & Format(x, "0.##############") & ")")
            ' Every valuta call sets the shared Errore_Parser, so each result is checked before
            ' CDbl; ErrParser has already restored the controls when this exits.
            If ErrParser(TextBox1, "x(t)") = True Then Exit Sub
            xp = CDbl(xy_str)
            xy_str = Parser.valuta(y_str, "(" & Format(x, "0.##############") & ")")
            If ErrParser(TextBox2, "y(t)") = True Then Exit Sub
            yp = CDbl(xy_str)
            xy_str = Parser.valuta(x_str, "(" & Format(x_p, "0.##############") & ")")
            If ErrParser(TextBox1, "x(t)") = True Then Exit Sub
            xp1 = CDbl(xy_str)
            xy_str = Parser.valuta(y_str, "(" & Format(x_p, "0.##############") & ")")
            If ErrParser(TextBox2, "y(t)") = True Then Exit Sub
            y_p = CDbl(xy_str)
            xy_str = Parser.valuta(x_str, "(" & Format(Ymed_p, "0.##############") & ")")
            If ErrParser(TextBox1, "x(t)") = True Then Exit Sub
            xm = CDbl(xy_str)
            xy_str = Parser.valuta(y_str, "(" & Format(Ymed_p, "0.##############") & ")")
            If ErrParser(TextBox2, "y(t)") = True Then Exit Sub
            ym = CDbl(xy_str)

            ' Displacement along the curve over this step; the curve is differenced, not
            ' differentiated.
            dxp = xp1 - xp
            dyp = y_p - yp

            ' u is evaluated by textual substitution, x first and then y; inserted finite numbers
            ' contain neither letter, so the second Replace only touches the y's of the original
            ' text.
            xy_str = Replace(Axy, "x", "(" & Format(xm, "0.##############") & ")")
            xy_str = Replace(xy_str, "y", "(" & Format(ym, "0.##############") & ")")
            xy_str = Parser.valuta(xy_str, "1")
            If ErrParser(TextBoxA, "u( x(t), y(t) )") = True Then Exit Sub
            ' Axyqxp and Axyq hold the same value u, used in the real and imaginary sums
            ' respectively.
            Axyqxp = CDbl(xy_str)
            Axyq = CDbl(xy_str)

            xy_str = Replace(Bxy, "x", "(" & Format(xm, "0.##############") & ")")
            xy_str = Replace(xy_str, "y", "(" & Format(ym, "0.##############") & ")")
            ' v is evaluated twice: negated for the −v dy term of the real part, and as is for the
            ' v dx term of the imaginary part.
            format_str = xy_str
            xy_str = "-(" & xy_str & ")"
            xy_str = Parser.valuta(xy_str, "1")
            format_str = Parser.valuta(format_str, "1")
            If ErrParser(TextBoxB, "v( x(t), y(t) )") = True Then Exit Sub
            Bxyqxp = CDbl(xy_str)
            Bxyq = CDbl(format_str)

            ' For u = 1, v = 0 on x(t) = t, y(t) = 0 over [0, 1], each step adds its dx to the
            ' real sum and nothing to the imaginary one, giving 1+0i.
            int_real = int_real + (dxp * Axyqxp + dyp * Bxyqxp)
            int_imag = int_imag + (dxp * Bxyq + dyp * Axyq)

            ProgressBar1.Value += 1

            ' Keeps the window repainting and the progress bar moving during the long loop.
            Application.DoEvents()
        Next

        ' The number of decimals depends on the larger magnitude and on the mode: with 40000
        ' steps, above 99 shows 2, above 10 shows 4, else 5; with 10000 steps, above 10 shows 1,
        ' else 2.
        Dim maxr As Double = Math.Max(Math.Abs(int_real), Math.Abs(int_imag))
        If CheckBox1.Checked = True Then
            Select Case maxr
                Case Is > 99
                    format_str = "0.##"
                Case Is > 10
                    format_str = "0.####"
                Case Else
                    format_str = "0.#####"
            End Select
        Else
            Select Case maxr
                Case Is > 10
                    format_str = "0.#"
                Case Else
                    format_str = "0.##"
            End Select
        End If
        xy_str = Format(int_imag, format_str)
        ' A plus sign is added only when the formatted imaginary part does not already start with
        ' a minus, so parts 1 and −0.5 display as 1-0.5i and parts 1 and 2 as 1+2i.
        If Strings.Left(xy_str, 1) <> "-" Then xy_str = "+" & xy_str
        TextBoxIntegrale.Text = Format(int_real, format_str) & xy_str & "i"

        ' Restores the state changed before the loop.
        ProgressBar1.Visible = False

        PulsOk.Enabled = True
        Label5.Enabled = True : Label6.Enabled = True : Label10.Enabled = True
        CheckBox1.Enabled = True
        PulsOk.Focus()

    End Sub

    ''' <summary>
    ''' Sends the curve to the graph window as a CURVA row and to the history list; the endpoints
    ''' are only preprocessed, not evaluated, so they keep their written form.
    ''' </summary>
    Private Sub Label5_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label5.Click
        If controllo() = False Then Exit Sub

        Dim x_str, y_str, nfx_str, nfy_str, strr As String

        x_str = (Parser.preprocessa(TextBox_a.Text))
        y_str = (Parser.preprocessa(TextBox_b.Text))

        nfx_str = Parser.Da_minuscolo_a_maiuscolo(TextBox1.Text)
        ' t is turned into x around preprocessa and back afterwards, so preprocessing sees the
        ' same variable as in controllo while the stored text keeps t.
        nfx_str = Replace(nfx_str, "t", "x")
        nfx_str = Parser.preprocessa(nfx_str)
        nfx_str = Replace(nfx_str, "x", "t")

        nfy_str = Parser.Da_minuscolo_a_maiuscolo(TextBox2.Text)
        nfy_str = Replace(nfy_str, "t", "x")
        nfy_str = Parser.preprocessa(nfy_str)
        nfy_str = Replace(nfy_str, "x", "t")

        strr = "CURVA DI EQUAZIONI x(t)=" & nfx_str & "; y(t)=" & nfy_str & " CON " & x_str & " ≤ t ≤ " & y_str
        With FrmGrafico
            .ListBoxOggetti.Items.Add(strr)
            ' cont_grafici is read before it is incremented, so it must equal the item count the
            ' list had before Add for the new entry to be the one selected.
            .ListBoxOggetti.SelectedIndex = cont_grafici
            .DataGridOggetti.Rows.Add(BackColor, 0, 1, 0, 100, 0, 0, "CURVA", nfx_str, nfy_str, 0, x_str, y_str)
        End With
        cont_grafici += 1
        FrmCronologia.ListBoxCronologia.Items.Add(strr)
        ' num_oggetti counts history entries; after the increment, num_oggetti − 1 is the index of
        ' the line just added.
        FrmCronologia.num_oggetti += 1
        FrmCronologia.ListBoxCronologia.SelectedIndex = FrmCronologia.num_oggetti - 1
        FrmImpostazioni.CheckBoxContinuità.Checked = False
        FrmGrafico.Focus()

    End Sub

    ''' <summary>
    ''' The labels act as links: DodgerBlue on hover, DarkBlue again on leave.
    ''' </summary>
    Private Sub Label5_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label5.MouseEnter
        Label5.ForeColor = Drawing.Color.DodgerBlue
    End Sub

    Private Sub Label5_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label5.MouseLeave
        Label5.ForeColor = Drawing.Color.DarkBlue
    End Sub

    ''' <summary>
    ''' Adds the curve's tangent vector to the graph as a VETTORE row applied at (x(t), y(t)), with
    ''' components estimated by a forward difference of step 0.0001.
    ''' </summary>
    Private Sub Label6_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label6.Click
        If controllo() = False Then Exit Sub

        Dim ax_str, bx_str, px_str, py_str, fx_str, fy_str, vx_str, vy_str, str_grafico, strr As String

        ax_str = Parser.preprocessa(TextBox_a.Text)
        ' px_str and py_str first hold the evaluated endpoints for CreaParametro_t; they are
        ' reused further down for the application point.
        px_str = Parser.valuta(ax_str, "1")
        bx_str = Parser.preprocessa(TextBox_b.Text)
        py_str = Parser.valuta(bx_str, "1")

        ' A False from CreaParametro_t aborts before anything is added to the graph.
        If CreaParametro_t(px_str, py_str, ax_str, bx_str) = False Then Exit Sub

        fx_str = Parser.Da_minuscolo_a_maiuscolo(TextBox1.Text)
        fy_str = Parser.Da_minuscolo_a_maiuscolo(TextBox2.Text)
        ' Builds (f(t+0.0001) − f(t))/0.0001 as text; for x(t) = t^2 this is
        ' ((t+0.0001)^2-(t^2))/0.0001, about 2t + 0.0001.
        strr = Replace(fx_str, "t", "(t+0.0001)")
        vx_str = "-(" & fx_str & ")"
        vx_str = "(" & strr & vx_str & ")/0.0001"
        strr = Replace(fy_str, "t", "(t+0.0001)")
        vy_str = "-(" & fy_str & ")"
        vy_str = "(" & strr & vy_str & ")/0.0001"

        px_str = Parser.preprocessa(fx_str)
        py_str = Parser.preprocessa(fy_str)
        vx_str = Parser.preprocessa(vx_str)
        vy_str = Parser.preprocessa(vy_str)

        ' K is fixed at 1 and the vector is marked NORM in both the list text and the grid row.
        strr = "1"
        FrmVettore.CheckBox1.Checked = True

        With FrmGrafico
            str_grafico = "VETTORE (" & vx_str & "; " & vy_str & ") APPLICATO IN (" & px_str & "; " & py_str & "); NORM.; K=" & strr
            .DataGridOggetti.Rows.Add(BackColor, 0, 1, 0, 100, 0, 0, "VETTORE", px_str, py_str, 0, vx_str, vy_str, "NORM; K=" & strr)
            .ListBoxOggetti.Items.Add(str_grafico)
            .ListBoxOggetti.SelectedIndex = cont_grafici
        End With
        cont_grafici += 1
        FrmCronologia.ListBoxCronologia.Items.Add(str_grafico)
        FrmCronologia.num_oggetti += 1
        FrmCronologia.ListBoxCronologia.SelectedIndex = FrmCronologia.num_oggetti - 1
        FrmGrafico.Focus()

    End Sub

    Private Sub Label6_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label6.MouseEnter
        Label6.ForeColor = Drawing.Color.DodgerBlue
    End Sub

    Private Sub Label6_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label6.MouseLeave
        Label6.ForeColor = Drawing.Color.DarkBlue
    End Sub

    ''' <summary>
    ''' Adds the point (x(t), y(t)) as a PUNTO row from the curve text with t; the endpoint check
    ''' and the list and history updates follow Label6_Click.
    ''' </summary>
    Private Sub Label10_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label10.Click
        If controllo() = False Then Exit Sub

        Dim ax_str, bx_str, px_str, py_str, fx_str, fy_str, str_grafico As String

        ax_str = Parser.preprocessa(TextBox_a.Text)
        px_str = Parser.valuta(ax_str, "1")
        bx_str = Parser.preprocessa(TextBox_b.Text)
        py_str = Parser.valuta(bx_str, "1")

        If CreaParametro_t(px_str, py_str, ax_str, bx_str) = False Then Exit Sub

        fx_str = TextBox1.Text
        fy_str = TextBox2.Text
        fx_str = Parser.preprocessa(fx_str)
        fy_str = Parser.preprocessa(fy_str)

        ControllaPuntoForzato()
        str_grafico = "PUNTO (" & fx_str & "; " & fy_str & ")"
        FrmGrafico.ListBoxOggetti.Items.Add(str_grafico)
        FrmGrafico.ListBoxOggetti.SelectedIndex = cont_grafici
        FrmGrafico.DataGridOggetti.Rows.Add(BackColor, 0, 1, 0, 100, 1, 0, "PUNTO", fx_str, fy_str, 0)
        cont_grafici += 1
        FrmCronologia.ListBoxCronologia.Items.Add(str_grafico)
        FrmCronologia.num_oggetti += 1
        FrmCronologia.ListBoxCronologia.SelectedIndex = FrmCronologia.num_oggetti - 1
        FrmGrafico.Focus()

    End Sub

    Private Sub Label10_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label10.MouseEnter
        Label10.ForeColor = Drawing.Color.DodgerBlue
    End Sub

    Private Sub Label10_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label10.MouseLeave
        Label10.ForeColor = Drawing.Color.DarkBlue
    End Sub

    ''' <summary>
    ''' Opens FrmEqSegmento 20 pixels right of and below this form's top-left corner.
    ''' </summary>
    Private Sub Label11_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label11.Click
        Dim loc As Drawing.Point
        loc.X = Me.Location.X + 20 : loc.Y = Me.Location.Y + 20
        FrmEqSegmento.Location = loc
        FrmEqSegmento.Show()
        FrmEqSegmento.Focus()
    End Sub

    ''' <summary>
    ''' Opens the PDF in the program folder with the shell's associated viewer; any error from
    ''' Process.Start, such as a missing file or no viewer, jumps to errore and shows a message
    ''' instead.
    ''' </summary>
    Private Sub Label14_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label14.Click
        Dim strr As String = My.Application.Info.DirectoryPath
        On Error GoTo errore

        Process.Start(strr + "\" + "Info_integrali_complessi.pdf")
        ' Exit Sub keeps a successful open from falling through to the error message.
        Exit Sub
errore:
        MsgBox("File non accessibile." & vbCrLf & vbLf & "Possibili cause:" & vbCrLf & "    - Adobe Reader non installato" & vbCrLf & "    - File non trovato")
    End Sub

    Private Sub Label14_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label14.MouseEnter
        Label14.ForeColor = Drawing.Color.DodgerBlue
    End Sub

    Private Sub Label14_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label14.MouseLeave
        Label14.ForeColor = Drawing.Color.DarkBlue
    End Sub

    '-----------------------------
    Private Function controllo() As Boolean
        ' Validates a, b, x(t) and y(t) in that order, stopping at the first problem with a
        ' message and focus on the offending box. The letter x is refused in all four because the
        ' code uses x internally as the variable.
        a_str = TextBox_a.Text
        If InStr(a_str, "x") > 0 Then
            MsgBox("Non è lecito utilizzare il simbolo x", vbExclamation)
            TextBox_a.Focus() : Return False
        End If
        a_str = Parser.preprocessa(a_str)
        ' An empty result from preprocessa signals an error whose code MsgPreprocessore reports.
        If a_str = "" Then
            MsgPreprocessore()
            TextBox_a.Focus() : Return False
        End If
        ' a_str ends as the evaluated number in text form, which PulsOk_Click converts with CDbl.
        a_str = Parser.valuta(a_str, "1")
        If Errore_Parser > 0 Then
            MsgBox("Errore di sintassi (parser) o errore nei dati", vbExclamation)
            TextBox_a.Focus() : Return False
        End If

        b_str = TextBox_b.Text
        If InStr(b_str, "x") > 0 Then
            MsgBox("Non è lecito utilizzare il simbolo x", vbExclamation)
            TextBox_b.Focus() : Return False
        End If
        b_str = Parser.preprocessa(b_str)
        If b_str = "" Then
            MsgPreprocessore()
            TextBox_b.Focus() : Return False
        End If
        b_str = Parser.valuta(b_str, "1")
        If Errore_Parser > 0 Then
            MsgBox("Errore di sintassi (parser) o errore nei dati", vbExclamation)
            TextBox_b.Focus() : Return False
        End If
        ' a = b is allowed; a > b is refused rather than integrated backwards.
        If CDbl(a_str) > CDbl(b_str) Then
            MsgBox("Deve essere a ≤ b." & vbCrLf & "Se si vuole cambiare l'orientamento della curva, scambiare i valori di a e b e porre nelle espressioni di x(t) e y(t), a+b-t al posto di t", vbExclamation)
            TextBox_a.Focus() : Return False
        End If

        xt_str = TextBox1.Text
        If InStr(xt_str, "x") > 0 Then
            MsgBox("Non è lecito utilizzare il simbolo x", vbExclamation)
            TextBox1.Focus() : Return False
        End If
        xt_str = Parser.Da_minuscolo_a_maiuscolo(xt_str)
        ' t is renamed to x before preprocessing so the expression can be evaluated by valuta with
        ' the t value as its second argument.
        xt_str = Replace(xt_str, "t", "x")
        xt_str = Parser.preprocessa(xt_str)
        If xt_str = "" Then
            MsgPreprocessore()
            TextBox1.Focus() : Return False
        End If
        ' Only a test evaluation at t = 1; unlike the a and b checks, only Errore_Parser = 1
        ' rejects here, so other codes pass and surface later through ErrParser.
        Parser.valuta(xt_str, "1")
        If Errore_Parser = 1 Then
            MsgBox("Errore di sintassi (parser)", vbExclamation)
            TextBox1.Focus() : Return False
        End If

        yt_str = TextBox2.Text
        If InStr(yt_str, "x") > 0 Then
            MsgBox("Non è lecito utilizzare il simbolo x", vbExclamation)
            TextBox2.Focus() : Return False
        End If
        yt_str = Parser.Da_minuscolo_a_maiuscolo(yt_str)
        yt_str = Replace(yt_str, "t", "x")
        yt_str = Parser.preprocessa(yt_str)
        If yt_str = "" Then
            MsgPreprocessore()
            TextBox2.Focus() : Return False
        End If
        Parser.valuta(yt_str, "1")
        If Errore_Parser = 1 Then
            MsgBox("Errore di sintassi (parser)", vbExclamation)
            TextBox2.Focus() : Return False
        End If
        Return True
    End Function

    Private Function controllo1() As Boolean
        Dim str_err As String

        ' Loads u into Axy and v into Bxy and test-evaluates each with x and y set to 1. Only the
        ' copy str_err is preprocessed; Axy and Bxy keep the text that PulsOk_Click substitutes
        ' into.
        Axy = TextBoxA.Text
        ' Unlike in controllo, an empty box is caught here before any parsing.
        If Axy = "" Then
            MsgBox("Dato non definito", vbExclamation)
            TextBoxA.Focus()
            Return False
        End If
        Axy = Parser.Da_minuscolo_a_maiuscolo(Axy)
        Axy = Parser.InseriscePer1(Axy)
        str_err = Axy
        str_err = Replace(str_err, "x", "(1)")
        str_err = Replace(str_err, "y", "(1)")
        str_err = Parser.preprocessa(str_err)
        If str_err = "" Then
            MsgPreprocessore()
            TextBoxA.Focus() : Return False
        End If
        Parser.valuta(str_err, "1")
        If Errore_Parser = 1 Then
            MsgBox("Errore di sintassi (parser)", vbExclamation)
            TextBoxA.Focus() : Return False
        End If

        Bxy = TextBoxB.Text
        If Bxy = "" Then
            MsgBox("Dato non definito", vbExclamation)
            TextBoxB.Focus() : Return False
        End If
        Bxy = Parser.Da_minuscolo_a_maiuscolo(Bxy)
        Bxy = Parser.InseriscePer1(Bxy)
        str_err = Bxy
        str_err = Replace(str_err, "x", "(1)")
        str_err = Replace(str_err, "y", "(1)")
        str_err = Parser.preprocessa(str_err)
        If str_err = "" Then
            MsgPreprocessore()
            TextBoxB.Focus() : Return False
        End If
        Parser.valuta(str_err, "1")
        If Errore_Parser = 1 Then
            MsgBox("Errore di sintassi (parser)", vbExclamation)
            TextBoxB.Focus() : Return False
        End If

        Return True
    End Function

    Public Function ErrParser(ByVal tbox As TextBox, ByVal funz As String) As Boolean
        ' Called right after the evaluations in the loop; returns True when Errore_Parser is set,
        ' after showing the message naming funz, calling MsgParser and re-enabling everything
        ' PulsOk_Click disabled, so the caller only needs Exit Sub.
        If Errore_Parser > 0 Then
            MsgBox("Nell'intervallo impostato sono presenti punti in cui la funzione " & funz & " non è definita. Il calcolo non può procedere.", vbExclamation)
            MsgParser()
            tbox.Focus()
            ProgressBar1.Visible = False
            PulsOk.Enabled = True
            Label5.Enabled = True : Label6.Enabled = True : Label10.Enabled = True
            CheckBox1.Enabled = True
            Return True
        End If
        Return False
    End Function

    Public Sub MsgPreprocessore()
        ' Maps Errore_Preprocessore codes 1 to 4 to messages; any other value shows nothing.
        Select Case Errore_Preprocessore
            Case 1
                MsgBox("Dato non definito", vbExclamation)
            Case 2
                MsgBox("Simboli non consentiti", vbExclamation)
            Case 3
                MsgBox("Parentesi non bilanciate", vbExclamation)
            Case 4
                MsgBox("Errore di sintassi (preprocessore)", vbExclamation)
        End Select
    End Sub

End Class
