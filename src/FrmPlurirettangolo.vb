''' <summary>
''' Handles a dialog that defines a multi-rectangle (Riemann-sum style) object from a function, a
''' minimum, a maximum and a count. On confirm, each field is preprocessed, has its parameters
''' substituted and is test-parsed. The first failure shows a message and focuses the offending box.
''' If all four fields pass, the object is appended as a row to FrmGrafico's object grid and listed
''' there and in FrmCronologia. ImpostaValoriDefault reads that same row layout back into the
''' controls, so the column order in Rows.Add and the indices it reads must stay in step.
''' </summary>
Public Class FrmPlurirettangolo

    Private Sub PulsOk_Click(ByVal sender As System.Object, ByVal ee As System.EventArgs) Handles PulsOk.Click
        Dim strNome, N, MAX, MIN, A, S, S1, nome As String
        Dim i As Integer

        A = TextBox_a.Text
        A = preprocessa(A)
        ' An empty result from preprocessa is treated as failure, and MsgPreprocessore picks the
        ' message from Errore_Preprocessore.
        If A = "" Then
            Call MsgPreprocessore()
            TextBox_a.Focus()
            Exit Sub
        End If
        ' Substitution works on a copy only for the test parse; A keeps the parameter names and is
        ' stored that way. For example, with parameter k set to 2, "k*x" is parsed as "(2)*x".
        S = A
        With FrmDefFunz.DataGridParametri
            For i = 0 To NumeroParametri - 1
                S = Replace(S, .Item(0, i).Value, "(" & .Item(1, i).Value.ToString & ")")
            Next
        End With
        valuta(S, "1")
        If Errore_Parser = 1 Then
            MsgBox("Errore di sintassi (parser)", MsgBoxStyle.Exclamation)
            TextBox_a.Focus()
            Exit Sub
        End If

        MIN = TextBoxMin.Text
        ' The bounds and the count must not contain x, unlike the function field above, which may.
        If InStr(MIN, "x") > 0 Then
            MsgBox("Non utilizzare la lettera x (utilizzare, se necessario, un parametro)", MsgBoxStyle.Exclamation)
            TextBoxMin.Focus()
            Exit Sub
        End If

        MIN = preprocessa(MIN)
        If MIN = "" Then
            Call MsgPreprocessore()
            TextBoxMin.Focus()
            Exit Sub
        End If
        S = MIN
        With FrmDefFunz.DataGridParametri
            For i = 0 To NumeroParametri - 1
                S = Replace(S, .Item(0, i).Value, "(" & .Item(1, i).Value.ToString & ")")
            Next
        End With
        valuta(S, "1")
        If Errore_Parser = 1 Then
            MsgBox("Errore di sintassi (parser)", MsgBoxStyle.Exclamation)
            TextBoxMin.Focus()
            Exit Sub
        End If

        MAX = TextBoxMax.Text
        If InStr(MAX, "x") > 0 Then
            MsgBox("Non utilizzare la lettera x (utilizzare, se necessario, un parametro)", MsgBoxStyle.Exclamation)
            TextBoxMax.Focus()
            Exit Sub
        End If

        MAX = preprocessa(MAX)
        If MAX = "" Then
            Call MsgPreprocessore()
            TextBoxMax.Focus()
            Exit Sub
        End If
        S = MAX
        With FrmDefFunz.DataGridParametri
            For i = 0 To NumeroParametri - 1
                S = Replace(S, .Item(0, i).Value, "(" & .Item(1, i).Value.ToString & ")")
            Next
        End With
        valuta(S, "1")
        If Errore_Parser = 1 Then
            MsgBox("Errore di sintassi (parser)", MsgBoxStyle.Exclamation)
            TextBoxMax.Focus()
            Exit Sub
        End If

        N = TextBoxN.Text
        If InStr(N, "x") > 0 Then
            MsgBox("Non utilizzare la lettera x (utilizzare, se necessario, un parametro)", MsgBoxStyle.Exclamation)
            TextBoxN.Focus()
            Exit Sub
        End If

        N = preprocessa(N)
        If N = "" Then
            Call MsgPreprocessore()
            TextBoxN.Focus()
            Exit Sub
        End If
        S = N
        With FrmDefFunz.DataGridParametri
            For i = 0 To NumeroParametri - 1
                S = Replace(S, .Item(0, i).Value, "(" & .Item(1, i).Value.ToString & ")")
            Next
        End With
        valuta(S, "1")
        If Errore_Parser = 1 Then
            MsgBox("Errore di sintassi (parser)", MsgBoxStyle.Exclamation)
            TextBoxN.Focus()
            Exit Sub
        End If

        ' Maps the options to the type code stored in column 13: 1 left, 2 right, 3 middle, 4
        ' random with CheckBox1 (adds "; PUNTI" to the label), and 5 for random without it. The
        ' Else branch also covers the case where no option is checked.
        If RadioButton1.Checked = True Then
            S = "1"
            S1 = "SINISTRO"
            nome = ""
        ElseIf RadioButton2.Checked = True Then
            S = "2"
            S1 = "DESTRO"
            nome = ""
        ElseIf RadioButton3.Checked = True Then
            S = "3"
            S1 = "MEDIO"
            nome = ""
        ElseIf RadioButton4.Checked = True And CheckBox1.Checked = True Then
            S = "4"
            S1 = "RANDOM"
            nome = "; PUNTI"
        Else
            S = "5"
            S1 = "RANDOM"
            nome = ""
        End If
        With FrmGrafico
            strNome = "PLURIRETTANGOLO " & S1 & " CON F(x)=" & A & "; " & "MIN=" & MIN & "; " & "MAX=" & MAX & "; " & "N=" & N & nome
            ' Column order matters. The function goes in 8, MIN in 9, a fixed 0 in 10, MAX in 11,
            ' N in 12 and the type code in 13, which is where ImpostaValoriDefault reads them.
            .DataGridOggetti.Rows.Add(BackColor, 0, 1, 0, 0, 0, 0, "PLURIRETTANGOLO", A, MIN, 0, MAX, N, S)
            .ListBoxOggetti.Items.Add(strNome)
            ' Selecting index cont_grafici before incrementing it picks the new item only while
            ' the counter equals the list's item count before this add.
            .ListBoxOggetti.SelectedIndex = cont_grafici
        End With
        cont_grafici = cont_grafici + 1

        With FrmCronologia
            .ListBoxCronologia.Items.Add(strNome)
            .num_oggetti += 1
            ' num_oggetti is incremented first, so num_oggetti - 1 is the index of the entry just
            ' added.
            .ListBoxCronologia.SelectedIndex = .num_oggetti - 1
        End With

        FrmGrafico.Focus()

    End Sub

    Private Sub MsgPreprocessore()
        ' Only codes 1 to 4 produce a message; any other value shows nothing.
        Select Case Errore_Preprocessore
            Case 1
                MsgBox("Dato non definito", MsgBoxStyle.Exclamation)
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

    Private Sub RadioButton4_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton4.CheckedChanged
        ' The checkbox can only be toggled while the random option is selected.
        If RadioButton4.Checked = True Then
            CheckBox1.Enabled = True
        Else
            CheckBox1.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Fills the controls from row i of FrmGrafico's object grid.
    ''' </summary>
    Public Sub ImpostaValoriDefault(ByVal i As Integer)
        Dim tipo As String
        With FrmGrafico
            TextBox_a.Text = CStr(.DataGridOggetti.Item(8, i).Value)
            TextBoxMin.Text = CStr(.DataGridOggetti.Item(9, i).Value)
            TextBoxMax.Text = CStr(.DataGridOggetti.Item(11, i).Value)
            TextBoxN.Text = CStr(.DataGridOggetti.Item(12, i).Value)
            tipo = CStr(.DataGridOggetti.Item(13, i).Value)
            If tipo = "1" Then
                RadioButton1.Checked = True
            ElseIf tipo = "2" Then
                RadioButton2.Checked = True
            ElseIf tipo = "3" Then
                RadioButton3.Checked = True
            ElseIf tipo = "4" Then
                RadioButton4.Checked = True
                CheckBox1.Checked = True
            Else
                RadioButton4.Checked = True
                CheckBox1.Checked = False
            End If
        End With
    End Sub

    Private Sub Label8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label8.Click
        ' Copies the four raw input texts to FrmTabellaSommeRiemann and shows it. The caret goes
        ' at the end of its function box, and its CheckBox1 is cleared.
        With FrmTabellaSommeRiemann
            .TextBox_a.Text = TextBox_a.Text
            .TextBoxMin.Text = TextBoxMin.Text
            .TextBoxMax.Text = TextBoxMax.Text
            .TextBoxN.Text = TextBoxN.Text
            .CheckBox1.Checked = False
            .TextBox_a.SelectionStart = Len(.TextBox_a.Text)
            .ComboBox1.SelectedIndex = 4
            .Show()
            .TextBox_a.Focus()
        End With
    End Sub

    Private Sub Label8_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label8.MouseLeave
        ' Label8 and Label5 switch between DarkBlue and DodgerBlue as the mouse leaves and enters,
        ' giving a link-like hover effect.
        Label8.ForeColor = Color.DarkBlue
    End Sub

    Private Sub Label8_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label8.MouseEnter
        Label8.ForeColor = Color.DodgerBlue
    End Sub

    Private Sub Label5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label5.Click
        Dim path As String = My.Application.Info.DirectoryPath
        ' Any error raised by Process.Start jumps to problema, so a missing file or a missing
        ' viewer ends in the message box rather than an unhandled exception.
        On Error GoTo problema
        Process.Start(path & "\Info_somme_riemann.pdf")
        Exit Sub
problema:
        MsgBox("File non accessibile." & vbCrLf & vbLf & _
               "Possibili cause:" & vbCrLf & _
               "    - Adobe Reader non installato" & vbCrLf & _
               "    - File non trovato")
    End Sub

    Private Sub Label5_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label5.MouseLeave
        Label5.ForeColor = Color.DarkBlue
    End Sub

    Private Sub Label5_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label5.MouseEnter
        Label5.ForeColor = Color.DodgerBlue
    End Sub
End Class
