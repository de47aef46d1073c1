''' <summary>
''' Settings dialog whose handlers write shared drawing variables as soon as a control changes. The
''' first group (color, thickness, dash, continuity test, point visibility, point radius) only
''' stores values for a later draw. The Cartesian-plane group validates every box before storing the
''' window bounds and counts, then clears and redraws through cancella and TracciaTutto. The grid
''' color is kept in a public field and copied into miaPenna2 before the redraw.
''' </summary>
Public Class FrmImpostazioni

    ''' <summary>
    ''' Public so other code can read it; it is updated, together with PictureBox2 and miaPenna2,
    ''' only from the PictureBox2 click.
    ''' </summary>
    Public colore_griglia As Color = Color.LightGray

    '--------------------------------------------------------------------------------------------
    'OGGETTO DA TRACCIARE: le impostazioni valgono per il successivo Traccia
    '--------------------------------------------------------------------------------------------
    Private Sub PictureBox1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox1.Click
        ' Cancelling the dialog leaves colore_grafico and the swatch unchanged.
        If ColorDialog1.ShowDialog() = DialogResult.OK Then
            colore_grafico = ColorDialog1.Color
            PictureBox1.BackColor = colore_grafico
        End If
    End Sub

    Private Sub TrackBar1_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TrackBar1.ValueChanged
        spessore_grafico = TrackBar1.Value
    End Sub

    Private Sub CheckBoxTratteggio_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxTratteggio.CheckedChanged
        ' Flags are stored as integers, 1 for checked and 0 for unchecked, not as Boolean.
        tratteggio_grafico = If(CheckBoxTratteggio.Checked, 1, 0)
    End Sub

    Private Sub CheckBoxContinuità_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxContinuità.CheckedChanged
        TestContinuità = If(CheckBoxContinuità.Checked, 1, 0)
    End Sub

    Private Sub CheckBoxPuntiVisibili_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxPuntiVisibili.CheckedChanged
        punti_visibili = If(CheckBoxPuntiVisibili.Checked, 1, 0)
    End Sub

    Private Sub RaggioPunto_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton3.CheckedChanged, RadioButton4.CheckedChanged, RadioButton5.CheckedChanged, RadioButton6.CheckedChanged, RadioButton7.CheckedChanged
        ' The handler runs for both the button losing the check and the one gaining it; this test
        ' keeps only the new choice. The mapping is RadioButton3→3, RadioButton4→5,
        ' RadioButton5→7, RadioButton7→1, and any other sender (RadioButton6)→-1.
        If sender.Checked Then
            'RadioButton6: punto vuoto (raggio -1 in TracciaPunto)
            If sender Is RadioButton3 Then raggio_punto = 3 Else If sender Is RadioButton4 Then raggio_punto = 5 Else If sender Is RadioButton5 Then raggio_punto = 7 Else If sender Is RadioButton7 Then raggio_punto = 1 Else raggio_punto = -1
        End If
    End Sub

    Private Sub CheckBoxRendering_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxRendering.CheckedChanged
        'con il rendering spessore, tratteggio e punti visibili non sono usati
        CheckBoxTratteggio.Enabled = Not CheckBoxRendering.Checked
        TrackBar1.Enabled = Not CheckBoxRendering.Checked
        CheckBoxPuntiVisibili.Enabled = Not CheckBoxRendering.Checked
    End Sub

    '--------------------------------------------------------------------------------------------
    'PIANO CARTESIANO
    '--------------------------------------------------------------------------------------------
    Private Sub PulsOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PulsOK.Click
        ' The first box that fails gets the focus and the sub exits before any global is written,
        ' so a rejected OK leaves the previous plane intact.
        If Not ValidaNumeroInteroPositivo(TextBoxNumPunti.Text) Then TextBoxNumPunti.Focus() : Exit Sub
        For Each t As TextBox In {TextBoxX1, TextBoxX2, TextBoxY1, TextBoxY2}
            If Not ValidaNumeroDecimale(t.Text) Then t.Focus() : Exit Sub
        Next
        For Each t As TextBox In {TextBoxNGraduazioniX, TextBoxNGraduazioniY, TextBoxNumIntervalliScorr, TextBoxNumSottoIntervalli}
            If Not ValidaNumeroInteroPositivo(t.Text) Then t.Focus() : Exit Sub
        Next
        ' The inequality is strict, so equal bounds such as x1 = x2 = 2 are rejected along with
        ' reversed ones.
        If CDbl(TextBoxX1.Text) >= CDbl(TextBoxX2.Text) Then MsgBox("Deve essere x1 < x2", MsgBoxStyle.Exclamation) : TextBoxX1.Focus() : Exit Sub
        If CDbl(TextBoxY1.Text) >= CDbl(TextBoxY2.Text) Then MsgBox("Deve essere y1 < y2", MsgBoxStyle.Exclamation) : TextBoxY1.Focus() : Exit Sub

        ' Reached only after every check above has passed, so all values are stored together.
        n_punti = CInt(TextBoxNumPunti.Text)
        x1 = CDbl(TextBoxX1.Text) : x2 = CDbl(TextBoxX2.Text)
        y1 = CDbl(TextBoxY1.Text) : y2 = CDbl(TextBoxY2.Text)
        NumGradX = CInt(TextBoxNGraduazioniX.Text)
        NumGradY = CInt(TextBoxNGraduazioniY.Text)
        Tx = 0 : Ty = 0
        ' Writes the parsed values back in a uniform form: the integer part plus up to twelve
        ' decimals, with trailing zeros dropped (3.2500 shows as 3.25).
        TextBoxX1.Text = Format(x1, "0.############")
        TextBoxX2.Text = Format(x2, "0.############")
        TextBoxY1.Text = Format(y1, "0.############")
        TextBoxY2.Text = Format(y2, "0.############")

        ' Clearing first makes TracciaTutto redraw from scratch with the new bounds.
        cancella()
        TracciaTutto()
    End Sub

    ''' <summary>
    ''' Uses Click rather than CheckedChanged, so the resize runs once per click. RadioButton2 means
    ''' 1, and FrmGrafico's CheckBox1 is kept in step.
    ''' </summary>
    Private Sub RapportoAspetto_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton1.Click, RadioButton2.Click
        rapporto_aspetto = If(RadioButton2.Checked, 1, 0)
        FrmGrafico.CheckBox1.Checked = RadioButton2.Checked
        Ridimensiona()
    End Sub

    Private Sub Etichette_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButtonEtichettePiccole.Click, RadioButtonEtichetteMedie.Click, RadioButtonEtichetteGrandi.Click
        ' The Else covers RadioButtonEtichetteGrandi, giving 3.
        If RadioButtonEtichettePiccole.Checked Then EtichetteGraduazioni = 1 Else If RadioButtonEtichetteMedie.Checked Then EtichetteGraduazioni = 2 Else EtichetteGraduazioni = 3
        cancella()
        TracciaTutto()
    End Sub

    Private Sub PictureBox2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox2.Click
        If ColorDialog2.ShowDialog() = DialogResult.OK Then
            colore_griglia = ColorDialog2.Color
            PictureBox2.BackColor = colore_griglia
            ' The pen is updated before TracciaTutto so that the redraw uses the new grid color.
            miaPenna2.Color = colore_griglia
            cancella()
            TracciaTutto()
        End If
    End Sub

    Private Sub FrmImpostazioni_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' The callers keep reading the controls, so the form is hidden instead of unloaded.
        e.Cancel = True
        Me.Visible = False
    End Sub

End Class
