''' <summary>
''' Dialog that checks a 1D map, x0, n and the scale, then adds an ORBITA1D row to the graph grid
''' and a matching line to the history.
''' </summary>
Public Class FrmOrbitaDiscreta1D

    ''' <summary>
    ''' Validates f, then x0, then n, then the scale. Any failure focuses the offending box and
    ''' exits with nothing added. On success it adds one grid row, one list item and one history
    ''' line, and advances cont_grafici.
    ''' </summary>
    Private Sub PulsOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PulsOk.Click

        Dim a As String
        Dim c As String
        Dim n As String
        Dim scala As String
        Dim dummy As String
        Dim dummy2 As String
        Dim i As Int32

        ' preprocessa returns "" on failure and leaves the reason in Errore_Preprocessore, which
        ' MsgPreprocessore reads.
        a = preprocessa(TextBox1.Text)
        If a = "" Then

            MsgPreprocessore()
            TextBox1.Focus()
            Exit Sub

        End If

        ' Parameter names are replaced by their column-1 values only in a copy used for a trial
        ' parse; the stored text keeps the names. The parentheses preserve precedence, so with k =
        ' -2 the text "x^k" becomes "x^(-2)".
        dummy = a
        With FrmDefFunz.DataGridParametri

            For i = 0 To NumeroParametri - 1
                dummy = Replace(dummy, .Item(0, i).Value, "(" & .Item(1, i).Value.ToString & ")")
            Next

        End With

        ' The result is discarded; only Errore_Parser is checked, with x set to 1, and only the
        ' value 1 counts as an error.
        valuta(dummy, "1")
        If Errore_Parser = 1 Then

            MsgBox("Errore di sintassi (parser)", MsgBoxStyle.Exclamation)
            TextBox1.Focus()
            Exit Sub

        End If

        c = TextBox2.Text
        ' x0 must not depend on x, so the letter is rejected on the raw text before preprocessing.
        If InStr(c, "x") > 0 Then

            MsgBox("Non utilizzare la lettera x (utilizzare, se necessario, un parametro)", MsgBoxStyle.Exclamation)
            TextBox2.Focus()
            Exit Sub

        End If

        c = preprocessa(c)
        If c = "" Then

            MsgPreprocessore()
            TextBox2.Focus()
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
            TextBox2.Focus()
            Exit Sub

        End If

        ' n and the scale are stored as the text entered, once it is validated.
        n = TextBox3.Text
        If Not ValidaNumeroInteroPositivo(n) Then

            TextBox3.Focus()
            Exit Sub

        End If

        scala = TextBox4.Text
        If Not ValidaNumeroDecimale(scala) Then

            TextBox4.Focus()
            Exit Sub

        End If

        ' Column 12: "2" = serie temporale, "1" = ragnatela. Column 13: "SOLO PUNTI" or "0".
        Dim tipo_grafico As String = "1"
        ' These defaults describe the cobweb plot; the time-series branch below overrides them.
        Dim attributi As String = "0"
        dummy2 = "; GRAFICO: RAGNATELA"
        If RadioButton2.Checked Then

            tipo_grafico = "2"
            dummy2 = "; GRAFICO: SERIE TEMPORALE; SCALA=" & scala
            If CheckBox1.Checked Then

                attributi = "SOLO PUNTI"
                dummy2 = dummy2 & "; SOLO PUNTI"

            End If

        End If

        With FrmGrafico

            ' Column layout read back by ImpostaValoriDefault and FrmTabellaOrbita1D: 8 f, 9 x0,
            ' 11 n, 12 plot type, 13 attributes, 16 scale.
            .DataGridOggetti.Rows.Add(Me.BackColor, 0, 1, 0, 100, 0, 0, "ORBITA1D", _
            a, c, 0, n, tipo_grafico, attributi, "0", "0", scala)
            dummy = "ORBITA DISCRETA 1D CON f(x) = " & a & "; x0=" & c & "; N=" & n & dummy2

            .ListBoxOggetti.Items.Add(dummy)
            .ListBoxOggetti.SelectedIndex = cont_grafici

        End With
        ' SelectedIndex was set to the old cont_grafici, which is the new item's index as long as
        ' the list and the counter stay in step.
        cont_grafici = cont_grafici + 1

        FrmCronologia.ListBoxCronologia.Items.Add(dummy)
        FrmCronologia.num_oggetti += 1
        ' Selects the history line just added.
        FrmCronologia.ListBoxCronologia.SelectedIndex = FrmCronologia.num_oggetti - 1
        FrmGrafico.Focus()

    End Sub

    ''' <summary>
    ''' Codes 1 to 4 each show one message; any other value shows nothing.
    ''' </summary>
    Private Sub MsgPreprocessore()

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
    ''' "Solo punti" applies only to the time series, so the box is disabled for the cobweb.
    ''' </summary>
    Private Sub RadioButton2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton2.CheckedChanged

        ' Enabled only while the time series is selected.
        CheckBox1.Enabled = RadioButton2.Checked

    End Sub

    ''' <summary>
    ''' Fills the dialog from row i of the graph grid.
    ''' </summary>
    Public Sub ImpostaValoriDefault(ByVal i As Int32)

        ' Reads back the columns written in PulsOk_Click, so row i must be an ORBITA1D row.
        With FrmGrafico.DataGridOggetti

            TextBox1.Text = .Item(8, i).Value
            TextBox2.Text = .Item(9, i).Value
            TextBox3.Text = .Item(11, i).Value
            TextBox4.Text = .Item(16, i).Value

            ' Any value other than "2" selects the cobweb.
            If .Item(12, i).Value = "2" Then

                RadioButton2.Checked = True

            Else

                RadioButton1.Checked = True

            End If

            ' Any value other than "SOLO PUNTI" leaves the box unchecked.
            CheckBox1.Checked = (.Item(13, i).Value = "SOLO PUNTI")

        End With

    End Sub

End Class
