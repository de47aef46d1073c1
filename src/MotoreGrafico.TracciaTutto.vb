Imports System.Math

Partial Module MotoreGrafico

    ''' <summary>
    ''' Draws every row of DataGridOggetti whose column 1 is 1, in row order, choosing the drawing
    ''' routine from the type tag in column 7. Each branch substitutes the user parameters into the
    ''' row's cells, evaluates them with valuta and draws only if the evaluations it checks report
    ''' no parser error. Ritaglia runs once, after the last row.
    ''' </summary>
    Public Sub TracciaTutto()
        ' Any redraw marks the document as unsaved. A parameter change alone is therefore enough
        ' to make the file need saving.
        FrmGrafico.FileFDXSalvato = False

        ' Most working variables here are Strings even where they carry numbers. Results of valuta
        ' are kept as text and become numbers again only by implicit conversion, when they meet
        ' arithmetic, Sqrt or a comparison with a number, and that conversion follows the current
        ' culture. Param and ModuloDir are the only Doubles, and each holds a value computed in
        ' this Sub.
        Dim Fx As String, Fy As String, verx1 As String, expre As String, expre2 As String, Ftesto As String, Param As Double
        ' These names are shared by every branch and keep their contents from one row to the next,
        ' since they are declared once for the whole Sub. Their role changes by branch: verx1 or
        ' ParY1, for example, may hold a coefficient, a coordinate or an expression, so each
        ' branch has to be read on its own.
        Dim ParX1 As String, ParY1 As String, ParX2 As String, ParY2 As String, F As String
        ' The ParD names are general scratch slots too. ParD often receives column 12, while
        ' ParDX2 ends up holding a computed length in CIRC4 and VETTORE and a raw cell in
        ' ORBITA2D.
        Dim ParD As String, ParDX1 As String, ParDY1 As String, ParDX2 As String, ParDY2 As String
        ' CopMappe holds column 19 in CAMPO1 and the displayed expression in ESPRESSIONE. ParZ1,
        ' ParZ2, ParD1 and ParD2 receive the two halves of split "a;b" cells in the branches that
        ' need a third or fourth pair.
        Dim ParZ1 As String, ParZ2 As String, ParD1 As String, ParD2 As String, CopMappe As String
        ' Contatore walks the object rows and jContatore walks the parameter rows of
        ' FrmDefFunz.DataGridParametri, whose column 0 is the name and column 4 the value. A few
        ' branches borrow jContatore between loops as a split index.
        Dim campox As String, campoy As String, Contatore As Integer, jContatore As Integer
        ' pos is mostly the parser-error total, but in the branches that split a cell it first
        ' holds the index of the ";" found by InStr, and it is reset to 0 before the totals start.
        ' StrAppoggio is used only to split column 13 of a vector row.
        Dim pos As Integer, StrAppoggio As String
        ' TipoCurvInt carries the integration mode as text in the curve branches, the raw column
        ' 13 flag in CIRC4 and an evaluated value in POLIREG. t0, tn and qx build the difference
        ' quotients in the gradient branches; qx and qy are also plain cell copies in CAMPO1 and
        ' in the diagram branches.
        Dim t0 As String, tn As String, qx As String, qy As String, TipoCurvInt As String
        ' pfscolor keeps column 0 of a gradient row so the same colour reaches both the arrow and
        ' its label. ModuloDir is the length of the direction in the directional-derivative
        ' branch.
        Dim pfscolor As Color, ModuloDir As Double

        ' Inside this block the leading-dot references reach FrmGrafico.DataGridOggetti. Cell
        ' values are Objects read through late binding, so the type a cell holds decides what
        ' conversion happens when it is passed to a routine or compared.
        With FrmGrafico
            ' MinimizeBox serves as the marker that a previous pass locked the window for a long
            ' computation; only the orbit-diagram branches set it to False. Restoring the controls
            ' here, before the loop, unlocks the window on every redraw. A diagram row met later
            ' in this same pass locks it again.
            If Not FrmGrafico.MinimizeBox Then
                ' Setting MinimizeBox back to True is what clears the lock marker, so the If above
                ' finds it False again only after a diagram branch runs in some later pass.
                FrmGrafico.MinimizeBox = True
                ' Reset to False on every unlocked pass so that only a diagram row in the current
                ' pass can leave it True.
                FrmGrafico.ElaborazioneLunga = False 'potrà essere alterato se c'è un'orbita da calcolare
                ' The three buttons re-enabled here are exactly the ones the diagram branches
                ' switch off, so lock and unlock touch the same set of controls.
                FrmGrafico.PulsTraslSxVeloce.Enabled = True
                FrmGrafico.PulsTraslDxVeloce.Enabled = True
                FrmGrafico.PulsAlt.Enabled = True
                ' MaximizeBox is restored together with MinimizeBox, because the diagram branches
                ' clear both together.
                FrmGrafico.MaximizeBox = True
            End If

            ' Rows are processed in grid order from index 0 up to cont_grafici - 1. The bound is
            ' cont_grafici, not the grid's own row count; with cont_grafici at 0 no row is drawn
            ' but Ritaglia still runs after the loop.
            For Contatore = 0 To cont_grafici - 1
                ' Column 1 acts as the visibility switch. A row whose column 1 is not 1 is skipped
                ' entirely, so it neither draws nor sets the long-computation lock.
                If .DataGridOggetti(1, Contatore).Value = 1 Then
                    ' Fy holds the type tag only for the ElseIf chain below. Many branches then
                    ' reuse Fy as a scratch variable. That is harmless because the chain is tested
                    ' once per row, before any branch changes Fy.
                    Fy = .DataGridOggetti(7, Contatore).Value

                    ' GRAF hands column 11 to traccia as stored, with no parameter substitution in
                    ' this Sub. Columns 4, 5, 6, 8, 9 and 12 fill the same positions that the two
                    ' derivative branches use.
                    If Fy = "GRAF" Then
                        traccia(.DataGridOggetti(11, Contatore).Value, .DataGridOggetti(0, Contatore).Value, .DataGridOggetti(2, Contatore).Value,
                                .DataGridOggetti(3, Contatore).Value, .DataGridOggetti(4, Contatore).Value, .DataGridOggetti(5, Contatore).Value,
                                .DataGridOggetti(6, Contatore).Value, .DataGridOggetti(8, Contatore).Value, .DataGridOggetti(9, Contatore).Value,
                                .DataGridOggetti(12, Contatore).Value, .DataGridOggetti(15, Contatore).Value)

                    ElseIf Fy = "SUCCESSIONE" Then

                        ' The sequence row passes columns 11 and 8 first, then colour, columns 2
                        ' and 3, column 10 and column 15, all exactly as stored in the grid.
                        TracciaSuccessione(.DataGridOggetti(11, Contatore).Value, .DataGridOggetti(8, Contatore).Value,
                                           .DataGridOggetti(0, Contatore).Value, .DataGridOggetti(2, Contatore).Value,
                                           .DataGridOggetti(3, Contatore).Value, .DataGridOggetti(10, Contatore).Value,
                                           .DataGridOggetti(15, Contatore).Value)
                    ElseIf Fy = "FPrimo" Then
                        ' The derivative rows keep the original expression in column 11 and
                        ' rewrite only a copy here, so the grid never holds the derivative text
                        ' and a later pass starts again from the user's expression.
                        Fx = .DataGridOggetti(11, Contatore).Value
                        ' The first derivative is built as text with a central difference, h =
                        ' 0,00001, so (f(x+h)-f(x-h))/(2h). Every letter x in the expression is
                        ' replaced, so x must appear only as the variable. Example: x^2 becomes
                        ' ((x+0,00001)^2-((x-0,00001)^2))/0,00002, which is about 2x.
                        verx1 = Replace(Fx, "x", "(x+0,00001)")
                        ' verx1 holds f(x+h) and Ftesto holds f(x-h). Both Replace calls start
                        ' from the untouched Fx, so the second is never applied to the output of
                        ' the first.
                        Ftesto = Replace(Fx, "x", "(x-0,00001)")
                        ' The parentheses around Ftesto make the subtraction apply to the whole
                        ' f(x-h). Example: for f = 1-x the built text is
                        ' (1-(x+0,00001)-(1-(x-0,00001)))/0,00002, which is -1; without those
                        ' parentheses the second copy's terms would lose their sign.
                        Fx = "(" & verx1 & "-(" & Ftesto & "))/0,00002"

                        ' From here the derivative is drawn exactly like a GRAF row; only the
                        ' expression passed first differs.
                        traccia(Fx, .DataGridOggetti(0, Contatore).Value, .DataGridOggetti(2, Contatore).Value,
                                .DataGridOggetti(3, Contatore).Value, .DataGridOggetti(4, Contatore).Value, .DataGridOggetti(5, Contatore).Value,
                                .DataGridOggetti(6, Contatore).Value, .DataGridOggetti(8, Contatore).Value, .DataGridOggetti(9, Contatore).Value,
                                .DataGridOggetti(12, Contatore).Value, .DataGridOggetti(15, Contatore).Value)

                    ElseIf Fy = "FSecondo" Then
                        ' FSecondo starts from the same column 11 as FPrimo and builds the same
                        ' two shifted copies before combining them with f itself.
                        Fx = .DataGridOggetti(11, Contatore).Value
                        verx1 = Replace(Fx, "x", "(x+0,00001)")
                        Ftesto = Replace(Fx, "x", "(x-0,00001)")
                        ' The second derivative uses (f(x+h) - 2f(x) + f(x-h))/h^2 with the same
                        ' h, so it divides by 1E-10. Example: for x^2 the numerator is exactly
                        ' 2h^2, giving 2. Rounding in the evaluation is magnified by that small
                        ' divisor.
                        Fx = "(" & verx1 & "-2*(" & Fx & ")+" & Ftesto & ")/0,00001^2"

                        traccia(Fx, .DataGridOggetti(0, Contatore).Value, .DataGridOggetti(2, Contatore).Value,
                                .DataGridOggetti(3, Contatore).Value, .DataGridOggetti(4, Contatore).Value, .DataGridOggetti(5, Contatore).Value,
                                .DataGridOggetti(6, Contatore).Value, .DataGridOggetti(8, Contatore).Value, .DataGridOggetti(9, Contatore).Value,
                                .DataGridOggetti(12, Contatore).Value, .DataGridOggetti(15, Contatore).Value)

                    ElseIf Fy = "PUNTO" Then
                        ' A point row holds its abscissa expression in column 8 and its ordinate
                        ' expression in column 9.
                        Fx = .DataGridOggetti(8, Contatore).Value
                        ' From here on Fy holds the ordinate expression, not the type tag.
                        Fy = .DataGridOggetti(9, Contatore).Value
                        For jContatore = 0 To NumeroParametri - 1
                            ' Each parameter value is wrapped in parentheses so that a negative
                            ' value keeps its sign under any operator. Example: with a = -2, "x^a"
                            ' becomes "x^(-2)". This is plain text replacement in grid order, so a
                            ' name is replaced wherever its characters occur.
                            Fx = Replace(Fx, FrmDefFunz.DataGridParametri.Item(0, jContatore).Value, "(" & FrmDefFunz.DataGridParametri.Item(4, jContatore).Value.ToString & ")")
                            ' Substitution happens before evaluation and follows the parameter
                            ' grid's row order. Example: with parameters a and ab listed in that
                            ' order, the text "ab" is first turned into "(value)b", so the ab row
                            ' then finds nothing to replace.
                            Fy = Replace(Fy, FrmDefFunz.DataGridParametri.Item(0, jContatore).Value, "(" & FrmDefFunz.DataGridParametri.Item(4, jContatore).Value.ToString & ")")
                        Next
                        ' pos is used as an error counter, not a position. It adds up
                        ' Errore_Parser after each valuta, and any nonzero total skips drawing the
                        ' row. The ordinate is evaluated with the freshly computed abscissa as
                        ' second argument, where other calls in this file pass "1".
                        pos = 0 : Fx = valuta(Fx, "1") : pos = pos + Errore_Parser : Fy = valuta(Fy, Fx) : pos = pos + Errore_Parser
                        ' Drawing happens only when both evaluations report no error. A failed row
                        ' draws nothing, this Sub shows no message, and the loop moves on to the
                        ' next row.
                        If pos = 0 Then
                            ' Fx and Fy are passed as the text valuta returned. Column 10 goes in
                            ' the position where the regression routines pass their point radius.
                            TracciaPunto(Fx, Fy,
                                     .DataGridOggetti(10, Contatore).Value, .DataGridOggetti(0, Contatore).Value,
                                     .DataGridOggetti(15, Contatore).Value)
                        End If

                    ElseIf Fy = "CIRC3" Then
                        ' CIRC3 reads the three coefficients of the general equation as text from
                        ' columns 8, 9 and 11, before any parameter is substituted.
                        verx1 = .DataGridOggetti(8, Contatore).Value
                        ParY1 = .DataGridOggetti(9, Contatore).Value
                        ParY2 = .DataGridOggetti(11, Contatore).Value
                        For jContatore = 0 To NumeroParametri - 1
                            verx1 = Replace(verx1, FrmDefFunz.DataGridParametri.Item(0, jContatore).Value, "(" & FrmDefFunz.DataGridParametri.Item(4, jContatore).Value.ToString & ")")
                            ParY1 = Replace(ParY1, FrmDefFunz.DataGridParametri.Item(0, jContatore).Value, "(" & FrmDefFunz.DataGridParametri.Item(4, jContatore).Value.ToString & ")")
                            ParY2 = Replace(ParY2, FrmDefFunz.DataGridParametri.Item(0, jContatore).Value, "(" & FrmDefFunz.DataGridParametri.Item(4, jContatore).Value.ToString & ")")
                        Next
                        ' For x² + y² + a·x + b·y + c = 0, with a, b, c from cols 8, 9 and 11, the
                        ' centre is (-a/2; -b/2) and the radius is √(a²/4 + b²/4 - c). Example: a
                        ' = -4, b = 6, c = -3 gives centre (2;-3) and radius √(4 + 9 + 3) = 4.
                        pos = 0 : Fx = valuta("-(" & verx1 & ")/2", "1") : pos = pos + Errore_Parser : Fy = valuta("-(" & ParY1 & ")/2", "1") : pos = pos + Errore_Parser
                        ' The coefficients are pasted back as text into one SQRT expression, each
                        ' wrapped in parentheses. Example: with a = -4, b = 6, c = -3 the text is
                        ' SQRT((-4)^2/4+(6)^2/4-(-3)), so a negative c adds to the radicand.
                        F = valuta("SQRT((" & verx1 & ")^2/4+(" & ParY1 & ")^2/4-(" & ParY2 & "))", "1") : pos = pos + Errore_Parser
                        ' Only the three parser flags are checked; the radius F is drawn with
                        ' whatever valuta produced once all three report no error.
                        If pos = 0 Then
                            ' The radius is passed as both the third and fourth argument. The
                            ' centre is marked with a point afterwards.
                            TracciaEllisse(Fx, Fy, F, F,
                                       .DataGridOggetti(0, Contatore).Value,
                                       .DataGridOggetti(2, Contatore).Value, .DataGridOggetti(3, Contatore).Value,
                                       .DataGridOggetti(14, Contatore).Value, .DataGridOggetti(15, Contatore).Value)

                            TracciaPunto(Fx, Fy, .DataGridOggetti(10, Contatore).Value,
                                     .DataGridOggetti(0, Contatore).Value, .DataGridOggetti(15, Contatore).Value)
                        End If

                    ElseIf Fy = "RETTA1" Then 'asseY=verticale
                        ' RETTA1 uses column 8 only; apart from the style columns no other cell of
                        ' the row is read.
                        verx1 = .DataGridOggetti(8, Contatore).Value
                        For jContatore = 0 To NumeroParametri - 1
                            verx1 = Replace(verx1, FrmDefFunz.DataGridParametri.Item(0, jContatore).Value, "(" & FrmDefFunz.DataGridParametri.Item(4, jContatore).Value.ToString & ")")
                        Next
                        ' The vertical line x = k takes k from column 8.
                        Fx = valuta(verx1, "1")
                        ' This branch tests Errore_Parser directly instead of a pos total, because
                        ' it makes a single evaluation.
                        If Errore_Parser = 0 Then
                            TracciaRettaVert(Fx, .DataGridOggetti(0, Contatore).Value,
                                             .DataGridOggetti(2, Contatore).Value, .DataGridOggetti(3, Contatore).Value,
                                             .DataGridOggetti(15, Contatore).Value)
                        End If

                    ElseIf Fy = "RETTA2" Then
                        ' RETTA2 reads a, b and c as text. All three are evaluated before the case
                        ' tests below, since those tests compare numbers.
                        verx1 = .DataGridOggetti(8, Contatore).Value
                        ParY1 = .DataGridOggetti(9, Contatore).Value
                        ParY2 = .DataGridOggetti(11, Contatore).Value
                        For jContatore = 0 To NumeroParametri - 1
                            verx1 = Replace(verx1, FrmDefFunz.DataGridParametri.Item(0, jContatore).Value, "(" & FrmDefFunz.DataGridParametri.Item(4, jContatore).Value.ToString & ")")
                            ParY1 = Replace(ParY1, FrmDefFunz.DataGridParametri.Item(0, jContatore).Value, "(" & FrmDefFunz.DataGridParametri.Item(4, jContatore).Value.ToString & ")")
                            ParY2 = Replace(ParY2, FrmDefFunz.DataGridParametri.Item(0, jContatore).Value, "(" & FrmDefFunz.DataGridParametri.Item(4, jContatore).Value.ToString & ")")
                        Next
                        ' This is the general form a·x + b·y + c = 0 with a = col 8, b = col 9 and
                        ' c = col 11. The string results are compared with 0 by numeric
                        ' conversion.
                        pos = 0 : verx1 = valuta(verx1, "1") : pos = pos + Errore_Parser : ParY1 = valuta(ParY1, "1") : pos = pos + Errore_Parser : ParY2 = valuta(ParY2, "1") : pos = pos + Errore_Parser
                        ' No line is chosen until all three coefficients have evaluated without
                        ' error; one failure skips the whole row.
                        If pos = 0 Then
                            ' b = 0 with a ≠ 0 gives the vertical x = -c/a. Example: 2x + 0y - 6
                            ' gives x = 3. If a and b are both zero, neither branch draws
                            ' anything.
                            If ParY1 = 0 And verx1 <> 0 Then 'caso in cui la retta è verticale
                                ' The abscissa is built as text from the evaluated a and c and
                                ' then evaluated again. The error flag of that second evaluation
                                ' is not added to pos.
                                expre = "-(" & ParY2 & ")/(" & verx1 & ")"
                                expre = valuta(expre, "1")
                                ' expre holds the abscissa as text when it reaches
                                ' TracciaRettaVert.
                                TracciaRettaVert(expre, .DataGridOggetti(0, Contatore).Value,
                                                 .DataGridOggetti(2, Contatore).Value, .DataGridOggetti(3, Contatore).Value,
                                                 .DataGridOggetti(15, Contatore).Value)
                            Else
                                ' b ≠ 0 covers both a ≠ 0 and a = 0; with a = 0 the formula yields
                                ' the horizontal line y = -c/b. Example: 0x + 2y - 4 becomes
                                ' (-(0)*x-(-4))/(2), that is y = 2.
                                If ParY1 <> 0 Then
                                    ' For b ≠ 0 the line is y = (-a·x - c)/b. The fixed arguments
                                    ' that follow are the same ones every line branch passes to
                                    ' traccia.
                                    Fx = "(-(" & verx1 & ")*x-(" & ParY2 & "))/(" & ParY1 & ")"

                                    ' The built expression is passed to traccia in place of column
                                    ' 11, while colour and columns 2, 3 and 15 sit in the same
                                    ' positions as in the GRAF call.
                                    traccia(Fx, .DataGridOggetti(0, Contatore).Value,
                                            .DataGridOggetti(2, Contatore).Value, .DataGridOggetti(3, Contatore).Value,
                                            3, 0, 0, "-INF", "+INF", 0,
                                            .DataGridOggetti(15, Contatore).Value)
                                End If

                            End If
                        End If

                    ElseIf Fy = "CIRC1" Then
                        ' CIRC1 takes the centre from columns 8 and 9 and the radius from column
                        ' 11.
                        verx1 = .DataGridOggetti(8, Contatore).Value
                        ParY1 = .DataGridOggetti(9, Contatore).Value
                        ParY2 = .DataGridOggetti(11, Contatore).Value
                        For jContatore = 0 To NumeroParametri - 1
                            verx1 = Replace(verx1, FrmDefFunz.DataGridParametri.Item(0, jContatore).Value, "(" & FrmDefFunz.DataGridParametri.Item(4, jContatore).Value.ToString & ")")
                            ParY1 = Replace(ParY1, FrmDefFunz.DataGridParametri.Item(0, jContatore).Value, "(" & FrmDefFunz.DataGridParametri.Item(4, jContatore).Value.ToString & ")")
                            ParY2 = Replace(ParY2, FrmDefFunz.DataGridParametri.Item(0, jContatore).Value, "(" & FrmDefFunz.DataGridParametri.Item(4, jContatore).Value.ToString & ")")
                        Next
                        pos = 0 : verx1 = valuta(verx1, "1") : pos = pos + Errore_Parser : ParY1 = valuta(ParY1, "1") : pos = pos + Errore_Parser : ParY2 = valuta(ParY2, "1") : pos = pos + Errore_Parser
                        If pos = 0 Then
                            ' A negative radius skips the whole object, centre included. A zero
                            ' radius is still drawn.
                            If ParY2 >= 0 Then
                                ' The radius goes in twice, as both semi-axes, followed by columns
                                ' 14 and 15 as in the other circle branches.
                                TracciaEllisse(verx1, ParY1, ParY2, ParY2,
                                           .DataGridOggetti(0, Contatore).Value,
                                           .DataGridOggetti(2, Contatore).Value, .DataGridOggetti(3, Contatore).Value,
                                           .DataGridOggetti(14, Contatore).Value, .DataGridOggetti(15, Contatore).Value)

                                TracciaPunto(verx1, ParY1, .DataGridOggetti(10, Contatore).Value,
                                         .DataGridOggetti(0, Contatore).Value, .DataGridOggetti(15, Contatore).Value)

                            End If
                        End If

                    ElseIf Fy = "RETTA3" Then
                        ' RETTA3 needs both points, so column 12 joins the three cells most
                        ' branches read.
                        verx1 = .DataGridOggetti(8, Contatore).Value
                        ParY1 = .DataGridOggetti(9, Contatore).Value
                        ParY2 = .DataGridOggetti(11, Contatore).Value
                        ParD = .DataGridOggetti(12, Contatore).Value
                        For jContatore = 0 To NumeroParametri - 1
                            verx1 = Replace(verx1, FrmDefFunz.DataGridParametri.Item(0, jContatore).Value, "(" & FrmDefFunz.DataGridParametri.Item(4, jContatore).Value.ToString & ")")
                            ParY1 = Replace(ParY1, FrmDefFunz.DataGridParametri.Item(0, jContatore).Value, "(" & FrmDefFunz.DataGridParametri.Item(4, jContatore).Value.ToString & ")")
                            ParY2 = Replace(ParY2, FrmDefFunz.DataGridParametri.Item(0, jContatore).Value, "(" & FrmDefFunz.DataGridParametri.Item(4, jContatore).Value.ToString & ")")
                            ParD = Replace(ParD, FrmDefFunz.DataGridParametri.Item(0, jContatore).Value, "(" & FrmDefFunz.DataGridParametri.Item(4, jContatore).Value.ToString & ")")
                        Next
                        ' Through (x1;y1) = (col 8; col 9) and (x2;y2) = (col 11; col 12), the
                        ' line a·x + b·y + c = 0 is built with a = y1 - y2, b = x2 - x1 and c =
                        ' x1·y2 - x2·y1. Example: (0;1) and (2;5) give a = -4, b = 2, c = -2,
                        ' which is y = 2x + 1.
                        pos = 0 : Fx = valuta("(" & ParY1 & ")-(" & ParD & ")", "1") : pos = pos + Errore_Parser : Fy = valuta("(" & ParY2 & ")-(" & verx1 & ")", "1") : pos = pos + Errore_Parser
                        ' These three evaluations overwrite Fx, Fy and F with numbers, but leave
                        ' the substituted coordinate text in verx1, ParY1, ParY2 and ParD for the
                        ' point marks below.
                        F = valuta("(" & verx1 & ")*(" & ParD & ")-(" & ParY2 & ")*(" & ParY1 & ")", "1") : pos = pos + Errore_Parser
                        If pos = 0 Then

                            ' When b is nonzero the line is drawn as a function of x. When b is
                            ' zero (x1 = x2) it is drawn as the vertical x = -c/a. If the two
                            ' points coincide, both a and b are zero and no line is drawn.
                            If valuta(Fy, "1") <> 0 Then
                                ' a, b and c are pasted in as numeric text. Example: with a = -4,
                                ' b = 2 and c = -2 the text is (-(-4)*x-(-2))/(2), which is 2x +
                                ' 1.
                                expre = "(-(" & Fx & ")*x-(" & F & "))/(" & Fy & ")"
                                traccia(expre, .DataGridOggetti(0, Contatore).Value,
                                        .DataGridOggetti(2, Contatore).Value, .DataGridOggetti(3, Contatore).Value,
                                        3, 0, 0, "-INF", "+INF", 0,
                                        .DataGridOggetti(15, Contatore).Value)
                            ElseIf valuta(Fx, "1") <> 0 Then
                                ' This is x = -c/a; the result of this valuta is not checked for
                                ' errors before the vertical line is drawn.
                                expre = valuta("-(" & F & ")/(" & Fx & ")", "1")
                                TracciaRettaVert(expre, .DataGridOggetti(0, Contatore).Value,
                                                 .DataGridOggetti(2, Contatore).Value, .DataGridOggetti(3, Contatore).Value,
                                                 .DataGridOggetti(15, Contatore).Value)
                            End If
                            ' verx1..ParD still hold the substituted text, since the line used Fx,
                            ' Fy and F. They are evaluated here only to mark the two points, and
                            ' only when column 13 is 1.
                            If .DataGridOggetti(13, Contatore).Value = 1 Then
                                ' Each coordinate is evaluated again from the substituted text.
                                ' The error flags of these four calls are not checked before the
                                ' points are drawn.
                                verx1 = valuta(verx1, "1")
                                ParY1 = valuta(ParY1, "1")
                                ParY2 = valuta(ParY2, "1")
                                ParD = valuta(ParD, "1")
                                ' The first mark is (x1;y1) from columns 8 and 9.
                                TracciaPunto(verx1, ParY1, .DataGridOggetti(10, Contatore).Value,
                                     .DataGridOggetti(0, Contatore).Value, .DataGridOggetti(15, Contatore).Value)
                                ' The second mark is (x2;y2) from columns 11 and 12.
                                TracciaPunto(ParY2, ParD, .DataGridOggetti(10, Contatore).Value,
                                     .DataGridOggetti(0, Contatore).Value, .DataGridOggetti(15, Contatore).Value)
                            End If
                        End If

                    ElseIf Fy = "RETTA4" Then
                        ' RETTA4 reads the slope from column 8 and the intercept from column 9.
                        verx1 = .DataGridOggetti(8, Contatore).Value
                        ParY1 = .DataGridOggetti(9, Contatore).Value
                        For jContatore = 0 To NumeroParametri - 1
                            verx1 = Replace(verx1, FrmDefFunz.DataGridParametri.Item(0, jContatore).Value, "(" & FrmDefFunz.DataGridParametri.Item(4, jContatore).Value.ToString & ")")
                            ParY1 = Replace(ParY1, FrmDefFunz.DataGridParametri.Item(0, jContatore).Value, "(" & FrmDefFunz.DataGridParametri.Item(4, jContatore).Value.ToString & ")")
                        Next
                        pos = 0 : verx1 = valuta(verx1, "1") : pos = pos + Errore_Parser : ParY1 = valuta(ParY1, "1") : pos = pos + Errore_Parser
                        If pos = 0 Then
                            ' This is y = m·x + q with m = col 8 and q = col 9, both already
                            ' evaluated to numbers.
                            Fx = "(" & verx1 & ")*x+(" & ParY1 & ")"

                            ' Example: m = -1 and q = 3 give the text (-1)*x+(3).
                            traccia(Fx, .DataGridOggetti(0, Contatore).Value,
                                    .DataGridOggetti(2, Contatore).Value, .DataGridOggetti(3, Contatore).Value,
                                    3, 0, 0, "-INF", "+INF", 0,
                                    .DataGridOggetti(15, Contatore).Value)
                        End If

                    ElseIf Fy = "RETTA5" Then
                        ' RETTA5 reads the slope, then the coordinates of the point the line must
                        ' pass through.
                        verx1 = .DataGridOggetti(8, Contatore).Value
                        ParY1 = .DataGridOggetti(9, Contatore).Value
                        ParY2 = .DataGridOggetti(11, Contatore).Value
                        For jContatore = 0 To NumeroParametri - 1
                            verx1 = Replace(verx1, FrmDefFunz.DataGridParametri.Item(0, jContatore).Value, "(" & FrmDefFunz.DataGridParametri.Item(4, jContatore).Value.ToString & ")")
                            ParY1 = Replace(ParY1, FrmDefFunz.DataGridParametri.Item(0, jContatore).Value, "(" & FrmDefFunz.DataGridParametri.Item(4, jContatore).Value.ToString & ")")
                            ParY2 = Replace(ParY2, FrmDefFunz.DataGridParametri.Item(0, jContatore).Value, "(" & FrmDefFunz.DataGridParametri.Item(4, jContatore).Value.ToString & ")")
                        Next
                        pos = 0 : Fx = valuta(verx1, "1") : pos = pos + Errore_Parser : Fy = valuta(ParY1, "1") : pos = pos + Errore_Parser
                        F = valuta(ParY2, "1") : pos = pos + Errore_Parser
                        If pos = 0 Then
                            ' This branch takes slope m = col 8 through the point (x0;y0) = (col
                            ' 9; col 11), so the intercept is q = y0 - m·x0. Example: m = 2
                            ' through (1;5) gives q = 3, so y = 2x + 3.
                            Param = -Fx * Fy + F
                            ' Format keeps up to 12 decimals and drops trailing zeros. Its decimal
                            ' separator follows the current culture, while the literals written
                            ' elsewhere in this file use a comma.
                            Fx = "(" & Fx & ")*x+(" & Format(Param, "0.############") & ")"

                            ' The formatted intercept replaces the raw sum, so the drawn line
                            ' carries at most 12 decimals of q.
                            traccia(Fx, .DataGridOggetti(0, Contatore).Value,
                                    .DataGridOggetti(2, Contatore).Value, .DataGridOggetti(3, Contatore).Value,
                                    3, 0, 0, "-INF", "+INF", 0,
                                    .DataGridOggetti(15, Contatore).Value)
                        End If

                    ElseIf Fy = "CIRC2" Then
                        ' CIRC2 expects each of columns 8, 9 and 11 to hold one "x;y" point, and
                        ' each half may still be an expression.
                        Fx = .DataGridOggetti(8, Contatore).Value
                        ' Every cell split on ";" must contain one. Without it InStr returns 0 and
                        ' Mid is given a length of -1, which raises ArgumentException. Only the
                        ' first ";" splits the cell; the rest stays in the second part.
                        pos = InStr(Fx, ";")
                        ' verx1 and ParX1 are the first point's x and y. Example: the cell "1;2"
                        ' gives pos = 2, verx1 = "1" and ParX1 = "2".
                        verx1 = Mid(Fx, 1, pos - 1) : ParX1 = Mid(Fx, pos + 1)
                        Fx = .DataGridOggetti(9, Contatore).Value
                        pos = InStr(Fx, ";")
                        ' ParY1 and ParY2 are the second point's x and y.
                        ParY1 = Mid(Fx, 1, pos - 1) : ParY2 = Mid(Fx, pos + 1)
                        Fx = .DataGridOggetti(11, Contatore).Value
                        pos = InStr(Fx, ";")
                        ' ParZ1 and ParZ2 are the third point's x and y.
                        ParZ1 = Mid(Fx, 1, pos - 1) : ParZ2 = Mid(Fx, pos + 1)
                        For jContatore = 0 To NumeroParametri - 1
                            verx1 = Replace(verx1, FrmDefFunz.DataGridParametri.Item(0, jContatore).Value, "(" & FrmDefFunz.DataGridParametri.Item(4, jContatore).Value.ToString & ")")
                            ParX1 = Replace(ParX1, FrmDefFunz.DataGridParametri.Item(0, jContatore).Value, "(" & FrmDefFunz.DataGridParametri.Item(4, jContatore).Value.ToString & ")")
                            ParY1 = Replace(ParY1, FrmDefFunz.DataGridParametri.Item(0, jContatore).Value, "(" & FrmDefFunz.DataGridParametri.Item(4, jContatore).Value.ToString & ")")
                            ParY2 = Replace(ParY2, FrmDefFunz.DataGridParametri.Item(0, jContatore).Value, "(" & FrmDefFunz.DataGridParametri.Item(4, jContatore).Value.ToString & ")")
                            ParZ1 = Replace(ParZ1, FrmDefFunz.DataGridParametri.Item(0, jContatore).Value, "(" & FrmDefFunz.DataGridParametri.Item(4, jContatore).Value.ToString & ")")
                            ParZ2 = Replace(ParZ2, FrmDefFunz.DataGridParametri.Item(0, jContatore).Value, "(" & FrmDefFunz.DataGridParametri.Item(4, jContatore).Value.ToString & ")")
                        Next
                        ' All six coordinates must evaluate; a single failure among them skips the
                        ' row.
                        pos = 0 : verx1 = valuta(verx1, "1") : pos = pos + Errore_Parser : ParX1 = valuta(ParX1, "1") : pos = pos + Errore_Parser
                        ParY1 = valuta(ParY1, "1") : pos = pos + Errore_Parser : ParY2 = valuta(ParY2, "1") : pos = pos + Errore_Parser
                        ParZ1 = valuta(ParZ1, "1") : pos = pos + Errore_Parser : ParZ2 = valuta(ParZ2, "1") : pos = pos + Errore_Parser
                        If pos = 0 Then
                            ' The three points are (col 8), (col 9) and (col 11), each an "x;y"
                            ' pair evaluated separately. Column 12 is passed as stored.
                            TracciaCircPerTrePunti(verx1, ParX1, ParY1, ParY2, ParZ1, ParZ2, .DataGridOggetti(0, Contatore).Value,
                                                    .DataGridOggetti(2, Contatore).Value, .DataGridOggetti(3, Contatore).Value,
                                                    .DataGridOggetti(10, Contatore).Value, .DataGridOggetti(14, Contatore).Value,
                                                    .DataGridOggetti(15, Contatore).Value, .DataGridOggetti(12, Contatore).Value)
                        End If

                    ElseIf Fy = "CIRC4" Then
                        ' CIRC4 reads the centre, a point on the circle and the column 13 flag
                        ' that decides whether that point is marked.
                        verx1 = .DataGridOggetti(8, Contatore).Value
                        ParY1 = .DataGridOggetti(9, Contatore).Value
                        ParY2 = .DataGridOggetti(11, Contatore).Value
                        ParD = .DataGridOggetti(12, Contatore).Value
                        ' TipoCurvInt holds the raw flag cell here, not a curve mode. It is not
                        ' part of the substitution loop, so parameters never change it.
                        TipoCurvInt = .DataGridOggetti(13, Contatore).Value
                        For jContatore = 0 To NumeroParametri - 1
                            verx1 = Replace(verx1, FrmDefFunz.DataGridParametri.Item(0, jContatore).Value, "(" & FrmDefFunz.DataGridParametri.Item(4, jContatore).Value.ToString & ")")
                            ParY1 = Replace(ParY1, FrmDefFunz.DataGridParametri.Item(0, jContatore).Value, "(" & FrmDefFunz.DataGridParametri.Item(4, jContatore).Value.ToString & ")")
                            ParY2 = Replace(ParY2, FrmDefFunz.DataGridParametri.Item(0, jContatore).Value, "(" & FrmDefFunz.DataGridParametri.Item(4, jContatore).Value.ToString & ")")
                            ParD = Replace(ParD, FrmDefFunz.DataGridParametri.Item(0, jContatore).Value, "(" & FrmDefFunz.DataGridParametri.Item(4, jContatore).Value.ToString & ")")
                        Next
                        pos = 0 : verx1 = valuta(verx1, "1") : pos = pos + Errore_Parser : ParY1 = valuta(ParY1, "1") : pos = pos + Errore_Parser
                        ParY2 = valuta(ParY2, "1") : pos = pos + Errore_Parser : ParD = valuta(ParD, "1") : pos = pos + Errore_Parser
                        If pos = 0 Then
                            ' The radius is the distance from the centre (col 8; col 9) to the
                            ' point (col 11; col 12). Example: centre (1;2) and point (4;6) give
                            ' 5. The result is kept in a String variable and converted back on
                            ' use.
                            ParDX2 = Sqrt((verx1 - ParY2) ^ 2 + (ParY1 - ParD) ^ 2)
                            ' The circle is drawn as an ellipse whose two semi-axes both equal the
                            ' computed distance.
                            TracciaEllisse(verx1, ParY1, ParDX2, ParDX2,
                                           .DataGridOggetti(0, Contatore).Value,
                                           .DataGridOggetti(2, Contatore).Value, .DataGridOggetti(3, Contatore).Value,
                                           .DataGridOggetti(14, Contatore).Value, .DataGridOggetti(15, Contatore).Value)
                            TracciaPunto(verx1, ParY1, .DataGridOggetti(10, Contatore).Value,
                                         .DataGridOggetti(0, Contatore).Value, .DataGridOggetti(15, Contatore).Value)
                            ' The second point is marked only when column 13 is 1; the centre is
                            ' always marked.
                            If TipoCurvInt = 1 Then
                                ' ParY2 and ParD are the point on the circle, from columns 11 and
                                ' 12.
                                TracciaPunto(ParY2, ParD, .DataGridOggetti(10, Contatore).Value,
                                             .DataGridOggetti(0, Contatore).Value, .DataGridOggetti(15, Contatore).Value)
                            End If

                        End If

                    ElseIf Fy = "SEG" Then
                        ' SEG reads the two endpoints as (col 8; col 9) and (col 11; col 12).
                        verx1 = .DataGridOggetti(8, Contatore).Value
                        ParY1 = .DataGridOggetti(9, Contatore).Value
                        ParY2 = .DataGridOggetti(11, Contatore).Value
                        ParD = .DataGridOggetti(12, Contatore).Value
                        For jContatore = 0 To NumeroParametri - 1
                            verx1 = Replace(verx1, FrmDefFunz.DataGridParametri.Item(0, jContatore).Value, "(" & FrmDefFunz.DataGridParametri.Item(4, jContatore).Value.ToString & ")")
                            ParY1 = Replace(ParY1, FrmDefFunz.DataGridParametri.Item(0, jContatore).Value, "(" & FrmDefFunz.DataGridParametri.Item(4, jContatore).Value.ToString & ")")
                            ParY2 = Replace(ParY2, FrmDefFunz.DataGridParametri.Item(0, jContatore).Value, "(" & FrmDefFunz.DataGridParametri.Item(4, jContatore).Value.ToString & ")")
                            ParD = Replace(ParD, FrmDefFunz.DataGridParametri.Item(0, jContatore).Value, "(" & FrmDefFunz.DataGridParametri.Item(4, jContatore).Value.ToString & ")")
                        Next
                        pos = 0 : verx1 = valuta(verx1, "1") : pos = pos + Errore_Parser : ParY1 = valuta(ParY1, "1") : pos = pos + Errore_Parser
                        ParY2 = valuta(ParY2, "1") : pos = pos + Errore_Parser : ParD = valuta(ParD, "1") : pos = pos + Errore_Parser
                        If pos = 0 Then
                            ' The endpoints are passed in the order x1, y1, x2, y2, the same order
                            ' the regression routines use for their residual segments.
                            TracciaSegmento(verx1, ParY1, ParY2, ParD, .DataGridOggetti(0, Contatore).Value,
                                            .DataGridOggetti(2, Contatore).Value, .DataGridOggetti(3, Contatore).Value, .DataGridOggetti(15, Contatore).Value)
                        End If

                    ElseIf Fy = "INTORNO" Then
                        ' INTORNO copies four cells, but only the first two take part in
                        ' substitution and evaluation.
                        verx1 = .DataGridOggetti(8, Contatore).Value
                        ParY1 = .DataGridOggetti(9, Contatore).Value
                        ParY2 = .DataGridOggetti(11, Contatore).Value
                        ParD = .DataGridOggetti(12, Contatore).Value
                        For jContatore = 0 To NumeroParametri - 1
                            verx1 = Replace(verx1, FrmDefFunz.DataGridParametri.Item(0, jContatore).Value, "(" & FrmDefFunz.DataGridParametri.Item(4, jContatore).Value.ToString & ")")
                            ParY1 = Replace(ParY1, FrmDefFunz.DataGridParametri.Item(0, jContatore).Value, "(" & FrmDefFunz.DataGridParametri.Item(4, jContatore).Value.ToString & ")")
                        Next
                        pos = 0 : verx1 = valuta(verx1, "1") : pos = pos + Errore_Parser : ParY1 = valuta(ParY1, "1") : pos = pos + Errore_Parser
                        If pos = 0 Then
                            ' Only the centre receives parameters and is evaluated. Columns 11 and
                            ' 12 are passed exactly as stored.
                            TracciaIntorno(
                                verx1, ParY1, ParY2, ParD,
                                .DataGridOggetti(0, Contatore).Value,
                                .DataGridOggetti(14, Contatore).Value
                            )
                        End If

                    ElseIf Fy = "CURVA" Then
                        ' Columns 8 and 9 hold the two parametric expressions and are passed as
                        ' text without parameter substitution.
                        verx1 = .DataGridOggetti(8, Contatore).Value
                        ParY1 = .DataGridOggetti(9, Contatore).Value
                        ' The parameter range in columns 11 and 12 is evaluated straight from the
                        ' cells, without parameter substitution. The drawing is made without a pos
                        ' check. The two parametric expressions stay as text.
                        ParY2 = valuta(.DataGridOggetti(11, Contatore).Value, "1")
                        ' Neither range end is checked for parser errors, so an invalid column 11
                        ' or 12 still reaches TracciaCurva.
                        ParD = valuta(.DataGridOggetti(12, Contatore).Value, "1")
                        ' Columns 6 and 5 are passed in that order here, the reverse of the order
                        ' traccia receives them.
                        TracciaCurva(verx1, ParY1, ParY2, ParD, .DataGridOggetti(0, Contatore).Value, .DataGridOggetti(2, Contatore).Value,
                                .DataGridOggetti(3, Contatore).Value, .DataGridOggetti(4, Contatore).Value, .DataGridOggetti(6, Contatore).Value,
                                .DataGridOggetti(5, Contatore).Value, .DataGridOggetti(15, Contatore).Value)

                    ElseIf Fy = "CURVA POLARE" Then
                        ' The polar row keeps the radius expression in column 8 and the parameter
                        ' range in columns 11 and 12.
                        verx1 = .DataGridOggetti(8, Contatore).Value
                        ParY2 = valuta(.DataGridOggetti(11, Contatore).Value, "1")
                        ParD = valuta(.DataGridOggetti(12, Contatore).Value, "1")
                        ' The centre coordinates come from columns 9 and 13. Like the range, they
                        ' are evaluated without parameter substitution and without an error check.
                        ParDX1 = valuta(.DataGridOggetti(9, Contatore).Value, "1")
                        ParDY2 = valuta(.DataGridOggetti(13, Contatore).Value, "1")
                        ' The polar radius in column 8 is wrapped in parentheses, so x = cx +
                        ' (r)·cos t and y = cy + (r)·sin t. The centre is evaluated from columns 9
                        ' and 13. Example: r = 1+t gives "cx+(1+t)*COSt".
                        Fx = ParDX1 & "+(" & verx1 & ")*COSt"
                        Fy = ParDY2 & "+(" & verx1 & ")*SINt"
                        ' The polar case reuses the parametric routine with the same argument
                        ' order, including columns 6 and 5 in that order.
                        TracciaCurva(Fx, Fy, ParY2, ParD, .DataGridOggetti(0, Contatore).Value, .DataGridOggetti(2, Contatore).Value,
                                .DataGridOggetti(3, Contatore).Value, .DataGridOggetti(4, Contatore).Value, .DataGridOggetti(6, Contatore).Value,
                                .DataGridOggetti(5, Contatore).Value, .DataGridOggetti(15, Contatore).Value)

                    ElseIf Fy = "IPER1" Then
                        ' IPER1 reads two values from columns 8 and 9 and evaluates both before
                        ' drawing.
                        verx1 = .DataGridOggetti(8, Contatore).Value
                        ParY1 = .DataGridOggetti(9, Contatore).Value
                        For jContatore = 0 To NumeroParametri - 1
                            verx1 = Replace(verx1, FrmDefFunz.DataGridParametri.Item(0, jContatore).Value, "(" & FrmDefFunz.DataGridParametri.Item(4, jContatore).Value.ToString & ")")
                            ParY1 = Replace(ParY1, FrmDefFunz.DataGridParametri.Item(0, jContatore).Value, "(" & FrmDefFunz.DataGridParametri.Item(4, jContatore).Value.ToString & ")")
                        Next
                        pos = 0 : verx1 = valuta(verx1, "1") : pos = pos + Errore_Parser : ParY1 = valuta(ParY1, "1") : pos = pos + Errore_Parser
                        If pos = 0 Then

                            ' The two evaluated values are passed first; the remaining arguments
                            ' are colour and the style columns 2, 3 and 15.
                            TracciaIperbole1(verx1, ParY1, .DataGridOggetti(0, Contatore).Value,
                                .DataGridOggetti(2, Contatore).Value, .DataGridOggetti(3, Contatore).Value,
                                .DataGridOggetti(15, Contatore).Value)
                        End If

                    ElseIf Fy = "IPER2" Then
                        ' IPER2 reads and checks the same two cells as IPER1 and differs only in
                        ' the routine it calls.
                        verx1 = .DataGridOggetti(8, Contatore).Value
                        ParY1 = .DataGridOggetti(9, Contatore).Value
                        For jContatore = 0 To NumeroParametri - 1
                            verx1 = Replace(verx1, FrmDefFunz.DataGridParametri.Item(0, jContatore).Value, "(" & FrmDefFunz.DataGridParametri.Item(4, jContatore).Value.ToString & ")")
                            ParY1 = Replace(ParY1, FrmDefFunz.DataGridParametri.Item(0, jContatore).Value, "(" & FrmDefFunz.DataGridParametri.Item(4, jContatore).Value.ToString & ")")
                        Next
                        pos = 0 : verx1 = valuta(verx1, "1") : pos = pos + Errore_Parser : ParY1 = valuta(ParY1, "1") : pos = pos + Errore_Parser
                        If pos = 0 Then

                            TracciaIperbole2(verx1, ParY1, .DataGridOggetti(0, Contatore).Value,
                                .DataGridOggetti(2, Contatore).Value, .DataGridOggetti(3, Contatore).Value,
                                .DataGridOggetti(15, Contatore).Value)
                        End If

                    ElseIf Fy = "PARAB1" Then
                        ' PARAB1 reads three coefficients from columns 8, 9 and 11.
                        verx1 = .DataGridOggetti(8, Contatore).Value
                        ParY1 = .DataGridOggetti(9, Contatore).Value
                        ParY2 = .DataGridOggetti(11, Contatore).Value
                        For jContatore = 0 To NumeroParametri - 1
                            verx1 = Replace(verx1, FrmDefFunz.DataGridParametri.Item(0, jContatore).Value, "(" & FrmDefFunz.DataGridParametri.Item(4, jContatore).Value.ToString & ")")
                            ParY1 = Replace(ParY1, FrmDefFunz.DataGridParametri.Item(0, jContatore).Value, "(" & FrmDefFunz.DataGridParametri.Item(4, jContatore).Value.ToString & ")")
                            ParY2 = Replace(ParY2, FrmDefFunz.DataGridParametri.Item(0, jContatore).Value, "(" & FrmDefFunz.DataGridParametri.Item(4, jContatore).Value.ToString & ")")
                        Next
                        ' The three coefficients are evaluated into Fx, Fy and F, leaving the
                        ' substituted text in the source variables.
                        pos = 0 : Fx = valuta(verx1, "1") : pos = pos + Errore_Parser : Fy = valuta(ParY1, "1") : pos = pos + Errore_Parser
                        F = valuta(ParY2, "1") : pos = pos + Errore_Parser
                        If pos = 0 Then
                            ' The evaluated coefficients go in the order col 8, col 9, col 11.
                            TracciaParabola1(Fx, Fy, F, .DataGridOggetti(0, Contatore).Value,
                                         .DataGridOggetti(2, Contatore).Value, .DataGridOggetti(3, Contatore).Value, .DataGridOggetti(15, Contatore).Value)
                        End If

                    ElseIf Fy = "PARAB2" Then
                        ' PARAB2 reads the same three cells as PARAB1 and differs only in the
                        ' routine it calls.
                        verx1 = .DataGridOggetti(8, Contatore).Value
                        ParY1 = .DataGridOggetti(9, Contatore).Value
                        ParY2 = .DataGridOggetti(11, Contatore).Value
                        For jContatore = 0 To NumeroParametri - 1
                            verx1 = Replace(verx1, FrmDefFunz.DataGridParametri.Item(0, jContatore).Value, "(" & FrmDefFunz.DataGridParametri.Item(4, jContatore).Value.ToString & ")")
                            ParY1 = Replace(ParY1, FrmDefFunz.DataGridParametri.Item(0, jContatore).Value, "(" & FrmDefFunz.DataGridParametri.Item(4, jContatore).Value.ToString & ")")
                            ParY2 = Replace(ParY2, FrmDefFunz.DataGridParametri.Item(0, jContatore).Value, "(" & FrmDefFunz.DataGridParametri.Item(4, jContatore).Value.ToString & ")")
                        Next
                        pos = 0 : Fx = valuta(verx1, "1") : pos = pos + Errore_Parser : Fy = valuta(ParY1, "1") : pos = pos + Errore_Parser
                        F = valuta(ParY2, "1") : pos = pos + Errore_Parser
                        If pos = 0 Then
                            TracciaParabola2(Fx, Fy, F, .DataGridOggetti(0, Contatore).Value,
                                         .DataGridOggetti(2, Contatore).Value, .DataGridOggetti(3, Contatore).Value, .DataGridOggetti(15, Contatore).Value)
                        End If

                    ElseIf Fy = "ELLISSE1" Then
                        ' ELLISSE1 reads the two values that become the ellipse's third and fourth
                        ' arguments.
                        verx1 = .DataGridOggetti(8, Contatore).Value
                        ParY1 = .DataGridOggetti(9, Contatore).Value
                        For jContatore = 0 To NumeroParametri - 1
                            verx1 = Replace(verx1, FrmDefFunz.DataGridParametri.Item(0, jContatore).Value, "(" & FrmDefFunz.DataGridParametri.Item(4, jContatore).Value.ToString & ")")
                            ParY1 = Replace(ParY1, FrmDefFunz.DataGridParametri.Item(0, jContatore).Value, "(" & FrmDefFunz.DataGridParametri.Item(4, jContatore).Value.ToString & ")")
                        Next
                        pos = 0 : verx1 = valuta(verx1, "1") : pos = pos + Errore_Parser : ParY1 = valuta(ParY1, "1") : pos = pos + Errore_Parser
                        If pos = 0 Then
                            ' The centre is fixed at the origin. Columns 8 and 9 go in as the
                            ' third and fourth arguments.
                            TracciaEllisse(0, 0, verx1, ParY1, .DataGridOggetti(0, Contatore).Value,
                                           .DataGridOggetti(2, Contatore).Value, .DataGridOggetti(3, Contatore).Value,
                                           .DataGridOggetti(14, Contatore).Value, .DataGridOggetti(15, Contatore).Value)
                        End If

                    ElseIf Fy = "SEMIPIANO" Then
                        ' SEMIPIANO reads columns 8, 9 and 11, but only the first two receive
                        ' parameters.
                        verx1 = .DataGridOggetti(8, Contatore).Value
                        ParY1 = .DataGridOggetti(9, Contatore).Value
                        ParY2 = .DataGridOggetti(11, Contatore).Value
                        For jContatore = 0 To NumeroParametri - 1
                            verx1 = Replace(verx1, FrmDefFunz.DataGridParametri.Item(0, jContatore).Value, "(" & FrmDefFunz.DataGridParametri.Item(4, jContatore).Value.ToString & ")")
                            ParY1 = Replace(ParY1, FrmDefFunz.DataGridParametri.Item(0, jContatore).Value, "(" & FrmDefFunz.DataGridParametri.Item(4, jContatore).Value.ToString & ")")
                        Next
                        pos = 0 : verx1 = valuta(verx1, "1") : pos = pos + Errore_Parser : ParY1 = valuta(ParY1, "1") : pos = pos + Errore_Parser
                        If pos = 0 Then

                            ' Column 11 is passed as stored, without substitution or evaluation.
                            TracciaSemipiano(verx1, ParY1, ParY2, .DataGridOggetti(0, Contatore).Value)
                        End If

                    ElseIf Fy = "VETTORE" Then
                        ' VETTORE reads the base point (col 8; col 9) and the components (col 11;
                        ' col 12).
                        verx1 = .DataGridOggetti(8, Contatore).Value
                        ParY1 = .DataGridOggetti(9, Contatore).Value
                        ParY2 = .DataGridOggetti(11, Contatore).Value
                        ParD = .DataGridOggetti(12, Contatore).Value
                        For jContatore = 0 To NumeroParametri - 1
                            verx1 = Replace(verx1, FrmDefFunz.DataGridParametri.Item(0, jContatore).Value, "(" & FrmDefFunz.DataGridParametri.Item(4, jContatore).Value.ToString & ")")
                            ParY1 = Replace(ParY1, FrmDefFunz.DataGridParametri.Item(0, jContatore).Value, "(" & FrmDefFunz.DataGridParametri.Item(4, jContatore).Value.ToString & ")")
                            ParY2 = Replace(ParY2, FrmDefFunz.DataGridParametri.Item(0, jContatore).Value, "(" & FrmDefFunz.DataGridParametri.Item(4, jContatore).Value.ToString & ")")
                            ParD = Replace(ParD, FrmDefFunz.DataGridParametri.Item(0, jContatore).Value, "(" & FrmDefFunz.DataGridParametri.Item(4, jContatore).Value.ToString & ")")
                        Next
                        ' Column 13 has the form "MODE;...=k". The text before the first ";" is
                        ' the mode, and the text after the first "=" is the scale k. k is
                        ' evaluated without parameter substitution.
                        StrAppoggio = .DataGridOggetti(13, Contatore).Value
                        pos = InStr(StrAppoggio, ";")
                        ' The mode is compared below as text with "NORM", so any other spelling
                        ' falls into the plain scaling case.
                        ParX1 = Mid(StrAppoggio, 1, pos - 1)
                        pos = InStr(StrAppoggio, "=")
                        ' If column 13 has no "=", InStr returns 0 and Mid from position 1 returns
                        ' the whole cell, which is then evaluated as k. Example: "NORM;k=2" gives
                        ' mode "NORM" and k text "2".
                        ParX2 = Mid(StrAppoggio, pos + 1)
                        pos = 0 : verx1 = valuta(verx1, "1") : pos = pos + Errore_Parser : ParY1 = valuta(ParY1, "1") : pos = pos + Errore_Parser
                        ParY2 = valuta(ParY2, "1") : pos = pos + Errore_Parser : ParD = valuta(ParD, "1") : pos = pos + Errore_Parser
                        ' k joins the error total, so a scale that fails to evaluate skips the
                        ' vector.
                        ParX2 = valuta(ParX2, "1") : pos = pos + Errore_Parser
                        If pos = 0 Then
                            ' In NORM mode the direction (col 11; col 12) is rescaled to length k.
                            ' Example: (3;4) with k = 2 gives (1,2;1,6). A zero direction is not
                            ' drawn. In any other mode both components are simply multiplied by k.
                            If ParX1 = "NORM" Then
                                ' ParDX2 holds the length of (col 11; col 12) as text and is
                                ' converted back for the divisions and the zero test.
                                ParDX2 = Sqrt(ParY2 ^ 2 + ParD ^ 2)
                                If ParDX2 <> 0 Then
                                    TracciaVettore(verx1, ParY1, ParY2 / ParDX2 * ParX2, ParD / ParDX2 * ParX2,
                                               .DataGridOggetti(0, Contatore).Value,
                                               .DataGridOggetti(2, Contatore).Value, .DataGridOggetti(3, Contatore).Value,
                                               .DataGridOggetti(15, Contatore).Value)
                                End If
                            Else
                                ' Example: components (3;4) with k = 2 give (6;8).
                                TracciaVettore(verx1, ParY1, ParY2 * ParX2, ParD * ParX2,
                                               .DataGridOggetti(0, Contatore).Value,
                                               .DataGridOggetti(2, Contatore).Value, .DataGridOggetti(3, Contatore).Value,
                                               .DataGridOggetti(15, Contatore).Value)
                            End If
                        End If

                    ElseIf Fy = "CAMPO" Then
                        ' CAMPO reads two component expressions and two more cells; column 13 is
                        ' later passed to TracciaCampo as stored.
                        verx1 = .DataGridOggetti(8, Contatore).Value
                        ParY1 = .DataGridOggetti(9, Contatore).Value
                        ParY2 = .DataGridOggetti(11, Contatore).Value
                        ParD = .DataGridOggetti(12, Contatore).Value
                        For jContatore = 0 To NumeroParametri - 1
                            verx1 = Replace(verx1, FrmDefFunz.DataGridParametri.Item(0, jContatore).Value, "(" & FrmDefFunz.DataGridParametri.Item(4, jContatore).Value.ToString & ")")
                            ParY1 = Replace(ParY1, FrmDefFunz.DataGridParametri.Item(0, jContatore).Value, "(" & FrmDefFunz.DataGridParametri.Item(4, jContatore).Value.ToString & ")")
                            ParD = Replace(ParD, FrmDefFunz.DataGridParametri.Item(0, jContatore).Value, "(" & FrmDefFunz.DataGridParametri.Item(4, jContatore).Value.ToString & ")")
                        Next
                        ' The field components stay as text with parameters substituted. Columns
                        ' 11 and 12 are evaluated, but no parser error is checked before drawing.
                        ' Column 11 does not receive parameters.
                        ParY2 = valuta(ParY2, "1") : ParD = valuta(ParD, "1")
                        ' verx1 and ParY1 arrive as unevaluated text with parameters substituted.
                        TracciaCampo(verx1, ParY1, ParY2, ParD, .DataGridOggetti(0, Contatore).Value,
                            .DataGridOggetti(2, Contatore).Value, .DataGridOggetti(3, Contatore).Value,
                            .DataGridOggetti(13, Contatore).Value, .DataGridOggetti(15, Contatore).Value)

                    ElseIf Fy = "CAMPO1" Then
                        ' CAMPO1 gathers nine cells: the two component expressions, columns 11 and
                        ' 12, qx and qy from columns 13 and 16, columns 17 and 18, and column 19.
                        verx1 = .DataGridOggetti(8, Contatore).Value
                        ParY1 = .DataGridOggetti(9, Contatore).Value
                        ParY2 = .DataGridOggetti(11, Contatore).Value
                        ParD = .DataGridOggetti(12, Contatore).Value
                        qx = .DataGridOggetti(13, Contatore).Value
                        qy = .DataGridOggetti(16, Contatore).Value
                        campox = .DataGridOggetti(17, Contatore).Value
                        campoy = .DataGridOggetti(18, Contatore).Value
                        CopMappe = .DataGridOggetti(19, Contatore).Value
                        For jContatore = 0 To NumeroParametri - 1
                            ' A parameter named "t" is deliberately not substituted. Any t in the
                            ' field components and in qx, qy therefore reaches TracciaCampo1 as a
                            ' free name. All other parameters are replaced as usual.
                            If FrmDefFunz.DataGridParametri.Item(0, jContatore).Value <> "t" Then
                                verx1 = Replace(verx1, FrmDefFunz.DataGridParametri.Item(0, jContatore).Value, "(" & FrmDefFunz.DataGridParametri.Item(4, jContatore).Value.ToString & ")")
                                ParY1 = Replace(ParY1, FrmDefFunz.DataGridParametri.Item(0, jContatore).Value, "(" & FrmDefFunz.DataGridParametri.Item(4, jContatore).Value.ToString & ")")
                                qx = Replace(qx, FrmDefFunz.DataGridParametri.Item(0, jContatore).Value, "(" & FrmDefFunz.DataGridParametri.Item(4, jContatore).Value.ToString & ")")
                                qy = Replace(qy, FrmDefFunz.DataGridParametri.Item(0, jContatore).Value, "(" & FrmDefFunz.DataGridParametri.Item(4, jContatore).Value.ToString & ")")
                            End If
                        Next
                        ' Columns 11, 12, 17 and 18 are evaluated without parameter substitution
                        ' and without an error check. Column 19 is passed as stored.
                        ParY2 = valuta(ParY2, "1") : ParD = valuta(ParD, "1") : campox = valuta(campox, "1") : campoy = valuta(campoy, "1")
                        ' Column 20 is read only by this branch and is passed last.
                        TracciaCampo1(verx1, ParY1, ParY2, ParD, qx, qy, campox, campoy, CopMappe,
                                      .DataGridOggetti(0, Contatore).Value, .DataGridOggetti(2, Contatore).Value,
                                      .DataGridOggetti(3, Contatore).Value, .DataGridOggetti(15, Contatore).Value,
                                      .DataGridOggetti(20, Contatore).Value)


                    ElseIf Fy = "CURVAINT1" Then
                        ' Column 8 holds the two expressions and column 9 the starting pair, each
                        ' split on the first ";". Only the starting pair is evaluated and checked;
                        ' the expressions stay as text with parameters substituted. Columns 11 and
                        ' 12 are passed as stored.
                        verx1 = .DataGridOggetti(8, Contatore).Value
                        ' CURVAINT1 splits column 8 into its two expressions at the first ";".
                        pos = InStr(verx1, ";")
                        Fx = Mid(verx1, 1, pos - 1) : Fy = Mid(verx1, pos + 1)
                        verx1 = .DataGridOggetti(9, Contatore).Value
                        pos = InStr(verx1, ";")
                        ' The starting pair in column 9 splits the same way into ParY1 and ParY2.
                        ParY1 = Mid(verx1, 1, pos - 1) : ParY2 = Mid(verx1, pos + 1)
                        ParX2 = .DataGridOggetti(11, Contatore).Value
                        ParD = .DataGridOggetti(12, Contatore).Value
                        For jContatore = 0 To NumeroParametri - 1
                            Fx = Replace(Fx, FrmDefFunz.DataGridParametri.Item(0, jContatore).Value, "(" & FrmDefFunz.DataGridParametri.Item(4, jContatore).Value.ToString & ")")
                            Fy = Replace(Fy, FrmDefFunz.DataGridParametri.Item(0, jContatore).Value, "(" & FrmDefFunz.DataGridParametri.Item(4, jContatore).Value.ToString & ")")
                            ParY1 = Replace(ParY1, FrmDefFunz.DataGridParametri.Item(0, jContatore).Value, "(" & FrmDefFunz.DataGridParametri.Item(4, jContatore).Value.ToString & ")")
                            ParY2 = Replace(ParY2, FrmDefFunz.DataGridParametri.Item(0, jContatore).Value, "(" & FrmDefFunz.DataGridParametri.Item(4, jContatore).Value.ToString & ")")
                        Next
                        pos = 0 : ParY1 = valuta(ParY1, "1") : pos = pos + Errore_Parser : ParY2 = valuta(ParY2, "1") : pos = pos + Errore_Parser
                        If pos = 0 Then
                            ' The flags in column 13 are tested in this order, so a cell
                            ' containing both ORBITA and X(T) gets mode 1. With neither flag the
                            ' mode is 3. TipoCurvInt is a String, so the mode travels as "1", "2"
                            ' or "3".
                            If InStr(.DataGridOggetti(13, Contatore).Value, "ORBITA") > 0 Then
                                ' Example: a column 13 of "ORBITA;NOPUNTI" gives mode 1 and the
                                ' plain routine below.
                                TipoCurvInt = 1
                            ElseIf InStr(.DataGridOggetti(13, Contatore).Value, "X(T)") > 0 Then
                                TipoCurvInt = 2
                            Else
                                TipoCurvInt = 3
                            End If
                            ' The plain routine is used only when the flags contain NOPUNTI;
                            ' otherwise the _Punti variant is called, which takes no column 15
                            ' argument.
                            If InStr(.DataGridOggetti(13, Contatore).Value, "NOPUNTI") > 0 Then
                                ' The NOPUNTI routine gets column 15 as its last argument; the
                                ' _Punti routine receives only colour, columns 2 and 3, and the
                                ' mode.
                                TracciaCurvaIntegraleE(Fx, Fy, ParY1, ParY2, ParX2, ParD,
                                                      .DataGridOggetti(0, Contatore).Value, .DataGridOggetti(2, Contatore).Value,
                                                      .DataGridOggetti(3, Contatore).Value, TipoCurvInt, .DataGridOggetti(15, Contatore).Value)
                            Else
                                TracciaCurvaIntegraleE_Punti(Fx, Fy, ParY1, ParY2, ParX2, ParD,
                                                      .DataGridOggetti(0, Contatore).Value, .DataGridOggetti(2, Contatore).Value,
                                                      .DataGridOggetti(3, Contatore).Value, TipoCurvInt)
                            End If

                        End If

                    ElseIf Fy = "CURVAINT2" Then
                        ' This is the same layout and flag handling as CURVAINT1, only routed to
                        ' the other pair of routines.
                        verx1 = .DataGridOggetti(8, Contatore).Value
                        pos = InStr(verx1, ";")
                        Fx = Mid(verx1, 1, pos - 1) : Fy = Mid(verx1, pos + 1)
                        verx1 = .DataGridOggetti(9, Contatore).Value
                        pos = InStr(verx1, ";")
                        ParY1 = Mid(verx1, 1, pos - 1) : ParY2 = Mid(verx1, pos + 1)
                        ParX2 = .DataGridOggetti(11, Contatore).Value
                        ParD = .DataGridOggetti(12, Contatore).Value
                        For jContatore = 0 To NumeroParametri - 1
                            Fx = Replace(Fx, FrmDefFunz.DataGridParametri.Item(0, jContatore).Value, "(" & FrmDefFunz.DataGridParametri.Item(4, jContatore).Value.ToString & ")")
                            Fy = Replace(Fy, FrmDefFunz.DataGridParametri.Item(0, jContatore).Value, "(" & FrmDefFunz.DataGridParametri.Item(4, jContatore).Value.ToString & ")")
                            ParY1 = Replace(ParY1, FrmDefFunz.DataGridParametri.Item(0, jContatore).Value, "(" & FrmDefFunz.DataGridParametri.Item(4, jContatore).Value.ToString & ")")
                            ParY2 = Replace(ParY2, FrmDefFunz.DataGridParametri.Item(0, jContatore).Value, "(" & FrmDefFunz.DataGridParametri.Item(4, jContatore).Value.ToString & ")")
                        Next
                        pos = 0 : ParY1 = valuta(ParY1, "1") : pos = pos + Errore_Parser : ParY2 = valuta(ParY2, "1") : pos = pos + Errore_Parser
                        If pos = 0 Then
                            If InStr(.DataGridOggetti(13, Contatore).Value, "ORBITA") > 0 Then
                                TipoCurvInt = 1
                            ElseIf InStr(.DataGridOggetti(13, Contatore).Value, "X(T)") > 0 Then
                                TipoCurvInt = 2
                            Else
                                TipoCurvInt = 3
                            End If
                            If InStr(.DataGridOggetti(13, Contatore).Value, "NOPUNTI") > 0 Then
                                ' The same pairing holds here: column 15 reaches only the routine
                                ' called when NOPUNTI is present.
                                TracciaCurvaIntegraleRK(Fx, Fy, ParY1, ParY2, ParX2, ParD,
                                                      .DataGridOggetti(0, Contatore).Value, .DataGridOggetti(2, Contatore).Value,
                                                      .DataGridOggetti(3, Contatore).Value, TipoCurvInt, .DataGridOggetti(15, Contatore).Value)
                            Else
                                TracciaCurvaIntegraleRK_Punti(Fx, Fy, ParY1, ParY2, ParX2, ParD,
                                                      .DataGridOggetti(0, Contatore).Value, .DataGridOggetti(2, Contatore).Value,
                                                      .DataGridOggetti(3, Contatore).Value, TipoCurvInt)
                            End If

                        End If

                    ElseIf Fy = "CURVAINT3" Then
                        ' CURVAINT3 reads two expressions, the starting pair, column 11, and
                        ' column 12, which is split next.
                        verx1 = .DataGridOggetti(8, Contatore).Value
                        pos = InStr(verx1, ";")
                        Fx = Mid(verx1, 1, pos - 1) : Fy = Mid(verx1, pos + 1)
                        verx1 = .DataGridOggetti(9, Contatore).Value
                        pos = InStr(verx1, ";")
                        ParY1 = Mid(verx1, 1, pos - 1) : ParY2 = Mid(verx1, pos + 1)
                        ParX2 = .DataGridOggetti(11, Contatore).Value
                        ' verx1 is free to reuse at this point, because both earlier cells it held
                        ' have already been split.
                        verx1 = .DataGridOggetti(12, Contatore).Value
                        ' jContatore is borrowed here as the split index. The For that follows
                        ' resets it, so the borrowing does not affect the loop.
                        jContatore = InStr(verx1, ";") - 1
                        ' The part of column 12 before ";" is passed as stored. Only the part
                        ' after it receives parameters and is evaluated.
                        ParD = Mid(verx1, 1, jContatore)
                        ' ParDX1 takes everything after the first ";" of column 12. Example: "0;5"
                        ' gives jContatore = 1, ParD = "0" and ParDX1 = "5". Without a ";", the
                        ' length is -1 and the Mid on the line above raises ArgumentException.
                        ParDX1 = Mid(verx1, jContatore + 2)
                        For jContatore = 0 To NumeroParametri - 1
                            Fx = Replace(Fx, FrmDefFunz.DataGridParametri.Item(0, jContatore).Value, "(" & FrmDefFunz.DataGridParametri.Item(4, jContatore).Value.ToString & ")")
                            Fy = Replace(Fy, FrmDefFunz.DataGridParametri.Item(0, jContatore).Value, "(" & FrmDefFunz.DataGridParametri.Item(4, jContatore).Value.ToString & ")")
                            ParY1 = Replace(ParY1, FrmDefFunz.DataGridParametri.Item(0, jContatore).Value, "(" & FrmDefFunz.DataGridParametri.Item(4, jContatore).Value.ToString & ")")
                            ParY2 = Replace(ParY2, FrmDefFunz.DataGridParametri.Item(0, jContatore).Value, "(" & FrmDefFunz.DataGridParametri.Item(4, jContatore).Value.ToString & ")")
                            ParDX1 = Replace(ParDX1, FrmDefFunz.DataGridParametri.Item(0, jContatore).Value, "(" & FrmDefFunz.DataGridParametri.Item(4, jContatore).Value.ToString & ")")
                        Next
                        pos = 0 : ParY1 = valuta(ParY1, "1") : pos = pos + Errore_Parser : ParY2 = valuta(ParY2, "1") : pos = pos + Errore_Parser
                        ' This third starting value joins the error total, so three evaluations
                        ' must succeed here, not two.
                        ParDX1 = valuta(ParDX1, "1") : pos = pos + Errore_Parser
                        If pos = 0 Then
                            If InStr(.DataGridOggetti(13, Contatore).Value, "ORBITA") > 0 Then
                                TipoCurvInt = 1
                            ElseIf InStr(.DataGridOggetti(13, Contatore).Value, "X(T)") > 0 Then
                                TipoCurvInt = 2
                            Else
                                TipoCurvInt = 3
                            End If
                            ' Both paths call the same routine; NOPUNTI only switches the boolean
                            ' argument to False.
                            If InStr(.DataGridOggetti(13, Contatore).Value, "NOPUNTI") > 0 Then
                                ' ParDX1 is passed as the third argument, before the starting
                                ' pair.
                                TracciaCurvaIntegraleSistNonAut(Fx, Fy, ParDX1, ParY1, ParY2, ParX2, ParD,
                                                      .DataGridOggetti(0, Contatore).Value, .DataGridOggetti(2, Contatore).Value,
                                                      .DataGridOggetti(3, Contatore).Value, TipoCurvInt, False, .DataGridOggetti(15, Contatore).Value)
                            Else
                                TracciaCurvaIntegraleSistNonAut(Fx, Fy, ParDX1, ParY1, ParY2, ParX2, ParD,
                                                      .DataGridOggetti(0, Contatore).Value, .DataGridOggetti(2, Contatore).Value,
                                                      .DataGridOggetti(3, Contatore).Value, TipoCurvInt, True, .DataGridOggetti(15, Contatore).Value)
                            End If

                        End If

                    ElseIf Fy = "CURVAINT4" Then
                        ' CURVAINT4 keeps column 8 whole as a single expression and column 9 whole
                        ' as a single starting value.
                        Fx = .DataGridOggetti(8, Contatore).Value
                        ParY1 = .DataGridOggetti(9, Contatore).Value
                        ParX2 = .DataGridOggetti(11, Contatore).Value
                        verx1 = .DataGridOggetti(12, Contatore).Value
                        ' Column 12 is split as in CURVAINT3: the part before ";" is kept as
                        ' stored, the part after it is substituted and evaluated.
                        jContatore = InStr(verx1, ";") - 1
                        ParD = Mid(verx1, 1, jContatore)
                        ParDX1 = Mid(verx1, jContatore + 2)
                        For jContatore = 0 To NumeroParametri - 1
                            Fx = Replace(Fx, FrmDefFunz.DataGridParametri.Item(0, jContatore).Value, "(" & FrmDefFunz.DataGridParametri.Item(4, jContatore).Value.ToString & ")")
                            ParY1 = Replace(ParY1, FrmDefFunz.DataGridParametri.Item(0, jContatore).Value, "(" & FrmDefFunz.DataGridParametri.Item(4, jContatore).Value.ToString & ")")
                            ParDX1 = Replace(ParDX1, FrmDefFunz.DataGridParametri.Item(0, jContatore).Value, "(" & FrmDefFunz.DataGridParametri.Item(4, jContatore).Value.ToString & ")")
                        Next
                        pos = 0 : ParY1 = valuta(ParY1, "1") : pos = pos + Errore_Parser : ParDX1 = valuta(ParDX1, "1") : pos = pos + Errore_Parser

                        If pos = 0 Then

                            If InStr(.DataGridOggetti(13, Contatore).Value, "NOPUNTI") > 0 Then
                                ' Passing "1" as the first expression and "0" as the third turns
                                ' the single expression in column 8 into the two-expression form
                                ' CURVAINT3 uses. The starting pair here is the value after ";" in
                                ' column 12, then column 9, and the mode is always 1.
                                TracciaCurvaIntegraleSistNonAut("1", Fx, "0", ParDX1, ParY1, ParX2, ParD, .DataGridOggetti(0, Contatore).Value,
                                        .DataGridOggetti(2, Contatore).Value, .DataGridOggetti(3, Contatore).Value, 1, False, .DataGridOggetti(15, Contatore).Value)
                            Else
                                TracciaCurvaIntegraleSistNonAut("1", Fx, "0", ParDX1, ParY1, ParX2, ParD, .DataGridOggetti(0, Contatore).Value,
                                        .DataGridOggetti(2, Contatore).Value, .DataGridOggetti(3, Contatore).Value, 1, True, .DataGridOggetti(15, Contatore).Value)
                            End If
                        End If

                    ElseIf Fy = "CURVAINT5" Then
                        ' CURVAINT5 reads a single expression from column 8, to be rewritten
                        ' below.
                        Fx = .DataGridOggetti(8, Contatore).Value
                        verx1 = .DataGridOggetti(9, Contatore).Value
                        ' Column 9 holds the two starting values split on ";". Column 12 holds the
                        ' stored part and the evaluated part, as in CURVAINT3.
                        pos = InStr(verx1, ";") - 1
                        ' With no ";" in column 9, pos is -1 and this Mid raises
                        ' ArgumentException.
                        ParY1 = Mid(verx1, 1, pos)
                        ' pos + 2 starts just past the ";".
                        ParY2 = Mid(verx1, pos + 2)
                        ParX2 = .DataGridOggetti(11, Contatore).Value
                        verx1 = .DataGridOggetti(12, Contatore).Value
                        pos = InStr(verx1, ";") - 1
                        ParD = Mid(verx1, 1, pos)
                        ParDX1 = Mid(verx1, pos + 2)
                        For jContatore = 0 To NumeroParametri - 1
                            Fx = Replace(Fx, FrmDefFunz.DataGridParametri.Item(0, jContatore).Value, "(" & FrmDefFunz.DataGridParametri.Item(4, jContatore).Value.ToString & ")")
                            ParY1 = Replace(ParY1, FrmDefFunz.DataGridParametri.Item(0, jContatore).Value, "(" & FrmDefFunz.DataGridParametri.Item(4, jContatore).Value.ToString & ")")
                            ParY2 = Replace(ParY2, FrmDefFunz.DataGridParametri.Item(0, jContatore).Value, "(" & FrmDefFunz.DataGridParametri.Item(4, jContatore).Value.ToString & ")")
                            ParDX1 = Replace(ParDX1, FrmDefFunz.DataGridParametri.Item(0, jContatore).Value, "(" & FrmDefFunz.DataGridParametri.Item(4, jContatore).Value.ToString & ")")
                        Next
                        pos = 0 : ParY1 = valuta(ParY1, "1") : pos = pos + Errore_Parser : ParY2 = valuta(ParY2, "1") : pos = pos + Errore_Parser
                        ParDX1 = valuta(ParDX1, "1") : pos = pos + Errore_Parser
                        ' The order of these replacements is what makes the rewrite correct. y' is
                        ' first hidden as "@" so the next steps cannot touch it. x becomes t
                        ' before y becomes x, otherwise the new x would turn into t as well. Only
                        ' then does "@" become y. Example: "-y-y'+x" becomes "-y-@+x", then
                        ' "-y-@+t", then "-x-@+t", and finally "-x-y+t". Every letter x and y in
                        ' the text is rewritten, including any that appear inside a function name.
                        Fx = Replace(Fx, "y'", "@") : Fx = Replace(Fx, "x", "t") : Fx = Replace(Fx, "y", "x")
                        ' Any "@" already present in the user's text is also turned into y by this
                        ' step.
                        Fx = Replace(Fx, "@", "y")
                        ' The rewrite above runs even when an evaluation failed; this test then
                        ' only decides whether anything is drawn.
                        If pos = 0 Then
                            If InStr(.DataGridOggetti(13, Contatore).Value, "NOPUNTI") > 0 Then
                                ' With the rewrite above, the first expression "y" pairs with the
                                ' rewritten second expression as the two-expression form. The mode
                                ' passed is always 2 here.
                                TracciaCurvaIntegraleSistNonAut("y", Fx, ParDX1, ParY1, ParY2, ParX2, ParD, .DataGridOggetti(0, Contatore).Value,
                                        .DataGridOggetti(2, Contatore).Value, .DataGridOggetti(3, Contatore).Value, 2, False, .DataGridOggetti(15, Contatore).Value)
                            Else
                                TracciaCurvaIntegraleSistNonAut("y", Fx, ParDX1, ParY1, ParY2, ParX2, ParD, .DataGridOggetti(0, Contatore).Value,
                                        .DataGridOggetti(2, Contatore).Value, .DataGridOggetti(3, Contatore).Value, 2, True, .DataGridOggetti(15, Contatore).Value)
                            End If

                        End If

                    ElseIf Fy = "TRIANG" Then
                        ' TRIANG splits three "x;y" cells into six coordinates.
                        verx1 = .DataGridOggetti(8, Contatore).Value
                        pos = InStr(verx1, ";")
                        Fx = Mid(verx1, 1, pos - 1) : Fy = Mid(verx1, pos + 1)
                        verx1 = .DataGridOggetti(9, Contatore).Value
                        pos = InStr(verx1, ";")
                        ParY1 = Mid(verx1, 1, pos - 1) : ParY2 = Mid(verx1, pos + 1)
                        verx1 = .DataGridOggetti(11, Contatore).Value
                        pos = InStr(verx1, ";")
                        ParX2 = Mid(verx1, 1, pos - 1) : ParD = Mid(verx1, pos + 1)
                        For jContatore = 0 To NumeroParametri - 1
                            Fx = Replace(Fx, FrmDefFunz.DataGridParametri.Item(0, jContatore).Value, "(" & FrmDefFunz.DataGridParametri.Item(4, jContatore).Value.ToString & ")")
                            Fy = Replace(Fy, FrmDefFunz.DataGridParametri.Item(0, jContatore).Value, "(" & FrmDefFunz.DataGridParametri.Item(4, jContatore).Value.ToString & ")")
                            ParY1 = Replace(ParY1, FrmDefFunz.DataGridParametri.Item(0, jContatore).Value, "(" & FrmDefFunz.DataGridParametri.Item(4, jContatore).Value.ToString & ")")
                            ParY2 = Replace(ParY2, FrmDefFunz.DataGridParametri.Item(0, jContatore).Value, "(" & FrmDefFunz.DataGridParametri.Item(4, jContatore).Value.ToString & ")")
                            ParX2 = Replace(ParX2, FrmDefFunz.DataGridParametri.Item(0, jContatore).Value, "(" & FrmDefFunz.DataGridParametri.Item(4, jContatore).Value.ToString & ")")
                            ParD = Replace(ParD, FrmDefFunz.DataGridParametri.Item(0, jContatore).Value, "(" & FrmDefFunz.DataGridParametri.Item(4, jContatore).Value.ToString & ")")
                        Next
                        pos = 0 : Fx = valuta(Fx, "1") : pos = pos + Errore_Parser : Fy = valuta(Fy, "1") : pos = pos + Errore_Parser
                        ParY1 = valuta(ParY1, "1") : pos = pos + Errore_Parser : ParY2 = valuta(ParY2, "1") : pos = pos + Errore_Parser
                        ParX2 = valuta(ParX2, "1") : pos = pos + Errore_Parser : ParD = valuta(ParD, "1") : pos = pos + Errore_Parser
                        If pos = 0 Then
                            ' The three vertices are the "x;y" pairs in columns 8, 9 and 11.
                            TracciaTriangolo(Fx, Fy, ParY1, ParY2, ParX2, ParD,
                                             .DataGridOggetti(0, Contatore).Value, .DataGridOggetti(2, Contatore).Value,
                                             .DataGridOggetti(3, Contatore).Value, .DataGridOggetti(14, Contatore).Value,
                                             .DataGridOggetti(15, Contatore).Value)
                        End If

                    ElseIf Fy = "QUAD" Then
                        ' QUAD splits four "x;y" cells, from columns 8, 9, 11 and 12.
                        verx1 = .DataGridOggetti(8, Contatore).Value
                        pos = InStr(verx1, ";")
                        Fx = Mid(verx1, 1, pos - 1) : Fy = Mid(verx1, pos + 1)
                        verx1 = .DataGridOggetti(9, Contatore).Value
                        pos = InStr(verx1, ";")
                        ParY1 = Mid(verx1, 1, pos - 1) : ParY2 = Mid(verx1, pos + 1)
                        verx1 = .DataGridOggetti(11, Contatore).Value
                        pos = InStr(verx1, ";")
                        ParX2 = Mid(verx1, 1, pos - 1) : ParD = Mid(verx1, pos + 1)

                        verx1 = .DataGridOggetti(11, Contatore).Value
                        pos = InStr(verx1, ";")
                        ParX2 = Mid(verx1, 1, pos - 1) : ParD = Mid(verx1, pos + 1)
                        ' Column 12 gives the fourth vertex.
                        verx1 = .DataGridOggetti(12, Contatore).Value
                        pos = InStr(verx1, ";")
                        ParZ1 = Mid(verx1, 1, pos - 1) : ParZ2 = Mid(verx1, pos + 1)

                        For jContatore = 0 To NumeroParametri - 1
                            Fx = Replace(Fx, FrmDefFunz.DataGridParametri.Item(0, jContatore).Value, "(" & FrmDefFunz.DataGridParametri.Item(4, jContatore).Value.ToString & ")")
                            Fy = Replace(Fy, FrmDefFunz.DataGridParametri.Item(0, jContatore).Value, "(" & FrmDefFunz.DataGridParametri.Item(4, jContatore).Value.ToString & ")")
                            ParY1 = Replace(ParY1, FrmDefFunz.DataGridParametri.Item(0, jContatore).Value, "(" & FrmDefFunz.DataGridParametri.Item(4, jContatore).Value.ToString & ")")
                            ParY2 = Replace(ParY2, FrmDefFunz.DataGridParametri.Item(0, jContatore).Value, "(" & FrmDefFunz.DataGridParametri.Item(4, jContatore).Value.ToString & ")")
                            ParX2 = Replace(ParX2, FrmDefFunz.DataGridParametri.Item(0, jContatore).Value, "(" & FrmDefFunz.DataGridParametri.Item(4, jContatore).Value.ToString & ")")
                            ParD = Replace(ParD, FrmDefFunz.DataGridParametri.Item(0, jContatore).Value, "(" & FrmDefFunz.DataGridParametri.Item(4, jContatore).Value.ToString & ")")
                            ParZ1 = Replace(ParZ1, FrmDefFunz.DataGridParametri.Item(0, jContatore).Value, "(" & FrmDefFunz.DataGridParametri.Item(4, jContatore).Value.ToString & ")")
                            ParZ2 = Replace(ParZ2, FrmDefFunz.DataGridParametri.Item(0, jContatore).Value, "(" & FrmDefFunz.DataGridParametri.Item(4, jContatore).Value.ToString & ")")
                        Next
                        ' The four vertices are the "x;y" pairs in columns 8, 9, 11 and 12.
                        pos = 0 : Fx = valuta(Fx, "1") : pos = pos + Errore_Parser : Fy = valuta(Fy, "1") : pos = pos + Errore_Parser
                        ParY1 = valuta(ParY1, "1") : pos = pos + Errore_Parser : ParY2 = valuta(ParY2, "1") : pos = pos + Errore_Parser
                        ParX2 = valuta(ParX2, "1") : pos = pos + Errore_Parser : ParD = valuta(ParD, "1") : pos = pos + Errore_Parser
                        ParZ1 = valuta(ParZ1, "1") : pos = pos + Errore_Parser : ParZ2 = valuta(ParZ2, "1") : pos = pos + Errore_Parser
                        If pos = 0 Then
                            ' The vertices are passed in the order of their columns, followed by
                            ' colour and columns 2, 3, 14 and 15.
                            TracciaQuad(Fx, Fy, ParY1, ParY2, ParX2, ParD, ParZ1, ParZ2,
                                       .DataGridOggetti(0, Contatore).Value, .DataGridOggetti(2, Contatore).Value,
                                       .DataGridOggetti(3, Contatore).Value, .DataGridOggetti(14, Contatore).Value, .DataGridOggetti(15, Contatore).Value)
                        End If

                    ElseIf Fy = "VETPROIEZ" Then

                        ' VETPROIEZ reads v from column 8, u from column 9 and the base point from
                        ' column 11, each as "x;y".
                        verx1 = .DataGridOggetti(8, Contatore).Value
                        pos = InStr(verx1, ";")
                        Fx = Mid(verx1, 1, pos - 1) : Fy = Mid(verx1, pos + 1)
                        verx1 = .DataGridOggetti(9, Contatore).Value
                        pos = InStr(verx1, ";")
                        ParY1 = Mid(verx1, 1, pos - 1) : ParY2 = Mid(verx1, pos + 1)
                        verx1 = .DataGridOggetti(11, Contatore).Value
                        pos = InStr(verx1, ";")
                        ParX2 = Mid(verx1, 1, pos - 1) : ParD = Mid(verx1, pos + 1)

                        For jContatore = 0 To NumeroParametri - 1
                            Fx = Replace(Fx, FrmDefFunz.DataGridParametri.Item(0, jContatore).Value, "(" & FrmDefFunz.DataGridParametri.Item(4, jContatore).Value.ToString & ")")
                            Fy = Replace(Fy, FrmDefFunz.DataGridParametri.Item(0, jContatore).Value, "(" & FrmDefFunz.DataGridParametri.Item(4, jContatore).Value.ToString & ")")
                            ParY1 = Replace(ParY1, FrmDefFunz.DataGridParametri.Item(0, jContatore).Value, "(" & FrmDefFunz.DataGridParametri.Item(4, jContatore).Value.ToString & ")")
                            ParY2 = Replace(ParY2, FrmDefFunz.DataGridParametri.Item(0, jContatore).Value, "(" & FrmDefFunz.DataGridParametri.Item(4, jContatore).Value.ToString & ")")
                            ParX2 = Replace(ParX2, FrmDefFunz.DataGridParametri.Item(0, jContatore).Value, "(" & FrmDefFunz.DataGridParametri.Item(4, jContatore).Value.ToString & ")")
                            ParD = Replace(ParD, FrmDefFunz.DataGridParametri.Item(0, jContatore).Value, "(" & FrmDefFunz.DataGridParametri.Item(4, jContatore).Value.ToString & ")")
                        Next
                        pos = 0 : Fx = valuta(Fx, "1") : pos = pos + Errore_Parser : Fy = valuta(Fy, "1") : pos = pos + Errore_Parser
                        ParY1 = valuta(ParY1, "1") : pos = pos + Errore_Parser : ParY2 = valuta(ParY2, "1") : pos = pos + Errore_Parser
                        ParX2 = valuta(ParX2, "1") : pos = pos + Errore_Parser : ParD = valuta(ParD, "1") : pos = pos + Errore_Parser
                        If pos = 0 Then
                            ' A zero u has no direction to project on, so Continue For moves to
                            ' the next row before the division. Any nonzero length works, since
                            ' dividing by |u|² cancels it: u = (0;2) with v = (3;1) gives (0;1).
                            If ParY1 ^ 2 + ParY2 ^ 2 = 0 Then Continue For
                            ' This is the projection of v = (col 8 pair) onto u = (col 9 pair):
                            ' u·(v·u)/|u|². It is drawn from the point in column 11. Example: v =
                            ' (3;1), u = (1;0) gives (3;0).
                            TracciaVettore(ParX2, ParD, ParY1 * (Fx * ParY1 + Fy * ParY2) / (ParY1 ^ 2 + ParY2 ^ 2), ParY2 * (Fx * ParY1 + Fy * ParY2) / (ParY1 ^ 2 + ParY2 ^ 2),
                                           .DataGridOggetti(0, Contatore).Value,
                                           .DataGridOggetti(2, Contatore).Value, .DataGridOggetti(3, Contatore).Value,
                                           .DataGridOggetti(15, Contatore).Value)
                        End If

                    ElseIf Fy = "VETQ" Then

                        ' VETQ reads the same three cells as VETPROIEZ.
                        verx1 = .DataGridOggetti(8, Contatore).Value
                        pos = InStr(verx1, ";")
                        Fx = Mid(verx1, 1, pos - 1) : Fy = Mid(verx1, pos + 1)
                        verx1 = .DataGridOggetti(9, Contatore).Value
                        pos = InStr(verx1, ";")
                        ParY1 = Mid(verx1, 1, pos - 1) : ParY2 = Mid(verx1, pos + 1)
                        verx1 = .DataGridOggetti(11, Contatore).Value
                        pos = InStr(verx1, ";")
                        ParX2 = Mid(verx1, 1, pos - 1) : ParD = Mid(verx1, pos + 1)

                        For jContatore = 0 To NumeroParametri - 1
                            Fx = Replace(Fx, FrmDefFunz.DataGridParametri.Item(0, jContatore).Value, "(" & FrmDefFunz.DataGridParametri.Item(4, jContatore).Value.ToString & ")")
                            Fy = Replace(Fy, FrmDefFunz.DataGridParametri.Item(0, jContatore).Value, "(" & FrmDefFunz.DataGridParametri.Item(4, jContatore).Value.ToString & ")")
                            ParY1 = Replace(ParY1, FrmDefFunz.DataGridParametri.Item(0, jContatore).Value, "(" & FrmDefFunz.DataGridParametri.Item(4, jContatore).Value.ToString & ")")
                            ParY2 = Replace(ParY2, FrmDefFunz.DataGridParametri.Item(0, jContatore).Value, "(" & FrmDefFunz.DataGridParametri.Item(4, jContatore).Value.ToString & ")")
                            ParX2 = Replace(ParX2, FrmDefFunz.DataGridParametri.Item(0, jContatore).Value, "(" & FrmDefFunz.DataGridParametri.Item(4, jContatore).Value.ToString & ")")
                            ParD = Replace(ParD, FrmDefFunz.DataGridParametri.Item(0, jContatore).Value, "(" & FrmDefFunz.DataGridParametri.Item(4, jContatore).Value.ToString & ")")
                        Next
                        pos = 0 : Fx = valuta(Fx, "1") : pos = pos + Errore_Parser : Fy = valuta(Fy, "1") : pos = pos + Errore_Parser
                        ParY1 = valuta(ParY1, "1") : pos = pos + Errore_Parser : ParY2 = valuta(ParY2, "1") : pos = pos + Errore_Parser
                        ParX2 = valuta(ParX2, "1") : pos = pos + Errore_Parser : ParD = valuta(ParD, "1") : pos = pos + Errore_Parser
                        If pos = 0 Then
                            ' Example with a longer u: u = (0;2) and v = (3;1) give (3;0).
                            If ParY1 ^ 2 + ParY2 ^ 2 = 0 Then Continue For
                            ' This is the component of v perpendicular to u, that is v minus its
                            ' projection on u. Example: v = (3;1), u = (1;0) gives (0;1). Added to
                            ' the VETPROIEZ result with the same v and u, it gives back v.
                            TracciaVettore(ParX2, ParD, ParY2 * (Fx * ParY2 - Fy * ParY1) / (ParY1 ^ 2 + ParY2 ^ 2), ParY1 * (Fy * ParY1 - Fx * ParY2) / (ParY1 ^ 2 + ParY2 ^ 2),
                                           .DataGridOggetti(0, Contatore).Value,
                                           .DataGridOggetti(2, Contatore).Value, .DataGridOggetti(3, Contatore).Value,
                                           .DataGridOggetti(15, Contatore).Value)
                        End If

                    ElseIf Fy = "ORBITA1D" Then
                        ' All cells are passed as stored; this routine receives them without
                        ' parameter substitution.
                        TracciaOrbita1D(.DataGridOggetti(8, Contatore).Value,
                                        .DataGridOggetti(0, Contatore).Value,
                                        .DataGridOggetti(2, Contatore).Value, .DataGridOggetti(3, Contatore).Value,
                                        .DataGridOggetti(9, Contatore).Value,
                                        .DataGridOggetti(11, Contatore).Value, .DataGridOggetti(12, Contatore).Value,
                                        .DataGridOggetti(13, Contatore).Value, .DataGridOggetti(15, Contatore).Value,
                                        .DataGridOggetti(16, Contatore).Value)

                    ElseIf Fy = "PLURIRETTANGOLO" Then
                        ' The five data cells 8, 9, 11, 12 and 13 are passed as stored, followed
                        ' by columns 0, 2 and 14.
                        TracciaPlurirettangolo(.DataGridOggetti(8, Contatore).Value,
                                               .DataGridOggetti(9, Contatore).Value,
                                               .DataGridOggetti(11, Contatore).Value,
                                               .DataGridOggetti(12, Contatore).Value,
                                               .DataGridOggetti(13, Contatore).Value,
                                               .DataGridOggetti(0, Contatore).Value,
                                               .DataGridOggetti(2, Contatore).Value,
                                               .DataGridOggetti(14, Contatore).Value)

                    ElseIf Fy = "ORBITA2D" Then
                        ' ORBITA2D splits column 8 into two map expressions, which receive
                        ' parameters but stay unevaluated.
                        verx1 = .DataGridOggetti(8, Contatore).Value
                        pos = InStr(verx1, ";")
                        Fx = Mid(verx1, 1, pos - 1) : Fy = Mid(verx1, pos + 1)
                        verx1 = .DataGridOggetti(9, Contatore).Value
                        pos = InStr(verx1, ";")
                        ParY1 = Mid(verx1, 1, pos - 1) : ParY2 = Mid(verx1, pos + 1)
                        ' Columns 11, 12 and 16 are copied as stored; column 16 is passed last in
                        ' the call.
                        ParDY1 = .DataGridOggetti(11, Contatore).Value
                        ParDX2 = .DataGridOggetti(16, Contatore).Value
                        ParDY2 = .DataGridOggetti(12, Contatore).Value
                        verx1 = .DataGridOggetti(13, Contatore).Value
                        pos = InStr(verx1, ";")
                        ' Column 13 splits into two parts at its first ";".
                        ParZ1 = Mid(verx1, 1, pos - 1) : ParZ2 = Mid(verx1, pos + 1)
                        For jContatore = 0 To NumeroParametri - 1
                            Fx = Replace(Fx, FrmDefFunz.DataGridParametri.Item(0, jContatore).Value, "(" & FrmDefFunz.DataGridParametri.Item(4, jContatore).Value.ToString & ")")
                            Fy = Replace(Fy, FrmDefFunz.DataGridParametri.Item(0, jContatore).Value, "(" & FrmDefFunz.DataGridParametri.Item(4, jContatore).Value.ToString & ")")
                            ParY1 = Replace(ParY1, FrmDefFunz.DataGridParametri.Item(0, jContatore).Value, "(" & FrmDefFunz.DataGridParametri.Item(4, jContatore).Value.ToString & ")")
                            ParY2 = Replace(ParY2, FrmDefFunz.DataGridParametri.Item(0, jContatore).Value, "(" & FrmDefFunz.DataGridParametri.Item(4, jContatore).Value.ToString & ")")
                        Next
                        pos = 0 : ParY1 = valuta(ParY1, "1") : pos = pos + Errore_Parser : ParY2 = valuta(ParY2, "1") : pos = pos + Errore_Parser
                        If pos = 0 Then
                            ' Columns 11, 12 and 16 and both parts of column 13 are passed as
                            ' stored text. Only the starting pair from column 9 receives
                            ' parameters and is evaluated.
                            TracciaOrbita2D(Fx, Fy,
                                            .DataGridOggetti(0, Contatore).Value, .DataGridOggetti(2, Contatore).Value, .DataGridOggetti(3, Contatore).Value,
                                            ParY1, ParY2, ParDY1, ParDY2, ParZ1, ParZ2,
                                            .DataGridOggetti(15, Contatore).Value, ParDX2)
                        End If

                    ElseIf Fy = "DIAG ORBITE" Then
                        ' The window is locked before the diagram is computed. The controls that
                        ' could start another redraw, plus minimize and maximize, stay disabled
                        ' until a later call finds MinimizeBox False and re-enables them.
                        FrmGrafico.ElaborazioneLunga = True
                        FrmGrafico.PulsTraslSxVeloce.Enabled = False
                        FrmGrafico.PulsTraslDxVeloce.Enabled = False
                        FrmGrafico.PulsAlt.Enabled = False
                        FrmGrafico.MinimizeBox = False
                        FrmGrafico.MaximizeBox = False


                        ' The diagram reads its map from column 8 and one value from column 9,
                        ' which is evaluated without parameter substitution.
                        verx1 = .DataGridOggetti(8, Contatore).Value
                        ParY1 = .DataGridOggetti(9, Contatore).Value
                        qy = .DataGridOggetti(11, Contatore).Value
                        pos = InStr(qy, ";")
                        ParZ1 = Mid(qy, 1, pos - 1) : ParZ2 = Mid(qy, pos + 1)
                        ' Column 12 is evaluated below as a single value.
                        ParD = .DataGridOggetti(12, Contatore).Value
                        qy = .DataGridOggetti(13, Contatore).Value
                        pos = InStr(qy, ";")
                        ParD1 = Mid(qy, 1, pos - 1) : ParD2 = Mid(qy, pos + 1)
                        ' The map expression in column 8 stays as text. Column 11 is a "from;to"
                        ' pair that is evaluated. The two parts of column 13 are passed as stored
                        ' text.
                        pos = 0 : ParY1 = valuta(ParY1, "1") : pos = pos + Errore_Parser : ParZ1 = valuta(ParZ1, "1") : pos = pos + Errore_Parser
                        ParZ2 = valuta(ParZ2, "1") : pos = pos + Errore_Parser : ParD = valuta(ParD, "1") : pos = pos + Errore_Parser
                        If pos = 0 Then
                            ' The lock stays on even when an evaluation fails and nothing is
                            ' drawn, because it was set before the checks.
                            TracciaDiagOrbite(verx1, ParY1, .DataGridOggetti(0, Contatore).Value, .DataGridOggetti(2, Contatore).Value, .DataGridOggetti(3, Contatore).Value, ParZ1, ParZ2, ParD, ParD1, ParD2)
                        End If


                    ElseIf Fy = "DIAG ORBITE X0" Then
                        ' Same lock as the other diagram branch; it is released only at the start
                        ' of a later TracciaTutto.
                        FrmGrafico.ElaborazioneLunga = True
                        FrmGrafico.PulsTraslSxVeloce.Enabled = False
                        FrmGrafico.PulsTraslDxVeloce.Enabled = False
                        FrmGrafico.PulsAlt.Enabled = False
                        FrmGrafico.MinimizeBox = False
                        FrmGrafico.MaximizeBox = False

                        ' The map in column 8 is passed as text, without substitution or
                        ' evaluation.
                        verx1 = .DataGridOggetti(8, Contatore).Value
                        qy = .DataGridOggetti(11, Contatore).Value
                        pos = InStr(qy, ";")
                        ParZ1 = Mid(qy, 1, pos - 1) : ParZ2 = Mid(qy, pos + 1)
                        ParD = .DataGridOggetti(12, Contatore).Value
                        qy = .DataGridOggetti(13, Contatore).Value
                        pos = InStr(qy, ";")
                        ParD1 = Mid(qy, 1, pos - 1) : ParD2 = Mid(qy, pos + 1)
                        ' This is the same layout as the other diagram branch, but without a
                        ' column 9 value.
                        pos = 0 : ParZ1 = valuta(ParZ1, "1") : pos = pos + Errore_Parser : ParZ2 = valuta(ParZ2, "1") : pos = pos + Errore_Parser
                        ParD = valuta(ParD, "1") : pos = pos + Errore_Parser
                        If pos = 0 Then
                            ' Only column 0 accompanies the values here; columns 2 and 3 are not
                            ' passed to this routine.
                            TracciaDiagOrbiteX0(verx1, .DataGridOggetti(0, Contatore).Value, ParZ1, ParZ2, ParD, ParD1, ParD2)
                        End If

                    ElseIf Fy = "SOMME PARZIALI" Then
                        ' The cells are passed as stored, without substitution.
                        TracciaSommeParziali(.DataGridOggetti(11, Contatore).Value,
                                             .DataGridOggetti(12, Contatore).Value,
                                             .DataGridOggetti(0, Contatore).Value,
                                             .DataGridOggetti(2, Contatore).Value, .DataGridOggetti(3, Contatore).Value,
                                             .DataGridOggetti(10, Contatore).Value, .DataGridOggetti(15, Contatore).Value)

                    ElseIf Fy = "SPLINE" Then
                        ' SPLINE passes its data cell, column 8, as stored, with column 9 and the
                        ' style columns.
                        TracciaSpline(.DataGridOggetti(8, Contatore).Value,
                                       .DataGridOggetti(0, Contatore).Value,
                                       .DataGridOggetti(2, Contatore).Value, .DataGridOggetti(3, Contatore).Value,
                                       .DataGridOggetti(9, Contatore).Value, .DataGridOggetti(15, Contatore).Value)

                    ElseIf Fy = "DISPERSIONE" Then
                        ' DISPERSIONE also passes column 10, which the spline row does not.
                        TracciaDispersione(.DataGridOggetti(8, Contatore).Value,
                                       .DataGridOggetti(0, Contatore).Value,
                                       .DataGridOggetti(2, Contatore).Value, .DataGridOggetti(3, Contatore).Value,
                                       .DataGridOggetti(10, Contatore).Value,
                                       .DataGridOggetti(9, Contatore).Value,
                                       .DataGridOggetti(15, Contatore).Value)

                    ElseIf Fy = "RETTAREGRES" Then
                        ' The regression branches pass their cells as stored, without
                        ' substitution.
                        TracciaRettaRegres(.DataGridOggetti(8, Contatore).Value,
                                           .DataGridOggetti(0, Contatore).Value,
                                           .DataGridOggetti(2, Contatore).Value, .DataGridOggetti(3, Contatore).Value,
                                           .DataGridOggetti(10, Contatore).Value,
                                           .DataGridOggetti(9, Contatore).Value,
                                           .DataGridOggetti(11, Contatore).Value,
                                           .DataGridOggetti(12, Contatore).Value,
                                           .DataGridOggetti(13, Contatore).Value,
                                           .DataGridOggetti(14, Contatore).Value,
                                           .DataGridOggetti(15, Contatore).Value)
                    ElseIf Fy = "PARABREGRES" Then
                        TracciaParabolaRegres(.DataGridOggetti(8, Contatore).Value,
                                           .DataGridOggetti(0, Contatore).Value,
                                           .DataGridOggetti(2, Contatore).Value, .DataGridOggetti(3, Contatore).Value,
                                           .DataGridOggetti(10, Contatore).Value,
                                           .DataGridOggetti(9, Contatore).Value,
                                           .DataGridOggetti(11, Contatore).Value,
                                           .DataGridOggetti(12, Contatore).Value,
                                           .DataGridOggetti(13, Contatore).Value,
                                           .DataGridOggetti(14, Contatore).Value,
                                           .DataGridOggetti(15, Contatore).Value)
                    ElseIf Fy = "CUBICAREGRES" Then
                        ' Going by TracciaCubicaRegres, the cells land as: column 8 the "x|y;"
                        ' data, 0 colour, 2 width, 3 dash style, 10 point radius, 9 show points,
                        ' 11 centroid, 12 residual segments, 13 residual squares, 14 square
                        ' opacity and 15 rendering.
                        TracciaCubicaRegres(.DataGridOggetti(8, Contatore).Value,
                                           .DataGridOggetti(0, Contatore).Value,
                                           .DataGridOggetti(2, Contatore).Value, .DataGridOggetti(3, Contatore).Value,
                                           .DataGridOggetti(10, Contatore).Value,
                                           .DataGridOggetti(9, Contatore).Value,
                                           .DataGridOggetti(11, Contatore).Value,
                                           .DataGridOggetti(12, Contatore).Value,
                                           .DataGridOggetti(13, Contatore).Value,
                                           .DataGridOggetti(14, Contatore).Value,
                                           .DataGridOggetti(15, Contatore).Value)

                    ElseIf Fy = "REGRESESP" Then
                        ' REGRESESP passes the same eleven cells in the same order as the other
                        ' regression rows.
                        TracciaRegresEsp(.DataGridOggetti(8, Contatore).Value,
                                           .DataGridOggetti(0, Contatore).Value,
                                           .DataGridOggetti(2, Contatore).Value, .DataGridOggetti(3, Contatore).Value,
                                           .DataGridOggetti(10, Contatore).Value,
                                           .DataGridOggetti(9, Contatore).Value,
                                           .DataGridOggetti(11, Contatore).Value,
                                           .DataGridOggetti(12, Contatore).Value,
                                           .DataGridOggetti(13, Contatore).Value,
                                           .DataGridOggetti(14, Contatore).Value,
                                           .DataGridOggetti(15, Contatore).Value)

                    ElseIf Fy = "REGRESLOG" Then
                        TracciaRegresLog(.DataGridOggetti(8, Contatore).Value,
                                           .DataGridOggetti(0, Contatore).Value,
                                           .DataGridOggetti(2, Contatore).Value, .DataGridOggetti(3, Contatore).Value,
                                           .DataGridOggetti(10, Contatore).Value,
                                           .DataGridOggetti(9, Contatore).Value,
                                           .DataGridOggetti(11, Contatore).Value,
                                           .DataGridOggetti(12, Contatore).Value,
                                           .DataGridOggetti(13, Contatore).Value,
                                           .DataGridOggetti(14, Contatore).Value,
                                           .DataGridOggetti(15, Contatore).Value)

                    ElseIf Fy = "REGRESFPOT" Then
                        TracciaRegresFPot(.DataGridOggetti(8, Contatore).Value,
                                           .DataGridOggetti(0, Contatore).Value,
                                           .DataGridOggetti(2, Contatore).Value, .DataGridOggetti(3, Contatore).Value,
                                           .DataGridOggetti(10, Contatore).Value,
                                           .DataGridOggetti(9, Contatore).Value,
                                           .DataGridOggetti(11, Contatore).Value,
                                           .DataGridOggetti(12, Contatore).Value,
                                           .DataGridOggetti(13, Contatore).Value,
                                           .DataGridOggetti(14, Contatore).Value,
                                           .DataGridOggetti(15, Contatore).Value)

                    ElseIf Fy = "TESTO" Then
                        ' TESTO reads the position expressions from columns 8 and 9.
                        verx1 = .DataGridOggetti(8, Contatore).Value
                        ParY1 = .DataGridOggetti(9, Contatore).Value
                        For jContatore = 0 To NumeroParametri - 1
                            verx1 = Replace(verx1, FrmDefFunz.DataGridParametri.Item(0, jContatore).Value, "(" & FrmDefFunz.DataGridParametri.Item(4, jContatore).Value.ToString & ")")
                            ParY1 = Replace(ParY1, FrmDefFunz.DataGridParametri.Item(0, jContatore).Value, "(" & FrmDefFunz.DataGridParametri.Item(4, jContatore).Value.ToString & ")")
                        Next
                        ' Only the position is evaluated. The text and the two style cells, 12 and
                        ' 13, are passed as stored.
                        pos = 0 : verx1 = valuta(verx1, "1") : pos = pos + Errore_Parser : ParY1 = valuta(ParY1, "1") : pos = pos + Errore_Parser
                        If pos = 0 Then
                            ' Column 11 is the text to draw; columns 12 and 13 are the two style
                            ' cells.
                            TracciaTesto(
                                verx1, ParY1,
                                .DataGridOggetti(11, Contatore).Value, .DataGridOggetti(0, Contatore).Value,
                                .DataGridOggetti(12, Contatore).Value, .DataGridOggetti(13, Contatore).Value)
                        End If

                    ElseIf Fy = "ESPRESSIONE" Then
                        ' ESPRESSIONE reads the position from columns 8 and 9 and, below, the
                        ' expression to display.
                        verx1 = .DataGridOggetti(8, Contatore).Value
                        ParY1 = .DataGridOggetti(9, Contatore).Value
                        ' Column 13 holds the expression whose value is displayed. It receives
                        ' parameters and is evaluated like the position.
                        CopMappe = .DataGridOggetti(13, Contatore).Value
                        For jContatore = 0 To NumeroParametri - 1
                            verx1 = Replace(verx1, FrmDefFunz.DataGridParametri.Item(0, jContatore).Value, "(" & FrmDefFunz.DataGridParametri.Item(4, jContatore).Value.ToString & ")")
                            ParY1 = Replace(ParY1, FrmDefFunz.DataGridParametri.Item(0, jContatore).Value, "(" & FrmDefFunz.DataGridParametri.Item(4, jContatore).Value.ToString & ")")
                            CopMappe = Replace(CopMappe, FrmDefFunz.DataGridParametri.Item(0, jContatore).Value, "(" & FrmDefFunz.DataGridParametri.Item(4, jContatore).Value.ToString & ")")
                        Next
                        pos = 0 : verx1 = valuta(verx1, "1") : pos = pos + Errore_Parser : ParY1 = valuta(ParY1, "1") : pos = pos + Errore_Parser
                        CopMappe = valuta(CopMappe, "1") : pos = pos + Errore_Parser
                        ' This writes back into the grid, not into a copy. A prefix of "0" is
                        ' permanently stored as empty, even when the evaluation below fails.
                        If .DataGridOggetti(12, Contatore).Value = "0" Then .DataGridOggetti(12, Contatore).Value = ""
                        If pos = 0 Then

                            ' Column 11 and the possibly cleared column 12 are passed before the
                            ' evaluated value, then the colour.
                            TracciaEspressione(verx1, ParY1,
                                .DataGridOggetti(11, Contatore).Value, .DataGridOggetti(12, Contatore).Value, CopMappe,
                                .DataGridOggetti(0, Contatore).Value)
                        End If

                    ElseIf Fy = "POLIREG" Then
                        ' POLIREG reads five cells, columns 8, 9, 11, 12 and 13, and all five must
                        ' evaluate.
                        verx1 = .DataGridOggetti(8, Contatore).Value
                        ParY1 = .DataGridOggetti(9, Contatore).Value
                        ParY2 = .DataGridOggetti(11, Contatore).Value
                        ParD = .DataGridOggetti(12, Contatore).Value
                        TipoCurvInt = .DataGridOggetti(13, Contatore).Value
                        For jContatore = 0 To NumeroParametri - 1
                            verx1 = Replace(verx1, FrmDefFunz.DataGridParametri.Item(0, jContatore).Value, "(" & FrmDefFunz.DataGridParametri.Item(4, jContatore).Value.ToString & ")")
                            ParY1 = Replace(ParY1, FrmDefFunz.DataGridParametri.Item(0, jContatore).Value, "(" & FrmDefFunz.DataGridParametri.Item(4, jContatore).Value.ToString & ")")
                            ParY2 = Replace(ParY2, FrmDefFunz.DataGridParametri.Item(0, jContatore).Value, "(" & FrmDefFunz.DataGridParametri.Item(4, jContatore).Value.ToString & ")")
                            ParD = Replace(ParD, FrmDefFunz.DataGridParametri.Item(0, jContatore).Value, "(" & FrmDefFunz.DataGridParametri.Item(4, jContatore).Value.ToString & ")")
                            TipoCurvInt = Replace(TipoCurvInt, FrmDefFunz.DataGridParametri.Item(0, jContatore).Value, "(" & FrmDefFunz.DataGridParametri.Item(4, jContatore).Value.ToString & ")")
                        Next
                        ' Column 13 is evaluated and passed in TipoCurvInt, which here holds a
                        ' numeric value, not a curve mode.
                        pos = 0 : verx1 = valuta(verx1, "1") : pos = pos + Errore_Parser : ParY1 = valuta(ParY1, "1") : pos = pos + Errore_Parser
                        ParY2 = valuta(ParY2, "1") : pos = pos + Errore_Parser : ParD = valuta(ParD, "1") : pos = pos + Errore_Parser
                        TipoCurvInt = valuta(TipoCurvInt, "1") : pos = pos + Errore_Parser
                        If pos = 0 Then
                            ' The five evaluated values are passed first, then colour and the
                            ' style columns 2, 3, 14 and 15.
                            TracciaPoliReg(verx1, ParY1, ParY2, ParD, TipoCurvInt, .DataGridOggetti(0, Contatore).Value,
                                           .DataGridOggetti(2, Contatore).Value, .DataGridOggetti(3, Contatore).Value, .DataGridOggetti(14, Contatore).Value, .DataGridOggetti(15, Contatore).Value)
                        End If

                    ElseIf Fy = "DOMINIOX" Then
                        ' DOMINIOX passes columns 8, 9, 11 and 12 as stored, then colour and
                        ' column 15.
                        TracciaDominioX(.DataGridOggetti(8, Contatore).Value,
                                        .DataGridOggetti(9, Contatore).Value,
                                        .DataGridOggetti(11, Contatore).Value,
                                        .DataGridOggetti(12, Contatore).Value,
                                        .DataGridOggetti(0, Contatore).Value,
                                        .DataGridOggetti(15, Contatore).Value)

                    ElseIf Fy = "DOMINIOY" Then
                        ' DOMINIOY passes the same cells as DOMINIOX.
                        TracciaDominioY(.DataGridOggetti(8, Contatore).Value,
                                        .DataGridOggetti(9, Contatore).Value,
                                        .DataGridOggetti(11, Contatore).Value,
                                        .DataGridOggetti(12, Contatore).Value,
                                        .DataGridOggetti(0, Contatore).Value,
                                        .DataGridOggetti(15, Contatore).Value)

                    ElseIf Fy = "DOMINIOPOLARE" Then
                        ' The polar and elliptic domain rows add columns 13 and 16 after the cells
                        ' the other two pass.
                        TracciaDominioPolare(.DataGridOggetti(8, Contatore).Value,
                                        .DataGridOggetti(9, Contatore).Value,
                                        .DataGridOggetti(11, Contatore).Value,
                                        .DataGridOggetti(12, Contatore).Value,
                                        .DataGridOggetti(0, Contatore).Value,
                                        .DataGridOggetti(15, Contatore).Value,
                                        .DataGridOggetti(13, Contatore).Value,
                                        .DataGridOggetti(16, Contatore).Value)

                    ElseIf Fy = "DOMINIOELLITTICO" Then
                        TracciaDominioEllittico(.DataGridOggetti(8, Contatore).Value,
                                        .DataGridOggetti(9, Contatore).Value,
                                        .DataGridOggetti(11, Contatore).Value,
                                        .DataGridOggetti(12, Contatore).Value,
                                        .DataGridOggetti(0, Contatore).Value,
                                        .DataGridOggetti(15, Contatore).Value,
                                        .DataGridOggetti(13, Contatore).Value,
                                        .DataGridOggetti(16, Contatore).Value)

                    ElseIf Fy = "GRADIENTE" Then
                        ' GRADIENTE reads the function from column 8 and the point (col 9; col
                        ' 11).
                        verx1 = .DataGridOggetti(8, Contatore).Value
                        ParY1 = .DataGridOggetti(9, Contatore).Value
                        ParY2 = .DataGridOggetti(11, Contatore).Value
                        ParD = .DataGridOggetti(12, Contatore).Value
                        ' The scale in column 12 is evaluated before the parameter loop, so it
                        ' never sees parameters, and its error flag is lost because pos is reset
                        ' to 0 below.
                        ParD = valuta(ParD, "1")
                        ' Column 13 chooses the label content and column 16 whether a label is
                        ' drawn; both stay raw text and are compared as strings.
                        ParDX1 = .DataGridOggetti(13, Contatore).Value
                        ParDY1 = .DataGridOggetti(16, Contatore).Value
                        ' Colour and the two style cells are copied out here because the arrow and
                        ' the label calls below both need them.
                        pfscolor = .DataGridOggetti(0, Contatore).Value
                        ParX1 = .DataGridOggetti(2, Contatore).Value
                        ParX2 = .DataGridOggetti(3, Contatore).Value
                        For jContatore = 0 To NumeroParametri - 1
                            verx1 = Replace(verx1, FrmDefFunz.DataGridParametri.Item(0, jContatore).Value, "(" & FrmDefFunz.DataGridParametri.Item(4, jContatore).Value.ToString & ")")
                            ParY1 = Replace(ParY1, FrmDefFunz.DataGridParametri.Item(0, jContatore).Value, "(" & FrmDefFunz.DataGridParametri.Item(4, jContatore).Value.ToString & ")")
                            ParY2 = Replace(ParY2, FrmDefFunz.DataGridParametri.Item(0, jContatore).Value, "(" & FrmDefFunz.DataGridParametri.Item(4, jContatore).Value.ToString & ")")
                        Next
                        pos = 0 : ParY1 = valuta(ParY1, "1") : pos = pos + Errore_Parser : ParY2 = valuta(ParY2, "1") : pos = pos + Errore_Parser
                        ' The partial derivative in x is a central difference with h = 0,0000001.
                        ' y is fixed at the point's ordinate and x is shifted by h either side.
                        ' Example: f = x^2+y^2 at (1;2) gives about 2.
                        t0 = Replace(verx1, "y", "(" & ParY2 & ")") : tn = Replace(t0, "x", "(" & ParY1 & "+0,0000001)")
                        ' qx is reused here to hold f(x-h; y).
                        qx = Replace(t0, "x", "(" & ParY1 & "-0,0000001)")
                        expre = "(" & tn & "-(" & qx & "))/0,0000002"
                        ' The difference quotient is multiplied by ParD inside the same
                        ' evaluation, so the drawn arrow is the gradient scaled by ParD. ParD
                        ' itself was evaluated straight from column 12, without parameter
                        ' substitution.
                        expre = valuta(expre & "*(" & ParD & ")", "1") : pos = pos + Errore_Parser
                        ' This is the partial in y, with x fixed and y shifted. For f = x^2+y^2 at
                        ' (1;2) it gives about 4. With ParD = 1 the arrow then runs from (1;2) to
                        ' (3;6).
                        t0 = Replace(verx1, "x", "(" & ParY1 & ")") : tn = Replace(t0, "y", "(" & ParY2 & "+0,0000001)")
                        qx = Replace(t0, "y", "(" & ParY2 & "-0,0000001)")
                        expre2 = "(" & tn & "-(" & qx & "))/0,0000002"
                        ' Both partials are scaled by ParD inside valuta, so expre and expre2 are
                        ' already the arrow's components.
                        expre2 = valuta(expre2 & "*(" & ParD & ")", "1") : pos = pos + Errore_Parser
                        If pos = 0 Then

                            ' The arrow starts at the point (ParY1;ParY2) and its components are
                            ' the scaled partials.
                            TracciaVettore(ParY1, ParY2, expre, expre2, pfscolor,
                                           ParX1, ParX2,
                                           .DataGridOggetti(15, Contatore).Value)
                            ' A label is drawn only when column 16 is "0". Column 13 = "1" shows
                            ' the modulus; any other value shows the two components.
                            If ParDY1 = "0" Then
                                ' Column 13 is compared as text with "1", so a value such as "1.0"
                                ' shows the two components instead of the modulus.
                                If ParDX1 = "1" Then

                                    ' The label sits at the arrow's midpoint. The modulus is
                                    ' divided by ParD to undo the scaling. Example: a gradient of
                                    ' (2;4) gives √20 ≈ 4,47 whatever ParD is.
                                    TracciaEspressione(ParY1 + expre / 2, ParY2 + expre2 / 2, "PICCOLO", "│grad(f)│=", Sqrt(expre ^ 2 + expre2 ^ 2) / ParD, pfscolor)

                                Else
                                    ' The components are also divided by ParD to show the unscaled
                                    ' gradient, with at most four decimals.
                                    t0 = "grad(f)=(" & Format(expre / ParD, "0.####") & "; " & Format(expre2 / ParD, "0.####") & ")"

                                    ' The component label is placed at the arrow's midpoint, like
                                    ' the modulus label.
                                    TracciaTesto(ParY1 + expre / 2, ParY2 + expre2 / 2, t0,
                                                 pfscolor, "PICCOLO", "ALTO")
                                End If
                            End If
                        End If

                    ElseIf Fy = "DERIVATADIR" Then
                        ' DERIVATADIR reads the same cells as GRADIENTE, but here columns 13 and
                        ' 16 are the direction, not label flags.
                        verx1 = .DataGridOggetti(8, Contatore).Value
                        ParY1 = .DataGridOggetti(9, Contatore).Value
                        ParY2 = .DataGridOggetti(11, Contatore).Value
                        ParD = .DataGridOggetti(12, Contatore).Value
                        ' As in the gradient branch, this evaluation runs before substitution and
                        ' its error flag is lost when pos is reset.
                        ParD = valuta(ParD, "1")
                        ParDX1 = .DataGridOggetti(13, Contatore).Value
                        ParDY1 = .DataGridOggetti(16, Contatore).Value
                        pfscolor = .DataGridOggetti(0, Contatore).Value
                        ParX1 = .DataGridOggetti(2, Contatore).Value
                        ParX2 = .DataGridOggetti(3, Contatore).Value
                        For jContatore = 0 To NumeroParametri - 1
                            verx1 = Replace(verx1, FrmDefFunz.DataGridParametri.Item(0, jContatore).Value, "(" & FrmDefFunz.DataGridParametri.Item(4, jContatore).Value.ToString & ")")
                            ParY1 = Replace(ParY1, FrmDefFunz.DataGridParametri.Item(0, jContatore).Value, "(" & FrmDefFunz.DataGridParametri.Item(4, jContatore).Value.ToString & ")")
                            ParY2 = Replace(ParY2, FrmDefFunz.DataGridParametri.Item(0, jContatore).Value, "(" & FrmDefFunz.DataGridParametri.Item(4, jContatore).Value.ToString & ")")
                            ParDX1 = Replace(ParDX1, FrmDefFunz.DataGridParametri.Item(0, jContatore).Value, "(" & FrmDefFunz.DataGridParametri.Item(4, jContatore).Value.ToString & ")")
                            ParDY1 = Replace(ParDY1, FrmDefFunz.DataGridParametri.Item(0, jContatore).Value, "(" & FrmDefFunz.DataGridParametri.Item(4, jContatore).Value.ToString & ")")
                        Next
                        pos = 0 : ParY1 = valuta(ParY1, "1") : pos = pos + Errore_Parser : ParY2 = valuta(ParY2, "1") : pos = pos + Errore_Parser
                        ParDX1 = valuta(ParDX1, "1") : pos = pos + Errore_Parser : ParDY1 = valuta(ParDY1, "1") : pos = pos + Errore_Parser
                        ' These are the same central differences as in the gradient branch, but
                        ' without the ParD factor, because here they feed the directional
                        ' derivative value.
                        t0 = Replace(verx1, "y", "(" & ParY2 & ")") : tn = Replace(t0, "x", "(" & ParY1 & "+0,0000001)")
                        qx = Replace(t0, "x", "(" & ParY1 & "-0,0000001)")
                        expre = "(" & tn & "-(" & qx & "))/0,0000002"
                        expre = valuta(expre, "1") : pos = pos + Errore_Parser
                        t0 = Replace(verx1, "x", "(" & ParY1 & ")") : tn = Replace(t0, "y", "(" & ParY2 & "+0,0000001)")
                        qx = Replace(t0, "y", "(" & ParY2 & "-0,0000001)")
                        expre2 = "(" & tn & "-(" & qx & "))/0,0000002"
                        expre2 = valuta(expre2, "1") : pos = pos + Errore_Parser
                        ' The direction is column 13 and column 16, with parameters substituted.
                        ' It is normalised below, so only its direction matters.
                        ModuloDir = Sqrt(ParDX1 ^ 2 + ParDY1 ^ 2)

                        ' AndAlso stops at the first false part, and the zero-length test keeps
                        ' the divisions below from running when the direction is (0;0).
                        If pos = 0 AndAlso ModuloDir <> 0 Then
                            ' The arrow has length ParD along the unit direction, drawn from the
                            ' point itself.
                            TracciaVettore(ParY1, ParY2, ParDX1 / ModuloDir * ParD, ParDY1 / ModuloDir * ParD, pfscolor,
                                           ParX1, ParX2, .DataGridOggetti(15, Contatore).Value)

                            ' The value is the gradient dotted with the unit direction. Example: f
                            ' = x^2+y^2 at (1;2) with direction (3;4) gives (2·3 + 4·4)/5 = 4,4.
                            ' It is shown at the base point, not at the arrow's midpoint.
                            TracciaEspressione(ParY1, ParY2, "PICCOLO", "∂f/∂u=", expre * ParDX1 / ModuloDir + expre2 * ParDY1 / ModuloDir, pfscolor)

                        End If

                    ElseIf Fy = "PARAB3" Then
                        ' PARAB3 reads six coordinates, from columns 8, 9, 11, 12, 16 and 17, and
                        ' all six must evaluate.
                        verx1 = .DataGridOggetti(8, Contatore).Value
                        ParY1 = .DataGridOggetti(9, Contatore).Value
                        ParY2 = .DataGridOggetti(11, Contatore).Value
                        ParD = .DataGridOggetti(12, Contatore).Value
                        ParX1 = .DataGridOggetti(16, Contatore).Value
                        ParX2 = .DataGridOggetti(17, Contatore).Value
                        For jContatore = 0 To NumeroParametri - 1
                            verx1 = Replace(verx1, FrmDefFunz.DataGridParametri.Item(0, jContatore).Value, "(" & FrmDefFunz.DataGridParametri.Item(4, jContatore).Value.ToString & ")")
                            ParY1 = Replace(ParY1, FrmDefFunz.DataGridParametri.Item(0, jContatore).Value, "(" & FrmDefFunz.DataGridParametri.Item(4, jContatore).Value.ToString & ")")
                            ParY2 = Replace(ParY2, FrmDefFunz.DataGridParametri.Item(0, jContatore).Value, "(" & FrmDefFunz.DataGridParametri.Item(4, jContatore).Value.ToString & ")")
                            ParD = Replace(ParD, FrmDefFunz.DataGridParametri.Item(0, jContatore).Value, "(" & FrmDefFunz.DataGridParametri.Item(4, jContatore).Value.ToString & ")")
                            ParX1 = Replace(ParX1, FrmDefFunz.DataGridParametri.Item(0, jContatore).Value, "(" & FrmDefFunz.DataGridParametri.Item(4, jContatore).Value.ToString & ")")
                            ParX2 = Replace(ParX2, FrmDefFunz.DataGridParametri.Item(0, jContatore).Value, "(" & FrmDefFunz.DataGridParametri.Item(4, jContatore).Value.ToString & ")")
                        Next
                        pos = 0 : verx1 = valuta(verx1, "1") : pos = pos + Errore_Parser : ParY1 = valuta(ParY1, "1") : pos = pos + Errore_Parser
                        ParY2 = valuta(ParY2, "1") : pos = pos + Errore_Parser : ParD = valuta(ParD, "1") : pos = pos + Errore_Parser
                        ParX1 = valuta(ParX1, "1") : pos = pos + Errore_Parser : ParX2 = valuta(ParX2, "1") : pos = pos + Errore_Parser
                        If pos = 0 Then
                            ' The three points are (col 8; col 9), (col 11; col 12) and (col 16;
                            ' col 17). Columns 10, 14, 15 and 13 are passed as stored.
                            TracciaParabPerTrePunti(verx1, ParY1, ParY2, ParD, ParX1, ParX2, .DataGridOggetti(0, Contatore).Value,
                                                    .DataGridOggetti(2, Contatore).Value, .DataGridOggetti(3, Contatore).Value,
                                                    .DataGridOggetti(10, Contatore).Value, .DataGridOggetti(14, Contatore).Value,
                                                    .DataGridOggetti(15, Contatore).Value, .DataGridOggetti(13, Contatore).Value)
                        End If

                    End If
                End If
            Next
            ' This runs once, after every row has been drawn.
            Ritaglia()

        End With


    End Sub


End Module
