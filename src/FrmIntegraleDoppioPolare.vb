''' <summary>
''' Computes the double integral of h(x,y) over a region given in polar coordinates around a chosen
''' pole, where the angle t runs from t1 to t2 and the radius from f(t) to g(t). It can also send
''' that region, or either boundary curve, to FrmGrafico for plotting. Every action starts with
''' controllo, which validates the text boxes and evaluates them into the shared fields. Calcola
''' then rewrites h as an expression in angle and radius, and TestCompatibilità checks that f(t) ≤
''' g(t) across the interval. GaussLegendreIntegration then runs twice, nested: over t through
''' IntegrandX, and over r through IntegrandY and f. A parser error anywhere sets flag_errore, which
''' stops both loops and suppresses the result.
''' </summary>
Public Class FrmIntegraleDoppioPolare
    ''' <summary>
    ''' cond1 and cond2 hold the lower and upper radius bounds; controllo leaves them in parser form
    ''' with the angle written as x, and the plotting handlers turn that x back into t.
    ''' </summary>
    Dim cond1 As String
    Dim cond2 As String
    ''' <summary>
    ''' Evaluated t1 and t2, kept as the parser's result strings and converted to Double implicitly
    ''' wherever they are used.
    ''' </summary>
    Dim xx1_str As String
    Dim xx2_str As String
    ''' <summary>
    ''' Pole coordinates after preprocessing, kept as expressions and spliced both into the
    ''' rewritten integrand and into the plotted objects' descriptions.
    ''' </summary>
    Dim xpolo As String
    Dim ypolo As String
    ''' <summary>
    ''' Integrand after Calcola's rewrite, where x means the angle and y the radius; f substitutes
    ''' numbers into it.
    ''' </summary>
    Dim funz_h As String
    ''' <summary>
    ''' Set by f, g and h when the parser fails, polled by both integration loops and
    ''' TestCompatibilità, and cleared by Calcola before each run. Being untyped, it is an Object
    ''' holding a Boolean.
    ''' </summary>
    Dim flag_errore

    ''' <summary>
    ''' Adds the whole polar region as a "DOMINIOPOLARE" object; the row puts t1 and t2 in columns 8
    ''' and 9, the bounds in 11 and 12 and the pole in 13 and 16, the columns ImpostaValoriDefault
    ''' reads back.
    ''' </summary>
    Private Sub Label6_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Label6.Click
        If controllo() = True Then

            Dim x1 As Double = xx1_str
            Dim x2 As Double = xx2_str

            Dim x1scritto As String = Parser.preprocessa(TextBox_x1.Text)
            Dim x2scritto As String = Parser.preprocessa(TextBox_x2.Text)


            ' Turns the parser's x back into t for the displayed text and stored row; this alters
            ' the fields, but every action reruns controllo first, which rebuilds them.
            cond1 = Replace(cond1, "x", "t")
            cond2 = Replace(cond2, "x", "t")
            Dim txt As String
            With FrmGrafico

                txt = "DOMINIO IN COORDINATE POLARI CON " & x1scritto & " ≤ t ≤ " & x2scritto & "  AND  " & cond1 & " ≤ r ≤ " & cond2 & "; POLO= (" & xpolo & "; " & ypolo & ")"

                .ListBoxOggetti.Items.Add(txt)
                ' The new item's index equals the item count before Add, so this selects it as
                ' long as cont_grafici matches that count.
                .ListBoxOggetti.SelectedIndex = cont_grafici
                .DataGridOggetti.Rows.Add(New Object() {BackColor, 0, 1, 0, 0, 0, 0, "DOMINIOPOLARE", x1scritto, x2scritto, 3, cond1, cond2, xpolo, 0, 0, ypolo})
            End With
            cont_grafici = cont_grafici + 1
            FrmGrafico.Focus()
        End If

    End Sub
    Private Sub Label6_MouseEnter(ByVal sender As Object, ByVal e As EventArgs) Handles Label6.MouseEnter
        Label6.ForeColor = Color.DodgerBlue
    End Sub
    Private Sub Label6_MouseLeave(ByVal sender As Object, ByVal e As EventArgs) Handles Label6.MouseLeave
        Label6.ForeColor = Color.DarkBlue
    End Sub

    ''' <summary>
    ''' Any failing step shows its own message and returns, leaving TextBoxIntegrale empty.
    ''' </summary>
    Private Sub Calcola()
        TextBoxIntegrale.Text = ""
        Dim int_x1 As Double
        Dim int_x2 As Double
        Dim valore_integrale As Double
        Dim maxDecimal As Double
        Dim formato As String
        Dim res As Double?


        If controllo() = True Then
            int_x1 = xx1_str
            int_x2 = xx2_str

            funz_h = Parser.Da_minuscolo_a_maiuscolo(TextBoxFunz.Text)
            funz_h = Parser.InseriscePer1(funz_h)

            ' Syntax check only: x and y become (1) so the parser sees a constant expression, and
            ' the result is discarded.
            Dim testo As String = Replace(funz_h, "x", "(1)")
            testo = Replace(testo, "y", "(1)")
            testo = Parser.preprocessa(testo)

            If testo = "" Then
                MsgPreprocessore()
                TextBoxFunz.Focus()
                Exit Sub
            End If

            Call Parser.valuta(testo, "1")
            If Parser.Errore_Parser = 1 Then
                MsgBox("Errore di sintassi (parser)", vbExclamation)
                TextBoxFunz.Focus()
                Exit Sub
            End If

            ' Polar substitution: x becomes xpolo + r·cos t and y becomes ypolo + r·sin t, after
            ' which x denotes t and y denotes r. The radius is first written as @ so the next
            ' Replace, which rewrites every y, does not expand it again; Replace scans once, so
            ' the x inside COSx is kept. For h = x+y with pole (0; 0) the result is
            ' ((0+y*COSx)+(0+y*SINx))*y.
            funz_h = Replace(funz_h, "x", "(" + xpolo + "+@*COSx)")
            funz_h = Replace(funz_h, "y", "(" + ypolo + "+y*SINx)")
            funz_h = Replace(funz_h, "@", "y")
            ' The extra factor r is the Jacobian of the polar change of variables, dx dy = r dr
            ' dt.
            funz_h = "(" + funz_h + ")*y"

            flag_errore = False

            ' Checking the bounds first lets a bad f(t) or g(t) be reported once, before the
            ' nested loops start.
            If TestCompatibilità() Then


                ProgressBar1.Visible = True
                ProgressBar1.Value = 0
                ' IntegrandX adds 1 per outer node and the outer integral uses 100 nodes, so the
                ' bar ends exactly at Maximum.
                ProgressBar1.Maximum = 100

                ' 100 outer nodes, each running a 100-node inner integral, make 10,000 evaluations
                ' of the integrand.
                res = GaussLegendreIntegration(int_x1, int_x2, 100, Function(x) IntegrandX(x).Value)
                ProgressBar1.Visible = False
                ' An error inside the nested integration has already shown its message, so the
                ' partial sum is discarded.
                If Not flag_errore Then
                    valore_integrale = res.Value
                Else
                    TextBoxIntegrale.Text = ""
                    Exit Sub
                End If

                ' More decimals when checked, fewer as magnitude grows; for 0.123456789 the
                ' checked format "0.########" gives 0.12345679, the unchecked "0.####" gives
                ' 0.1235.
                If CheckBox1.Checked = True Then
                    maxDecimal = Math.Abs(valore_integrale)
                    If maxDecimal > 99999 Then
                        formato = "0.##"
                    ElseIf maxDecimal > 9999 Then
                        formato = "0.####"
                    ElseIf maxDecimal > 999 Then
                        formato = "0.######"
                    Else
                        formato = "0.########"
                    End If
                Else
                    If Math.Abs(valore_integrale) > 9999 Then
                        formato = "0.##"
                    Else
                        formato = "0.####"
                    End If
                End If
                TextBoxIntegrale.Text = Format(valore_integrale, formato)
            End If
        End If

    End Sub

    ''' <summary>
    ''' Evaluates the rewritten integrand at angle x and radius y by textual substitution with up to
    ''' 14 decimals. On a parser error it warns, sets flag_errore and returns Nothing, which makes
    ''' the .Value in IntegrandY throw.
    ''' </summary>
    Function f(ByVal x As Double, ByVal y As Double) As Double?

        Dim testo As String
        testo = Replace(funz_h, "x", "(" + Format(x, "0.##############") + ")")
        testo = Replace(testo, "y", "(" + Format(y, "0.##############") + ")")
        Dim valore As String = Parser.valuta(testo, "1")
        If Parser.Errore_Parser > 0 Then
            MsgBox("Nel dominio impostato sono presenti punti in cui la funzione h(x,y) non è definita. Il calcolo non può procedere.", MsgBoxStyle.Exclamation)
            utilità.MsgParser()
            TextBoxFunz.Focus()
            flag_errore = True
            ProgressBar1.Visible = False
            Return Nothing
        Else
            Dim res As Double = valore
            Return res
        End If
    End Function
    ''' <summary>
    ''' Lower bound f(t) at angle x; on error it returns 0 with flag_errore set, so callers must
    ''' test the flag, not the value.
    ''' </summary>
    Function g(ByVal x As Double) As Double

        Dim testo As String
        testo = Replace(cond1, "x", "(" + Format(x, "0.##############") + ")")

        Dim valore As String = Parser.valuta(testo, "1")
        If Parser.Errore_Parser > 0 Then
            MsgBox("Nel dominio impostato sono presenti punti in cui la funzione f(t) non è definita. Il calcolo non può procedere.", MsgBoxStyle.Exclamation)
            utilità.MsgParser()
            flag_errore = True
            ProgressBar1.Visible = False
            Return 0
        Else
            Dim res As Double = valore
            Return res
        End If
    End Function
    ''' <summary>
    ''' Upper bound g(t) at angle x, with the same error contract as g.
    ''' </summary>
    Function h(ByVal x As Double) As Double

        Dim testo As String
        testo = Replace(cond2, "x", "(" + Format(x, "0.##############") + ")")

        Dim valore As String = Parser.valuta(testo, "1")
        If Parser.Errore_Parser > 0 Then
            MsgBox("Nel dominio impostato sono presenti punti in cui la funzione g(t) non è definita. Il calcolo non può procedere.", MsgBoxStyle.Exclamation)
            utilità.MsgParser()
            flag_errore = True
            ProgressBar1.Visible = False
            Return 0
        Else
            Dim res As Double = valore
            Return res
        End If
    End Function
    ''' <summary>
    ''' Samples 201 evenly spaced angles from t1 to t2 inclusive, step (t2−t1)/200, and requires
    ''' f(t) ≤ g(t) with 0.000005 slack; for t1 = 0, t2 = 2 the angles are 0, 0.01, …, 2. If t1 = t2
    ''' the step is 0 and every sample is the same angle.
    ''' </summary>
    Function TestCompatibilità()
        Dim estremo1 As Double = xx1_str
        Dim estremo2 As Double = xx2_str
        Dim num_px As Integer = 200
        Dim passo As Double = (estremo2 - estremo1) / num_px

        Dim graf As Double?

        For i = 0 To 200
            ' Each bound is evaluated on its own first so a parser failure focuses the box that
            ' caused it.
            graf = g(estremo1 + i * passo)
            If flag_errore = True Then
                TextBox1.Focus()
                Return False
            End If
            graf = h(estremo1 + i * passo)
            If flag_errore = True Then
                TextBox2.Focus()
                Return False
            End If
            ' Both bounds are evaluated again here for the comparison itself.
            If g(estremo1 + i * passo) > h(estremo1 + i * passo) + 0.000005 Then
                If flag_errore = False Then
                    MsgBox("Deve essere f(t) ≤ g(t) per ogni t compreso" & Chr(13) & Chr(10) & "nell'intervallo [t1, t2]", vbExclamation)
                End If
                TextBox1.Focus()
                Return False
            End If
        Next
        Return True
    End Function

    ''' <summary>
    ''' Maps fixed nodes in [−1, 1] onto [a, b] by xi = (b−a)/2·node + (b+a)/2 and returns (b−a)/2
    ''' times the weighted sum; for a = 0, b = 2 this is xi = node + 1 with scale 1. The tables hold
    ''' 100 entries, so n can be at most 100; any exception, including one from the integrand, makes
    ''' the Catch return 0.
    ''' </summary>
    Public Function GaussLegendreIntegration(ByVal a As Double, ByVal b As Double, ByVal n As Integer, ByVal integrand As Func(Of Double, Double)) As Double
        ' Nodes are symmetric about zero in increasing order; pesi holds the matching weight at
        ' each index.
        Dim nodi() As Double = {-0.9997137267734413, -0.9984919506395958, -0.9962951347331253, -0.9931249370374433, -0.9889843952429916, -0.9838775407060572, -0.9778093584869182, -0.9707857757637064, -0.9628136542558156, -0.9539007829254916, -0.944055870136256, -0.9332885350430795, -0.9216092981453339, -0.9090295709825296, -0.895561644970727, -0.8812186793850184, -0.8660146884971647, -0.8499645278795913, -0.8330838798884008, -0.8153892383391763, -0.7968978923903146, -0.7776279096494956, -0.7575981185197072, -0.7368280898020207, -0.7153381175730564, -0.693149199355802, -0.6702830156031411, -0.6467619085141293, -0.6226088602037078, -0.5978474702471787, -0.5725019326213812, -0.5465970120650943, -0.520158019881763, -0.4932107892081909, -0.465781649773358, -0.43789740217203144, -0.4095852916783016, -0.3808729816246299, -0.35178852637242175, -0.32236034390052914, -0.292617188038472, -0.2625881203715034, -0.232302481844974, -0.20178986409573607, -0.17108008053860319, -0.14020313723611397, -0.10918920358006112, -0.07806858281343662, -0.04687168242159159, -0.01562898442154312, 0.01562898442154312, 0.04687168242159159, 0.07806858281343662, 0.10918920358006112, 0.14020313723611397, 0.17108008053860319, 0.20178986409573607, 0.232302481844974, 0.2625881203715034, 0.292617188038472, 0.32236034390052914, 0.35178852637242175, 0.3808729816246299, 0.4095852916783016, 0.43789740217203144, 0.465781649773358, 0.4932107892081909, 0.520158019881763, 0.5465970120650943, 0.5725019326213812, 0.5978474702471787, 0.6226088602037078, 0.6467619085141293, 0.6702830156031411, 0.693149199355802, 0.7153381175730564, 0.7368280898020207, 0.7575981185197072, 0.7776279096494956, 0.7968978923903146, 0.8153892383391763, 0.8330838798884008, 0.8499645278795913, 0.8660146884971647, 0.8812186793850184, 0.895561644970727, 0.9090295709825296, 0.9216092981453339, 0.9332885350430795, 0.944055870136256, 0.9539007829254916, 0.9628136542558156, 0.9707857757637064, 0.9778093584869182, 0.9838775407060572, 0.9889843952429916, 0.9931249370374433, 0.9962951347331253, 0.9984919506395958, 0.9997137267734413}
        Dim pesi() As Double = {0.00073463449049804, 0.00170939265351414, 0.00268392537155141, 0.00365596120132589, 0.00462445006342428, 0.00558842800386599, 0.00654694845084666, 0.00749907325546476, 0.00844387146966918, 0.00938041965369452, 0.01030780257486863, 0.01122511402318728, 0.01213145766297958, 0.0130259478929722, 0.01390771070371851, 0.01477588452744115, 0.01562962107754647, 0.01646808617614516, 0.01729046056832368, 0.01809594072212822, 0.018883739613375, 0.01965308749443528, 0.02040323264620975, 0.02113344211252775, 0.02184300241624769, 0.02253122025633628, 0.02319742318525434, 0.0238409602659682, 0.02446120270795719, 0.02505754448157997, 0.02562940291020866, 0.0261762192395458, 0.0266974591835715, 0.02719261344657732, 0.02766119822079276, 0.02810275565910157, 0.0285168543223953, 0.02890308960112556, 0.02926108411063862, 0.02959048805991296, 0.02989097959333304, 0.03016226510516948, 0.03040407952645511, 0.03061618658398068, 0.03079837903115288, 0.03095047885049128, 0.03107233742756686, 0.03116383569621024, 0.03122488425484965, 0.03125542345386364, 0.03125542345386364, 0.03122488425484965, 0.03116383569621024, 0.03107233742756686, 0.03095047885049128, 0.03079837903115288, 0.03061618658398068, 0.03040407952645511, 0.03016226510516948, 0.02989097959333304, 0.02959048805991296, 0.02926108411063862, 0.02890308960112556, 0.0285168543223953, 0.02810275565910157, 0.02766119822079276, 0.02719261344657732, 0.0266974591835715, 0.0261762192395458, 0.02562940291020866, 0.02505754448157997, 0.02446120270795719, 0.0238409602659682, 0.02319742318525434, 0.02253122025633628, 0.02184300241624769, 0.02113344211252775, 0.02040323264620975, 0.01965308749443528, 0.018883739613375, 0.01809594072212822, 0.01729046056832368, 0.01646808617614516, 0.01562962107754647, 0.01477588452744115, 0.01390771070371851, 0.0130259478929722, 0.01213145766297958, 0.01122511402318728, 0.01030780257486863, 0.00938041965369452, 0.00844387146966918, 0.00749907325546476, 0.00654694845084666, 0.00558842800386599, 0.00462445006342428, 0.00365596120132589, 0.00268392537155141, 0.00170939265351414, 0.00073463449049804}
        Dim somma As Double = 0
        Try
            Dim xi As Double
            For i As Integer = 0 To n - 1
                ' Stops at the first node after an evaluation error, so the warning appears once
                ' and no further parser calls run.
                If flag_errore = True Then
                    Exit For
                End If
                xi = (b - a) / 2 * nodi(i) + (b + a) / 2
                somma += pesi(i) * integrand(xi)
            Next
            Return (b - a) / 2 * somma
        Catch ex As Exception
            Return 0
        End Try
    End Function

    ''' <summary>
    ''' Inner integrand at radius y for fixed angle x; note the argument order is swapped relative
    ''' to f. A Nothing from f throws on .Value and is caught here.
    ''' </summary>
    Public Function IntegrandY(ByVal y As Double, ByVal x As Double) As Double?
        Try
            Dim valore As Double = f(x, y).Value
            Return valore
        Catch ex As Exception
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' Outer integrand: for angle x it integrates over the radius from the lower bound g(x) to the
    ''' upper bound h(x) with 100 nodes, advancing the progress bar once per call. A Nothing from
    ''' IntegrandY makes the inner lambda's .Value throw, so the inner GaussLegendreIntegration
    ''' returns 0 and this returns normally.
    ''' </summary>
    Public Function IntegrandX(ByVal x As Double) As Double?
        Try
            ProgressBar1.Value += 1
            MotoreGrafico.Pausa(0.01F)
            Dim valore As Double = GaussLegendreIntegration(g(x), h(x), 100, Function(y) IntegrandY(y, x).Value)
            Return valore
        Catch ex As Exception
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' Refills the text boxes from row i of the object grid using the region layout written by
    ''' Label6_Click; curve rows from Label9 and Label10 place their values in other columns.
    ''' </summary>
    Public Sub ImpostaValoriDefault(ByVal i As Integer)
        TextBox_x1.Text = FrmGrafico.DataGridOggetti.Item(8, i).Value
        TextBox_x2.Text = FrmGrafico.DataGridOggetti.Item(9, i).Value
        TextBox1.Text = FrmGrafico.DataGridOggetti.Item(11, i).Value
        TextBox2.Text = FrmGrafico.DataGridOggetti.Item(12, i).Value
        TextBox_xpolo.Text = FrmGrafico.DataGridOggetti.Item(13, i).Value
        TextBox_ypolo.Text = FrmGrafico.DataGridOggetti.Item(16, i).Value
    End Sub


    ''' <summary>
    ''' Plots r = f(t) as a "CURVA POLARE" object whose row holds the expression in column 8, pole x
    ''' in 9, t1 and t2 in 11 and 12 and pole y in 13. It also logs the description in FrmCronologia
    ''' and unchecks FrmImpostazioni's continuity box.
    ''' </summary>
    Private Sub Label9_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Label9.Click
        ' traccio grafico di r = f(t)
        Dim txt As String

        If controllo() = True Then

            Dim x1 As String = Parser.preprocessa(TextBox_x1.Text)
            Dim x2 As String = Parser.preprocessa(TextBox_x2.Text)

            cond1 = Replace(cond1, "x", "t")

            With FrmGrafico

                txt = "CURVA POLARE R(t)=" & cond1 & " CON " & x1 & " ≤ t ≤ " & x2 & "; POLO= (" & xpolo & "; " & ypolo & ")"

                .ListBoxOggetti.Items.Add(txt)
                .ListBoxOggetti.SelectedIndex = cont_grafici
                .DataGridOggetti.Rows.Add(New Object() {BackColor, 0, 1, 0, 100, 0, 0, "CURVA POLARE", cond1, xpolo, 0, x1, x2, ypolo})
            End With
            cont_grafici = cont_grafici + 1

            With FrmCronologia
                .ListBoxCronologia.Items.Add(txt)
                .num_oggetti += 1
                ' num_oggetti counts history entries, so num_oggetti − 1 is the index of the entry
                ' just added.
                .ListBoxCronologia.SelectedIndex = .num_oggetti - 1
            End With
            FrmImpostazioni.CheckBoxContinuità.Checked = False
            FrmGrafico.Focus()
        End If


    End Sub
    Private Sub Label9_MouseEnter(ByVal sender As Object, ByVal e As EventArgs) Handles Label9.MouseEnter
        Label9.ForeColor = Color.DodgerBlue
    End Sub
    Private Sub Label9_MouseLeave(ByVal sender As Object, ByVal e As EventArgs) Handles Label9.MouseLeave
        Label9.ForeColor = Color.DarkBlue
    End Sub

    ''' <summary>
    ''' Same as Label9_Click, but for the upper bound g(t) from TextBox2.
    ''' </summary>
    Private Sub Label10_Click(sender As Object, e As EventArgs) Handles Label10.Click
        ' traccio grafico di r = g(t)
        Dim txt As String

        If controllo() = True Then

            Dim x1 As String = Parser.preprocessa(TextBox_x1.Text)
            Dim x2 As String = Parser.preprocessa(TextBox_x2.Text)

            cond2 = Replace(cond2, "x", "t")

            With FrmGrafico

                txt = "CURVA POLARE R(t)=" & cond2 & " CON " & x1 & " ≤ t ≤ " & x2 & "; POLO= (" & xpolo & "; " & ypolo & ")"

                .ListBoxOggetti.Items.Add(txt)
                .ListBoxOggetti.SelectedIndex = cont_grafici
                .DataGridOggetti.Rows.Add(New Object() {BackColor, 0, 1, 0, 100, 0, 0, "CURVA POLARE", cond2, xpolo, 0, x1, x2, ypolo})
            End With
            cont_grafici = cont_grafici + 1
            With FrmCronologia
                .ListBoxCronologia.Items.Add(txt)
                .num_oggetti += 1
                .ListBoxCronologia.SelectedIndex = .num_oggetti - 1
            End With
            FrmImpostazioni.CheckBoxContinuità.Checked = False
            FrmGrafico.Focus()
        End If

    End Sub
    Private Sub Label10_MouseEnter(ByVal sender As Object, ByVal e As EventArgs) Handles Label10.MouseEnter
        Label10.ForeColor = Color.DodgerBlue
    End Sub
    Private Sub Label10_MouseLeave(ByVal sender As Object, ByVal e As EventArgs) Handles Label10.MouseLeave
        Label10.ForeColor = Color.DarkBlue
    End Sub

    ''' <summary>
    ''' Opens the help PDF in the application folder with its associated program; any failure jumps
    ''' to ERR.
    ''' </summary>
    Private Sub Label11_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Label11.Click
        Dim percorso As String
        percorso = My.Application.Info.DirectoryPath
        On Error GoTo ERR

        System.Diagnostics.Process.Start(percorso & "\Info_integrali_doppi_coord_polari.pdf")

        Exit Sub
ERR:    MsgBox("File non accessibile." + Chr(13) + Chr(10) + Chr(10) + "Possibili cause:" + Chr(13) + Chr(10) _
             + "    - Adobe Reader non installato" + Chr(13) + Chr(10) + "    - File non trovato")
    End Sub
    Private Sub Label11_MouseEnter(ByVal sender As Object, ByVal e As EventArgs) Handles Label11.MouseEnter
        Label11.ForeColor = Color.DodgerBlue
    End Sub
    Private Sub Label11_MouseLeave(ByVal sender As Object, ByVal e As EventArgs) Handles Label11.MouseLeave
        Label11.ForeColor = Color.DarkBlue
    End Sub
    ''' <summary>
    ''' Validates in the order pole x, pole y, t1, t2, f(t), g(t), stopping at the first failure
    ''' with a message and focus on that box. Each input rejects a literal x because t is renamed x
    ''' for the parser and the two would be indistinguishable. An empty result from preprocessa
    ''' signals a preprocessor error that MsgPreprocessore reports.
    ''' </summary>
    Function controllo() As Boolean

        Dim x1 As Double
        Dim x2 As Double


        xpolo = TextBox_xpolo.Text
        If InStr(xpolo, "x") > 0 Then
            MsgBox("Non è lecito utilizzare il simbolo x", MsgBoxStyle.Exclamation)
            TextBox_xpolo.Focus()
            Return False
        End If
        xpolo = Parser.preprocessa(xpolo)
        If xpolo = "" Then
            MsgPreprocessore()
            TextBox_xpolo.Focus()
            Return False
        End If
        ' Trial evaluation whose result is discarded; only the parser's error code matters.
        Call Parser.valuta(xpolo, "1")
        If Parser.Errore_Parser > 0 Then
            MsgBox("Errore di sintassi (parser) o errore nei dati", MsgBoxStyle.Exclamation)
            TextBox_xpolo.Focus()
            Return False
        End If

        ypolo = TextBox_ypolo.Text
        If InStr(ypolo, "x") > 0 Then
            MsgBox("Non è lecito utilizzare il simbolo x", MsgBoxStyle.Exclamation)
            TextBox_ypolo.Focus()
            Return False
        End If
        ypolo = Parser.preprocessa(ypolo)
        If ypolo = "" Then
            MsgPreprocessore()
            TextBox_ypolo.Focus()
            Return False
        End If
        Call Parser.valuta(ypolo, "1")
        If Parser.Errore_Parser > 0 Then
            MsgBox("Errore di sintassi (parser) o errore nei dati", MsgBoxStyle.Exclamation)
            TextBox_ypolo.Focus()
            Return False
        End If

        xx1_str = TextBox_x1.Text
        If InStr(xx1_str, "x") > 0 Then
            MsgBox("Non è lecito utilizzare il simbolo x", MsgBoxStyle.Exclamation)
            TextBox_x1.Focus()
            Return False
        End If
        xx1_str = Parser.preprocessa(xx1_str)
        If xx1_str = "" Then
            MsgPreprocessore()
            TextBox_x1.Focus()
            Return False
        End If
        ' Unlike the pole, t1 is stored as the evaluated result, so an expression typed here
        ' becomes a number.
        xx1_str = Parser.valuta(xx1_str, "1")
        If Parser.Errore_Parser > 0 Then
            MsgBox("Errore di sintassi (parser) o errore nei dati", MsgBoxStyle.Exclamation)
            TextBox_x1.Focus()
            Return False
        End If

        xx2_str = TextBox_x2.Text
        If InStr(xx2_str, "x") > 0 Then
            MsgBox("Non è lecito utilizzare il simbolo x", MsgBoxStyle.Exclamation)
            TextBox_x2.Focus()
            Return False
        End If
        xx2_str = Parser.preprocessa(TextBox_x2.Text)
        If xx2_str = "" Then
            MsgPreprocessore()
            TextBox_x2.Focus()
            Return False
        End If
        xx2_str = Parser.valuta(xx2_str, "1")
        If Parser.Errore_Parser > 0 Then
            MsgBox("Errore di sintassi (parser) o errore nei dati", MsgBoxStyle.Exclamation)
            TextBox_x2.Focus()
            Return False
        End If

        x1 = xx1_str
        x2 = xx2_str
        ' Equal bounds pass and give a zero-width interval.
        If x1 > x2 Then
            MsgBox("Deve essere t1 ≤ t2", vbExclamation)
            TextBox_x1.Focus()
            Return False
        End If

        cond1 = TextBox1.Text
        If InStr(cond1, "x") > 0 Then
            MsgBox("Non è lecito utilizzare il simbolo x", vbExclamation)
            TextBox1.Focus()
            Return False
        End If
        cond1 = Parser.Da_minuscolo_a_maiuscolo(cond1)
        ' Renames the angle t to the parser's variable x; the check above guarantees any x
        ' afterwards came from t.
        cond1 = Replace(cond1, "t", "x")
        cond1 = Parser.preprocessa(cond1)
        If cond1 = "" Then
            MsgPreprocessore()
            TextBox1.Focus()
            Return False
        End If
        Call Parser.valuta(cond1, "1")
        If Parser.Errore_Parser = 1 Then
            MsgBox("Errore di sintassi (parser)", MsgBoxStyle.Exclamation)
            TextBox1.Focus()
            Return False
        End If

        cond2 = TextBox2.Text
        If InStr(cond2, "x") > 0 Then
            MsgBox("Non è lecito utilizzare il simbolo x", vbExclamation)
            TextBox2.Focus()
            Return False
        End If
        cond2 = Parser.Da_minuscolo_a_maiuscolo(cond2)
        cond2 = Replace(cond2, "t", "x")
        cond2 = Parser.preprocessa(cond2)
        If cond2 = "" Then
            MsgPreprocessore()
            TextBox2.Focus()
            Return False
        End If
        Call Parser.valuta(cond2, "1")
        If Parser.Errore_Parser = 1 Then
            MsgBox("Errore di sintassi (parser)", MsgBoxStyle.Exclamation)
            TextBox2.Focus()
            Return False
        End If


        Return True


    End Function

    ''' <summary>
    ''' Disables the OK button, the check box and the three plot labels for the duration of Calcola,
    ''' then re-enables them. Focus goes to OK only when a result was shown; on failure the failing
    ''' step has already focused the offending box.
    ''' </summary>
    Private Sub PulsOK_Click(ByVal sender As Object, ByVal e As EventArgs) Handles PulsOk.Click
        CheckBox1.Enabled = False
        PulsOk.Enabled = False
        Label6.Enabled = False
        Label9.Enabled = False
        Label10.Enabled = False
        Calcola()
        PulsOk.Enabled = True
        Label6.Enabled = True
        Label9.Enabled = True
        Label10.Enabled = True
        CheckBox1.Enabled = True
        If TextBoxIntegrale.Text <> "" Then
            PulsOk.Focus()
        End If
    End Sub
    ''' <summary>
    ''' Maps the preprocessor's error code to a message; codes other than 1 to 4 show nothing.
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
