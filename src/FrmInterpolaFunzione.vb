' Builds the polynomial that interpolates a user-entered function f(x) on n nodes in [a, b],
' tabulates the nodes and draws the polynomial on the graph form. PulsOK_Click checks and
' evaluates the inputs through preprocessa and valuta, which report problems through the shared
' Errore_Preprocessore and Errore_Parser codes, so each call must be followed by a check of its
' code. The node values go to InterpolazioneLagrange, which builds coefficient arrays with the
' three polynomial helpers; the result is turned into a formula string and registered on
' FrmGrafico, FrmCronologia and FrmDefPunto. Double-clicking a table row plots that node as a
' point, using the shared counter cont_grafici.
Imports System.Math

Public Class FrmInterpolaFunzione
    Private Sub PulsOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PulsOK.Click
        Dim y As String
        Dim yy As String
        Dim Punto_Ricevuto As String
        Dim aa, bb As Double
        Dim n As Integer
        Dim i As Integer
        Dim xpi() As Double
        Dim ypi() As Double
        Dim polinomio() As Double
        Dim C As String
        Dim coefficiente As String
        Dim segno As String
        Dim nome As String
        Dim coefficiente_completo As String
        Dim segno_completo As String
        Dim s As String
        Dim stringa_pulita As String


        ' The table is emptied first, so after any early exit it shows only the nodes computed
        ' before the failure.
        Me.DataGridView1.Rows.Clear()
        Punto_Ricevuto = Me.TextBoxFunzione.Text

        'Prerocessore
        Punto_Ricevuto = preprocessa(Punto_Ricevuto)

        If Punto_Ricevuto = "" Then
            Call Msg1Preprocessore()
            Me.TextBoxFunzione.Focus()
            Exit Sub
        End If

        y = Punto_Ricevuto
        ' f is evaluated once at x = 1 only to see whether the parser accepts its syntax; the
        ' result is overwritten later, while y keeps the preprocessed expression for every node
        ' evaluation.
        yy = valuta(y, "1")
        If Errore_Parser = 1 Then
            MsgBox("Errore di sintassi (parser)", MsgBoxStyle.Exclamation)
            Me.TextBoxFunzione.Focus()
            Exit Sub
        End If

        'a
        Punto_Ricevuto = Me.TextBox_a.Text

        'x non lecita
        If InStr(Punto_Ricevuto, "x") > 0 Then
            MsgBox("Non è lecito utilizzare il simbolo x", MsgBoxStyle.Exclamation)
            Me.TextBox_a.Focus()
            Exit Sub
        End If

        'Prerocessore
        Punto_Ricevuto = preprocessa(Punto_Ricevuto)

        If Punto_Ricevuto = "" Then
            Call Msg1Preprocessore()
            Me.TextBox_a.Focus()
            Exit Sub
        End If

        ' a is reduced to a number by evaluating it as a constant expression; the x check above
        ' keeps the dummy argument "1" from changing the result.
        Punto_Ricevuto = valuta(Punto_Ricevuto, "1")

        'Parser
        If Errore_Parser > 0 Then
            MsgBox("Errore di sintassi (parser) o errore nei dati", MsgBoxStyle.Exclamation)
            Me.TextBox_a.Focus()
            Exit Sub
        End If
        aa = CDbl(Punto_Ricevuto)

        'b
        Punto_Ricevuto = Me.TextBox_b.Text

        'x non lecita
        If InStr(Punto_Ricevuto, "x") > 0 Then
            MsgBox("Non è lecito utilizzare il simbolo x", MsgBoxStyle.Exclamation)
            Me.TextBox_b.Focus()
            Exit Sub
        End If

        'Prerocessore
        Punto_Ricevuto = preprocessa(Punto_Ricevuto)

        If Punto_Ricevuto = "" Then
            Call Msg1Preprocessore()
            Me.TextBox_b.Focus()
            Exit Sub
        End If

        Punto_Ricevuto = valuta(Punto_Ricevuto, "1")

        'Parser
        If Errore_Parser > 0 Then
            MsgBox("Errore di sintassi (parser) o errore nei dati", MsgBoxStyle.Exclamation)
            Me.TextBox_b.Focus()
            Exit Sub
        End If
        bb = CDbl(Punto_Ricevuto)

        ' Both arrays get one slot per node, so their indices run from 0 to n-1.
        ReDim xpi(CInt(Me.ComboBox_n.SelectedItem) - 1)
        ReDim ypi(CInt(Me.ComboBox_n.SelectedItem) - 1)

        n = CInt(Me.ComboBox_n.SelectedItem)
        If Me.RadioButtonCheby.Checked = True Then
            ' Node i is (a+b)/2 + (b-a)/2·cos((i+1)π/(n+1)), which never reaches the endpoints;
            ' with a=-1, b=1, n=3 it gives about 0.7071, 0 and -0.7071. Looping i downward adds
            ' the rows in increasing x order.
            For i = (n - 1) To 0 Step -1
                xpi(i) = ((aa + bb) / 2) + ((bb - aa) / 2) * Cos(((i + 1) * PI) / (n + 1))
                ' f is evaluated at the node rounded to 12 decimals as text, while xpi keeps the
                ' unrounded value used for interpolation.
                yy = valuta(y, CStr(Format(xpi(i), "0.############")))
                If Errore_Parser = 0 Then
                    ypi(i) = CDbl(yy)
                Else
                    MsgBox("La funzione f(x) non è definita in uno dei nodi", MsgBoxStyle.Exclamation)
                    MsgParser()
                    Me.TextBoxFunzione.Focus()
                    Exit Sub
                End If
                Me.DataGridView1.Rows.Add(Format(xpi(i), "0.##########"), Format(ypi(i), "0.##########"))
            Next
        Else
            For i = 0 To CInt(Me.ComboBox_n.SelectedItem) - 1
                ' Equally spaced nodes that include both ends; with a=0, b=2, n=3 the step is 1
                ' and the nodes are 0, 1 and 2.
                xpi(i) = aa + ((bb - aa) / (CInt(Me.ComboBox_n.SelectedItem) - 1)) * i
                yy = valuta(y, CStr(Format(xpi(i), "0.############")))
                If Errore_Parser = 0 Then
                    ypi(i) = CDbl(yy)
                Else
                    MsgBox("La funzione f(x) non è definita in uno dei nodi", MsgBoxStyle.Exclamation)
                    MsgParser()
                    Me.TextBoxFunzione.Focus()
                    Exit Sub
                End If
                Me.DataGridView1.Rows.Add(Format(xpi(i), "0.##########"), Format(ypi(i), "0.##########"))
            Next
        End If

        ' polinomio(i) is the coefficient of x^i, from degree 0 up to n-1.
        polinomio = InterpolazioneLagrange(xpi, ypi)

        ' Each nonzero term is added as coefficient text, then power text, then "+"; for {1, 2}
        ' the loop yields "1+2x+".
        C = ""
        For i = 0 To polinomio.Length - 1
            coefficiente = Format(polinomio(i), "0.############")
            segno = ""
            If i > 1 Then
                segno = "x^" & Format(i, "")
            ElseIf i = 1 Then
                segno = "x"
            ElseIf i = 0 And coefficiente = "1" Then
                ' For degree 0 a coefficient of ±1 has its value stored in segno, because nome is
                ' blanked below and the constant would otherwise disappear.
                segno = 1
            ElseIf i = 0 And coefficiente = "-1" Then
                segno = -1
            End If

            ' A unit coefficient on x or x^k is written without the 1 (x^2 rather than 1x^2), and
            ' -1 becomes just "-".
            If coefficiente = "1" Then
                nome = ""
            ElseIf coefficiente = "-1" And i > 0 Then
                nome = "-"
            ElseIf coefficiente = "-1" And i = 0 Then
                nome = ""
            Else
                nome = coefficiente
            End If

            coefficiente_completo = nome
            segno_completo = segno & "+"
            ' "-0" comes from formatting a tiny negative coefficient; treating it as "0" drops the
            ' term below.
            If coefficiente = "-0" Then
                coefficiente = "0"
            End If

            If coefficiente <> "0" Then
                C = C & coefficiente_completo & segno_completo
            End If

        Next

        ' An empty C means every coefficient was formatted as zero, and then nothing is drawn or
        ' registered.
        If C <> "" Then

            ' Se l'ultimo carattere è + lo cancello
            If C.Substring(C.Length - 1, 1) = "+" Then C = C.Substring(0, C.Length - 1)

            'Elimino eventuali caratteri "+-"
            C = C.Replace("+-", "-")

            'Controllo che non ci siano punti coincidenti
            s = valuta(C, "1")
            ' The message assumes a parser failure here comes from repeated abscissas, which give
            ' a zero denominator in InterpolazioneLagrange and so non-finite coefficients.
            If Errore_Parser > 0 Then
                MsgBox("Verificare che tutte le ascisse dei nodi siano distinte", MsgBoxStyle.Exclamation)
                MsgParser()
                Exit Sub
            End If

            'Preprocessoere
            C = preprocessa(C)

            ' The listed label carries the domain text, while the DataGridOggetti row stores the
            ' bare formula C.
            stringa_pulita = C & " " & "CON x IN (-INF; +INF)"

            'Traccio
            FrmGrafico.Focus()

            'Aggiungo lo stesso oggetto nella List_Box1 e nella DataGrid1 del Form grafico
            FrmGrafico.ListBoxOggetti.Items.Add(stringa_pulita)
            ' cont_grafici holds the number of objects already listed, so before the increment it
            ' is the index of the item just added.
            FrmGrafico.ListBoxOggetti.SelectedIndex = cont_grafici
            FrmGrafico.DataGridOggetti.Rows.Add(Me.BackColor, 0, 1, 0, 100, 1, 0, "GRAF", "-INF", "+INF", 0, C, 0)
            cont_grafici = cont_grafici + 1

            'Aggiungo lo stesso oggetto nella List_Box della cronologia 
            FrmCronologia.ListBoxCronologia.Items.Add(stringa_pulita)
            ' The counter is raised before use so that SelectedIndex points at the entry just
            ' added.
            FrmCronologia.num_oggetti += 1
            FrmCronologia.ListBoxCronologia.SelectedIndex = FrmCronologia.num_oggetti - 1

            'Continuità
            FrmImpostazioni.CheckBoxContinuità.Checked = True

            'Aggiorno il TextBox del Form Punto
            FrmDefPunto.TextBoxFunzSel.Text = "f(x) = " & C

            'Abilito l'intercetta
            FrmDefPunto.CheckBoxOrdinata.Enabled = True
            FrmDefPunto.Label2.Enabled = True

            ' With a function now on the graph, the copy and tabulate menu items become usable.
            FrmGrafico.CopiaFunzioneContextMenuItem.Enabled = True
            FrmGrafico.TabulaFunzioneContextMenuItem.Enabled = True
        End If

    End Sub

    ''' <summary>
    ''' Coefficients are added by degree into an array as long as the longer input, so inputs of
    ''' different length line up from degree 0; {0} + {1,-1} gives {1,-1}.
    ''' </summary>
    Public Function PolinomioSomma(ByVal a() As Double, ByVal b() As Double) As Double()
        Dim maxDeg = Max(a.Length, b.Length)
        Dim ris(maxDeg - 1) As Double
        For i = 0 To UBound(a)
            ris(i) += a(i)
        Next
        For i = 0 To UBound(b)
            ris(i) += b(i)
        Next
        Return ris
    End Function

    ''' <summary>
    ''' Product of degrees p and q has degree p+q, hence p+q+1 slots; each pair a(i)·b(j) adds into
    ''' the slot for x^(i+j).
    ''' </summary>
    Public Function PolinomioMoltiplica(ByVal a() As Double, ByVal b() As Double) As Double()
        Dim ris((a.Length - 1) + (b.Length - 1)) As Double
        For i = 0 To UBound(a)
            For j = 0 To UBound(b)
                ris(i + j) += a(i) * b(j)
            Next
        Next
        Return ris
    End Function

    Public Function MoltiplicaPerScalare(ByVal p() As Double, ByVal k As Double) As Double()
        Dim ris(p.Length - 1) As Double
        For i = 0 To p.Length - 1
            ris(i) = p(i) * k
        Next
        Return ris
    End Function

    ''' <summary>
    ''' Sums y(i)·L_i(x), where L_i is the product over j ≠ i of (x - x(j)) / (x(i) - x(j)). With
    ''' x={0,1}, y={1,3}: L_0 scaled gives {1,-1}, L_1 scaled gives {0,3}, so p = {1,2}, that is 1 +
    ''' 2x. Result length is n, the number of nodes.
    ''' </summary>
    Public Function InterpolazioneLagrange(ByVal x() As Double, ByVal y() As Double) As Double()
        Dim n As Integer
        Dim i As Integer
        Dim j As Integer
        Dim monomio() As Double
        Dim monomio_i() As Double
        Dim denominatore As Double
        Dim l_i() As Double
        ' p starts as the single coefficient 0, so each PolinomioSomma grows it to the length of
        ' l_i.
        Dim p(0) As Double

        n = x.Length

        For i = 0 To n - 1

            'Rinizializzo Ogni Volta 
            monomio = {1}
            denominatore = 1

            For j = 0 To n - 1
                If (j <> i) Then
                    'monomio: x - x(j)
                    monomio_i = {-x(j), 1}

                    'monomio: (x - x(0)) * (x - x(1)) * ... (x - x(n-1))
                    monomio = PolinomioMoltiplica(monomio, monomio_i)

                    'denominatore: (x(i) - x(0)) * (x(i) - x(1)) * ... * (x(i) - x(n-1))
                    'senza (x(i) - x(i))
                    denominatore = denominatore * (x(i) - x(j))
                End If
            Next
            ' The numerator product and the scalar y(i)/denominatore are kept separate, so the
            ' division happens once per node rather than once per factor.
            l_i = MoltiplicaPerScalare(monomio, y(i) / denominatore)

            p = PolinomioSomma(p, l_i)

        Next

        Return p

    End Function

    ''' <summary>
    ''' Turns the shared preprocessor code into a message; code 0 and any unlisted code show
    ''' nothing.
    ''' </summary>
    Private Sub Msg1Preprocessore()
        Select Case Errore_Preprocessore
            Case 0
                'Tutto ok
            Case 1
                MsgBox("Valore non definito", MsgBoxStyle.Exclamation)
            Case 2
                MsgBox("Simboli non consentiti. Non utilizzare parametri", MsgBoxStyle.Exclamation)
            Case 3
                MsgBox("Parentesi non bilanciate", MsgBoxStyle.Exclamation)
            Case 4
                MsgBox("Errore di sintassi (preprocessore)", MsgBoxStyle.Exclamation)
        End Select
    End Sub

    Private Sub FrmInterpolaFunzione_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Header colours set in the next lines take effect only with visual styles off.
        Me.DataGridView1.EnableHeadersVisualStyles = False
        Me.DataGridView1.ColumnHeadersDefaultCellStyle.BackColor = Color.LightGray
        Me.DataGridView1.ColumnHeadersDefaultCellStyle.ForeColor = Color.Black
        Me.DataGridView1.ColumnHeadersBorderStyle = DataGridViewHeaderBorderStyle.Single
    End Sub

    Private Sub DataGridView1_CellMouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles DataGridView1.CellMouseDoubleClick
        Dim r As Integer = DataGridView1.RowCount
        Dim x0 As String
        Dim y0 As String
        Dim oggetto As String
        Dim ipr As Integer
        Dim colore_senza_rendering As Color

        ' The current row's cells are read as text and added to the graph as a point object with
        ' the same x and y.
        If r <> 0 Then
            x0 = DataGridView1.CurrentRow.Cells(0).Value
            y0 = DataGridView1.CurrentRow.Cells(1).Value

            ' A row whose y reads "Non def." is not plotted.
            If y0 <> "Non def." Then

                ' The colour is taken from the shared colore_grafico before the point is added,
                ' and the same value goes to the grid row, the preview box and the drawing call.
                colore_senza_rendering = colore_grafico

                ' ipr records the rendering option both in the stored object row and in the
                ' drawing call.
                If FrmImpostazioni.CheckBoxRendering.Checked = True Then
                    ipr = 1
                Else
                    ipr = 0
                End If

                oggetto = "PUNTO (" & x0 & "; " & y0 & ")"

                ControllaPuntoForzato()

                FrmGrafico.ListBoxOggetti.Items.Add(oggetto)
                FrmGrafico.DataGridOggetti.Rows.Add(colore_senza_rendering, 1, 1, 0, 100, 1, 0, "PUNTO", x0, y0, raggio_punto, 0, 0, 0, 20, ipr)
                FrmGrafico.PictureBox2.BackColor = colore_senza_rendering
                FrmGrafico.ListBoxOggetti.SelectedIndex = cont_grafici
                ' The listed point takes the same slot logic as functions: index cont_grafici,
                ' then the counter advances.
                cont_grafici = cont_grafici + 1

                Call TracciaPunto(CDbl(x0), CDbl(y0), raggio_punto, colore_senza_rendering, ipr)

            End If
        End If
    End Sub

    Private Sub Label15_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label15.Click
        Dim Percorso As String

        Percorso = My.Application.Info.DirectoryPath
        ' Any error from launching the viewer jumps to the message; otherwise control skips it
        ' through fine.
        On Error GoTo errore
        ' The PDF is looked for in the application's own folder and opened through Windows
        ' Explorer.
        Shell("C:\Windows\explorer.exe """ & Percorso & "\Info_interpolazione.pdf""", vbMaximizedFocus)
        GoTo fine
errore:
        MsgBox("File non accessibile." & vbCrLf & vbCrLf &
               "Possibili cause:" & vbCrLf &
               "    - Adobe Reader non installato" & vbCrLf &
               "    - File non trovato", MsgBoxStyle.OkOnly)
fine:
    End Sub

    Private Sub Label15_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label15.MouseLeave
        ' Leaving restores the dark blue, and MouseEnter switches to a lighter blue, so the label
        ' behaves like a link.
        Label15.ForeColor = Color.DarkBlue
    End Sub

    Private Sub Label15_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label15.MouseEnter
        Label15.ForeColor = Color.DodgerBlue
    End Sub
End Class
