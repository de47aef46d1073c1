''' <summary>
''' Form that collects a two-variable function, a point (x0; y0), a direction (ux; uy) and a value
''' k, checks each entry with the Parser module, and on success appends a "DERIVATADIR" object to
''' the list and grid on FrmGrafico. Every entry except k is checked the same way: it is
''' preprocessed, the parameter values from FrmDefFunz.DataGridParametri are substituted in, and the
''' result is test-evaluated, while the stored text keeps the parameter names. ImpostaValoriDefault
''' reads the grid columns written here to refill the text boxes. MotoreGrafico.cont_grafici is used
''' as the index of the new list entry.
''' </summary>
Public Class FrmDerivataDirezionale

    ''' <summary>
    ''' Validated texts of the entries, kept at class level and used to build the description and
    ''' the grid row.
    ''' </summary>
    Dim fstr As String
    Dim x0str As String
    Dim y0str As String
    Dim uxstr As String
    Dim uystr As String

    Dim kstr As String

    ''' <summary>
    ''' temp holds the copy being test-evaluated, and s holds the list description.
    ''' </summary>
    Dim temp As String
    Dim s As String

    ''' <summary>
    ''' Checks the entries in a fixed order. The first failure shows a message, focuses that box and
    ''' exits, so nothing is added unless every entry passes.
    ''' </summary>
    Private Sub PulsOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PulsOk.Click

        fstr = TextBox_f.Text
        fstr = Parser.Da_minuscolo_a_maiuscolo(fstr)

        temp = fstr

        ' Replacing x and y with (1) turns f into a constant expression so the parser can test it
        ' at one point. Only the copy in temp is changed.
        temp = Replace(temp, "x", "(1)")
        temp = Replace(temp, "y", "(1)")

        temp = Parser.preprocessa(temp)

        ' preprocessa returns an empty string on failure and leaves the reason in
        ' Parser.Errore_Preprocessore for MsgPreprocessore.
        If temp = "" Then
            MsgPreprocessore()
            TextBox_f.Focus()
            Exit Sub
        End If

        With FrmDefFunz.DataGridParametri

            ' Each parameter name in column 0 is replaced by its value from column 1 in
            ' parentheses, so a parameter a with value 3 becomes (3). The loop covers rows 0 to
            ' NumeroParametri - 1.
            For i As Integer = 0 To MotoreGrafico.NumeroParametri - 1
                temp = Replace(temp, .Item(0, i).Value, "(" + .Item(1, i).Value.ToString + ")")
            Next

        End With

        ' Only the error flag is checked, and the computed value is discarded.
        Parser.valuta(temp, "1")
        If Parser.Errore_Parser = 1 Then
            MsgBox("Errore di sintassi (parser)", MsgBoxStyle.Exclamation)
            TextBox_f.Focus()
            Exit Sub
        End If

        ' The stored fstr is rebuilt from the converted text, not from temp, so it still holds x,
        ' y and the parameter names.
        fstr = Parser.InseriscePer1(fstr)

        x0str = TextBox_x0.Text
        ' A coordinate of the point may not contain x, and an x anywhere in the text is rejected.
        ' The text is not checked for y.
        If InStr(x0str, "x") > 0 Then
            MsgBox("Non utilizzare la lettera x (utilizzare, se necessario, un parametro)", MsgBoxStyle.Exclamation)
            TextBox_x0.Focus()
            Exit Sub
        End If
        x0str = Parser.preprocessa(x0str)

        If x0str = "" Then
            MsgPreprocessore()
            TextBox_x0.Focus()
            Exit Sub
        End If

        ' Substitution works on a copy, so x0str keeps the parameter names.
        temp = x0str

        With FrmDefFunz.DataGridParametri

            For i As Integer = 0 To MotoreGrafico.NumeroParametri - 1
                temp = Replace(temp, .Item(0, i).Value, "(" + .Item(1, i).Value.ToString + ")")
            Next

        End With

        Parser.valuta(temp, "1")
        If Parser.Errore_Parser = 1 Then
            MsgBox("Errore di sintassi (parser)", MsgBoxStyle.Exclamation)
            TextBox_x0.Focus()
            Exit Sub
        End If


        ' y0 goes through the same checks as x0.
        y0str = TextBox_y0.Text
        If InStr(y0str, "x") > 0 Then
            MsgBox("Non utilizzare la lettera x (utilizzare, se necessario, un parametro)", MsgBoxStyle.Exclamation)
            TextBox_y0.Focus()
            Exit Sub
        End If
        y0str = Parser.preprocessa(y0str)

        If y0str = "" Then
            MsgPreprocessore()
            TextBox_y0.Focus()
            Exit Sub
        End If

        temp = y0str

        With FrmDefFunz.DataGridParametri

            For i As Integer = 0 To MotoreGrafico.NumeroParametri - 1
                temp = Replace(temp, .Item(0, i).Value, "(" + .Item(1, i).Value.ToString + ")")
            Next

        End With

        Parser.valuta(temp, "1")
        If Parser.Errore_Parser = 1 Then
            MsgBox("Errore di sintassi (parser)", MsgBoxStyle.Exclamation)
            TextBox_y0.Focus()
            Exit Sub
        End If

        ' The direction components ux and uy go through the same checks as the point coordinates.
        uxstr = TextBox_ux.Text
        If InStr(uxstr, "x") > 0 Then
            MsgBox("Non utilizzare la lettera x (utilizzare, se necessario, un parametro)", MsgBoxStyle.Exclamation)
            TextBox_ux.Focus()
            Exit Sub
        End If
        uxstr = Parser.preprocessa(uxstr)

        If uxstr = "" Then
            MsgPreprocessore()
            TextBox_ux.Focus()
            Exit Sub
        End If

        temp = uxstr

        With FrmDefFunz.DataGridParametri

            For i As Integer = 0 To MotoreGrafico.NumeroParametri - 1
                temp = Replace(temp, .Item(0, i).Value, "(" + .Item(1, i).Value.ToString + ")")
            Next

        End With

        Parser.valuta(temp, "1")
        If Parser.Errore_Parser = 1 Then
            MsgBox("Errore di sintassi (parser)", MsgBoxStyle.Exclamation)
            TextBox_ux.Focus()
            Exit Sub
        End If

        uystr = TextBox_uy.Text
        If InStr(uystr, "x") > 0 Then
            MsgBox("Non utilizzare la lettera x (utilizzare, se necessario, un parametro)", MsgBoxStyle.Exclamation)
            TextBox_uy.Focus()
            Exit Sub
        End If
        uystr = Parser.preprocessa(uystr)

        If uystr = "" Then
            MsgPreprocessore()
            TextBox_uy.Focus()
            Exit Sub
        End If

        temp = uystr

        With FrmDefFunz.DataGridParametri

            For i As Integer = 0 To MotoreGrafico.NumeroParametri - 1
                temp = Replace(temp, .Item(0, i).Value, "(" + .Item(1, i).Value.ToString + ")")
            Next

        End With

        Parser.valuta(temp, "1")
        If Parser.Errore_Parser = 1 Then
            MsgBox("Errore di sintassi (parser)", MsgBoxStyle.Exclamation)
            TextBox_uy.Focus()
            Exit Sub
        End If

        kstr = TextBox_k.Text
        If InStr(kstr, "x") > 0 Then
            MsgBox("Non è lecito utilizzare il simbolo x", MsgBoxStyle.Exclamation)
            TextBox_k.Focus()
            Exit Sub
        End If
        ' Unlike the other entries, k gets no parameter substitution. Its preprocessing errors go
        ' to Msg1Preprocessore, whose wording forbids parameters.
        kstr = Parser.preprocessa(kstr)

        If kstr = "" Then
            Msg1Preprocessore()
            TextBox_k.Focus()
            Exit Sub
        End If

        temp = kstr

        ' Here the evaluated value is kept, and any non-zero error code is refused, because the
        ' result is converted to a number next.
        temp = Parser.valuta(temp, "1")
        If Parser.Errore_Parser > 0 Then
            MsgBox("Errore di sintassi (parser) o errore nei dati", MsgBoxStyle.Exclamation)
            TextBox_k.Focus()
            Exit Sub
        End If
        ' Zero is accepted. For example, k = -0.5 evaluates below zero and is refused.
        If CType(temp, Double) < 0 Then
            MsgBox("k non può essere negativo", MsgBoxStyle.Exclamation)
            TextBox_k.Focus()
            Exit Sub
        End If

        With FrmGrafico

            ' Description shown in the object list, built from the stored texts, for example "...
            ' IN (1; 2); u=(0; 1); k=0.5".
            s = "DERIVATA DIREZIONALE DI " + fstr + " IN (" + x0str + "; " + y0str + "); u=(" + uxstr + "; " + uystr + "); k=" + kstr
            .ListBoxOggetti.Items.Add(s)

            ' The new item sits at index cont_grafici only if the counter equals the item count
            ' before this add. That is why the counter is incremented afterwards.
            .ListBoxOggetti.SelectedIndex = MotoreGrafico.cont_grafici

            ' ImpostaValoriDefault reads these columns back: 7 is the type tag, 8 is f, 9 is x0,
            ' 11 is y0, 12 is k, 13 is ux and 16 is uy. Column 0 takes this form's back colour.
            .DataGridOggetti.Rows.Add(Me.BackColor, 0, 1, 0, 100, 0, 0, "DERIVATADIR", fstr, x0str, 0, y0str, kstr, uxstr, 0, 0, uystr)

        End With

        MotoreGrafico.cont_grafici += 1

        FrmGrafico.Focus()

    End Sub

    Private Sub PulsNuovoParametro_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PulsNuovoParametro.Click
        DialogNuovoParametro.ShowDialog()
    End Sub

    ''' <summary>
    ''' Message for a preprocessing error in k, using the same codes as MsgPreprocessore but worded
    ''' for a single value. A code outside 1-4 shows nothing.
    ''' </summary>
    Private Sub Msg1Preprocessore()
        Select Case Parser.Errore_Preprocessore
            Case 1 ' l'ultima componente non è definita
                MsgBox("Valore non definito", MsgBoxStyle.Exclamation)
            Case 2 ' simboli non consentiti tra questi 
                MsgBox("Simboli non consentiti. Non utilizzare parametri", MsgBoxStyle.Exclamation)
            Case 3
                MsgBox("Parentesi non bilanciate", MsgBoxStyle.Exclamation)
            Case 4
                MsgBox("Errore di sintassi (preprocessore)", MsgBoxStyle.Exclamation)
            Case Else
                ' non dovrebbe essere
        End Select

    End Sub


    ''' <summary>
    ''' Turns the error code left by preprocessa into a message. A code outside 1-4 shows nothing.
    ''' </summary>
    Private Sub MsgPreprocessore()
        Select Case Parser.Errore_Preprocessore
            Case 1 ' l'ultima componente non è definita
                MsgBox("Componente non definita", MsgBoxStyle.Exclamation)
            Case 2 ' simboli non consentiti tra questi 
                MsgBox("Simboli non consentiti o parametro non dichiarato", MsgBoxStyle.Exclamation)
            Case 3
                MsgBox("Parentesi non bilanciate", MsgBoxStyle.Exclamation)
            Case 4
                MsgBox("Errore di sintassi (preprocessore)", MsgBoxStyle.Exclamation)
            Case Else
                ' non dovrebbe essere
        End Select


    End Sub

    ''' <summary>
    ''' Refills the text boxes from row i of FrmGrafico.DataGridOggetti, using the columns written
    ''' by PulsOk_Click. i must be a valid row index.
    ''' </summary>
    Public Sub ImpostaValoriDefault(ByVal i As Integer)

        ' 8, f derivata direzionale
        ' 9, x0
        ' 11, y0 
        ' 12, kstr
        ' 13, uxstr
        ' 16 uystr


        TextBox_f.Text = FrmGrafico.DataGridOggetti.Item(8, i).Value
        TextBox_x0.Text = FrmGrafico.DataGridOggetti.Item(9, i).Value
        TextBox_y0.Text = FrmGrafico.DataGridOggetti.Item(11, i).Value
        TextBox_ux.Text = FrmGrafico.DataGridOggetti.Item(13, i).Value
        TextBox_uy.Text = FrmGrafico.DataGridOggetti.Item(16, i).Value
        TextBox_k.Text = FrmGrafico.DataGridOggetti.Item(12, i).Value

    End Sub


    Private Sub Label13_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Label13.Click

        ' Opens info_gradiente.pdf from the application folder with the program the system
        ' associates with it. Any failure jumps to Err1.
        Dim DirPath As String = My.Application.Info.DirectoryPath
        On Error GoTo Err1
        Process.Start(DirPath & "\info_gradiente.pdf")
        Exit Sub
Err1:
        MsgBox("File non accessibile." + vbCrLf + vbCrLf + "Possibili cause:" + vbCrLf + "    - Adobe Reader non installato" + vbCrLf + "    - File non trovato")

    End Sub

    Private Sub Label13_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label13.MouseLeave
        ' Restores the normal link colour when the pointer leaves. MouseEnter sets the highlight
        ' colour.
        Label13.ForeColor = Color.DarkBlue
    End Sub

    Private Sub Label13_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label13.MouseEnter
        Label13.ForeColor = Color.DodgerBlue
    End Sub

End Class
