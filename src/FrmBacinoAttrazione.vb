' Lets the user define a planar map (f(x, y), g(x, y)), a rectangle R and a fixed point (x*, y*),
' then estimates the basin of attraction by iterating the map from every node of a grid over R and
' keeping the starting nodes whose orbit comes within a given radius of the fixed point.
' PulsOk_Click validates every field through preprocessa and valuta, fills the class fields, and
' walks the grid, calling test once per node. test reads the shared fields i, j, dx, dy, f_str and
' g_str, which PulsOk_Click must set before it runs. test adds each accepted node as a row of
' FrmGraficoDispersione.DataGridView1, and PulsOk_Click then turns those rows into one scatter
' object on FrmGrafico. The other handlers copy or store the rectangle R, stop a scan with Esc, or
' open a help PDF.
Imports System.Windows.Forms
Imports System.Drawing

Public Class FrmBacinoAttrazione

    ''' <summary>
    ''' Bounds of R (xx1..xx2, yy1..yy2), grid steps and cell count; i and j are the current column
    ''' and row indices, kept as class fields so that test can rebuild the starting node from them.
    ''' </summary>
    Dim xx1, xx2, yy1, yy2, dx, dy, n_celle, i, j As Double
    ''' <summary>
    ''' Radius around the fixed point: an orbit that comes closer than this marks its starting node
    ''' as part of the basin.
    ''' </summary>
    Dim soglia As Double
    ''' <summary>
    ''' Map components in their final form (uppercase conversion done, multiplication dots
    ''' inserted); test substitutes numeric values for x and y in these strings at each step.
    ''' </summary>
    Dim f_str As String
    Dim g_str As String
    Dim fisso_x As Double
    Dim fisso_y As Double
    Dim n_iteraz As Integer
    Dim contatore_tracciati As Integer
    Dim contatore_esaminati As Integer
    ''' <summary>
    ''' NonDef is set by test when the map cannot be evaluated at some point; continua is cleared by
    ''' Esc or by the point cap and stops the inner grid loop.
    ''' </summary>
    Dim NonDef As Boolean
    Dim continua As Boolean

    Private Sub PulsOk_Click(sender As Object, e As EventArgs) Handles PulsOk.Click

        Dim testo As String

        f_str = TextBox_f.Text

        f_str = Da_minuscolo_a_maiuscolo(f_str)

        testo = f_str
        'nota: atolgo temporaneamente i caratteri x o y inseriti dall'utente x poter validare la funz testo
        ' e verificare che non ci siano errori di sintassi
        testo = Replace(testo, "x", "(1)")
        testo = Replace(testo, "y", "(1)")
        testo = preprocessa(testo)
        ' preprocessa returns an empty string on failure, and MsgPreprocessore then reports the
        ' reason stored in Errore_Preprocessore.
        If testo = "" Then MsgPreprocessore() : TextBox_f.Focus() : Exit Sub
        testo = valuta(testo, "1")
        ' Only parser code 1 is rejected for the map components, while the numeric fields below
        ' reject any nonzero code.
        If Errore_Parser = 1 Then
            MsgBox("Errore di sintassi (parser)", MsgBoxStyle.Exclamation)
            TextBox_f.Focus()
            Exit Sub
        End If
        ' The substituted copy in testo was only used for validation; f_str keeps x and y and is
        ' the string used in the iterations.
        f_str = InseriscePer1(f_str) 'inserisce automaticamente i puntini per la moltiplicazione

        g_str = TextBox_g.Text

        g_str = Da_minuscolo_a_maiuscolo(g_str)

        testo = g_str
        testo = Replace(testo, "x", "(1)")
        testo = Replace(testo, "y", "(1)")
        testo = preprocessa(testo)
        If testo = "" Then MsgPreprocessore() : TextBox_g.Focus() : Exit Sub
        testo = valuta(testo, "1")
        If Errore_Parser = 1 Then
            MsgBox("Errore di sintassi (parser)", MsgBoxStyle.Exclamation)
            TextBox_g.Focus()
            Exit Sub
        End If
        g_str = InseriscePer1(g_str) 'inserisce automaticamente i puntini per la moltiplicazione


        'parametri dlel'intefacati della regione rettangolare di piano

        Dim x1_str, y1_str, x2_str, y2_str As String

        x1_str = TextBox_x1.Text
        ' Each numeric field may be an expression; the text is replaced by the string valuta
        ' returns, so that CDbl can later read a plain number.
        If InStr(x1_str, "x") > 0 Then MsgBox("Non utilizzare la lettera x", MsgBoxStyle.Exclamation) : TextBox_x1.Focus() : Exit Sub
        x1_str = preprocessa(x1_str)
        If x1_str = "" Then MsgPreprocessore() : TextBox_x1.Focus() : Exit Sub
        x1_str = valuta(x1_str, "1")
        If Errore_Parser > 0 Then MsgBox("Errore di sintassi (parser) o errore nei dati", MsgBoxStyle.Exclamation) : TextBox_x1.Focus() : Exit Sub

        y1_str = TextBox_y1.Text
        If InStr(y1_str, "x") > 0 Then MsgBox("Non utilizzare la lettera x", MsgBoxStyle.Exclamation) : TextBox_y1.Focus() : Exit Sub
        y1_str = preprocessa(y1_str)
        If y1_str = "" Then MsgPreprocessore() : TextBox_y1.Focus() : Exit Sub
        y1_str = valuta(y1_str, "1")
        If Errore_Parser > 0 Then MsgBox("Errore di sintassi (parser) o errore nei dati", MsgBoxStyle.Exclamation) : TextBox_y1.Focus() : Exit Sub

        x2_str = TextBox_x2.Text
        If InStr(x2_str, "x") > 0 Then MsgBox("Non utilizzare la lettera x", MsgBoxStyle.Exclamation) : TextBox_x2.Focus() : Exit Sub
        x2_str = preprocessa(x2_str)
        If x2_str = "" Then MsgPreprocessore() : TextBox_x2.Focus() : Exit Sub
        x2_str = valuta(x2_str, "1")
        If Errore_Parser > 0 Then MsgBox("Errore di sintassi (parser) o errore nei dati", MsgBoxStyle.Exclamation) : TextBox_x2.Focus() : Exit Sub

        y2_str = TextBox_y2.Text
        If InStr(y2_str, "x") > 0 Then MsgBox("Non utilizzare la lettera x", MsgBoxStyle.Exclamation) : TextBox_y2.Focus() : Exit Sub
        y2_str = preprocessa(y2_str)
        If y2_str = "" Then MsgPreprocessore() : TextBox_y2.Focus() : Exit Sub
        y2_str = valuta(y2_str, "1")
        If Errore_Parser > 0 Then MsgBox("Errore di sintassi (parser) o errore nei dati", MsgBoxStyle.Exclamation) : TextBox_y2.Focus() : Exit Sub


        Dim x_str, y_str, d_str, n_str, n_celle_str As String

        x_str = TextBox_x.Text
        If InStr(x_str, "x") > 0 Then MsgBox("Non utilizzare la lettera x", MsgBoxStyle.Exclamation) : TextBox_x.Focus() : Exit Sub
        x_str = preprocessa(x_str)
        If x_str = "" Then MsgPreprocessore() : TextBox_x.Focus() : Exit Sub
        x_str = valuta(x_str, "1")
        If Errore_Parser > 0 Then MsgBox("Errore di sintassi (parser) o errore nei dati", MsgBoxStyle.Exclamation) : TextBox_x.Focus() : Exit Sub

        y_str = TextBox_y.Text
        If InStr(y_str, "x") > 0 Then MsgBox("Non utilizzare la lettera x", MsgBoxStyle.Exclamation) : TextBox_y.Focus() : Exit Sub
        y_str = preprocessa(y_str)
        If y_str = "" Then MsgPreprocessore() : TextBox_y.Focus() : Exit Sub
        y_str = valuta(y_str, "1")
        If Errore_Parser > 0 Then MsgBox("Errore di sintassi (parser) o errore nei dati", MsgBoxStyle.Exclamation) : TextBox_y.Focus() : Exit Sub

        d_str = TextBox_d.Text
        If InStr(d_str, "x") > 0 Then MsgBox("Non utilizzare la lettera x", MsgBoxStyle.Exclamation) : TextBox_d.Focus() : Exit Sub
        d_str = preprocessa(d_str)
        If d_str = "" Then MsgPreprocessore() : TextBox_d.Focus() : Exit Sub
        d_str = valuta(d_str, "1")
        If Errore_Parser > 0 Then MsgBox("Errore di sintassi (parser) o errore nei dati", MsgBoxStyle.Exclamation) : TextBox_d.Focus() : Exit Sub

        n_celle_str = TextBox_n_celle.Text
        ' The cell count and the iteration count must be plain positive integers, and no
        ' expression is accepted for them.
        If Not ValidaNumeroInteroPositivo(n_celle_str) Then TextBox_n_celle.Focus() : Exit Sub

        n_str = TextBox_n.Text
        If Not ValidaNumeroInteroPositivo(n_str) Then TextBox_n.Focus() : Exit Sub



        'verifica che (x_str, y_str) sia effettivamente punto fisso:

        Dim testo1, testo2 As String
        Dim rt As Integer

        ' x* and y* go in parentheses so that a negative value such as -1 keeps its sign under
        ' powers and products.
        testo1 = Replace(f_str, "x", "(" & x_str & ")")
        testo1 = Replace(testo1, "y", "(" & y_str & ")")
        testo2 = Replace(g_str, "x", "(" & x_str & ")")
        testo2 = Replace(testo2, "y", "(" & y_str & ")")

        testo1 = valuta(testo1, "1")
        If Errore_Parser > 0 Then
            MsgBox("La funzione f(x, y) non è definita in (x*, y*)", MsgBoxStyle.Exclamation)
            MsgParser()
            Exit Sub
        End If

        testo2 = valuta(testo2, "1")
        If Errore_Parser > 0 Then
            MsgBox("La funzione g(x, y) non è definita in (x*, y*)", MsgBoxStyle.Exclamation)
            MsgParser()
            Exit Sub
        End If

        ' The comparison is made at four decimals: if f(x*, y*) evaluates to 0.99999 and x* is 1,
        ' both format as "1" and the check passes.
        testo1 = Format(CDbl(testo1), "0.####")
        testo2 = Format(CDbl(testo2), "0.####")

        ' A mismatch only gives a warning, and the scan still runs with the given point as its
        ' target.
        If testo1 <> Format(CDbl(x_str), "0.####") Or testo2 <> Format(CDbl(y_str), "0.####") Then
            MsgBox("Il punto (x*, y*) non sembra essere un punto fisso. Comunque si procede all'elaborazione.", MsgBoxStyle.Exclamation)
        End If

        'assegnazioni dei parametri
        xx1 = CDbl(x1_str)
        xx2 = CDbl(x2_str)
        yy1 = CDbl(y1_str)
        yy2 = CDbl(y2_str)
        ' The order of the bounds is checked only after the fixed-point test, so a reversed
        ' rectangle is rejected late but before any scanning.
        If xx1 >= xx2 Then
            MsgBox("Deve essere x1 < x2", MsgBoxStyle.Exclamation)
            TextBox_x1.Focus()
            Exit Sub
        End If
        If yy1 >= yy2 Then
            MsgBox("Deve essere y1 < y2", MsgBoxStyle.Exclamation)
            TextBox_y1.Focus()
            Exit Sub
        End If

        n_celle = CDbl(n_celle_str)
        n_iteraz = CInt(n_str)
        fisso_x = CDbl(x_str)
        fisso_y = CDbl(y_str)
        soglia = CDbl(d_str)

        ' Example: x1 = -2, x2 = 2, n_celle = 40 gives dx = 0.1, so i runs from 0 to 40 and there
        ' are 41 columns of nodes.
        dx = (xx2 - xx1) / n_celle
        dy = (yy2 - yy1) / n_celle

        Cursor.Current = Cursors.WaitCursor

        contatore_tracciati = 0
        contatore_esaminati = 0
        ProgressBar1.Visible = True
        ProgressBar1.Value = 0
        ' The bar advances by one for each column, and the grid has n_celle + 1 columns.
        ProgressBar1.Maximum = CInt(n_celle + 1)
        PulsOk.Enabled = False

        ' The scatter form cannot be closed while its grid is being filled, because that grid
        ' holds every accepted node.
        FrmGraficoDispersione.ControlBox = False
        FrmGraficoDispersione.DataGridView1.Rows.Clear()


        i = 0
        continua = True
        NonDef = False

        ' continua is tested only in the inner loop, so after Esc or the cap the outer loop still
        ' runs through the remaining columns without calling test.
        While xx1 + i * dx <= xx2
            j = 0
            While yy1 + j * dy <= yy2 And continua
                ' DoEvents lets the KeyDown handler see Esc and lets the progress bar repaint
                ' during the long scan.
                Application.DoEvents()
                ' Once more than 15000 nodes have been accepted, the message is shown and continua
                ' is cleared, which ends the current column and every column after it.
                If contatore_tracciati > 15000 Then
                    MsgBox("Superato il limite di 15000 punti da tracciare. Ridurre la regione R o ridurre il numero di intervalli Sarà tracciata solo una parte della regione R.", MsgBoxStyle.Exclamation)
                    ProgressBar1.Visible = False
                    continua = False
                End If
                test()
                j += 1
            End While
            i += 1
            ProgressBar1.Value += 1
        End While

        'Disegna grafico dei punti da visualizzare:

        If contatore_tracciati > 0 Then
            FrmGraficoDispersione.RadioButton1.Checked = True 'collega i punti acquisiti 

            With FrmGrafico
                Dim stringa_con_punti As String = ""
                For rt = 0 To contatore_tracciati - 1
                    stringa_con_punti = stringa_con_punti + FrmGraficoDispersione.DataGridView1.Item(0, rt).Value + "|" + FrmGraficoDispersione.DataGridView1.Item(1, rt).Value + ";"
                Next
                'aggiunta nuovo oggetto 
                .ListBoxOggetti.Items.Add("GRAFICO A DISPERSIONE [BACINO DI ATTRAZIONE MAPPA (" + f_str + "; " + g_str + "); PUNTO FISSO (" + x_str + "; " + y_str + ")]; " + "DATI: ...; " + "PUNTI NON COLLEGATI")
                ' The new list entry is selected at index cont_grafici, which is then incremented
                ' so that the next object gets the next index.
                .ListBoxOggetti.SelectedIndex = cont_grafici
                'memorizza il colore di background attuale come colore del grafico appena tracciato
                .DataGridOggetti.Rows.Add(BackColor, 0, 1, 0, 100, 0, 0, "DISPERSIONE", stringa_con_punti, 0, 1)
            End With
            cont_grafici += 1

            ' Display settings for the new scatter plot: points joined by a line, with a point
            ' size of 1.
            FrmGraficoDispersione.CheckBox1.Checked = True 'attiva linea congiungente punti
            FrmGraficoDispersione.RadioButton1.Checked = False 'disattiva bloccheti unitari
            raggio_punto = 1 'diametro puntini
            FrmImpostazioni.RadioButton7.Checked = True 'usa algoritmo Wu (no anti aliasing)
            FrmImpostazioni.CheckBoxRendering.Checked = False 'sfondo bianco PostScript

            ProgressBar1.Value = ProgressBar1.Maximum

            ' Short pause so that the full progress bar stays visible before it is hidden.
            Pausa(0.5)

        End If

        ' Restores the controls that were locked for the scan, whether or not any node was
        ' accepted.
        FrmGraficoDispersione.ControlBox = True
        PulsOk.Enabled = True
        ProgressBar1.Visible = False

        MsgBox("Punti tracciati: " + Format(contatore_tracciati, "0.") + vbCrLf + _
               "Totale iterazioni esaminate: " + Format(contatore_esaminati, "0."), MsgBoxStyle.Information, "Bacino d'attrazione")

        ' Reported after the summary, so a scan with undefined points still shows its totals
        ' first.
        If NonDef Then MsgBox("Ci sono punti della regione R in cui la mappa non è definita", MsgBoxStyle.Exclamation, "Parser") 'messaggio veloce

    End Sub

    ''' <summary>
    ''' Iterates the map up to n_iteraz times from the node (i, j) and adds that node to the scatter
    ''' grid as soon as an iterate lies within soglia of the fixed point.
    ''' </summary>
    Sub test()

        Dim punto_no_rot1, punto_no_rot2 As Double
        Dim punto_no_rot1_str, punto_no_rot2_str As String
        Dim a_str, b_str As String

        ' The starting node is rebuilt from the shared indices, so PulsOk_Click must set i and j
        ' before each call.
        punto_no_rot1 = xx1 + i * dx
        punto_no_rot2 = yy1 + j * dy

        Dim m As Integer

        For m = 1 To n_iteraz

            contatore_esaminati += 1

            ' Both a_str and b_str are built from the current iterate before either part is
            ' updated, so g is evaluated at the old point and not at the new x; values are written
            ' with 12 decimals and in parentheses to keep negative signs.
            a_str = Replace(Replace(f_str, "x", "(" + Format(punto_no_rot1, "0.############") + ")"), "y", "(" + Format(punto_no_rot2, "0.############") + ")")
            b_str = Replace(Replace(g_str, "x", "(" + Format(punto_no_rot1, "0.############") + ")"), "y", "(" + Format(punto_no_rot2, "0.############") + ")")

            ' Parser code 0 accepts the value; code 7 ends this node's iterations without marking
            ' anything; any other code sets NonDef and leaves the node unrecorded.
            punto_no_rot1_str = valuta(a_str, "1")
            If Errore_Parser = 0 Then
                punto_no_rot1 = CDbl(punto_no_rot1_str)
            ElseIf Errore_Parser = 7 Then
                Exit For
            Else
                NonDef = True : Exit Sub
            End If

            punto_no_rot2_str = valuta(b_str, "1")
            If Errore_Parser = 0 Then
                punto_no_rot2 = CDbl(punto_no_rot2_str)
            ElseIf Errore_Parser = 7 Then
                Exit For
            Else
                NonDef = True : Exit Sub
            End If

            ' An iterate farther than 100000 from the fixed point is treated as escaping, and the
            ' iteration stops with the node left out.
            If (Math.Sqrt((punto_no_rot1 - fisso_x) ^ 2 + (punto_no_rot2 - fisso_y) ^ 2) > 100000) Then Exit For

            ' The recorded coordinates are those of the starting node and not of the iterate: with
            ' soglia = 0.01, a node whose third iterate lies 0.005 from (x*, y*) is added after
            ' three steps.
            If (Math.Sqrt((punto_no_rot1 - fisso_x) ^ 2 + (punto_no_rot2 - fisso_y) ^ 2) < soglia) Then
                contatore_tracciati += 1
                FrmGraficoDispersione.DataGridView1.Rows.Add(Format(xx1 + i * dx, "0.############"), Format(yy1 + j * dy, "0.############"))
                Exit Sub ' basta che vada avanti di un passo dentro la sfera
            End If

        Next

    End Sub

    ''' <summary>
    ''' Maps preprocessor error codes 1 to 4 to messages; any other value shows nothing.
    ''' </summary>
    Sub MsgPreprocessore()

        Select Case Errore_Preprocessore
            Case 1
                MsgBox("Valore non definito", MsgBoxStyle.Exclamation)
            Case 2
                MsgBox("Simboli non consentiti", MsgBoxStyle.Exclamation)
            Case 3
                MsgBox("Parentesi non bilanciate", MsgBoxStyle.Exclamation)
            Case 4
                MsgBox("Errore di sintassi (preprocessore)", MsgBoxStyle.Exclamation)
        End Select

    End Sub

    'EVENTI CICLO LABEL COPIA RETT. e QUAD. --------------------------------------------------------

    Private Sub Label13_MouseLeave(sender As Object, e As EventArgs) Handles Label13.MouseLeave

        ' Hover colours make the label look like a link.
        Label13.ForeColor = Color.DarkBlue

    End Sub

    Private Sub Label13_MouseEnter(sender As Object, e As EventArgs) Handles Label13.MouseEnter

        Label13.ForeColor = Color.DodgerBlue

    End Sub

    ''' <summary>
    ''' Fills the rectangle fields from the values x1, x2, y1, y2.
    ''' </summary>
    Private Sub Label13_Click(sender As Object, e As EventArgs) Handles Label13.Click

        TextBox_x1.Text = x1
        TextBox_x2.Text = x2
        TextBox_y1.Text = y1
        TextBox_y2.Text = y2

    End Sub

    ''' <summary>
    ''' Validates the four bounds the same way PulsOk_Click does, then stores R as a quadrilateral
    ''' object on FrmGrafico and in the history list.
    ''' </summary>
    Private Sub Label14_Click(sender As Object, e As EventArgs) Handles Label14.Click

        Dim x1_str, y1_str, x2_str, y2_str As String

        x1_str = TextBox_x1.Text
        If InStr(x1_str, "x") > 0 Then MsgBox("Non utilizzare la lettera x", MsgBoxStyle.Exclamation) : TextBox_x1.Focus() : Exit Sub
        x1_str = preprocessa(x1_str)
        If x1_str = "" Then MsgPreprocessore() : TextBox_x1.Focus() : Exit Sub
        x1_str = valuta(x1_str, "1")
        If Errore_Parser > 0 Then MsgBox("Errore di sintassi (parser) o errore nei dati", MsgBoxStyle.Exclamation) : TextBox_x1.Focus() : Exit Sub

        y1_str = TextBox_y1.Text
        If InStr(y1_str, "x") > 0 Then MsgBox("Non utilizzare la lettera x", MsgBoxStyle.Exclamation) : TextBox_y1.Focus() : Exit Sub
        y1_str = preprocessa(y1_str)
        If y1_str = "" Then MsgPreprocessore() : TextBox_y1.Focus() : Exit Sub
        y1_str = valuta(y1_str, "1")
        If Errore_Parser > 0 Then MsgBox("Errore di sintassi (parser) o errore nei dati", MsgBoxStyle.Exclamation) : TextBox_y1.Focus() : Exit Sub

        x2_str = TextBox_x2.Text
        If InStr(x2_str, "x") > 0 Then MsgBox("Non utilizzare la lettera x", MsgBoxStyle.Exclamation) : TextBox_x2.Focus() : Exit Sub
        x2_str = preprocessa(x2_str)
        If x2_str = "" Then MsgPreprocessore() : TextBox_x2.Focus() : Exit Sub
        x2_str = valuta(x2_str, "1")
        If Errore_Parser > 0 Then MsgBox("Errore di sintassi (parser) o errore nei dati", MsgBoxStyle.Exclamation) : TextBox_x2.Focus() : Exit Sub

        y2_str = TextBox_y2.Text
        If InStr(y2_str, "x") > 0 Then MsgBox("Non utilizzare la lettera x", MsgBoxStyle.Exclamation) : TextBox_y2.Focus() : Exit Sub
        y2_str = preprocessa(y2_str)
        If y2_str = "" Then MsgPreprocessore() : TextBox_y2.Focus() : Exit Sub
        y2_str = valuta(y2_str, "1")
        If Errore_Parser > 0 Then MsgBox("Errore di sintassi (parser) o errore nei dati", MsgBoxStyle.Exclamation) : TextBox_y2.Focus() : Exit Sub

        Dim ascissa_punto_verde, ordinata_punto_verde, ascissa_punto_arancio, ordinata_punto_arancio As String
        Dim ascissa_punto_rosso, ordinata_punto_rosso, ascissa_punto_celeste, ordinata_punto_celeste As String

        ' The vertices are taken in the order (x1, y1), (x2, y1), (x2, y2), (x1, y2), which goes
        ' around the rectangle edge by edge.
        ascissa_punto_verde = x1_str
        ordinata_punto_verde = y1_str
        ascissa_punto_arancio = x2_str
        ordinata_punto_arancio = y1_str
        ascissa_punto_rosso = x2_str
        ordinata_punto_rosso = y2_str
        ascissa_punto_celeste = x1_str
        ordinata_punto_celeste = y2_str

        Dim info As String

        'vanno in memoria i punti
        With FrmGrafico
            info = "QUADRILATERO DI VERTICI (" + _
            ascissa_punto_verde + "; " + ordinata_punto_verde + "); " + _
            "(" + ascissa_punto_arancio + "; " + ordinata_punto_arancio + "); " + _
            "(" + ascissa_punto_rosso + "; " + ordinata_punto_rosso + "); " + _
            "(" + ascissa_punto_celeste + "; " + ordinata_punto_celeste + ")"
            'aggiunta nuovo oggetto 
            .ListBoxOggetti.Items.Add(info)
            .ListBoxOggetti.SelectedIndex = cont_grafici
            'memorizza il colore di background attuale come colore del grafico appena tracciato
            .DataGridOggetti.Rows.Add(BackColor, 0, 1, 0, 0, 0, 0, "QUAD", ascissa_punto_verde + ";" + ordinata_punto_verde, _
                                                                            ascissa_punto_arancio + ";" + ordinata_punto_arancio, 0, _
                                                                            ascissa_punto_rosso + ";" + ordinata_punto_rosso, _
                                                                            ascissa_punto_celeste + ";" + ordinata_punto_celeste, 0, 0)
        End With


        ' Kept in step with the index selected above, as in PulsOk_Click.
        cont_grafici += 1

        'aggiunta oggetto alla cronologia
        FrmCronologia.ListBoxCronologia.Items.Add(info)
        ' num_oggetti counts the history entries, so num_oggetti - 1 selects the item that was
        ' just added.
        FrmCronologia.num_oggetti += 1
        FrmCronologia.ListBoxCronologia.SelectedIndex = FrmCronologia.num_oggetti - 1

    End Sub

    Private Sub Label14_MouseLeave(sender As Object, e As EventArgs) Handles Label14.MouseLeave

        Label14.ForeColor = Color.DarkBlue

    End Sub

    Private Sub Label14_MouseEnter(sender As Object, e As EventArgs) Handles Label14.MouseEnter

        Label14.ForeColor = Color.DodgerBlue

    End Sub

    Private Sub FrmBacinoAttrazione_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown

        ' Clearing continua stops the grid scan at its next inner-loop test; that test is reached
        ' only because the scan calls DoEvents.
        If e.KeyCode = Keys.Escape Then
            continua = False
        End If

    End Sub

    Private Sub Label16_Click(sender As Object, e As EventArgs) Handles Label16.Click

        Dim c As String
        c = My.Application.Info.DirectoryPath

        ' On Error sends any failure of Process.Start, such as a missing file or no program for
        ' PDF files, to the message below.
        On Error GoTo errore

        Process.Start(c + "\Info_bacino_attrazione.pdf")
        Exit Sub

errore:
        MsgBox("File non accessibile." & vbCrLf & vbCrLf & _
               "Possibili cause:" & vbCrLf & _
               "    - Adobe Reader non installato" & vbCrLf & _
               "    - File non trovato")

    End Sub

    Private Sub Label16_MouseLeave(sender As Object, e As EventArgs) Handles Label16.MouseLeave

        Label16.ForeColor = Color.DarkBlue

    End Sub

    Private Sub Label16_MouseEnter(sender As Object, e As EventArgs) Handles Label16.MouseEnter

        Label16.ForeColor = Color.DodgerBlue

    End Sub

End Class
