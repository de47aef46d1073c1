''' <summary>
''' Dialog for defining a vector field: two component expressions, a step and a k value, plus a
''' normalisation flag. The OK handler validates each input in turn, stops at the first failure with
''' a message and focus on the offending box, then records the field as a row in
''' FrmGrafico.DataGridOggetti and as a line in the graphics and history lists. ImpostaValoriDefault
''' reads the same grid columns back into the controls. Parameter names and values come from
''' FrmDefFunz.DataGridParametri, and NumeroParametri rows of it are read.
''' </summary>
Public Class FrmCampoVet

    Private Sub PulsOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PulsOk.Click
        Dim v, w As String
        Dim passo As String
        Dim k As String
        Dim Sta As String
        Dim ctrl1, ctrl As String

        v = TextBox_a.Text
        v = Da_minuscolo_a_maiuscolo(v)

        ' ctrl1 is only a throwaway copy for checking; x and y become (1) so the expression can be
        ' evaluated as a plain number. The stored v keeps the user's symbols.
        ctrl1 = v
        ctrl1 = Replace(ctrl1, "x", "(1)")
        ctrl1 = Replace(ctrl1, "y", "(1)")
        ctrl1 = preprocessa(ctrl1)
        If ctrl1 = "" Then
            Call MsgPreprocessore()
            TextBox_a.Focus()
            Exit Sub
        End If

        ' Each parameter name is replaced by its value in parentheses. For example, a row with
        ' name A and value 2 turns 3*A into 3*(2), so the parser sees only numbers.
        With My.Forms.FrmDefFunz.DataGridParametri
            For i = 0 To NumeroParametri - 1
                ctrl1 = Replace(ctrl1, CStr(.Item(0, i).Value), "(" & .Item(1, i).Value.ToString & ")")
            Next
        End With
        ' The result is ignored; only the Errore_Parser flag set by the evaluation matters here.
        valuta(ctrl1, "1")
        If Errore_Parser = 1 Then
            MsgBox("Errore di sintassi (parser)", MsgBoxStyle.Exclamation)
            TextBox_a.Focus()
            Exit Sub
        End If

        v = InseriscePer1(v)

        w = TextBox_b.Text
        w = Da_minuscolo_a_maiuscolo(w)

        ' Same check as for the first component, applied to the second.
        ctrl1 = w
        ctrl1 = Replace(ctrl1, "x", "(1)")
        ctrl1 = Replace(ctrl1, "y", "(1)")
        ctrl1 = preprocessa(ctrl1)
        If ctrl1 = "" Then
            Call MsgPreprocessore()
            TextBox_b.Focus()
            Exit Sub
        End If

        With My.Forms.FrmDefFunz.DataGridParametri
            For i = 0 To NumeroParametri - 1
                ctrl1 = Replace(ctrl1, CStr(.Item(0, i).Value), "(" & .Item(1, i).Value.ToString & ")")
            Next
        End With
        valuta(ctrl1, "1")
        If Errore_Parser = 1 Then
            MsgBox("Errore di sintassi (parser)", MsgBoxStyle.Exclamation)
            TextBox_b.Focus()
            Exit Sub
        End If

        w = InseriscePer1(w)

        k = TextBox_c.Text

        ' The step may not use x. It is preprocessed and evaluated with no parameter substitution,
        ' so it must reduce to a constant.
        If InStr(k, "x") > 0 Then
            MsgBox("Non è lecito utilizzare il simbolo x", MsgBoxStyle.Exclamation)
            TextBox_c.Focus()
            Exit Sub
        End If

        k = preprocessa(k)

        ' passo keeps the preprocessed text, not the evaluated number, and that text is what gets
        ' stored and shown.
        passo = k

        If k = "" Then
            Call Msg1Preprocessore()
            TextBox_c.Focus()
            Exit Sub
        End If

        k = valuta(k, "1")
        If Errore_Parser > 0 Then
            MsgBox("Errore di sintassi (parser) o errore nei dati", MsgBoxStyle.Exclamation)
            TextBox_c.Focus()
            Exit Sub
        End If

        ' A step of 0 or below is rejected; for example, 0.5 passes and 0 does not.
        If CDbl(k) <= 0 Then
            MsgBox("Il passo non può essere nullo o negativo", MsgBoxStyle.Exclamation)
            TextBox_c.Focus()
            Exit Sub
        End If

        ' k follows the step's rules, except that parameters are substituted before evaluation and
        ' zero is allowed.
        Sta = TextBox_d.Text

        If InStr(Sta, "x") > 0 Then
            MsgBox("Non è lecito utilizzare il simbolo x", MsgBoxStyle.Exclamation)
            TextBox_d.Focus()
            Exit Sub
        End If
        Sta = preprocessa(Sta)
        If Sta = "" Then
            Call MsgPreprocessore()
            TextBox_d.Focus()
            Exit Sub
        End If
        ' ctrl receives the substituted text and then the evaluated result, while Sta keeps the
        ' unsubstituted text for storage.
        ctrl = Sta
        With My.Forms.FrmDefFunz.DataGridParametri
            For i = 0 To NumeroParametri - 1
                ctrl = Replace(ctrl, CStr(.Item(0, i).Value), "(" & .Item(1, i).Value.ToString & ")")
            Next
        End With

        ctrl = valuta(ctrl, "1")
        If Errore_Parser > 0 Then
            MsgBox("Errore di sintassi (parser) o errore nei dati", MsgBoxStyle.Exclamation)
            TextBox_d.Focus()
            Exit Sub
        End If

        If CDbl(ctrl) < 0 Then
            MsgBox("k non può essere negativo", MsgBoxStyle.Exclamation)
            TextBox_d.Focus()
            Exit Sub
        End If

        Dim out As String

        ' The row's column order must match ImpostaValoriDefault: 8 and 9 hold the components, 11
        ' the step, 12 k, and 13 the NORM/NONORM flag.
        With My.Forms.FrmGrafico
            If CheckBox1.Checked = True Then
                out = "CAMPO DI VETTORI (" & v & "; " & w & "); PASSO=" & passo & "; K=" & Sta & "; VETTORI NORM."
                .DataGridOggetti.Rows.Add(BackColor, 0, 1, 0, 100, 0, 0, "CAMPO", v, w, 0, passo, Sta, "NORM")
            Else
                out = "CAMPO DI VETTORI (" & v & "; " & w & "); PASSO=" & passo & "; K=" & Sta & "; VETTORI NON NORM."
                .DataGridOggetti.Rows.Add(BackColor, 0, 1, 0, 100, 0, 0, "CAMPO", v, w, 0, passo, Sta, "NONORM")
            End If
            .ListBoxOggetti.Items.Add(out)
            ' The new list entry is selected at index cont_grafici before that counter is
            ' incremented, so the counter has to track the list length.
            .ListBoxOggetti.SelectedIndex = cont_grafici
        End With
        cont_grafici = cont_grafici + 1

        My.Forms.FrmCronologia.ListBoxCronologia.Items.Add(out)
        ' num_oggetti is incremented first, so num_oggetti - 1 selects the entry just added.
        My.Forms.FrmCronologia.num_oggetti += 1

        My.Forms.FrmCronologia.ListBoxCronologia.SelectedIndex = My.Forms.FrmCronologia.num_oggetti - 1

        My.Forms.FrmGrafico.Focus()

    End Sub

    ''' <summary>
    ''' Turns Errore_Preprocessore into a message for the component and k fields. Any code outside
    ''' 1–4 shows nothing.
    ''' </summary>
    Private Sub MsgPreprocessore()
        Select Case Errore_Preprocessore
            Case 1
                MsgBox("Componente non definita", MsgBoxStyle.Exclamation)
            Case 2
                MsgBox("Simboli non consentiti o parametro non dichiarato", MsgBoxStyle.Exclamation)
            Case 3
                MsgBox("Parentesi non bilanciate", MsgBoxStyle.Exclamation)
            Case 4
                MsgBox("Errore di sintassi (preprocessore)", MsgBoxStyle.Exclamation)
        End Select
    End Sub


    ''' <summary>
    ''' Variant of the message routine for the step field, where a parameter is reported as not
    ''' allowed.
    ''' </summary>
    Private Sub Msg1Preprocessore()
        Select Case Errore_Preprocessore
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


    Private Sub PulsNuovoParametro_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PulsNuovoParametro.Click
        My.Forms.DialogNuovoParametro.ShowDialog()
    End Sub

    ''' <summary>
    ''' Refills the dialog from row i of FrmGrafico.DataGridOggetti. Only the exact value NORM in
    ''' column 13 checks the box.
    ''' </summary>
    Public Sub ImpostaValoriDefault(ByVal i As Integer)
        With My.Forms.FrmGrafico
            TextBox_a.Text = CStr(.DataGridOggetti.Item(8, i).Value)
            TextBox_b.Text = CStr(.DataGridOggetti.Item(9, i).Value)
            TextBox_c.Text = CStr(.DataGridOggetti.Item(11, i).Value)
            TextBox_d.Text = CStr(.DataGridOggetti.Item(12, i).Value)
            If .DataGridOggetti.Item(13, i).Value = "NORM" Then
                CheckBox1.Checked = True
            Else
                CheckBox1.Checked = False
            End If
        End With
    End Sub

    Private Sub Label9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label9.Click
        Dim path As String = My.Application.Info.DirectoryPath
        ' Any failure from Process.Start, such as a missing file or no associated viewer, jumps to
        ' the message below.
        On Error GoTo Errore
        Process.Start(path & "\Info_campi_vettoriali.pdf")
        Exit Sub
Errore:
        MsgBox("File non accessibile." & vbCrLf & vbLf & _
            "Possibili cause:" & vbCrLf & _
            "    - Adobe Reader non installato" & vbCrLf & _
            "    - File non trovato")
    End Sub

    ''' <summary>
    ''' The colour change on enter and leave makes the label behave like a link.
    ''' </summary>
    Private Sub Label9_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label9.MouseLeave
        Label9.ForeColor = Color.DarkBlue
    End Sub


    Private Sub Label9_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label9.MouseEnter
        Label9.ForeColor = Color.DodgerBlue
    End Sub
End Class
