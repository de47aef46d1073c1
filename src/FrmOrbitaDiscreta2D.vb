''' <summary>
''' Validates the two map expressions, two starting values, N and M, then records the orbit as a new
''' "ORBITA2D" row in FrmGrafico.DataGridOggetti, with a matching description in FrmGrafico's object
''' list and in FrmCronologia's history list. Each expression is checked by passing a copy through
''' preprocessa, substituting parameters from FrmDefFunz.DataGridParametri and trial-evaluating it
''' with valuta; failures are read from the shared Errore_Preprocessore and Errore_Parser values.
''' ImpostaValoriDefault does the reverse, splitting a stored row's ";"-joined cells back into the
''' text boxes. The clickable labels open a table form, a Jacobian form or a PDF.
''' </summary>
Public Class FrmOrbitaDiscreta2D

    ''' <summary>
    ''' Fields are checked in the order a, b, c, d, n, m; the first failure shows a message, focuses
    ''' that box and exits, so a grid row is added only when every field passes.
    ''' </summary>
    Private Sub PulsOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PulsOk.Click

        Dim a As String = TextBox_a.Text
        a = Da_minuscolo_a_maiuscolo(a)
        Dim b As String
        Dim c As String
        Dim d As String
        Dim n As String
        Dim f As String

        Dim dummy As String
        Dim dummy2 As String

        ' The check works on a copy in which lowercase x and y become "(1)", so the map can be
        ' tried as a constant: "x*y+K" becomes "(1)*(1)+K".
        dummy = a
        dummy = Replace(dummy, "x", "(1)")
        dummy = Replace(dummy, "y", "(1)")
        ' An empty result from preprocessa means failure, with the reason left in
        ' Errore_Preprocessore for MsgPreprocessore.
        dummy = preprocessa(dummy)
        If dummy = "" Then

            MsgPreprocessore()
            TextBox_a.Focus()
            Exit Sub

        End If

        Dim i As Int32
        With FrmDefFunz.DataGridParametri

            ' Each parameter name in column 0 is replaced by its column 1 value in parentheses,
            ' e.g. a parameter K worth 2 turns "(1)+K" into "(1)+(2)".
            For i = 0 To NumeroParametri - 1
                dummy = Replace(dummy, .Item(0, i).Value, "(" & .Item(1, i).Value.ToString & ")")
            Next

        End With

        ' Only Errore_Parser is looked at after valuta; the evaluated value itself is not used
        ' here.
        valuta(dummy, "1")
        If Errore_Parser = 1 Then

            MsgBox("Errore di sintassi (parser)", MsgBoxStyle.Exclamation)
            TextBox_a.Focus()
            Exit Sub

        End If

        ' InseriscePer1 is applied to the case-converted text, not to the checked copy, so the
        ' stored map still holds x, y and parameter names.
        a = InseriscePer1(a)

        b = TextBox_b.Text
        b = Da_minuscolo_a_maiuscolo(b)
        dummy = b
        dummy = Replace(dummy, "x", "(1)")
        dummy = Replace(dummy, "y", "(1)")
        dummy = preprocessa(dummy)

        If dummy = "" Then

            MsgPreprocessore()
            TextBox_b.Focus()
            Exit Sub

        End If

        With FrmDefFunz.DataGridParametri

            For i = 0 To NumeroParametri - 1
                dummy = Replace(dummy, .Item(0, i).Value, "(" & .Item(1, i).Value.ToString & ")")
            Next

        End With

        valuta(dummy, "1")
        If Errore_Parser = 1 Then

            MsgBox("Errore di sintassi (parser)", MsgBoxStyle.Exclamation)
            TextBox_b.Focus()
            Exit Sub

        End If

        b = InseriscePer1(b)

        c = TextBox_c.Text
        ' Starting values may not contain x; unlike the maps they get no case conversion or x/y
        ' substitution, and c keeps preprocessa's output as its stored form.
        If InStr(c, "x") > 0 Then

            MsgBox("Non utilizzare la lettera x (utilizzare, se necessario, un parametro)", MsgBoxStyle.Exclamation)
            TextBox_c.Focus()
            Exit Sub

        End If

        c = preprocessa(c)
        If c = "" Then

            MsgPreprocessore()
            TextBox_c.Focus()
            Exit Sub

        End If

        dummy = c
        With FrmDefFunz.DataGridParametri

            For i = 0 To NumeroParametri - 1
                dummy = Replace(dummy, .Item(0, i).Value, "(" & .Item(1, i).Value.ToString & ")")
            Next

        End With

        valuta(dummy, "1")
        If Errore_Parser = 1 Then

            MsgBox("Errore di sintassi (parser)", MsgBoxStyle.Exclamation)
            TextBox_c.Focus()
            Exit Sub

        End If

        d = TextBox_d.Text
        If InStr(d, "x") > 0 Then

            MsgBox("Non utilizzare la lettera x (utilizzare, se necessario, un parametro)", MsgBoxStyle.Exclamation)
            TextBox_d.Focus()
            Exit Sub

        End If

        d = preprocessa(d)
        If d = "" Then

            MsgPreprocessore()
            TextBox_d.Focus()
            Exit Sub

        End If

        dummy = d
        With FrmDefFunz.DataGridParametri

            For i = 0 To NumeroParametri - 1
                dummy = Replace(dummy, .Item(0, i).Value, "(" & .Item(1, i).Value.ToString & ")")
            Next

        End With

        valuta(dummy, "1")
        If Errore_Parser = 1 Then

            MsgBox("Errore di sintassi (parser)", MsgBoxStyle.Exclamation)
            TextBox_d.Focus()
            Exit Sub

        End If

        ' No message is shown here on failure; the box is only focused.
        n = TextBox_n.Text
        If Not ValidaNumeroInteroPositivo(n) Then

            TextBox_n.Focus()
            Exit Sub

        End If

        f = TextBox_m.Text
        If Not ValidaNumeroInteroNonNegativo(f) Then

            TextBox_m.Focus()
            Exit Sub

        End If

        ' Both values are already validated integers, so CInt is safe to compare; n=100 with m=100
        ' is rejected, m=99 accepted.
        If CInt(f) >= CInt(n) Then

            MsgBox("Deve essere m<n", MsgBoxStyle.Exclamation)
            TextBox_m.Focus()
            Exit Sub

        End If

        ' These exact strings are stored in grid column 12 and compared literally by
        ' ImpostaValoriDefault, so the two places must stay in step.
        Dim tipo_grafico As String
        If RadioButtonOrbita.Checked Then

            tipo_grafico = "; GRAFICO: ORBITA"

        ElseIf RadioButtonX.Checked Then

            tipo_grafico = "; GRAFICO: X"

        Else

            tipo_grafico = "; GRAFICO: Y"

        End If

        ' Column 13 is stored as "tipo_linea_1;tipo_linea_2"; e.g. only points without small
        ' points gives "1;3". The small-points option counts only for the orbit chart.
        Dim tipo_linea_2 As String = "3"
        Dim tipo_linea_1 As String = "0"
        dummy2 = ""
        If RadioButtonOrbita.Checked And CheckBoxPuntiPiccoli.Checked Then

            tipo_linea_2 = "1"
            dummy2 = "; PUNTI PICCOLI"

        End If

        If CheckBoxSoloPunti.Checked Then

            tipo_linea_1 = "1"
            dummy2 = dummy2 & "; SOLO PUNTI"

        End If

        With FrmGrafico

            ' Column layout relied on by ImpostaValoriDefault: 7 type tag, 8 "a;b", 9 "c;d", 11 n,
            ' 12 chart type, 13 line types, 16 m.
            .DataGridOggetti.Rows.Add(Me.BackColor, 0, 1, 0, 100, 0, 0, "ORBITA2D", _
            a & ";" & b, c & ";" & d, 0, n, tipo_grafico, tipo_linea_1 & ";" & tipo_linea_2, "0", "0", f)
            dummy = "ORBITA DISCRETA 2D CON f(x,y) = " & a & "; g(x,y) = " & b & "; x0=" & c & "; y0=" & d & _
            "; N=" & n & tipo_grafico & dummy2 & "; M=" & f

            .ListBoxOggetti.Items.Add(dummy)
            ' Selecting index cont_grafici picks the new item only while cont_grafici equals the
            ' item count before adding, which is why it is incremented afterwards.
            .ListBoxOggetti.SelectedIndex = cont_grafici

        End With
        cont_grafici = cont_grafici + 1

        FrmCronologia.ListBoxCronologia.Items.Add(dummy)
        FrmCronologia.num_oggetti += 1
        ' num_oggetti is increased with every added history item so that num_oggetti - 1 selects
        ' the newest entry.
        FrmCronologia.ListBoxCronologia.SelectedIndex = FrmCronologia.num_oggetti - 1
        FrmGrafico.Focus()

    End Sub

    Private Sub MsgPreprocessore()

        ' Only codes 1 to 4 produce a message; any other value shows nothing.
        Select Case Errore_Preprocessore

            Case 1

                MsgBox("Valore non definito", MsgBoxStyle.Exclamation)

            Case 2

                MsgBox("Simboli non consentiti o parametro non dichiarato", MsgBoxStyle.Exclamation)

            Case 3

                MsgBox("Parentesi non bilanciate", MsgBoxStyle.Exclamation)

            Case 4

                MsgBox("Errore di sintassi (preprocessore)", MsgBoxStyle.Exclamation)

        End Select

    End Sub

    Private Sub PulsNuovoParametro_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PulsNuovoParametro.Click

        DialogNuovoParametro.ShowDialog()

    End Sub

    ''' <summary>
    ''' Keeps the small-points box usable only for the orbit chart, matching the check in
    ''' PulsOk_Click.
    ''' </summary>
    Private Sub RadioButtonOrbita_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButtonOrbita.CheckedChanged

        If RadioButtonOrbita.Checked Then

            Me.CheckBoxPuntiPiccoli.Enabled = True

        Else

            Me.CheckBoxPuntiPiccoli.Enabled = False

        End If

    End Sub


    ''' <summary>
    ''' Refills the form from grid row i, expecting the cell formats written by PulsOk_Click; each
    ''' pair cell is cut at its first ";", e.g. "X+Y;X*Y" gives InStr 4, posizione 3, left "X+Y"
    ''' and, from position 5, right "X*Y".
    ''' </summary>
    Public Sub ImpostaValoriDefault(ByVal i As Int32)

        Dim dummy As String
        Dim posizione As Int32

        dummy = FrmGrafico.DataGridOggetti.Item(8, i).Value
        posizione = InStr(dummy, ";") - 1
        Me.TextBox_a.Text = Mid(dummy, 1, posizione)
        Me.TextBox_b.Text = Mid(dummy, posizione + 2)

        dummy = FrmGrafico.DataGridOggetti.Item(9, i).Value
        posizione = InStr(dummy, ";") - 1
        Me.TextBox_c.Text = Mid(dummy, 1, posizione)
        Me.TextBox_d.Text = Mid(dummy, posizione + 2)

        Me.TextBox_m.Text = FrmGrafico.DataGridOggetti.Item(16, i).Value()
        Me.TextBox_n.Text = FrmGrafico.DataGridOggetti.Item(11, i).Value

        dummy = FrmGrafico.DataGridOggetti.Item(12, i).Value
        ' Any value other than the two orbit and X strings selects the Y chart.
        If dummy = "; GRAFICO: ORBITA" Then

            Me.RadioButtonOrbita.Checked = True

        ElseIf dummy = "; GRAFICO: X" Then

            Me.RadioButtonX.Checked = True

        Else

            Me.RadioButtonY.Checked = True

        End If

        Dim dummy2 As String
        ' Left part of column 13 drives the only-points box, right part the small-points box.
        dummy = FrmGrafico.DataGridOggetti.Item(13, i).Value
        posizione = InStr(dummy, ";") - 1
        dummy2 = Mid(dummy, 1, posizione)
        dummy = Mid(dummy, posizione + 2)

        If dummy2 = "1" Then

            Me.CheckBoxSoloPunti.Checked = True

        Else

            Me.CheckBoxSoloPunti.Checked = False

        End If

        If dummy = "1" Then

            Me.CheckBoxPuntiPiccoli.Checked = True

        Else

            Me.CheckBoxPuntiPiccoli.Checked = False

        End If

    End Sub

    Private Sub Label14_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label14.Click

        ' m is not copied; the table form gets the maps, starting values and n, with the caret at
        ' the end of its first box.
        With FrmTabellaOrbita2D

            .TextBox_a.Text = Me.TextBox_a.Text
            .TextBox_b.Text = Me.TextBox_b.Text
            .TextBox_c.Text = Me.TextBox_c.Text
            .TextBox_d.Text = Me.TextBox_d.Text
            .TextBox_n.Text = Me.TextBox_n.Text
            .TextBox_a.SelectionStart = Len(.TextBox_a.Text)
            .ComboBox1.SelectedIndex = 4

            .Show()
            .TextBox_a.Focus()

        End With

    End Sub

    ''' <summary>
    ''' Label colour changes on hover give the clickable labels a link-like look.
    ''' </summary>
    Private Sub Label14_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label14.MouseLeave

        Me.Label14.ForeColor = Color.DarkBlue

    End Sub

    Private Sub Label14_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label14.MouseEnter

        Me.Label14.ForeColor = Color.DodgerBlue

    End Sub

    Private Sub Label6_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label6.Click

        Dim percorso_file As String = My.Application.Info.DirectoryPath
        ' Any error from Process.Start, such as a missing file or no program to open it, jumps to
        ' the message below.
        On Error GoTo messaggio
        System.Diagnostics.Process.Start(percorso_file & "\Info_orbita_2D.pdf")
        Exit Sub
messaggio:
        MsgBox("File non accessibile." & vbCrLf & vbLf & _
    "Possibili cause:" & vbCrLf & _
    "    - Adobe Reader non installato" & vbCrLf & _
    "    - File non trovato")

    End Sub

    Private Sub Label6_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label6.MouseLeave

        Me.Label6.ForeColor = Color.DarkBlue

    End Sub

    Private Sub Label6_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label6.MouseEnter

        Me.Label6.ForeColor = Color.DodgerBlue

    End Sub

    Private Sub Label7_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label7.Click

        ' Only the raw map texts are passed to the Jacobian form; they are not validated first.
        FrmJacobiana.TextBox_f.Text = Me.TextBox_a.Text
        FrmJacobiana.TextBox_g.Text = Me.TextBox_b.Text
        FrmJacobiana.Show()
        FrmJacobiana.TextBox_x0.Focus()

    End Sub

    Private Sub Label7_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label7.MouseLeave

        Me.Label7.ForeColor = Color.DarkBlue

    End Sub

    Private Sub Label7_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label7.MouseEnter

        Me.Label7.ForeColor = Color.DodgerBlue

    End Sub

End Class
