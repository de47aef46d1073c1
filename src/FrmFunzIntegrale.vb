''' <summary>
''' Builds and plots a function defined as a constant c plus the integral of an integrand from t1 to
''' x, sampled at evenly spaced points on [t1, t2]. The OK handler checks each input box through the
''' shared Preprocessa and valuta routines. It then adds up Simpson integrals over consecutive
''' subintervals into either the scatter grid of FrmGraficoDispersione or the spline grid of
''' FrmSpline, depending on RadioButton1. The filled grid is flattened into an "x|y;" list and
''' registered as a new object in FrmGrafico, which advances the shared MotoreGrafico.cont_grafici
''' counter. Failures are read from the global Errore_Preprocessore and Errore_Parser codes right
''' after each Preprocessa or valuta call.
''' </summary>
Public Class FrmFunzIntegrale

    Private Sub PulsOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PulsOk.Click

        ' Funzione che traccia il grafico della funzione definita da un integrale, ad esempio
        ' integrale(4/t; 1; x) + 1 con 1 ≤ x ≤ 10
        '
        ' USCITA: grafico della funzione integrale(4/t; 1; x) + 1 nell'intervallo 1 <= x <= 10
        ' Il grafico è rappresentato con una spline cubica oppure mediante segmenti
        ' INPUT: strFunz         - string che contiene la funzione integranda (se presente)
        '        t1,t2           - string che contengono gli estremi di integrazione
        '        n               - numero di punti (e di rettangolini) in cui è suddiviso t1,t2

        Dim t1, t2, n, c As String, funz, listpunti, x_str As String
        Dim x1 As Double, passo As Double, x As Double

        ' The lower bound must be a constant, so any "x" is rejected before parsing. valuta then
        ' reduces it to a number with the variable set to "1", and t1 ends up holding that result
        ' as a string.
        t1 = TextBox_t1.Text
        If InStr(t1, "x") > 0 Then
            MsgBox("Non è lecito utilizzare il simbolo x", MsgBoxStyle.Exclamation)
            TextBox_t1.Focus()
            Exit Sub
        End If
        t1 = Preprocessa(t1)
        If t1 = "" Then
            MsgPreprocessore()
            TextBox_t1.Focus()
            Exit Sub
        End If
        t1 = valuta(t1, "1")
        ' Errore_Parser is read straight after valuta, with no other parser call in between.
        If Errore_Parser > 0 Then
            MsgBox("Errore di sintassi (parser) o errore nei dati", MsgBoxStyle.Exclamation)
            TextBox_t1.Focus()
            Exit Sub
        End If

        ' t2 goes through the same three checks as t1; the comparison below needs both already
        ' reduced to numbers by valuta.
        t2 = TextBox_t2.Text
        If InStr(t2, "x") > 0 Then
            MsgBox("Non è lecito utilizzare il simbolo x", MsgBoxStyle.Exclamation)
            TextBox_t2.Focus()
            Exit Sub
        End If
        t2 = Preprocessa(t2)
        If t2 = "" Then
            MsgPreprocessore()
            TextBox_t2.Focus()
            Exit Sub
        End If
        t2 = valuta(t2, "1")
        If Errore_Parser > 0 Then
            MsgBox("Errore di sintassi (parser) o errore nei dati", MsgBoxStyle.Exclamation)
            TextBox_t2.Focus()
            Exit Sub
        End If
        If CDbl(t1) > CDbl(t2) Then
            MsgBox("Deve essere t1 ≤ t2", MsgBoxStyle.Exclamation)
            TextBox_t1.Focus()
            Exit Sub
        End If

        ' n is the number of plotted points, not intervals, and is limited here to 1..2000.
        n = TextBox_n.Text
        If Not utilità.ValidaNumeroInteroNonNegativo(n) Then
            TextBox_n.Focus()
            Exit Sub
        End If
        If CInt(n) > 2000 Then
            MsgBox("E' stato superato il valore massimo per n (n=2000)", MsgBoxStyle.Exclamation)
            TextBox_n.Focus()
            Exit Sub
        End If
        If CInt(n) < 1 Then
            MsgBox("Il valore minimo per n è 1", MsgBoxStyle.Exclamation)
            TextBox_n.Focus()
            Exit Sub
        End If

        ' c is the function's value at t1 and is added to every cumulative sum; it is checked like
        ' the bounds.
        c = TextBox_c.Text
        If InStr(c, "x") > 0 Then
            MsgBox("Non è lecito utilizzare il simbolo x", MsgBoxStyle.Exclamation)
            TextBox_c.Focus()
            Exit Sub
        End If
        c = Preprocessa(c)
        If c = "" Then
            MsgPreprocessore()
            TextBox_c.Focus()
            Exit Sub
        End If
        c = valuta(c, "1")
        If Errore_Parser > 0 Then
            MsgBox("Errore di sintassi (parser) o errore nei dati", MsgBoxStyle.Exclamation)
            TextBox_c.Focus()
            Exit Sub
        End If

        ' The integrand is evaluated once at 1 only to probe its syntax; the result is discarded.
        funz = TextBoxFunz.Text
        funz = Preprocessa(funz)
        If funz = "" Then
            MsgPreprocessore()
            TextBoxFunz.Focus()
            Exit Sub
        End If
        valuta(funz, "1")
        ' Only code 1 stops here. Other nonzero codes pass, and they surface later when Simpson
        ' evaluates the integrand on the interval and demands a zero code.
        If Errore_Parser = 1 Then
            MsgBox("Errore di sintassi (parser)", MsgBoxStyle.Exclamation)
            TextBoxFunz.Focus()
            Exit Sub
        End If

        ' The point count becomes an interval count, so the loop yields n intervals plus the
        ' starting point. Example: t1=1, t2=10, input 10 gives n=9 and passo=1, with points at x =
        ' 1, 2, ..., 10.
        n = CInt(n) - 1
        x1 = CDbl(t1)
        passo = (CDbl(t2) - x1) / n

        ' ---------------------------------
        ' Traccia il grafico
        ' ---------------------------------
        ProgressBar1.Maximum = CInt(n)
        ' The bar's maximum equals the interval count, so it is full after the last Simpson call.
        ' The button stays disabled while Application.DoEvents runs other events during the loop,
        ' so a second click cannot start an overlapping run.
        ProgressBar1.Value = 0
        ProgressBar1.Visible = True
        PulsOk.Enabled = False

        If RadioButton1.Checked Then

            ' The grid is cleared and seeded with the point (t1, c), because the integral from t1
            ' to t1 is zero.
            FrmGraficoDispersione.DataGridView1.Rows.Clear()
            FrmGraficoDispersione.DataGridView1.Rows.Add(Format(x1, "0.#####"), Format(CDbl(CStr(c)), "0.#####"))

            Dim somma, y_str As String, y1, yc As Double
            y1 = 0
            ' Each pass integrates only the next subinterval and adds it to the running total y1.
            ' So the value at the right end of interval x is c plus all earlier pieces. Example
            ' with 4/t, t1=1, passo=1, c=1: the first pass gives about 2.77259 (4·ln 2), plotted
            ' as (2, 3.77259).
            For x = 0 To n - 1
                somma = Simpson(funz, x1 + x * passo, x1 + (x + 1) * passo)
                ' Simpson returns an empty string after showing its own message; rows added so far
                ' stay in the grid.
                If somma = "" Then
                    ProgressBar1.Visible = False
                    PulsOk.Enabled = True
                    Exit Sub
                End If
                y1 = y1 + CDbl(somma)
                yc = y1 + CDbl(c)
                ' Values are stored as text rounded to five decimals, and listpunti is later built
                ' from this text, so the plot uses the rounded values.
                x_str = Format(x1 + (x + 1) * passo, "0.#####")
                y_str = Format(yc, "0.#####")

                FrmGraficoDispersione.DataGridView1.Rows.Add(x_str, y_str)
                ProgressBar1.Value += 1
                Application.DoEvents()
            Next
            PulsOk.Enabled = True

            ' Both branches register the same data. They differ only in the label text and in the
            ' flag passed after listpunti: 1 for linked points, -1 for hidden ones.
            If CheckBox1.Checked Then


                FrmGraficoDispersione.RadioButton1.Checked = True
                With FrmGrafico
                    listpunti = ""
                    ' Rows 0..n are read, matching the seed row plus the n rows added in the loop;
                    ' each point becomes "x|y;".
                    For x = 0 To n
                        listpunti = listpunti + FrmGraficoDispersione.DataGridView1.Item(0, CInt(x)).Value + "|" + FrmGraficoDispersione.DataGridView1.Item(1, CInt(x)).Value + ";"
                    Next
                    .ListBoxOggetti.Items.Add("GRAFICO A DISPERSIONE [integrale(" + funz + "; " + TextBox_t1.Text + "; t) + c con " + TextBox_t1.Text + " ≤ t ≤ " + TextBox_t2.Text + " e c= " + TextBox_c.Text + "]; DATI: ...; PUNTI COLLEGATI")
                    ' Selecting by cont_grafici picks the item just added as long as that counter
                    ' equals the list's item count before the Add. It is incremented right after
                    ' to keep that pairing.
                    .ListBoxOggetti.SelectedIndex = MotoreGrafico.cont_grafici
                    .DataGridOggetti.Rows.Add(BackColor, 0, 1, 0, 100, 0, 0, "DISPERSIONE", listpunti, 1, 3)
                End With
                MotoreGrafico.cont_grafici = MotoreGrafico.cont_grafici + 1
                MotoreGrafico.raggio_punto = 3


                FrmImpostazioni.RadioButton3.Checked = True

                FrmGraficoDispersione.CheckBox1.Checked = True
                FrmGraficoDispersione.RadioButton1.Checked = True

                ProgressBar1.Visible = False

            Else        ' Non visualizza i punti

                FrmGraficoDispersione.CheckBox1.Checked = False
                FrmGraficoDispersione.RadioButton1.Checked = True

                With FrmGrafico
                    listpunti = ""
                    For x = 0 To n
                        listpunti = listpunti + FrmGraficoDispersione.DataGridView1.Item(0, CInt(x)).Value + "|" + FrmGraficoDispersione.DataGridView1.Item(1, CInt(x)).Value + ";"
                    Next
                    .ListBoxOggetti.Items.Add("GRAFICO A DISPERSIONE [integrale(" + funz + "; " + TextBox_t1.Text + "; t) + c con " + TextBox_t1.Text + " ≤ t ≤ " + TextBox_t2.Text + " e c= " + TextBox_c.Text + "]; DATI: ...; PUNTI NON VISUALIZZATI")
                    .ListBoxOggetti.SelectedIndex = MotoreGrafico.cont_grafici
                    .DataGridOggetti.Rows.Add(BackColor, 0, 1, 0, 100, 0, 0, "DISPERSIONE", listpunti, -1, 3)
                End With
                MotoreGrafico.cont_grafici = MotoreGrafico.cont_grafici + 1
                MotoreGrafico.raggio_punto = 3

                FrmImpostazioni.RadioButton3.Checked = True

                FrmGraficoDispersione.CheckBox1.Checked = False
                FrmGraficoDispersione.RadioButton1.Checked = True

                ProgressBar1.Visible = False

            End If

            ' ----------------------------------------------------
            ' Traccia il grafico quando l'algoritmo spline è scelto
            ' ----------------------------------------------------
        Else

            ' Same accumulation as the scatter branch, into FrmSpline's grid; only the target grid
            ' and the registered row differ.
            FrmSpline.DataGridView1.Rows.Clear()
            FrmSpline.DataGridView1.Rows.Add(Format(x1, "0.#####"), Format(CDbl(CStr(c)), "0.#####"))

            Dim somma, y_str As String, y1, yc As Double
            y1 = 0
            For x = 0 To n - 1
                somma = Simpson(funz, x1 + x * passo, x1 + (x + 1) * passo)
                If somma = "" Then
                    ProgressBar1.Visible = False
                    PulsOk.Enabled = True
                    Exit Sub
                End If
                y1 = y1 + CDbl(somma)
                yc = y1 + CDbl(c)
                x_str = Format(x1 + (x + 1) * passo, "0.#####")
                y_str = Format(yc, "0.#####")

                FrmSpline.DataGridView1.Rows.Add(x_str, y_str)
                ProgressBar1.Value += 1
                Application.DoEvents()
            Next
            PulsOk.Enabled = True
            ProgressBar1.Visible = False

            ' Here the flag after listpunti is 3 when CheckBox1 is checked and 0 otherwise,
            ' matching the "NODI PICCOLI" and "NODI NON VISUALIZZATI" labels.
            If CheckBox1.Checked Then
                With FrmGrafico
                    listpunti = ""
                    For x = 0 To n
                        listpunti = listpunti + FrmSpline.DataGridView1.Item(0, CInt(x)).Value + "|" + FrmSpline.DataGridView1.Item(1, CInt(x)).Value + ";"
                    Next
                    .ListBoxOggetti.Items.Add("SPLINE CUBICA [integrale(" + funz + "; " + TextBox_t1.Text + "; t) + c con " + TextBox_t1.Text + " ≤ t ≤ " + TextBox_t2.Text + " e c= " + TextBox_c.Text + "]; DATI: ...; NODI PICCOLI")
                    .ListBoxOggetti.SelectedIndex = MotoreGrafico.cont_grafici
                    .DataGridOggetti.Rows.Add(BackColor, 0, 1, 0, 100, 0, 0, "SPLINE", listpunti, 3)
                End With
                MotoreGrafico.cont_grafici = MotoreGrafico.cont_grafici + 1
                FrmSpline.RadioButton1.Checked = True
            Else
                With FrmGrafico
                    listpunti = ""
                    For x = 0 To n
                        listpunti = listpunti + FrmSpline.DataGridView1.Item(0, CInt(x)).Value + "|" + FrmSpline.DataGridView1.Item(1, CInt(x)).Value + ";"
                    Next
                    .ListBoxOggetti.Items.Add("SPLINE CUBICA [integrale(" + funz + "; " + TextBox_t1.Text + "; t) + c con " + TextBox_t1.Text + " ≤ t ≤ " + TextBox_t2.Text + " e c= " + TextBox_c.Text + "]; DATI: ...; NODI NON VISUALIZZATI")
                    .ListBoxOggetti.SelectedIndex = MotoreGrafico.cont_grafici
                    .DataGridOggetti.Rows.Add(BackColor, 0, 1, 0, 100, 0, 0, "SPLINE", listpunti, 0)
                End With
                MotoreGrafico.cont_grafici = MotoreGrafico.cont_grafici + 1
                FrmSpline.RadioButton1.Checked = True
            End If

            ' The warning appears only after the spline has been registered, so it informs without
            ' cancelling the plot; it triggers when the absolute value of t2 is below 0.5.
            If Math.Abs(CDbl(t2)) < 0.5 Then MsgBox("Se il valore t2 dell'estremo destro dell'intervallo è zero (o vicino a zero), l'algoritmo spline diventa instabile, utilizzare l'algoritmo alternativo (grafico a dispersione)", MsgBoxStyle.Information)
        End If

        FrmGrafico.Focus()

    End Sub

    ''' <summary>
    ''' Splits [a, b] into 2n = 200 strips of width h and applies the weights 1, 4, 2, 4, ..., 2, 4,
    ''' 1. It returns the weighted sum times h/3 as text with up to eight decimals, and an empty
    ''' string tells the caller it failed. Example: a=1, b=2 gives h=0.005.
    ''' </summary>
    Private Function Simpson(ByVal strFunz As String, ByVal a As Double, ByVal b As Double) As String

        ' Integrazione numerica secondo Simpson composita
        '
        ' Uscita: somma dell'integrale
        '
        ' INPUT: strFunz         - string che contiene la funzione integranda
        '        a,b             - estremi dell'intervallo di integrazione
        '        n               - numero di rettangolini in cui è suddiviso l'asse x

        Dim strResult As String, n As Integer, somma As Double, y_dx, y_sx, y As Double, i As Integer, h As Double
        ' n is fixed here; the caller's n only decides how many subintervals this function is
        ' called on.
        n = 100
        Cursor.Current = Cursors.WaitCursor
        h = (b - a) / (2 * n)
        ' Each abscissa is passed to valuta as text with up to twelve decimals. On failure, focus
        ' goes to the t1 box for an endpoint and to the integrand box for an interior point.
        strResult = valuta(strFunz, Format(a, "0.############"))
        If Errore_Parser = 0 Then
            y_sx = CDbl(strResult)
            somma = y_sx
        Else
            MsgBox("Impossibile procedere", MsgBoxStyle.Exclamation)
            MsgParser()
            TextBox_t1.Focus()
            Return ""
        End If

        For i = 1 To 2 * n - 1
            strResult = valuta(strFunz, Format(a + i * h, "0.############"))
            If Errore_Parser = 0 Then
                y = CDbl(strResult)
            Else
                MsgBox("Impossibile procedere: funzione non definita o illimitata nell'intervallo di integrazione", MsgBoxStyle.Exclamation)
                MsgParser()
                TextBoxFunz.Focus()
                Return ""
            End If
            ' Odd indices are strip midpoints, weighted 4; even indices are boundaries shared by
            ' two strips, weighted 2.
            If i Mod 2 = 1 Then
                somma = somma + 4 * y
            Else
                somma = somma + 2 * y
            End If
        Next
        strResult = valuta(strFunz, Format(b, "0.############"))
        If Errore_Parser = 0 Then
            y_dx = CDbl(strResult)
            somma = somma + y_dx
        Else
            MsgBox("Impossibile procedere", MsgBoxStyle.Exclamation)
            MsgParser()
            TextBox_t1.Focus()
            Return ""
        End If

        ' Assigning to the function name sets the return value.
        Simpson = Format(somma * h / 3, "0.########")

    End Function

    ''' <summary>
    ''' Shows the message for the code left in the shared Errore_Preprocessore; codes outside 1–4
    ''' show nothing. Each caller invokes it directly after the Preprocessa call that returned an
    ''' empty string.
    ''' </summary>
    Private Sub MsgPreprocessore()
        Select Case Errore_Preprocessore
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

    Private Sub Label5_Click(sender As Object, e As EventArgs) Handles Label5.Click
        ' Guida tramite file pdf (necessita di Adobe Reader)
        ' ----------------------------
        Dim strPath As String

        ' The guide is looked for next to the executable. On Error sends any failure of
        ' Process.Start, such as a missing file or no program for PDF, to the message below.
        strPath = My.Application.Info.DirectoryPath
        On Error GoTo VisualNonDisp
        Process.Start(strPath + "\Info_funzione_integrale.pdf")
        Exit Sub

VisualNonDisp:
        ' Chr(13) breaks the message into lines.
        MsgBox("File non accessibile" + Chr(13) + Chr(13) +
               "Possibili cause:" + Chr(13) +
               "    - Adobe Reader non installato" + Chr(13) +
               "    - File non trovato")
    End Sub

    ''' <summary>
    ''' The colour change on hover, undone on MouseLeave, marks the label as clickable.
    ''' </summary>
    Private Sub Label5_MouseEnter(sender As Object, e As EventArgs) Handles Label5.MouseEnter
        Label5.ForeColor = Color.DodgerBlue
    End Sub

    Private Sub Label5_MouseLeave(sender As Object, e As EventArgs) Handles Label5.MouseLeave
        Label5.ForeColor = Color.DarkBlue
    End Sub

End Class
