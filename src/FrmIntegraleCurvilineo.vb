''' <summary>
''' Computes the line integral of a function h(x, y) along a parametric curve x(t), y(t) for t from
''' a to b, and can also send that curve or its endpoints to FrmGrafico and FrmCronologia as
''' drawable objects. Each action first calls controllo, which checks the four inputs and stores the
''' evaluated endpoints and the reworked curve expressions in the shared fields. PulsOk_Click,
''' Label7_Click and Label8_Click read those fields afterwards. PulsOk_Click splits [a, b] into
''' equal steps and adds h at each step's midpoint times the chord length between the step's ends.
''' Errors are read from the globals Errore_Parser and Errore_Preprocessore after each call to
''' valuta or preprocessa.
''' </summary>
Public Class FrmIntegraleCurvilineo

    ' dichiarate come variabili globali per le funzioni: controllo, Label5_Click, Label8_Click, Label7_Click  
    Dim a_str As String, b_str As String
    ''' <summary>
    ''' After controllo succeeds, these hold x(t) and y(t) preprocessed, with every t rewritten as
    ''' x; callers then substitute a parameter value for x.
    ''' </summary>
    Dim xt_str As String, yt_str As String

    ' ==================================================================================================================
    Private Sub PulsOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PulsOk.Click
        ' controllo refreshes a_str, b_str, xt_str and yt_str from the text boxes, so the loop
        ' below never works on stale inputs.
        If controllo() = False Then Exit Sub
        Me.TextBoxIntegrale.Text = ""

        Dim np As Integer
        Dim h_str As String
        Dim f_str As String, formato As String
        ' The implicit String to Double conversion works because controllo stored valuta's numeric
        ' result, not the raw text.
        Dim a_num As Double = a_str, b_num As Double = b_str
        Dim xt As String, yt As String
        Dim h As String

        xt = xt_str : yt = yt_str
        h = TextBox_h.Text
        If h = "" Then
            MsgBox("Dato non definito", vbExclamation)
            TextBox_h.Focus()
            Exit Sub
        End If
        ' h_str is the template that every integration step fills with a curve point.
        h = Da_minuscolo_a_maiuscolo(h) : h = InseriscePer1(h) : h_str = h

        f_str = h
        ' Putting 1 in for both x and y lets h be syntax-checked before any curve point exists;
        ' for example "x*y" becomes "(1)*(1)".
        f_str = Replace(f_str, "x", "(1)") : f_str = Replace(f_str, "y", "(1)")
        f_str = preprocessa(f_str)
        If f_str = "" Then
            MsgPreprocessore()
            TextBox_h.Focus()
            Exit Sub
        End If
        valuta(f_str, "1")
        ' Only code 1 aborts here, while controllo rejects any positive code for the endpoints.
        If Errore_Parser = 1 Then
            MsgBox("Errore di sintassi (parser)", vbExclamation)
            TextBox_h.Focus()
            Exit Sub
        End If

        ' np is the number of subintervals; with a = 0, b = 1 and np = 10000, delta_t is 0.0001.
        If Me.CheckBox1.Checked = True Then
            np = 40000
        Else
            np = 10000
        End If
        ' These controls stay disabled during the loop because DoEvents below would otherwise let
        ' them start a second run. ErrParser or the end of this method re-enables them.
        Me.ProgressBar1.Maximum = np : Me.ProgressBar1.Value = 0 : Me.ProgressBar1.Visible = True
        Me.PulsOk.Enabled = False : Me.Label5.Enabled = False
        Me.Label7.Enabled = False : Me.Label8.Enabled = False
        Me.Label10.Enabled = False : Me.CheckBox1.Enabled = False

        Dim k As Double, m As Double, n As Double, o As Double
        Dim p As Double, q As Double, v As Double
        Dim delta_t As Double = (b_num - a_num) / np, x_lung As Double
        Dim integrale As Double = 0.0
        Dim a_ist As Double, b_ist As Double, c_ist As Double

        For cont As Integer = 0 To np - 1
            ' Each step needs the curve at both ends, for the chord, and at the midpoint, where h
            ' is sampled.
            a_ist = a_num + cont * delta_t : b_ist = a_num + (cont + 1) * delta_t : c_ist = (a_ist + b_ist) / 2
            ' Parentheses keep a negative value intact inside the expression; for example t = -0.5
            ' gives "(-0.5)". Up to 14 decimals are kept.
            f_str = valuta(xt, "(" & Format(a_ist, "0.##############") & ")")
            If ErrParser(TextBox1, "x(t)") = True Then Exit Sub
            k = f_str

            f_str = valuta(yt, "(" & Format(a_ist, "0.##############") & ")")
            If ErrParser(TextBox2, "y(t)") = True Then Exit Sub
            m = f_str

            f_str = valuta(xt, "(" & Format(b_ist, "0.##############") & ")")
            If ErrParser(TextBox1, "x(t)") = True Then Exit Sub
            n = f_str

            f_str = valuta(yt, "(" & Format(b_ist, "0.##############") & ")")
            If ErrParser(TextBox2, "y(t)") = True Then Exit Sub
            o = f_str

            f_str = valuta(xt, "(" & Format(c_ist, "0.##############") & ")")
            If ErrParser(TextBox1, "x(t)") = True Then Exit Sub
            p = f_str

            f_str = valuta(yt, "(" & Format(c_ist, "0.##############") & ")")
            If ErrParser(TextBox2, "y(t)") = True Then Exit Sub
            q = f_str

            ' x is filled in before y, and the formatted number contains no y, so the second
            ' Replace only touches h's own y. For example "x+y" with p = 0.5 and q = 2 becomes
            ' "(0.5)+(2)".
            f_str = Replace(h_str, "x", "(" & Format(p, "0.##############") & ")") : f_str = Replace(f_str, "y", "(" & Format(q, "0.##############") & ")")
            f_str = valuta(f_str, "1")
            If ErrParser(TextBox_h, "h( x(t), y(t) )") = True Then Exit Sub
            v = f_str

            ' The straight chord between the step's endpoints stands in for the arc length ds of
            ' that step.
            x_lung = Math.Sqrt((n - k) ^ 2 + (o - m) ^ 2)
            integrale += v * x_lung
            ' The bar advances once per step, so it reaches np, the Maximum set above, exactly at
            ' the end of the loop.
            Me.ProgressBar1.Value += 1 : System.Windows.Forms.Application.DoEvents()
        Next cont

        ' The number of shown decimals depends on the step count and the magnitude. With 40000
        ' steps and |integral| = 50, the format is "0.####". With 10000 steps and |integral| = 5,
        ' it is "0.##".
        If Me.CheckBox1.Checked = True Then
            Select Case Math.Abs(integrale)
                Case Is > 99 : formato = "0.##"
                Case Is > 10 : formato = "0.####"
                Case Else : formato = "0.#####"
            End Select
        Else
            If Math.Abs(integrale) > 10 Then formato = "0.#" Else formato = "0.##"
        End If

        Me.TextBoxIntegrale.Text = Format(integrale, formato)

        Me.ProgressBar1.Visible = False
        Me.PulsOk.Enabled = True : Me.Label5.Enabled = True : Me.Label7.Enabled = True : Me.Label8.Enabled = True
        Me.Label10.Enabled = True : Me.CheckBox1.Enabled = True
        Me.PulsOk.Focus()
    End Sub
    ' ==================================================================================================================
    Private Function controllo() As Boolean

        ' a and b must be constant expressions, so any x is refused. The value is evaluated with
        ' valuta and kept as a string for PulsOk_Click.
        a_str = TextBox_a.Text
        If InStr(a_str, "x") > 0 Then
            MsgBox("Non è lecito utilizzare il simbolo x", vbExclamation)
            TextBox_a.Focus()
            Return False
        End If

        a_str = preprocessa(a_str)
        If a_str = "" Then
            MsgPreprocessore()
            TextBox_a.Focus()
            Return False
        End If

        ' The evaluated number replaces the text, so a_str holds a value rather than an expression
        ' from here on.
        a_str = valuta(a_str, "1")
        If Errore_Parser > 0 Then
            MsgBox("Errore di sintassi (parser) o errore nei dati", vbExclamation)
            TextBox_a.Focus()
            Return False
        End If

        b_str = TextBox_b.Text
        If InStr(b_str, "x") > 0 Then
            MsgBox("Non è lecito utilizzare il simbolo x", vbExclamation)
            TextBox_b.Focus()
            Return False
        End If

        b_str = preprocessa(b_str)
        If b_str = "" Then
            MsgPreprocessore()
            TextBox_b.Focus()
            Return False
        End If

        b_str = valuta(b_str, "1")
        If Errore_Parser > 0 Then
            MsgBox("Errore di sintassi (parser) o errore nei dati", vbExclamation)
            TextBox_b.Focus()
            Return False
        End If

        ' controllo delle funzioni x(t) e y(t):
        xt_str = TextBox1.Text
        ' x is refused because t is renamed to x below. A user-typed x would then be
        ' indistinguishable from the parameter.
        If InStr(xt_str, "x") > 0 Then
            MsgBox("Non è lecito utilizzare il simbolo x", vbExclamation)
            TextBox1.Focus()
            Return False
        End If

        xt_str = Da_minuscolo_a_maiuscolo(xt_str)
        ' t becomes x, so valuta's second argument can supply the parameter value later.
        xt_str = Replace(xt_str, "t", "x")
        xt_str = preprocessa(xt_str)
        If xt_str = "" Then
            MsgPreprocessore()
            TextBox1.Focus()
            Return False
        End If

        ' This is a trial evaluation at t = 1 whose result is thrown away. Only code 1 aborts, so
        ' other parser codes at this point let the input pass.
        valuta(xt_str, "1")
        If Errore_Parser = 1 Then
            MsgBox("Errore di sintassi (parser)", vbExclamation)
            TextBox1.Focus()
            Return False
        End If

        yt_str = TextBox2.Text
        If InStr(yt_str, "x") > 0 Then
            MsgBox("Non è lecito utilizzare il simbolo x", vbExclamation)
            TextBox2.Focus()
            Return False
        End If

        yt_str = Da_minuscolo_a_maiuscolo(yt_str)
        yt_str = Replace(yt_str, "t", "x")
        yt_str = preprocessa(yt_str)
        If yt_str = "" Then
            MsgPreprocessore()
            TextBox2.Focus()
            Return False
        End If

        valuta(yt_str, "1")
        If Errore_Parser = 1 Then
            MsgBox("Errore di sintassi (parser)", vbExclamation)
            TextBox2.Focus()
            Return False
        End If

        ' Reaching here means all four shared fields are filled and checked.
        Return True
    End Function

    ' ==================================================================================================================
    Private Sub Label5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label5.Click
        ' Adds the whole curve as a "CURVA" object on the graph and in the history list.
        If controllo() = False Then Exit Sub

        Dim a_pre As String, b_pre As String, xt As String, yt As String
        a_pre = preprocessa(Me.TextBox_a.Text)
        b_pre = preprocessa(Me.TextBox_b.Text)

        ' The t to x to t round trip lets preprocessa see the variable as x, then restores t for
        ' display and storage.
        xt = Da_minuscolo_a_maiuscolo(Me.TextBox1.Text) : xt = Replace(xt, "t", "x") : xt = preprocessa(xt) : xt = Replace(xt, "x", "t")
        yt = Da_minuscolo_a_maiuscolo(Me.TextBox2.Text) : yt = Replace(yt, "t", "x") : yt = preprocessa(yt) : yt = Replace(yt, "x", "t")

        With FrmGrafico
            Dim formale As String
            formale = "CURVA DI EQUAZIONI x(t)=" & xt & "; y(t)=" & yt & " CON " & a_pre & " ≤ t ≤ " & b_pre
            .ListBoxOggetti.Items.Add(formale)
            ' cont_grafici serves as the index of the item just added and is incremented
            ' afterwards. It must therefore equal the list's item count before each Add.
            .ListBoxOggetti.SelectedIndex = cont_grafici
            ' The row stores the expressions in t and the preprocessed endpoint texts, not their
            ' numeric values.
            .DataGridOggetti.Rows.Add(Me.BackColor, 0, 1, 0, 100, 0, 0, "CURVA", xt, yt, 0, a_pre, b_pre)
            cont_grafici += 1
            FrmCronologia.ListBoxCronologia.Items.Add(formale)
            FrmCronologia.num_oggetti += 1
            FrmCronologia.ListBoxCronologia.SelectedIndex = FrmCronologia.num_oggetti - 1
            ' Adding a curve also clears CheckBoxContinuità in FrmImpostazioni.
            FrmImpostazioni.CheckBoxContinuità.Checked = False
            FrmGrafico.Focus()
        End With
    End Sub

    '=============================================================================================
    Private Sub Label5_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label5.MouseEnter
        Me.Label5.ForeColor = Color.DodgerBlue
    End Sub

    '=============================================================================================
    Private Sub Label5_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label5.MouseLeave
        Me.Label5.ForeColor = Color.DarkBlue
    End Sub

    '=============================================================================================
    Private Sub Label7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label7.Click
        If controllo() = False Then Exit Sub

        Dim a As String, x_t As String, y_t As String
        a = preprocessa(TextBox_a.Text) ' dà sempre messaggio e la formula è preprocessata

        ' The endpoint text is placed into the stored expressions, so the point's coordinates stay
        ' expressions. For example "x^2" with a = "2" gives "(2)^2".
        x_t = Replace(xt_str, "x", "(" & a & ")")
        y_t = Replace(yt_str, "x", "(" & a & ")")

        ' ControllaPuntoForzato runs before each point is added by Label7, Label8 and Label10. The
        ' curve path in Label5 does not call it.
        ControllaPuntoForzato()
        With FrmGrafico
            Dim formale As String
            formale = "PUNTO (" & x_t & "; " & y_t & ")"
            .ListBoxOggetti.Items.Add(formale)
            .ListBoxOggetti.SelectedIndex = cont_grafici
            .DataGridOggetti.Rows.Add(Me.BackColor, 0, 1, 0, 100, 1, 0, "PUNTO", x_t, y_t, 0)
            cont_grafici += 1
            FrmCronologia.ListBoxCronologia.Items.Add(formale)
            FrmCronologia.num_oggetti += 1
            FrmCronologia.ListBoxCronologia.SelectedIndex = FrmCronologia.num_oggetti - 1
            FrmGrafico.Focus()
        End With
    End Sub

    '=============================================================================================
    Private Sub Label7_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label7.MouseEnter
        Me.Label7.ForeColor = Color.DodgerBlue
    End Sub

    '=============================================================================================
    Private Sub Label7_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label7.MouseLeave
        Me.Label7.ForeColor = Color.DarkBlue
    End Sub

    '=============================================================================================
    Private Sub Label8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label8.Click
        If controllo() = False Then Exit Sub

        Dim a As String, x_t As String, y_t As String
        ' Same as Label7_Click, but the point is the curve's end at t = b.
        a = preprocessa(TextBox_b.Text)  ' dà sempre messaggio e la formula è preprocessata
        x_t = Replace(xt_str, "x", "(" & a & ")")
        y_t = Replace(yt_str, "x", "(" & a & ")")

        ControllaPuntoForzato()
        With FrmGrafico
            Dim formale As String
            formale = "PUNTO (" & x_t & "; " & y_t & ")"
            .ListBoxOggetti.Items.Add(formale)
            .ListBoxOggetti.SelectedIndex = cont_grafici
            .DataGridOggetti.Rows.Add(Me.BackColor, 0, 1, 0, 100, 1, 0, "PUNTO", x_t, y_t, 0)
            cont_grafici += 1
            FrmCronologia.ListBoxCronologia.Items.Add(formale)
            FrmCronologia.num_oggetti += 1
            FrmCronologia.ListBoxCronologia.SelectedIndex = FrmCronologia.num_oggetti - 1
            FrmGrafico.Focus()
        End With
    End Sub

    '=============================================================================================
    Private Sub Label8_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label8.MouseEnter
        Me.Label8.ForeColor = Color.DodgerBlue
    End Sub

    '=============================================================================================
    Private Sub Label8_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label8.MouseLeave
        Me.Label8.ForeColor = Color.DarkBlue
    End Sub
    '============================================================================================
    Private Sub Label9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label9.Click
        ' The help PDF is looked up in the application's folder. Any failure of Process.Start,
        ' such as a missing file or no program to open it, jumps to the message below.
        Dim drive As String = My.Application.Info.DirectoryPath
        On Error GoTo errore
        System.Diagnostics.Process.Start(drive & "\Info_integrali_curvilinei.pdf")
        Exit Sub
errore:
        MsgBox("File non accessibile." & vbCrLf & vbLf & _
               "Possibili cause:" & vbCrLf & _
               "    - Adobe Reader non installato" & vbCrLf & _
               "    - File non trovato", vbOKOnly)
    End Sub
    Private Sub Label9_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label9.MouseEnter
        Me.Label9.ForeColor = Color.DodgerBlue
    End Sub
    '=============================================================================================
    Private Sub Label9_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label9.MouseLeave
        Me.Label9.ForeColor = Color.DarkBlue
    End Sub


    ' ==================================================================================================================
    Private Sub Label10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label10.Click
        If controllo() = False Then Exit Sub

        Dim ext_str As String, eyt_str As String

        Dim cnum_str As String
        ' Both the endpoint texts and their evaluated values go to CreaParametro_t. If it returns
        ' False, nothing is added.
        Dim a As String = preprocessa(TextBox_a.Text)
        Dim qq As String = valuta(a, "1")
        Dim b As String = preprocessa(TextBox_b.Text)
        Dim ee As String = valuta(b, "1")
        If CreaParametro_t(qq, ee, a, b) = False Then Exit Sub

        ' Unlike Label7 and Label8, t is left in the expressions and no value is substituted, so
        ' the point's coordinates still depend on t.
        ext_str = TextBox1.Text : eyt_str = TextBox2.Text
        ext_str = preprocessa(ext_str) : eyt_str = preprocessa(eyt_str)

        ControllaPuntoForzato()
        cnum_str = "PUNTO (" & ext_str & "; " & eyt_str & ")"

        With FrmGrafico
            .ListBoxOggetti.Items.Add(cnum_str)
            .ListBoxOggetti.SelectedIndex = cont_grafici
            .DataGridOggetti.Rows.Add(Me.BackColor, 0, 1, 0, 100, 1, 0, "PUNTO", ext_str, eyt_str, 0)
            cont_grafici += 1
            FrmCronologia.ListBoxCronologia.Items.Add(cnum_str)
            FrmCronologia.num_oggetti += 1
            FrmCronologia.ListBoxCronologia.SelectedIndex = FrmCronologia.num_oggetti - 1
            .Focus()
        End With
    End Sub

    '=============================================================================================
    Private Sub Label10_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label10.MouseEnter
        Me.Label10.ForeColor = Color.DodgerBlue
    End Sub

    '=============================================================================================
    Private Sub Label10_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label10.MouseLeave
        Me.Label10.ForeColor = Color.DarkBlue
    End Sub
    '=============================================================================================
    Public Function ErrParser(ByVal tbox As System.Windows.Forms.TextBox, ByVal funz As String) As Boolean
        ' Any positive code counts as a failure here. The controls disabled by PulsOk_Click are
        ' restored because the caller leaves the loop at once when this returns True.
        If Errore_Parser > 0 Then
            MsgBox("Nell'intervallo impostato sono presenti punti in cui" & _
                        " la funzione " & funz & " non è definita. Il calcolo non" & _
                        " può procedere.", vbExclamation)
            MsgParser()
            tbox.Focus()
            Me.ProgressBar1.Visible = False
            Me.PulsOk.Enabled = True : Me.Label5.Enabled = True : Me.Label7.Enabled = True : Me.Label8.Enabled = True
            Me.Label10.Enabled = True : Me.CheckBox1.Enabled = True
            Return True
        End If
        Return False
    End Function
    '=============================================================================================
    Private Sub MsgPreprocessore()
        ' Only codes 1 to 4 have a message; any other value shows nothing.
        Select Case Errore_Preprocessore
            Case 1 : MsgBox("Dato non definito", vbExclamation)
            Case 2 : MsgBox("Simboli non consentiti", vbExclamation)
            Case 3 : MsgBox("Parentesi non bilanciate", vbExclamation)
            Case 4 : MsgBox("Errore di sintassi (preprocessore)", vbExclamation)
        End Select
    End Sub
End Class
