''' <summary>
''' Computes the double integral of a user-typed h(x,y) over a domain where y runs between two
''' constants and x runs between two expressions in y. It can also send that domain, or either of
''' its boundary curves, to the graph window's history. controllo must run first: it validates the
''' four bound boxes, leaves the evaluated y limits in yy1_str/yy2_str and leaves the x-bound
''' expressions in cond1/cond2. g, h, TestCompatibilità and the click handlers all read those
''' fields. Calcola checks the integrand, samples the domain for lower bound ≤ upper bound, then
''' nests GaussLegendreIntegration: IntegrandY integrates over x from g(y) to h(y) through
''' IntegrandX and f. Any evaluation error raises flag_errore, which stops both quadrature loops and
''' makes Calcola discard the result.
''' </summary>
Public Class FrmIntegraleDoppioY

    ''' <summary>
    ''' cond1 and cond2 keep the lower and upper x-bounds as preprocessed expressions in which every
    ''' y was rewritten as x; g and h later substitute x with a numeric y value.
    ''' </summary>
    Private cond1 As String
    Private cond2 As String
    ''' <summary>
    ''' Numeric y limits kept as the strings returned by Parser.valuta; callers convert them to
    ''' Double by implicit assignment.
    ''' </summary>
    Private yy1_str As String
    Private yy2_str As String
    ''' <summary>
    ''' Integrand after the two Parser passes in Calcola, read by f on every evaluation.
    ''' </summary>
    Private funz_h As String
    ''' <summary>
    ''' Set by f, g or h when the parser fails at a sample point; Calcola clears it before each run
    ''' and both quadrature loops stop as soon as it is True.
    ''' </summary>
    Private flag_errore As Boolean

    ''' <summary>
    ''' Records the domain in FrmGrafico's object list and grid. Grid columns 8, 9, 11 and 12 hold
    ''' the y limits and the x bounds that ImpostaValoriDefault reads back into this form.
    ''' </summary>
    Private Sub Label6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label6.Click
        Dim yy1 As Double
        Dim yy2 As Double
        Dim primaFunzTracciata As String
        Dim secondaFunzTracciata As String
        Dim stringa1 As String
        Dim stringa2 As String
        Dim oggetto As String

        If controllo() Then

            yy1 = yy1_str
            yy2 = yy2_str
            primaFunzTracciata = Parser.preprocessa(TextBox_y1.Text)
            secondaFunzTracciata = Parser.preprocessa(TextBox_y2.Text)

            ' cond1 and cond2 hold the bounds in x, so turning x back into y restores the variable
            ' the user typed; e.g. a stored "x^2" is shown as "y^2".
            stringa1 = Replace(cond1, "x", "y")
            stringa2 = Replace(cond2, "x", "y")

            'Aggiornamento cronistoria grafico
            With FrmGrafico
                oggetto = "DOMINIO NORMALE RISPETTO A y CON " & primaFunzTracciata & " ≤ y ≤ " & secondaFunzTracciata & "  AND  " & stringa1 & " ≤ x ≤ " & stringa2
                .ListBoxOggetti.Items.Add(oggetto)
                ' cont_grafici counts the items already added, so before it is incremented it
                ' equals the index of the item just added and selects it.
                .ListBoxOggetti.SelectedIndex = cont_grafici
                .DataGridOggetti.Rows.Add(Me.BackColor, 0, 1, 0, 0, 0, 0, "DOMINIOY", primaFunzTracciata, secondaFunzTracciata, 3, stringa1, stringa2)
            End With
            cont_grafici = cont_grafici + 1

            FrmGrafico.Focus()
        End If

    End Sub

    ''' <summary>
    ''' Hover colouring marks the label as a clickable link; Label9, Label10 and Label11 repeat the
    ''' same pattern.
    ''' </summary>
    Private Sub Label6_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label6.MouseEnter
        Label6.ForeColor = Color.DodgerBlue
    End Sub
    Private Sub Label6_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label6.MouseLeave
        Label6.ForeColor = Color.DarkBlue
    End Sub


    ''' <summary>
    ''' Runs the whole calculation and writes the formatted result into TextBoxIntegrale, leaving
    ''' the box empty on any failure so PulsOk_Click can tell success from failure.
    ''' </summary>
    Private Sub Calcola()
        Dim yy1 As Double
        Dim yy2 As Double
        Dim integ As Double
        Dim integrale As Nullable(Of Double)
        Dim funz_da_valutare As String

        TextBoxIntegrale.Text = ""

        If controllo() Then

            yy1 = yy1_str
            yy2 = yy2_str
            ' The integrand is normalised once here because f reuses funz_h for all 10,000
            ' evaluations (100 outer y nodes times 100 inner x nodes).
            funz_h = Parser.Da_minuscolo_a_maiuscolo(TextBoxFunz.Text)
            funz_h = Parser.InseriscePer1(funz_h)

            ' Test sulla funzione da integrare
            funz_da_valutare = funz_h
            ' Substituting (1) for both variables gives a constant expression, so a syntax problem
            ' is caught before any quadrature starts; e.g. "x*y+2" becomes "(1)*(1)+2".
            funz_da_valutare = Replace(funz_da_valutare, "x", "(" & "1" & ")")
            funz_da_valutare = Replace(funz_da_valutare, "y", "(" & "1" & ")")
            funz_da_valutare = Parser.preprocessa(funz_da_valutare)

            ' An empty string back from preprocessa signals a preprocessor error, whose code
            ' MsgPreprocessore turns into a message.
            If funz_da_valutare = "" Then
                MsgPreprocessore()
                TextBoxFunz.Focus()
                Return   '-------------------------------------------------------> Uscita!
            End If

            Parser.valuta(funz_da_valutare, "1")

            ' Only error code 1 counts as a syntax failure at this point; any other code lets the
            ' calculation go on.
            If Parser.Errore_Parser = 1 Then
                MsgBox("Errore di sintassi (parser)", MsgBoxStyle.Exclamation)
                TextBoxFunz.Focus()
                Return   '-------------------------------------------------------> Uscita!
            End If

            ' Test di compatibilità
            flag_errore = False
            ' flag_errore persists between runs, so it must be reset before TestCompatibilità and
            ' the quadrature, which both stop as soon as it is True.
            If TestCompatibilità() = True Then

                ' IntegrandY advances the bar by one per outer node; with 100 nodes it ends
                ' exactly at the Maximum of 100.
                ProgressBar1.Visible = True
                ProgressBar1.Value = 0
                ProgressBar1.Maximum = 100
                ' Outer integral over y from yy1 to yy2; each node calls IntegrandY, which
                ' performs the inner integral over x.
                integrale = GaussLegendreIntegration(yy1, yy2, 100, Function(y) IntegrandY(y).Value)
                ProgressBar1.Visible = False

                ' After a failed evaluation the returned value is a partial or zero sum, so it is
                ' discarded and the result box stays empty.
                If flag_errore = False Then
                    integ = integrale
                Else
                    TextBoxIntegrale.Text = ""
                    Return   '-------------------------------------------------------> Uscita!
                End If

                ' CheckBox1 selects more decimals, and fewer are shown as the magnitude grows. For
                ' 12345.678 the checked branch uses "0.####" and shows 12345.678; the unchecked
                ' one uses "0.##" and shows 12345.68.
                If CheckBox1.Checked = True Then
                    If Math.Abs(integ) > 99999.0# Then
                        TextBoxIntegrale.Text = Format(integ, "0.##")
                    ElseIf Math.Abs(integ) > 9999.0# Then
                        TextBoxIntegrale.Text = Format(integ, "0.####")
                    ElseIf Math.Abs(integ) > 999.0# Then
                        TextBoxIntegrale.Text = Format(integ, "0.######")
                    Else
                        TextBoxIntegrale.Text = Format(integ, "0.########")
                    End If

                Else
                    If Math.Abs(integ) > 9999.0# Then
                        TextBoxIntegrale.Text = Format(integ, "0.##")
                    Else
                        TextBoxIntegrale.Text = Format(integ, "0.####")
                    End If

                End If

            End If
        End If
    End Sub


    ''' <summary>
    ''' Evaluates h(x,y) by substituting both coordinates into funz_h as text and parsing the
    ''' result. It returns Nothing and sets flag_errore when the parser reports any error.
    ''' </summary>
    Public Function f(ByVal x As Double, ByVal y As Double) As Nullable(Of Double)

        ' Dà valore -Nothing- in caso di errore

        Dim valore As String

        ' Each coordinate is formatted with up to 14 decimals and wrapped in parentheses, so a
        ' negative value stays one operand: x = -0.5 in "x^2" gives "(-0.5)^2". x is replaced
        ' before y, and the formatted digits contain neither letter.
        valore = Parser.valuta(Replace(Replace(funz_h, "x", "(" & Format(x, "0.##############") & ")"), "y", "(" & Format(y, "0.##############") & ")"), "1")

        ' The first failing point shows the message. The Nothing returned makes IntegrandX and the
        ' inner quadrature fall into their Catch blocks, and the outer loop then stops on
        ' flag_errore, so f is not called again and the message is not repeated.
        If Parser.Errore_Parser > 0 Then
            MsgBox("Nel dominio impostato sono presenti punti in cui la " &
                   "funzione h(x,y) non è definita. Il calcolo non può procedere.",
                   MsgBoxStyle.Exclamation)
            MsgParser()
            TextBoxFunz.Focus()
            flag_errore = True
            Return Nothing   '-------------------------------------------------------> Uscita!
        End If

        Return CDbl(valore)
    End Function


    ''' <summary>
    ''' Lower x-bound at a given y, obtained by putting y in place of x in cond1. On a parser error
    ''' it sets flag_errore and returns 0, a value callers must not treat as a real bound.
    ''' </summary>
    Function g(ByVal y As Double) As Double

        ' Dà valore 0 in caso di errore
        Dim valore As String

        valore = Parser.valuta(Replace(cond1, "x", "(" & Format(y, "0.##############") & ")"), "1")

        If Parser.Errore_Parser > 0 Then
            MsgBox("Nel dominio impostato sono presenti punti in cui la " &
                   "funzione f(y) non è definita. Il calcolo non può procedere.",
                   MsgBoxStyle.Exclamation)
            MsgParser()
            flag_errore = True
            Return 0   '-------------------------------------------------------> Uscita!
        End If

        Return CDbl(valore)
    End Function


    ''' <summary>
    ''' Upper x-bound, built the same way from cond2; the user messages call cond1 f(y) and cond2
    ''' g(y).
    ''' </summary>
    Function h(ByVal y As Double) As Double

        ' Dà valore 0 in caso di errore
        Dim valore As String

        valore = Parser.valuta(Replace(cond2, "x", "(" & Format(y, "0.##############") & ")"), "1")

        If Parser.Errore_Parser > 0 Then
            MsgBox("Nel dominio impostato sono presenti punti in cui la " &
                   "funzione g(y) non è definita. Il calcolo non può procedere.",
                   MsgBoxStyle.Exclamation)
            MsgParser()
            flag_errore = True
            Return 0   '-------------------------------------------------------> Uscita!
        End If

        Return CDbl(valore)
    End Function


    ''' <summary>
    ''' Samples 201 equally spaced y values from yy1 to yy2 inclusive and requires the lower bound
    ''' not to exceed the upper one at any of them. For example, yy1 = 0 and yy2 = 2 give passo =
    ''' 0.01 and the points 0, 0.01, ..., 2. It returns False at the first failing point, after
    ''' moving focus to the box concerned.
    ''' </summary>
    Function TestCompatibilità()
        ' Esegue il test di compatibilità sul dominio d'integrazione
        ' e restituisce VERO se sono rispettate le condizioni di compatibilità.

        Dim yy1 As Double
        Dim yy2 As Double
        Dim passo As Double

        yy1 = yy1_str
        yy2 = yy2_str

        ' With yy2 < yy1, passo is negative and the samples run downward; with yy1 = yy2, all 201
        ' samples are the same point.
        passo = (yy2 - yy1) / 200

        For i = 0 To 200

            ' Each bound is evaluated on its own first, so a parser error can send focus to the
            ' right text box before any comparison.
            Dim dd_y As Nullable(Of Double) = g(yy1 + i * passo)

            If flag_errore Then
                TextBox1.Focus()
                Return False   '-------------------------------------------------------> Uscita!
            End If

            Dim pp_y As Nullable(Of Double) = h(yy1 + i * passo)

            If flag_errore Then
                TextBox2.Focus()
                Return False   '-------------------------------------------------------> Uscita!
            End If

            ' Qui ci può essere un leggero rumore numerico 
            If g(yy1 + i * passo) > h(yy1 + i * passo) + 0.000005 Then

                ' Keeps a second message from appearing if one of the repeated calls just above
                ' set flag_errore and already reported it.
                If flag_errore = False Then
                    MsgBox("Deve essere f(y) ≤ g(y) per ogni x compreso" & vbCrLf &
                       "nell'intervallo [y1, y2]", MsgBoxStyle.Exclamation)
                End If

                TextBox1.Focus()
                Return False   '-------------------------------------------------------> Uscita!
            End If

        Next i

        Return True
    End Function

    ' Metodo di Gauss-Legendre (100 nodi)
    Public Function GaussLegendreIntegration(ByVal a As Double,
                                  ByVal b As Double,
                                  ByVal n As Integer,
                                  ByVal integrand As Func(Of Double, Double)) As Double


        ' Nodi e pesi (100 nodi/pesi)
        Dim gaussNodes As Double() = {-0.9997137267734413, -0.9984919506395958, -0.9962951347331253, -0.9931249370374433,
                                      -0.9889843952429916, -0.9838775407060572, -0.9778093584869182, -0.9707857757637064,
                                      -0.9628136542558156, -0.9539007829254916, -0.944055870136256, -0.9332885350430795,
                                      -0.9216092981453339, -0.9090295709825296, -0.895561644970727, -0.8812186793850184,
                                      -0.8660146884971647, -0.8499645278795913, -0.8330838798884008, -0.8153892383391763,
                                      -0.7968978923903146, -0.7776279096494956, -0.7575981185197072, -0.7368280898020207,
                                      -0.7153381175730564, -0.693149199355802, -0.6702830156031411, -0.6467619085141293,
                                      -0.6226088602037078, -0.5978474702471787, -0.5725019326213812, -0.5465970120650943,
                                      -0.520158019881763, -0.4932107892081909, -0.465781649773358, -0.43789740217203144,
                                      -0.4095852916783016, -0.3808729816246299, -0.35178852637242175, -0.32236034390052914,
                                      -0.292617188038472, -0.2625881203715034, -0.232302481844974, -0.20178986409573607,
                                      -0.17108008053860319, -0.14020313723611397, -0.10918920358006112, -0.07806858281343662,
                                      -0.04687168242159159, -0.01562898442154312, 0.01562898442154312, 0.04687168242159159,
                                      0.07806858281343662, 0.10918920358006112, 0.14020313723611397, 0.17108008053860319,
                                      0.20178986409573607, 0.232302481844974, 0.2625881203715034, 0.292617188038472,
                                      0.32236034390052914, 0.35178852637242175, 0.3808729816246299, 0.4095852916783016,
                                      0.43789740217203144, 0.465781649773358, 0.4932107892081909, 0.520158019881763,
                                      0.5465970120650943, 0.5725019326213812, 0.5978474702471787, 0.6226088602037078,
                                      0.6467619085141293, 0.6702830156031411, 0.693149199355802, 0.7153381175730564,
                                      0.7368280898020207, 0.7575981185197072, 0.7776279096494956, 0.7968978923903146,
                                      0.8153892383391763, 0.8330838798884008, 0.8499645278795913, 0.8660146884971647,
                                      0.8812186793850184, 0.895561644970727, 0.9090295709825296, 0.9216092981453339,
                                      0.9332885350430795, 0.944055870136256, 0.9539007829254916, 0.9628136542558156,
                                      0.9707857757637064, 0.9778093584869182, 0.9838775407060572, 0.9889843952429916,
                                      0.9931249370374433, 0.9962951347331253, 0.9984919506395958, 0.9997137267734413}

        ' The node table runs in ascending order over [-1, 1], symmetric about 0, and the weights
        ' are symmetric in the same way, so node k and node 99 - k share a weight.
        Dim gaussWeights As Double() = {0.00073463449049804, 0.00170939265351414, 0.00268392537155141, 0.00365596120132589,
                                        0.00462445006342428, 0.00558842800386599, 0.00654694845084666, 0.00749907325546476,
                                        0.00844387146966918, 0.00938041965369452, 0.01030780257486863, 0.01122511402318728,
                                        0.01213145766297958, 0.0130259478929722, 0.01390771070371851, 0.01477588452744115,
                                        0.01562962107754647, 0.01646808617614516, 0.01729046056832368, 0.01809594072212822,
                                        0.018883739613375, 0.01965308749443528, 0.02040323264620975, 0.02113344211252775,
                                        0.02184300241624769, 0.02253122025633628, 0.02319742318525434, 0.0238409602659682,
                                        0.02446120270795719, 0.02505754448157997, 0.02562940291020866, 0.0261762192395458,
                                        0.0266974591835715, 0.02719261344657732, 0.02766119822079276, 0.02810275565910157,
                                        0.0285168543223953, 0.02890308960112556, 0.02926108411063862, 0.02959048805991296,
                                        0.02989097959333304, 0.03016226510516948, 0.03040407952645511, 0.03061618658398068,
                                        0.03079837903115288, 0.03095047885049128, 0.03107233742756686, 0.03116383569621024,
                                        0.03122488425484965, 0.03125542345386364, 0.03125542345386364, 0.03122488425484965,
                                        0.03116383569621024, 0.03107233742756686, 0.03095047885049128, 0.03079837903115288,
                                        0.03061618658398068, 0.03040407952645511, 0.03016226510516948, 0.02989097959333304,
                                        0.02959048805991296, 0.02926108411063862, 0.02890308960112556, 0.0285168543223953,
                                        0.02810275565910157, 0.02766119822079276, 0.02719261344657732, 0.0266974591835715,
                                        0.0261762192395458, 0.02562940291020866, 0.02505754448157997, 0.02446120270795719,
                                        0.0238409602659682, 0.02319742318525434, 0.02253122025633628, 0.02184300241624769,
                                        0.02113344211252775, 0.02040323264620975, 0.01965308749443528, 0.018883739613375,
                                        0.01809594072212822, 0.01729046056832368, 0.01646808617614516, 0.01562962107754647,
                                        0.01477588452744115, 0.01390771070371851, 0.0130259478929722, 0.01213145766297958,
                                        0.01122511402318728, 0.01030780257486863, 0.00938041965369452, 0.00844387146966918,
                                        0.00749907325546476, 0.00654694845084666, 0.00558842800386599, 0.00462445006342428,
                                        0.00365596120132589, 0.00268392537155141, 0.00170939265351414, 0.00073463449049804}

        ' Integrazione numerica
        Dim I As Double

        ' Any exception inside the loop makes the function return 0. This includes reading .Value
        ' on an integrand that returned Nothing, and an index past 99 when n exceeds 100.
        Try
            Dim node As Double
            ' n is the number of nodes taken from the start of the tables. Both callers pass 100,
            ' which uses the whole table; a smaller n would use only the leftmost nodes.
            For k = 0 To n - 1
                ' Checked before each node so that a failure in a nested call also ends this
                ' level. The partial sum is then scaled and returned, and Calcola discards it.
                If flag_errore Then Exit For

                ' Maps t in [-1, 1] onto [a, b]. For a = 1 and b = 3 the node is t + 2, so t = -1
                ' lands on 1 and t = 1 on 3.
                node = (b - a) / 2 * gaussNodes(k) + (b + a) / 2
                I += gaussWeights(k) * integrand(node)

            Next

            ' The same half-length scales the weighted sum. With a = b the result is 0 whatever
            ' the integrand, and with b < a the sign follows that orientation.
            Return (b - a) / 2 * I

        Catch
            Return 0.0#

        End Try
    End Function

    ' Integrando per _fissato_ y
    Public Function IntegrandX(ByVal x As Double, ByVal y As Double) As Nullable(Of Double)
        ' Turns f's Nothing into an exception through .Value and then back into Nothing, so the
        ' caller's own .Value throws and the inner quadrature's Catch returns 0.
        Try
            ' Valore della funzione 
            Dim v As Double = f(x, y).Value
            Return v
        Catch
            Return Nothing
        End Try
    End Function

    ' Integrando per _variabile_ y
    Public Function IntegrandY(ByVal y As Double) As Nullable(Of Double)

        ' Pushing the bar past its Maximum would throw inside this Try and yield Nothing. With 100
        ' outer nodes the value stops exactly at 100.
        Try
            ' Rende moderatamente animato lo spostamento del cursore
            ProgressBar1.Value += 1
            MotoreGrafico.Pausa(0.01)

            ' integrale all'interno della variabile y
            Dim I As Double = GaussLegendreIntegration(g(y), h(y), 100, Function(x) IntegrandX(x, y).Value)
            Return I
        Catch
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' Validates the two y limits and then the two x-bound boxes in that order, stopping at the
    ''' first problem with a message and focus on that box. The y limits are reduced to numbers,
    ''' while the bounds are stored with y rewritten as x. Every box refuses the letter x, since the
    ''' limits are constants and the bounds may depend on y only.
    ''' </summary>
    Function controllo() As Boolean
        ' Dà FALSE se c'è un qualche errore
        ' nel preprocessore o nel parser 

        ' y1 y2 conterranno le variabili y1 e y2 impostate dall'utente
        ' alla fine del test (un eventuale valore di y1 che contenga
        ' variabili già impostate verrà quindi sostituito
        ' col suo calore numerico). 

        If InStr(TextBox_y1.Text, "x") > 0 Then
            MsgBox("Non è lecito utilizzare il simbolo x", MsgBoxStyle.Exclamation)
            TextBox_y1.Focus()
            Return False   '-------------------------------------------------------> Uscita!
        End If

        ' An empty string from preprocessa is the preprocessor's failure signal; MsgPreprocessore
        ' reports its code.
        yy1_str = Parser.preprocessa(TextBox_y1.Text)

        If yy1_str = "" Then
            MsgPreprocessore()
            TextBox_y1.Focus()
            Return False   '-------------------------------------------------------> Uscita!
        End If

        ' The field now holds the computed value rather than the typed expression, so later
        ' conversions to Double read a plain number.
        yy1_str = Parser.valuta(yy1_str, "1")

        If Parser.Errore_Parser > 0 Then
            MsgBox("Errore di sintassi (parser) o errore nei dati", MsgBoxStyle.Exclamation)
            TextBox_y1.Focus()
            Return False   '-------------------------------------------------------> Uscita!
        End If

        If InStr(TextBox_y2.Text, "x") > 0 Then
            MsgBox("Non è lecito utilizzare il simbolo x", MsgBoxStyle.Exclamation)
            TextBox_y2.Focus()
            Return False   '-------------------------------------------------------> Uscita!
        End If

        yy2_str = Parser.preprocessa(TextBox_y2.Text)

        If yy2_str = "" Then
            MsgPreprocessore()
            TextBox_y2.Focus()
            Return False   '-------------------------------------------------------> Uscita!
        End If

        yy2_str = Parser.valuta(yy2_str, "1")

        If Parser.Errore_Parser > 0 Then
            MsgBox("Errore di sintassi (parser) o errore nei dati", MsgBoxStyle.Exclamation)
            TextBox_y2.Focus()
            Return False   '-------------------------------------------------------> Uscita!
        End If

        ' Condizione 1
        If InStr(TextBox1.Text, "x") > 0 Then
            MsgBox("Non è lecito utilizzare il simbolo x", MsgBoxStyle.Exclamation)
            TextBox1.Focus()
            Return False   '-------------------------------------------------------> Uscita!
        End If

        cond1 = TextBox1.Text
        ' The bound is rewritten in x so that g and h can substitute the sample y for x; this is
        ' why a literal x in the box is refused just above.
        cond1 = Replace(cond1, "y", "x")

        cond1 = Parser.preprocessa(cond1)

        If cond1 = "" Then
            MsgPreprocessore()
            TextBox1.Focus()
            Return False   '-------------------------------------------------------> Uscita!
        End If

        ' This trial evaluation only checks syntax and its result is discarded. Unlike the y
        ' limits, only error code 1 stops validation here.
        Parser.valuta(cond1, "1")

        If Parser.Errore_Parser = 1 Then
            MsgBox("Errore di sintassi (parser)", MsgBoxStyle.Exclamation)
            TextBox1.Focus()
            Return False   '-------------------------------------------------------> Uscita!
        End If


        ' Condizione 2
        If InStr(TextBox2.Text, "x") > 0 Then
            MsgBox("Non è lecito utilizzare il simbolo x", MsgBoxStyle.Exclamation)
            TextBox2.Focus()
            Return False   '-------------------------------------------------------> Uscita!
        End If

        cond2 = TextBox2.Text
        cond2 = Replace(cond2, "y", "x")

        cond2 = Parser.preprocessa(cond2)

        If cond2 = "" Then
            MsgPreprocessore()
            TextBox2.Focus()
            Return False   '-------------------------------------------------------> Uscita!
        End If

        Parser.valuta(cond2, "1")

        If Parser.Errore_Parser = 1 Then
            MsgBox("Errore di sintassi (parser)", MsgBoxStyle.Exclamation)
            TextBox2.Focus()
            Return False   '-------------------------------------------------------> Uscita!
        End If

        Return True

    End Function

    ''' <summary>
    ''' Disables the OK button and the other action controls while Calcola runs, then enables them
    ''' again whatever the outcome.
    ''' </summary>
    Private Sub PulsOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PulsOk.Click
        PulsOk.Enabled = False
        Label6.Enabled = False
        Label9.Enabled = False
        Label10.Enabled = False
        CheckBox1.Enabled = False
        Calcola()
        PulsOk.Enabled = True
        Label6.Enabled = True
        Label9.Enabled = True
        Label10.Enabled = True
        CheckBox1.Enabled = True

        ' An empty result box means Calcola failed and has usually already moved focus to the
        ' input concerned, so focus goes to OK only after a success.
        If TextBoxIntegrale.Text <> "" Then
            PulsOk.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Maps the preprocessor's error code to a message; any code other than 1 to 4 shows nothing.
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

    ''' <summary>
    ''' Refills the four bound boxes from row i of FrmGrafico's grid, reading the columns where
    ''' Label6_Click stores the y limits (8, 9) and the x bounds (11, 12). TextBoxFunz is left
    ''' unchanged.
    ''' </summary>
    Public Sub ImpostaValoriDefault(ByVal i As Integer)
        ' La procedura imposta i parametri iniziali (e di default)
        ' della riga i dell' oggetti tracciati (trackati) in FrmGrafico
        TextBox_y1.Text = FrmGrafico.DataGridOggetti.Item(8, i).Value
        TextBox_y2.Text = FrmGrafico.DataGridOggetti.Item(9, i).Value
        TextBox1.Text = FrmGrafico.DataGridOggetti.Item(11, i).Value
        TextBox2.Text = FrmGrafico.DataGridOggetti.Item(12, i).Value
    End Sub


    ''' <summary>
    ''' Sends the lower boundary to the graph as a parametric curve with y(t) = t and x(t) equal to
    ''' the preprocessed bound with y replaced by t, for t between the y limits. For example, a
    ''' bound "y^2" is plotted as x(t) = t^2.
    ''' </summary>
    Private Sub Label9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label9.Click
        Dim yy1 As String
        Dim yy2 As String
        Dim x_t As String
        Dim y_t As String
        Dim oggetto As String

        If controllo() = False Then Exit Sub

        yy1 = Parser.preprocessa(TextBox_y1.Text)
        yy2 = Parser.preprocessa(TextBox_y2.Text)

        x_t = Replace(TextBox1.Text, "y", "x")
        x_t = Parser.preprocessa(x_t)
        x_t = Replace(x_t, "x", "t")
        y_t = "t"


        'Aggiornamento cronistoria grafico
        With FrmGrafico
            oggetto = "CURVA DI EQUAZIONI x(t)=" & x_t & "; y(t)=" & y_t & " CON " &
                      yy1 & " ≤ t ≤ " & yy2
            .ListBoxOggetti.Items.Add(oggetto)
            .ListBoxOggetti.SelectedIndex = cont_grafici
            .DataGridOggetti.Rows.Add(Me.BackColor, 0, 1, 0, 100, 0, 0, "CURVA", x_t, y_t, 0, yy1, yy2)
        End With
        cont_grafici = cont_grafici + 1

        ' Cronologia
        FrmCronologia.ListBoxCronologia.Items.Add(oggetto)
        FrmCronologia.num_oggetti += 1
        FrmCronologia.ListBoxCronologia.SelectedIndex = FrmCronologia.num_oggetti - 1

        ' The continuity option in the settings form is switched off whenever a boundary curve is
        ' added here.
        FrmImpostazioni.CheckBoxContinuità.Checked = False

        FrmGrafico.Focus()

    End Sub
    Private Sub Label9_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label9.MouseEnter
        Label9.ForeColor = Color.DodgerBlue
    End Sub
    Private Sub Label9_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label9.MouseLeave
        Label9.ForeColor = Color.DarkBlue
    End Sub


    ''' <summary>
    ''' Same as Label9_Click, but for the upper boundary taken from TextBox2.
    ''' </summary>
    Private Sub Label10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label10.Click
        Dim yy1 As String
        Dim yy2 As String
        Dim x_t As String
        Dim y_t As String
        Dim oggetto As String

        If controllo() = False Then Exit Sub

        yy1 = Parser.preprocessa(TextBox_y1.Text)
        yy2 = Parser.preprocessa(TextBox_y2.Text)

        x_t = Replace(TextBox2.Text, "y", "x")
        x_t = Parser.preprocessa(x_t)
        x_t = Replace(x_t, "x", "t")
        y_t = "t"

        'Aggiornamento cronistoria grafico
        With FrmGrafico
            oggetto = "CURVA DI EQUAZIONI x(t)=" & x_t & "; y(t)=" & y_t & " CON " &
                      yy1 & " ≤ t ≤ " & yy2
            .ListBoxOggetti.Items.Add(oggetto)
            .ListBoxOggetti.SelectedIndex = cont_grafici
            .DataGridOggetti.Rows.Add(Me.BackColor, 0, 1, 0, 100, 0, 0, "CURVA", x_t, y_t, 0, yy1, yy2)
        End With
        cont_grafici = cont_grafici + 1

        ' Cronologia
        FrmCronologia.ListBoxCronologia.Items.Add(oggetto)
        FrmCronologia.num_oggetti += 1
        FrmCronologia.ListBoxCronologia.SelectedIndex = FrmCronologia.num_oggetti - 1

        FrmImpostazioni.CheckBoxContinuità.Checked = False

        FrmGrafico.Focus()

    End Sub
    Private Sub Label10_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label10.MouseEnter
        Label10.ForeColor = Color.DodgerBlue
    End Sub
    Private Sub Label10_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label10.MouseLeave
        Label10.ForeColor = Color.DarkBlue
    End Sub


    ''' <summary>
    ''' Opens the help PDF next to the executable with its associated program; any failure from
    ''' Process.Start jumps to L0, which shows a message instead.
    ''' </summary>
    Private Sub Label11_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label11.Click
        Dim dir As String
        dir = My.Application.Info.DirectoryPath
        On Error GoTo L0
        Process.Start(dir & "\Info_integrali_doppi.pdf")
        Return
L0:
        MsgBox("File non accessibile." & vbCrLf & vbLf &
               "Possibili cause:" & vbCrLf &
               "    - Adobe Reader non installato" & vbCrLf &
               "    - File non trovato")
    End Sub
    Private Sub Label11_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label11.MouseEnter
        Label11.ForeColor = Color.DodgerBlue
    End Sub
    Private Sub Label11_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label11.MouseLeave
        Label11.ForeColor = Color.DarkBlue
    End Sub

End Class
