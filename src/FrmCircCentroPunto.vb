''' <summary>
''' Builds a circle from its centre and one point it passes through, typed as expressions that may
''' use declared parameters. On OK, each of the four coordinate fields is checked in turn: it is
''' preprocessed and then test-evaluated with parameter values from FrmDefFunz's parameter grid put
''' in. The first failure shows a message and focuses that field. Valid input becomes a "CIRC4" row
''' in FrmGrafico's object grid, plus an entry in its list and in FrmCronologia's history. When no
''' parameter appears, the general equation is also shown. ImpostaValoriDefault reloads the fields
''' from the same grid columns the OK handler writes.
''' </summary>
Public Class FrmCircCentroPunto
    Private Sub PulsOk_Click(sender As Object, e As EventArgs) Handles PulsOk.Click
        Dim errore_flag As Boolean
        Dim tx01, tx02, tx03, tx04, txx, teq As String
        Dim x0, y0, x1, y1, a, b, c As Double
        Dim flag_punto As Integer

        errore_flag = False
        TextBoxEquazione.Text = ""

        tx01 = TextBox_a.Text
        ' A lowercase x anywhere in a coordinate is rejected before any parsing. The same check,
        ' preprocessing and test evaluation are repeated below for fields b, c and d.
        If InStr(tx01, "x") > 0 Then
            MsgBox("Non utilizzare la lettera x (utilizzare, se necessario, un parametro)", MsgBoxStyle.Exclamation)
            TextBox_a.Focus()
            Exit Sub
        End If
        ' preprocessa signals failure by returning an empty string. MsgPreprocessore then reports
        ' the reason from Errore_Preprocessore.
        tx01 = preprocessa(tx01)
        If tx01 = "" Then
            MsgPreprocessore()
            TextBox_a.Focus()
            Exit Sub
        End If

        txx = tx01

        ' Each parameter name is replaced by its value in parentheses, so the text can be
        ' evaluated as plain numbers. errore_flag records that a parameter was used. The stored
        ' tx01 keeps the names; only txx receives the values.
        For i As Integer = 0 To NumeroParametri - 1
            If InStr(txx, FrmDefFunz.DataGridParametri.Item(0, i).Value) > 0 Then
                errore_flag = True
            End If
            txx = Replace(txx, FrmDefFunz.DataGridParametri.Item(0, i).Value, "(" & FrmDefFunz.DataGridParametri.Item(1, i).Value.ToString & ")")
        Next

        ' The result is discarded; this call only checks syntax, which valuta reports through the
        ' shared Errore_Parser.
        txx = valuta(txx, "1")
        If Errore_Parser = 1 Then
            MsgBox("Errore di sintassi (parser)", MsgBoxStyle.Exclamation)
            TextBox_a.Focus()
            Exit Sub
        End If


        tx02 = TextBox_b.Text
        If InStr(tx02, "x") > 0 Then
            MsgBox("Non utilizzare la lettera x (utilizzare, se necessario, un parametro)", MsgBoxStyle.Exclamation)
            TextBox_b.Focus()
            Exit Sub
        End If
        tx02 = preprocessa(tx02)
        If tx02 = "" Then
            MsgPreprocessore()
            TextBox_b.Focus()
            Exit Sub
        End If

        txx = tx02

        For i As Integer = 0 To NumeroParametri - 1
            If InStr(txx, FrmDefFunz.DataGridParametri.Item(0, i).Value) > 0 Then
                errore_flag = True
            End If
            txx = Replace(txx, FrmDefFunz.DataGridParametri.Item(0, i).Value, "(" & FrmDefFunz.DataGridParametri.Item(1, i).Value.ToString & ")")
        Next

        txx = valuta(txx, "1")
        If Errore_Parser = 1 Then
            MsgBox("Errore di sintassi (parser)", MsgBoxStyle.Exclamation)
            TextBox_b.Focus()
            Exit Sub
        End If


        tx03 = TextBox_c.Text
        If InStr(tx03, "x") > 0 Then
            MsgBox("Non utilizzare la lettera x (utilizzare, se necessario, un parametro)", MsgBoxStyle.Exclamation)
            TextBox_c.Focus()
            Exit Sub
        End If
        tx03 = preprocessa(tx03)
        If tx03 = "" Then
            MsgPreprocessore()
            TextBox_c.Focus()
            Exit Sub
        End If

        txx = tx03

        For i As Integer = 0 To NumeroParametri - 1
            If InStr(txx, FrmDefFunz.DataGridParametri.Item(0, i).Value) > 0 Then
                errore_flag = True
            End If
            txx = Replace(txx, FrmDefFunz.DataGridParametri.Item(0, i).Value, "(" & FrmDefFunz.DataGridParametri.Item(1, i).Value.ToString & ")")
        Next

        txx = valuta(txx, "1")
        If Errore_Parser = 1 Then
            MsgBox("Errore di sintassi (parser)", MsgBoxStyle.Exclamation)
            TextBox_c.Focus()
            Exit Sub
        End If


        tx04 = TextBox_d.Text
        If InStr(tx04, "x") > 0 Then
            MsgBox("Non utilizzare la lettera x (utilizzare, se necessario, un parametro)", MsgBoxStyle.Exclamation)
            TextBox_d.Focus()
            Exit Sub
        End If
        tx04 = preprocessa(tx04)
        If tx04 = "" Then
            MsgPreprocessore()
            TextBox_d.Focus()
            Exit Sub
        End If

        txx = tx04

        For i As Integer = 0 To NumeroParametri - 1
            If InStr(txx, FrmDefFunz.DataGridParametri.Item(0, i).Value) > 0 Then
                errore_flag = True
            End If
            txx = Replace(txx, FrmDefFunz.DataGridParametri.Item(0, i).Value, "(" & FrmDefFunz.DataGridParametri.Item(1, i).Value.ToString & ")")
        Next

        txx = valuta(txx, "1")
        If Errore_Parser = 1 Then
            MsgBox("Errore di sintassi (parser)", MsgBoxStyle.Exclamation)
            TextBox_d.Focus()
            Exit Sub
        End If

        'RISULTATO: STRINGHE DEFINITIVE NELLE VARIABILI tx01-tx04

        If CheckBox1.Checked Then
            flag_punto = 1  'il punto P viene tracciato
        Else
            flag_punto = 0  'il punto P non viene tracciato
        End If

        'INSERIMENTO NELLA LISTA OGGETTI (SINTETICA)
        With FrmGrafico
            teq = "CIRCONFERENZA DI CENTRO (" & tx01 & "; " & tx02 & "); PASSANTE PER (" & tx03 & "; " & tx04 & ")"
            ' flag_punto is converted to Boolean here, so 1 adds the suffix and 0 does not.
            If flag_punto Then teq &= "; PUNTO"
            .ListBoxOggetti.Items.Add(teq)
            ' The new item's index is taken to be cont_grafici, so that counter must equal the
            ' list's item count before the increment below.
            .ListBoxOggetti.SelectedIndex = cont_grafici
            ' Columns 8 and 9 hold the centre, 11 and 12 the point, and 13 the point flag.
            ' ImpostaValoriDefault reads back these exact positions, so both must change together.
            .DataGridOggetti.Rows.Add(BackColor, 0, 1, 0, 100, 0, 0, "CIRC4", tx01, tx02, 0, tx03, tx04, flag_punto)
        End With
        cont_grafici += 1

        ControllaPuntoForzato()

        'INSERIMENTO NELLA CRONOLOGIA
        FrmCronologia.ListBoxCronologia.Items.Add(teq)
        FrmCronologia.num_oggetti += 1
        ' num_oggetti is incremented first, so num_oggetti - 1 selects the entry just added.
        FrmCronologia.ListBoxCronologia.SelectedIndex = FrmCronologia.num_oggetti - 1

        ' If a parameter was used, the object is still stored, but no numeric equation is shown.
        If errore_flag Then
            TextBoxEquazione.Text = ""
            GoTo fine
        End If


        'CALCOLO DELL'EQUAZIONE

        txx = valuta(tx01, "1")
        If Errore_Parser > 0 Then
            TextBoxEquazione.Text = ""
            FrmGrafico.Focus()
            Exit Sub
        End If
        x0 = CDbl(txx)

        txx = valuta(tx02, "1")
        If Errore_Parser > 0 Then
            TextBoxEquazione.Text = ""
            FrmGrafico.Focus()
            Exit Sub
        End If
        y0 = CDbl(txx)

        txx = valuta(tx03, "1")
        If Errore_Parser > 0 Then
            TextBoxEquazione.Text = ""
            FrmGrafico.Focus()
            Exit Sub
        End If
        x1 = CDbl(txx)

        txx = valuta(tx04, "1")
        If Errore_Parser > 0 Then
            TextBoxEquazione.Text = ""
            FrmGrafico.Focus()
            Exit Sub
        End If
        y1 = CDbl(txx)

        ' The equation comes from expanding (x-x0)^2+(y-y0)^2 = (x1-x0)^2+(y1-y0)^2. For example,
        ' centre (1;2) and point (4;6) give a=-2, b=-4 and c=4+24-16-36=-20, that is
        ' x^2+y^2-2x-4y-20=0 (radius 5).
        a = -2 * x0
        b = -2 * y0
        c = 2 * x0 * x1 + 2 * y0 * y1 - x1 ^ 2 - y1 ^ 2


        ' Each coefficient is formatted with up to eight decimals, so -20 becomes "-20", and
        ' passed to TermineMonomiale to build its term after the fixed x^2+y^2.
        TextBoxEquazione.Text = "x^2+y^2" & TermineMonomiale("x", Format(a, "0.########"), False) & TermineMonomiale("y", Format(b, "0.########"), False) & TermineMonomiale("", Format(c, "0.########"), False) & "=0"


fine:
        FrmGrafico.Focus()
        Exit Sub

    End Sub

    ''' <summary>
    ''' Only codes 1 to 4 produce a message; any other value of Errore_Preprocessore shows nothing.
    ''' </summary>
    Private Sub MsgPreprocessore()
        Select Case Errore_Preprocessore
            Case 1
                MsgBox("Coordinata non definita", MsgBoxStyle.Exclamation)
            Case 2
                MsgBox("Simboli non consentiti o parametro non dichiarato", MsgBoxStyle.Exclamation)
            Case 3
                MsgBox("Parentesi non bilanciate", MsgBoxStyle.Exclamation)
            Case 4
                MsgBox("Errore di sintassi (preprocessore)", MsgBoxStyle.Exclamation)
        End Select
    End Sub

    Private Sub PulsNuovoParametro_Click(sender As Object, e As EventArgs) Handles PulsNuovoParametro.Click
        DialogNuovoParametro.ShowDialog()
    End Sub

    ''' <summary>
    ''' Refills the fields from row i of FrmGrafico's object grid, using the columns written by
    ''' PulsOk_Click. The stored 0/1 flag maps onto CheckState as Unchecked or Checked.
    ''' </summary>
    Public Sub ImpostaValoriDefault(ByVal i As Integer)

        TextBox_a.Text = FrmGrafico.DataGridOggetti.Item(8, i).Value
        TextBox_b.Text = FrmGrafico.DataGridOggetti.Item(9, i).Value
        TextBox_c.Text = FrmGrafico.DataGridOggetti.Item(11, i).Value
        TextBox_d.Text = FrmGrafico.DataGridOggetti.Item(12, i).Value
        CheckBox1.CheckState = FrmGrafico.DataGridOggetti.Item(13, i).Value
        ' The equation box is cleared, so it stays empty until OK is pressed again.
        TextBoxEquazione.Text = ""

    End Sub
End Class
