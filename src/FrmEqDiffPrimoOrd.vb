''' <summary>
''' Reads a first-order differential equation y' from TextBox_a, an initial point x0 and y(x0), a
''' step and a step count, checks each field, and adds the resulting integral curve as a row of
''' FrmGrafico.DataGridOggetti. PulsOk_Click checks the fields in a fixed order and stops at the
''' first failure, focusing the box at fault. Expressions go through preprocessa, then parameter
''' substitution from FrmDefFunz.DataGridParametri, then a trial valuta whose only used effect is
''' Errore_Parser. ImpostaValoriDefault reads such a row back into the boxes, so the columns written
''' by PulsOk_Click and read there must stay in step. The clickable labels copy the current inputs
''' into other forms or open help material.
''' </summary>
Public Class FrmEqDiffPrimoOrd


    Private Sub PulsOk_Click(sender As System.Object, e As System.EventArgs) Handles PulsOk.Click

        ' a holds the equation, f holds x0, b holds y(x0), c holds the step and d holds the step
        ' count.
        Dim a, b, c, d, f As String

        a = TextBox_a.Text
        a = Da_minuscolo_a_maiuscolo(a)

        Dim s1 As String = ""
        ' Assegnazione dei parametri
        s1 = a   ' s1 è l'espressione scritta in a
        ' x and y become (1) so the equation can be trial-evaluated as a constant; s1 is used only
        ' for checking, while a keeps the text that gets stored.
        s1 = Replace(s1, "x", "(1)")
        s1 = Replace(s1, "y", "(1)")
        ' preprocessa returns an empty string on failure and leaves the reason in
        ' Errore_Preprocessore, which MsgPreprocessore turns into a message.
        s1 = preprocessa(s1)
        If s1 = "" Then
            MsgPreprocessore()
            TextBox_a.Focus()
            Exit Sub
        End If

        Dim iii As Integer
        With FrmDefFunz.DataGridParametri
            ' Each declared parameter name is replaced by its value in brackets, e.g. a parameter
            ' k with value 2 turns 3*k into 3*(2), so valuta sees only numbers.
            For iii = 0 To NumeroParametri - 1
                s1 = Replace(s1, .Item(0, iii).Value, "(" & .Item(1, iii).Value.ToString & ")")
            Next
        End With

        ' The returned value is ignored; the call matters only for the Errore_Parser it sets.
        valuta(s1, "1")
        If Errore_Parser = 1 Then
            MsgBox("Errore di sintassi (parser)", vbExclamation)
            TextBox_a.Focus()
            Exit Sub
        End If


        ' -------------------------------------
        ' x0
        ' -------------------------------------
        a = Parser.InseriscePer1(a)

        f = TextBox_x0.Text
        ' x0 and y(x0) must be constants, so the variable x is refused before preprocessing;
        ' parameters are allowed and are substituted below.
        If InStr(f, "x") > 0 Then
            MsgBox("Non utilizzare la lettera x (utilizzare, se necessario, un parametro)", vbExclamation)
            TextBox_x0.Focus()
            Exit Sub
        End If
        f = preprocessa(f)
        If f = "" Then
            MsgPreprocessore()
            TextBox_x0.Focus()
            Exit Sub
        End If

        s1 = f
        With FrmDefFunz.DataGridParametri
            For iii = 0 To NumeroParametri - 1
                s1 = Replace(s1, .Item(0, iii).Value, "(" & .Item(1, iii).Value.ToString & ")")
            Next
        End With

        valuta(s1, "1")
        If Errore_Parser = 1 Then
            MsgBox("Errore di sintassi (parser)", vbExclamation)
            TextBox_x0.Focus()
            Exit Sub
        End If

        ' -------------------------------------
        ' Condizione iniziale, dato c
        ' -------------------------------------
        b = TextBox_c.Text
        If InStr(b, "x") > 0 Then
            MsgBox("Non utilizzare la lettera x (utilizzare, se necessario, un parametro)", vbExclamation)
            TextBox_c.Focus()
            Exit Sub
        End If
        b = preprocessa(b)
        If b = "" Then
            MsgPreprocessore()
            TextBox_c.Focus()
            Exit Sub
        End If

        ' Same substitution and trial evaluation as for x0, now applied to y(x0).
        s1 = b
        With FrmDefFunz.DataGridParametri
            For iii = 0 To NumeroParametri - 1
                s1 = Replace(s1, .Item(0, iii).Value, "(" & .Item(1, iii).Value.ToString & ")")
            Next
        End With
        valuta(s1, "1")
        If Errore_Parser = 1 Then
            MsgBox("Errore di sintassi (parser)", vbExclamation)
            TextBox_c.Focus()
            Exit Sub
        End If

        ' ---------------------------------------------------------------------------------------
        ' PASSO. ESEMPI:
        ' passo=0,01; n=1000 nell'intervallo [x0,x0+10]
        ' passo=-0,01; n=1000 nell'intervallo [x0-10,x0]
        ' ---------------------------------------------------------------------------------------
        c = TextBox_e.Text
        If InStr(c, "x") > 0 Then
            MsgBox("Non è lecito utilizzare il simbolo x", vbExclamation)
            TextBox_e.Focus()
            Exit Sub
        End If
        ' The step may not use parameters, as Msg1Preprocessore tells the user, because it is
        ' evaluated at once with no substitution.
        c = Parser.preprocessa(c)

        If c = "" Then
            Msg1Preprocessore()
            TextBox_e.Focus()
            Exit Sub
        End If

        ' c is overwritten with the evaluated result, so the row stores the step as a value rather
        ' than the typed expression.
        c = Parser.valuta(c, "1")
        If Errore_Parser > 0 Then
            MsgBox("Errore di sintassi (parser) o errore nei dati", vbExclamation)
            TextBox_e.Focus()
            Exit Sub
        Else
            ' A zero step is refused; a negative one is accepted and, following the examples
            ' above, covers an interval to the left of x0.
            If CDbl(c) = 0 Then
                MsgBox("Il passo non può essere nullo", vbExclamation)
                TextBox_e.Focus()
                Exit Sub
            End If
        End If

        ' ---------------------------------------------------------------------------------------
        ' NUMERO DI PASSI
        ' ---------------------------------------------------------------------------------------
        d = TextBox_f.Text
        ' d is not evaluated, only checked as a positive integer, and it is stored exactly as
        ' typed.
        If Not (utilità.ValidaNumeroInteroPositivo(d)) Then
            TextBox_f.Focus()
            Exit Sub
        End If


        Dim s As String
        With FrmGrafico
            If CheckBox1.Checked = True Then
                ' Column layout read back by ImpostaValoriDefault: 8 equation, 9 y(x0), 11 step,
                ' 12 count and x0 joined as d;f, 13 PUNTI or NOPUNTI from CheckBox1; the two
                ' branches differ only there and in the description suffix.
                .DataGridOggetti.Rows.Add(BackColor, 0, 1, 0, 100, 0, 0, "CURVAINT4", a, b, 0, c, d & ";" & f, "PUNTI")
                s = "CURVA INTEGRALE (EDO PRIMO ORD.) y'=" & a & "; x0=" & f & "; y(x0)=" & b & "; PASSO=" & c & "; N=" & d & ";  PUNTI"
            Else : .DataGridOggetti.Rows.Add(BackColor, 0, 1, 0, 100, 0, 0, "CURVAINT4", a, b, 0, c, d & ";" & f, "NOPUNTI")
                s = "CURVA INTEGRALE (EDO PRIMO ORD.) y'=" & a & "; x0=" & f & "; y(x0)=" & b & "; PASSO=" & c & "; N=" & d
            End If
            .ListBoxOggetti.Items.Add(s)
            ' cont_grafici is read before its increment, so it selects the entry just added as
            ' long as it equals the number of earlier entries in ListBoxOggetti.
            .ListBoxOggetti.SelectedIndex = cont_grafici
        End With
        cont_grafici = cont_grafici + 1

        ' The same description goes into the history list, whose counter is raised first so that
        ' the new last item is selected.
        FrmCronologia.ListBoxCronologia.Items.Add(s)
        FrmCronologia.num_oggetti += 1
        FrmCronologia.ListBoxCronologia.SelectedIndex = FrmCronologia.num_oggetti - 1

        FrmGrafico.Focus()

    End Sub
    Private Sub MsgPreprocessore()

        ' Maps the code left by preprocessa to a message; any other value shows nothing.
        Select Case Errore_Preprocessore
            Case 1 : MsgBox("Valore non definito", vbExclamation)
            Case 2 : MsgBox("Simboli non consentiti o parametro non dichiarato", vbExclamation)
            Case 3 : MsgBox("Parentesi non bilanciate", vbExclamation)
            Case 4 : MsgBox("Errore di sintassi (preprocessore)", vbExclamation)
        End Select

    End Sub
    ''' <summary>
    ''' Same as MsgPreprocessore except for case 2, which is worded for the step field because it
    ''' takes no parameters.
    ''' </summary>
    Private Sub Msg1Preprocessore()

        Select Case Errore_Preprocessore
            Case 1 : MsgBox("Valore non definito", vbExclamation)
            Case 2 : MsgBox("Simboli non consentiti. Non utilizzare parametri", vbExclamation)
            Case 3 : MsgBox("Parentesi non bilanciate", vbExclamation)
            Case 4 : MsgBox("Errore di sintassi (preprocessore)", vbExclamation)
        End Select

    End Sub

    Private Sub PulsNuovoParametro_Click(sender As System.Object, e As System.EventArgs) Handles PulsNuovoParametro.Click
        DialogNuovoParametro.ShowDialog()
    End Sub


    ''' <summary>
    ''' i is a row index in FrmGrafico.DataGridOggetti, pointing to a row in the layout PulsOk_Click
    ''' writes.
    ''' </summary>
    Public Sub ImpostaValoriDefault(i As Integer)
        ' Valori per default noti

        Dim s As String
        TextBox_a.Text = FrmGrafico.DataGridOggetti.Item(8, i).Value
        TextBox_c.Text = FrmGrafico.DataGridOggetti.Item(9, i).Value

        TextBox_e.Text = FrmGrafico.DataGridOggetti.Item(11, i).Value
        s = FrmGrafico.DataGridOggetti.Item(12, i).Value
        ' Splits column 12 at the first semicolon: for 1000;0, ind is 4, giving a count of 1000
        ' and an x0 of 0.
        Dim ind As Integer = InStr(s, ";") - 1
        TextBox_f.Text = Mid(s, 1, ind)
        TextBox_x0.Text = Mid(s, ind + 2)

        s = FrmGrafico.DataGridOggetti.Item(13, i).Value
        ' NOPUNTI is tested rather than PUNTI because PUNTI is contained in NOPUNTI; any other
        ' text checks the box.
        If InStr(s, "NOPUNTI") > 0 Then
            CheckBox1.Checked = False
        Else
            ' PUNTI
            CheckBox1.Checked = True
        End If

    End Sub

    Private Sub Label11_Click(sender As Object, e As EventArgs) Handles Label11.Click
        ' Copies the inputs, unchecked, into the table form, with its TextBox_b getting the
        ' equation and TextBox_d the initial value, and puts the caret at the end of the equation.
        With FrmTabellaEDOPrimoOrd
            .TextBox_b.Text = TextBox_a.Text
            .TextBox_d.Text = TextBox_c.Text
            .TextBox_e.Text = TextBox_e.Text
            .TextBox_f.Text = TextBox_f.Text
            .TextBox_x0.Text = TextBox_x0.Text
            .TextBox_b.SelectionStart = Len(.TextBox_b.Text)
            .ComboBox1.SelectedIndex = 4
            .Show()
            .TextBox_b.Focus()
        End With
    End Sub

    ''' <summary>
    ''' The hover colour makes the label look like a link; MouseLeave restores DarkBlue.
    ''' </summary>
    Private Sub Label11_MouseEnter(sender As Object, e As EventArgs) Handles Label11.MouseEnter
        Label11.ForeColor = Color.DodgerBlue
    End Sub

    Private Sub Label11_MouseLeave(sender As Object, e As EventArgs) Handles Label11.MouseLeave
        Label11.ForeColor = Color.DarkBlue
    End Sub

    Private Sub Label12_Click(sender As Object, e As EventArgs) Handles Label12.Click
        ' Opens the vector field form with this equation and fixed values in its other boxes,
        ' which the user can then edit.
        With FrmCampoVet
            .TextBox_a.Text = "1"
            .TextBox_b.Text = TextBox_a.Text
            .TextBox_c.Text = "1/2"
            .TextBox_d.Text = "1/4"
            .CheckBox1.Checked = True
            .TextBox_b.SelectionStart = Len(.TextBox_b.Text)
            .Show()
            .TextBox_b.Focus()
        End With
    End Sub

    Private Sub Label12_MouseEnter(sender As Object, e As EventArgs) Handles Label12.MouseEnter
        Label12.ForeColor = Color.DodgerBlue
    End Sub

    Private Sub Label12_MouseLeave(sender As Object, e As EventArgs) Handles Label12.MouseLeave
        Label12.ForeColor = Color.DarkBlue
    End Sub

    Private Sub Label14_MouseEnter(sender As Object, e As EventArgs) Handles Label14.MouseEnter
        Label14.ForeColor = Color.DodgerBlue
    End Sub

    Private Sub Label14_MouseLeave(sender As Object, e As EventArgs) Handles Label14.MouseLeave
        Label14.ForeColor = Color.DarkBlue
    End Sub

    Private Sub Label14_Click(sender As Object, e As EventArgs) Handles Label14.Click
        ' Passes the initial point (x0, y(x0)) as raw text to the point form.
        With FrmDefPunto
            .TextBoxAscissa.Text = TextBox_x0.Text
            .TextBoxOrdinata.Text = TextBox_c.Text
            ' Metto il cursore alla fine
            .TextBoxAscissa.SelectionStart = Len(.TextBoxAscissa.Text)

            .Show()
            .TextBoxAscissa.Focus()
        End With
    End Sub



    Private Sub PulsHelp_Click(sender As System.Object, e As System.EventArgs) Handles PulsHelp.Click
        FrmBrowser.Text = "EffeDiX - Videoguida - Video 11"
        FrmBrowser.Show()
        ' The help page is shown inside the application's own browser form.
        FrmBrowser.WebBrowser1.Navigate("https://www.videoguide.example/EffeDiX/video011.htm")
    End Sub

    Private Sub Label15_Click(sender As Object, e As EventArgs) Handles Label15.Click
        Dim percorso As String = My.Application.Info.DirectoryPath
        ' Any failure of Process.Start, such as a missing file or no program registered for PDF
        ' files, jumps to the message below.
        On Error GoTo AperturaErrore
        ' The PDF is expected next to the executable and is opened with the system's default
        ' handler for its type.
        System.Diagnostics.Process.Start(percorso & "\Info_edo1.pdf")

        Exit Sub

AperturaErrore:
        MsgBox("File non accessibile." & vbCrLf & vbLf &
               "Possibili cause:" & vbCrLf &
               "    - Adobe Reader non installato" & vbCrLf &
               "    - File non trovato", vbOKOnly)


    End Sub

    Private Sub Label15_MouseLeave(sender As Object, e As EventArgs) Handles Label15.MouseLeave
        Label15.ForeColor = Color.DarkBlue
    End Sub

    Private Sub Label15_MouseEnter(sender As Object, e As EventArgs) Handles Label15.MouseEnter
        Label15.ForeColor = Color.DodgerBlue
    End Sub
End Class
