Partial Public Class FrmGrafico
    Inherits Form

#Region "Private Methods"

    ''' <summary>
    ''' Tx counts how many whole grid divisions the x window has been shifted, so that
    ''' PulsResetTraslaX and PulsResetDilataX can undo or re-apply the shift. A left step subtracts
    ''' one division from both ends; with x1 = -10, x2 = 10 and NumGradX = 20 the division is 1, so
    ''' the window becomes -11..9.
    ''' </summary>
    Private Sub PulsTraslSx_Click(sender As Object, e As EventArgs) Handles PulsTraslSx.Click
        Tx += -1
        Dim disc As Double = (x2 - x1) / NumGradX
        x1 -= disc
        x2 -= disc
        'tolgo tutto quello che è disegnato in MotoreGrafico.Graf
        Graf.Clear(Color.White)
        'disegno gli assi
        assi()
        'traccio tutti i grafici
        TracciaTutto()
    End Sub

    ''' <summary>
    ''' This mirrors PulsTraslSx_Click: Tx goes up by one and both ends move right by one grid
    ''' division, so the width stays the same.
    ''' </summary>
    Private Sub PulsTraslDx_Click(sender As Object, e As EventArgs) Handles PulsTraslDx.Click
        Tx += 1
        Dim disc As Double = (x2 - x1) / NumGradX
        x1 += disc
        x2 += disc
        'tolgo tutto quello che è disegnato in MotoreGrafico.Graf
        Graf.Clear(Color.White)
        'disegno gli assi
        assi()
        'traccio tutti i grafici
        TracciaTutto()
    End Sub

    ''' <summary>
    ''' Animated scroll to the right by tx_TOT grid divisions, drawn as tx_TOT * NumSottoInter
    ''' frames of disc / NumSottoInter each. With tx_TOT = 5 and NumSottoInter = 4 there are 20
    ''' frames of 0.25 divisions. CInt raises an exception if either text box does not hold a
    ''' number.
    ''' </summary>
    Private Sub PulsTraslDxVeloce_Click(sender As Object, e As EventArgs) Handles PulsTraslDxVeloce.Click
        SendKeys.Send("{LEFT}{RIGHT}")
        ' AltScorrimento is cleared before the loop and tested after every Pausa, so setting it
        ' during a pause stops the scroll at the frame already drawn.
        AltScorrimento = False
        With FrmImpostazioni
            Dim tx_TOT As Integer = CInt(.TextBoxNumIntervalliScorr.Text)
            Dim NumSottoInter As Integer = CInt(.TextBoxNumSottoIntervalli.Text)
            Dim Continua As Boolean = .CheckBoxAuto.Checked
            ' The division size is read once, before the loop, so every frame moves by the same
            ' amount even if ImpostaIntervalloY changes the y range.
            Dim disc As Double = (x2 - x1) / NumGradX
            Dim k As Integer = ListBoxOggetti.SelectedIndex
            Dim nome_funx As String = ""
            Dim tipo As String = ""
            ' With no selection k is -1, tipo stays "", and the scroll uses the plain branch,
            ' which never refits y.
            If k > -1 Then
                tipo = DataGridOggetti.Item(7, k).Value
                If tipo = "GRAF" Or tipo = "SUCCESSIONE" Then
                    nome_funx = (DataGridOggetti.Item(11, k).Value)
                End If
            End If
            If tipo = "GRAF" Then
                ' If either count is zero or negative this loop draws no frame, but Tx is still
                ' increased by tx_TOT after it.
                For i As Integer = 1 To tx_TOT * NumSottoInter
                    x1 += disc / NumSottoInter
                    x2 += disc / NumSottoInter
                    'se richiesto imposto l'intervallo y
                    If Continua Then
                        ' When the auto option is checked, each frame refits the y range to the
                        ' selected function, so the curve stays in view while x moves.
                        ImpostaIntervalloY(nome_funx)
                    End If
                    'tolgo tutto quello che è disegnato in MotoreGrafico.Graf
                    Graf.Clear(Color.White)
                    'disegno gli assi
                    assi()
                    'traccio tutti i grafici
                    TracciaTutto()
                    Pausa(CSng(DurataPausa / 200))
                    'se richiesto intervengo sullo scorrimento per renderlo continuo
                    If AltScorrimento Then
                        ' On a stop, x1 and x2 keep the sub-steps already applied, Tx is set from
                        ' this rounded count, and the full tx_TOT below is skipped.
                        Tx = CInt(Tx + i / NumSottoInter)
                        Exit Sub
                    End If
                Next
                Tx += tx_TOT
            Else
                ' Sequences use their own y fitting routine. The frame logic is the same as for
                ' GRAF.
                If tipo = "SUCCESSIONE" Then
                    For i As Integer = 1 To tx_TOT * NumSottoInter
                        x1 += disc / NumSottoInter
                        x2 += disc / NumSottoInter
                        'se richiesto imposto l'intervallo y
                        If Continua Then
                            ImpostaIntervalloYSuccessione(nome_funx)
                        End If
                        'tolgo tutto quello che è disegnato in MotoreGrafico.Graf
                        Graf.Clear(Color.White)
                        'disegno gli assi
                        assi()
                        'traccio tutti i grafici
                        TracciaTutto()
                        Pausa(CSng(DurataPausa / 200))
                        'se richiesto intervengo sullo scorrimento per renderlo continuo
                        If AltScorrimento Then
                            Tx = CInt(Tx + i / NumSottoInter)
                            Exit Sub
                        End If
                    Next
                    Tx += tx_TOT
                Else
                    ' Other object types never refit y, even when the auto option is checked.
                    For i As Integer = 1 To tx_TOT * NumSottoInter
                        x1 += disc / NumSottoInter
                        x2 += disc / NumSottoInter
                        'tolgo tutto quello che è disegnato in MotoreGrafico.Graf
                        Graf.Clear(Color.White)
                        'disegno gli assi
                        assi()
                        'traccio tutti i grafici
                        TracciaTutto()
                        Pausa(CSng(DurataPausa / 200))
                        'se richiesto intervengo sullo scorrimento per renderlo continuo
                        If AltScorrimento Then
                            Tx = CInt(Tx + i / NumSottoInter)
                            Exit Sub
                        End If
                    Next
                    Tx += tx_TOT
                End If
            End If
        End With
    End Sub

    ''' <summary>
    ''' Left scroll: this is the same as PulsTraslDxVeloce_Click with the signs reversed, so Tx
    ''' falls by tx_TOT when the scroll is not stopped.
    ''' </summary>
    Private Sub PulsTraslSxVeloce_Click(sender As Object, e As EventArgs) Handles PulsTraslSxVeloce.Click
        SendKeys.Send("{RIGHT}{LEFT}")
        AltScorrimento = False
        With FrmImpostazioni
            Dim tx_TOT As Integer = CInt(.TextBoxNumIntervalliScorr.Text)
            Dim NumSottoInter As Integer = CInt(.TextBoxNumSottoIntervalli.Text)
            Dim Continua As Boolean = .CheckBoxAuto.Checked
            Dim disc As Double = (x2 - x1) / NumGradX
            Dim k As Integer = ListBoxOggetti.SelectedIndex
            Dim nome_funx As String = ""
            Dim tipo As String = ""
            If k > -1 Then
                tipo = DataGridOggetti.Item(7, k).Value
                If tipo = "GRAF" Or tipo = "SUCCESSIONE" Then
                    nome_funx = (DataGridOggetti.Item(11, k).Value)
                End If
            End If
            If tipo = "GRAF" Then
                For i As Integer = 1 To tx_TOT * NumSottoInter
                    x1 -= disc / NumSottoInter
                    x2 -= disc / NumSottoInter
                    'se richiesto imposto l'intervallo y
                    If Continua Then
                        ImpostaIntervalloY(nome_funx)
                    End If
                    'tolgo tutto quello che è disegnato in MotoreGrafico.Graf
                    Graf.Clear(Color.White)
                    'disegno gli assi
                    assi()
                    'traccio tutti i grafici
                    TracciaTutto()
                    Pausa(CSng(DurataPausa / 200))
                    'se richiesto intervengo sullo scorrimento per renderlo continuo
                    If AltScorrimento Then
                        Tx = CInt(Tx + -i / NumSottoInter)
                        Exit Sub
                    End If
                Next
                Tx += -tx_TOT
            Else
                If tipo = "SUCCESSIONE" Then
                    For i As Integer = 1 To tx_TOT * NumSottoInter
                        x1 -= disc / NumSottoInter
                        x2 -= disc / NumSottoInter
                        'se richiesto imposto l'intervallo y
                        If Continua Then
                            ImpostaIntervalloYSuccessione(nome_funx)
                        End If
                        'tolgo tutto quello che è disegnato in MotoreGrafico.Graf
                        Graf.Clear(Color.White)
                        'disegno gli assi
                        assi()
                        'traccio tutti i grafici
                        TracciaTutto()
                        Pausa(CSng(DurataPausa / 200))
                        'se richiesto intervengo sullo scorrimento per renderlo continuo
                        If AltScorrimento Then
                            Tx = CInt(Tx + -i / NumSottoInter)
                            Exit Sub
                        End If
                    Next
                    Tx += -tx_TOT
                Else
                    For i As Integer = 1 To tx_TOT * NumSottoInter
                        x1 -= disc / NumSottoInter
                        x2 -= disc / NumSottoInter
                        'tolgo tutto quello che è disegnato in MotoreGrafico.Graf
                        Graf.Clear(Color.White)
                        'disegno gli assi
                        assi()
                        'traccio tutti i grafici
                        TracciaTutto()
                        Pausa(CSng(DurataPausa / 200))
                        'se richiesto intervengo sullo scorrimento per renderlo continuo
                        If AltScorrimento Then
                            Tx = CInt(Tx + -i / NumSottoInter)
                            Exit Sub
                        End If
                    Next
                    Tx -= tx_TOT
                End If
            End If
        End With
    End Sub

    ''' <summary>
    ''' Ty counts whole y grid divisions, in the same way Tx does for x.
    ''' </summary>
    Private Sub PulsTraslAlto_Click(sender As Object, e As EventArgs) Handles PulsTraslAlto.Click
        Ty += 1
        Dim disc As Double = (y2 - y1) / NumGradY
        y1 += disc
        y2 += disc
        'tolgo tutto quello che è disegnato in MotoreGrafico.Graf
        Graf.Clear(Color.White)
        'disegno gli assi
        assi()
        'traccio tutto
        TracciaTutto()
    End Sub

    Private Sub PulsTraslBasso_Click(sender As Object, e As EventArgs) Handles PulsTraslBasso.Click
        Ty += -1
        Dim disc As Double = (y2 - y1) / NumGradY
        y1 -= disc
        y2 -= disc
        'tolgo tutto quello che è disegnato in MotoreGrafico.Graf
        Graf.Clear(Color.White)
        'disegno gli assi
        assi()
        'traccio tutto
        TracciaTutto()
    End Sub

    Private Sub PulsImposta_Click(sender As Object, e As EventArgs) Handles PulsImposta.Click, ImpostazioniToolStripMenuItem.Click
        With FrmImpostazioni
            .Show()
            .Focus()
        End With
    End Sub

    ''' <summary>
    ''' Column 1 is set to 1 here. AggiornaImpostazioni copies a row's settings back into the
    ''' drawing variables only when that column equals 1. The column indices written here must match
    ''' the ones read there.
    ''' </summary>
    Private Sub PulsTracciaSel_Click(sender As Object, e As EventArgs) Handles PulsTracciaSel.Click, ListBoxOggetti.MouseDoubleClick
        'se il numero dei grafici è maggiore di 0
        If cont_grafici > 0 AndAlso ListBoxOggetti.SelectedIndex > -1 Then
            'numero dell'elemento selezionato
            Dim k As Integer = ListBoxOggetti.SelectedIndex
            'associo le proprietà dell'oggetto al datagrid
            DataGridOggetti.Item(0, k).Value = colore_grafico
            DataGridOggetti.Item(1, k).Value = 1
            DataGridOggetti.Item(2, k).Value = spessore_grafico
            DataGridOggetti.Item(3, k).Value = tratteggio_grafico
            DataGridOggetti.Item(4, k).Value = n_punti
            DataGridOggetti.Item(5, k).Value = TestContinuità
            DataGridOggetti.Item(6, k).Value = punti_visibili
            DataGridOggetti.Item(10, k).Value = raggio_punto
            ' Columns 14 and 15 store the FrmImpostazioni controls directly, so the settings form
            ' must already hold this object's values.
            DataGridOggetti.Item(14, k).Value = FrmImpostazioni.TrackBar2.Value
            DataGridOggetti.Item(15, k).Value = FrmImpostazioni.CheckBoxRendering.CheckState
            If FrmImpostazioni.CheckBoxRendering.CheckState = CheckState.Checked Then
                RenderingContextMenuItem.Checked = True
                DataGridOggetti.Item(10, k).Value = raggio_punto
            Else
                RenderingContextMenuItem.Checked = False
            End If
            PictureBox2.BackColor = colore_grafico
            'disegna il tutto
            Graf.Clear(Color.White)
            assi()
            TracciaTutto()
        End If
    End Sub

    ''' <summary>
    ''' The guard on VecchioIndice makes the event reload settings only when the selected index has
    ''' actually changed.
    ''' </summary>
    Private Sub ListBoxOggetti_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ListBoxOggetti.SelectedIndexChanged
        Dim IndiceCorrente As Integer = ListBoxOggetti.SelectedIndex
        'gestisco solo un cambiamento effettivo
        If IndiceCorrente <> VecchioIndice Then
            VecchioIndice = IndiceCorrente
            AggiornaImpostazioni()
        End If
    End Sub

    ''' <summary>
    ''' Loads the selected object's drawing settings into the shared variables and FrmImpostazioni,
    ''' and enables the menu items for the object's type. If the row has no flag, or nothing is
    ''' selected, the variables keep their previous values and the settings form shows those values.
    ''' </summary>
    Private Sub AggiornaImpostazioni()
        'se l'elenco è diventato vuoto allora azzero la picturebox che mostra il colore
        Dim k As Integer = ListBoxOggetti.SelectedIndex
        Dim tipo As String
        If k > -1 Then
            tipo = DataGridOggetti.Item(7, k).Value
        Else
            tipo = ""
        End If
        With FrmImpostazioni
            'associo le proprietà dell'oggetto selezionato
            If k > -1 Then
                PictureBox2.BackColor = DataGridOggetti.Item(0, k).Value
                If DataGridOggetti.Item(1, k).Value = 1 Then
                    colore_grafico = DataGridOggetti.Item(0, k).Value
                    spessore_grafico = DataGridOggetti.Item(2, k).Value
                    tratteggio_grafico = DataGridOggetti.Item(3, k).Value
                    n_punti = DataGridOggetti.Item(4, k).Value
                    TestContinuità = DataGridOggetti.Item(5, k).Value
                    punti_visibili = DataGridOggetti.Item(6, k).Value
                    raggio_punto = DataGridOggetti.Item(10, k).Value
                    ' TrackBar.Value raises ArgumentOutOfRangeException when the stored value is
                    ' outside the track bar's Minimum..Maximum range.
                    FrmImpostazioni.TrackBar2.Value = CInt(DataGridOggetti.Item(14, k).Value)
                    FrmImpostazioni.CheckBoxRendering.Checked = CBool(DataGridOggetti.Item(15, k).Value)
                End If
            Else
                PictureBox2.BackColor = BackColor
            End If
            .PictureBox1.BackColor = colore_grafico
            .TrackBar1.Value = spessore_grafico
            .CheckBoxTratteggio.Checked = CBool(tratteggio_grafico)
            .TextBoxNumPunti.Text = CStr(n_punti)
            .CheckBoxContinuità.Checked = CBool(TestContinuità)
            .CheckBoxPuntiVisibili.Checked = CBool(punti_visibili)
            ' Only radii 1, 3, 5 and 7 have their own button; any other value selects
            ' RadioButton6.
            Select Case raggio_punto
                Case 3
                    .RadioButton3.Checked = True
                Case 5
                    .RadioButton4.Checked = True
                Case 7
                    .RadioButton5.Checked = True
                Case 1
                    .RadioButton7.Checked = True
                Case Else
                    .RadioButton6.Checked = True
            End Select
        End With
        ' FrmDefPunto is reset to its defaults first and then enabled for GRAF only. Reading
        ' column 11 with k is valid here because tipo is "GRAF" only when k > -1.
        With FrmDefPunto
            .TextBoxOrdinata.Enabled = True
            .CheckBoxOrdinata.Enabled = False
            .CheckBoxOrdinata.Checked = False
            .TextBoxFunzSel.Text = "Nessuna funzione selezionata"
            If tipo = "GRAF" Then
                .TextBoxFunzSel.Text = "f(x) = " + DataGridOggetti.Item(11, k).Value
                .CheckBoxOrdinata.Enabled = True
                .Label2.Enabled = True
            End If
        End With
        If k = -1 Then
            'disabilito gli elementi del menu contestuale del grafico
            CopiaFunzioneContextMenuItem.Enabled = False
            TabulaFunzioneContextMenuItem.Enabled = False
            ColoreContextMenuItem.Enabled = False
            SpessoreContextMenuItem.Enabled = False
            TratteggioContextMenuItem.Enabled = False
            ApriFinestraOggettoContextMenuItem.Enabled = False
            EliminaContextMenuItem.Enabled = False
            RenderingContextMenuItem.Enabled = False
        Else
            ColoreContextMenuItem.Enabled = True
            SpessoreContextMenuItem.Enabled = True
            TratteggioContextMenuItem.Enabled = True
            ApriFinestraOggettoContextMenuItem.Enabled = True
            EliminaContextMenuItem.Enabled = True
            RenderingContextMenuItem.Enabled = True
        End If
        'abilito le voci relative alla funzione se l'oggetto selezionato è un grafico
        If tipo = "GRAF" Then
            CopiaFunzioneContextMenuItem.Enabled = True
            TabulaFunzioneContextMenuItem.Enabled = True
        Else
            CopiaFunzioneContextMenuItem.Enabled = False
            TabulaFunzioneContextMenuItem.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Doubles both y limits, scaling about 0 rather than about the centre: -2..6 becomes -4..12.
    ''' The animated form uses 10 steps of 2^(1/10), whose product is exactly 2.
    ''' </summary>
    Private Sub PulsComprimeY_Click(sender As Object, e As EventArgs) Handles PulsComprimeY.Click
        If ElaborazioneLunga = False Then
            DilatazioneGraduale = True
            For i As Integer = 1 To 10
                ' DilatazioneGraduale is cleared before the tenth TracciaTutto, so only the last
                ' frame is drawn with it false.
                If i = 10 Then DilatazioneGraduale = False
                y1 = y1 * 2 ^ (1 / 10)
                y2 = y2 * 2 ^ (1 / 10)
                'tolgo tutto quello che è disegnato in MotoreGrafico.Graf
                cancella()
                'traccio tutto
                TracciaTutto()
                Pausa(0.02F)
            Next
        Else
            y1 = 2 * y1
            y2 = 2 * y2
            'tolgo tutto quello che è disegnato in MotoreGrafico.Graf
            cancella()
            'traccio tutto
            TracciaTutto()
        End If
    End Sub

    ''' <summary>
    ''' Halves both y limits about 0. The check refuses once (y2 - y1) / 2 &lt; 1E-6, that is, once
    ''' the height is below 2E-6.
    ''' </summary>
    Private Sub PulsDilataY_Click(sender As Object, e As EventArgs) Handles PulsDilataY.Click
        'controllo la dimensione massima del grafico
        Dim m As Double = y1 / 2
        If Math.Abs(y2 / 2 - m) < 0.000001 Then
            MsgBox("Non è possibile dilatare ulteriormente il grafico", MsgBoxStyle.Information)
        Else
            If ElaborazioneLunga = False Then
                DilatazioneGraduale = True
                For i As Integer = 1 To 10
                    If i = 10 Then DilatazioneGraduale = False
                    y1 = y1 / 2 ^ (1 / 10)
                    y2 = y2 / 2 ^ (1 / 10)
                    'tolgo tutto quello che è disegnato in MotoreGrafico.Graf
                    cancella()
                    'traccio tutti i grafici
                    TracciaTutto()
                    Pausa(0.02F)
                Next
            Else
                y1 = y1 / 2
                y2 = y2 / 2
                'tolgo tutto quello che è disegnato in MotoreGrafico.Graf
                cancella()
                'traccio tutto
                TracciaTutto()
            End If
        End If
    End Sub

    ''' <summary>
    ''' This is the x counterpart of PulsComprimeY_Click: both limits are doubled about 0.
    ''' </summary>
    Private Sub PulsComprimeX_Click(sender As Object, e As EventArgs) Handles PulsComprimeX.Click
        If ElaborazioneLunga = False Then
            DilatazioneGraduale = True
            For i As Integer = 1 To 10
                If i = 10 Then DilatazioneGraduale = False
                x1 = x1 * 2 ^ (1 / 10)
                x2 = x2 * 2 ^ (1 / 10)
                'tolgo tutto quello che è disegnato in MotoreGrafico.Graf
                cancella()
                'traccio tutto
                TracciaTutto()
                Pausa(0.02F)
            Next
        Else
            x1 = 2 * x1
            x2 = 2 * x2
            'tolgo tutto quello che è disegnato in MotoreGrafico.Graf
            cancella()
            'traccio tutti i grafici
            TracciaTutto()
        End If
    End Sub

    ''' <summary>
    ''' This is the x counterpart of PulsDilataY_Click: it refuses once the width is below 2E-6.
    ''' </summary>
    Private Sub PulsDilataX_Click(sender As Object, e As EventArgs) Handles PulsDilataX.Click
        'controllo la dimensione massima del grafico
        Dim m As Double = x1 / 2
        If Math.Abs(x2 / 2 - m) < 0.000001 Then
            MsgBox("Non è possibile dilatare ulteriormente il grafico", MsgBoxStyle.Information)
        Else
            If ElaborazioneLunga = False Then
                DilatazioneGraduale = True
                For i As Integer = 1 To 10
                    If i = 10 Then DilatazioneGraduale = False
                    x1 = x1 / 2 ^ (1 / 10)
                    x2 = x2 / 2 ^ (1 / 10)
                    'tolgo tutto quello che è disegnato in MotoreGrafico.Graf
                    cancella()
                    'traccio tutti i grafici
                    TracciaTutto()
                    Pausa(0.02F)
                Next
            Else
                x1 = x1 / 2
                x2 = x2 / 2
                'tolgo tutto quello che è disegnato in MotoreGrafico.Graf
                cancella()
                'traccio tutti i grafici
                TracciaTutto()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Undoes Tx divisions using the current division size. After a zoom the window therefore
    ''' returns by Tx of the new divisions, not by the original distance.
    ''' </summary>
    Private Sub PulsResetTraslaX_Click(sender As Object, e As EventArgs) Handles PulsResetTraslaX.Click
        Dim disc As Double = (x2 - x1) / NumGradX
        x1 -= Tx * disc
        x2 -= Tx * disc
        Tx = 0
        'tolgo tutto quello che è disegnato in MotoreGrafico.Graf
        cancella()
        'traccio tutto
        TracciaTutto()
    End Sub

    Private Sub PulsResetTraslaY_Click(sender As Object, e As EventArgs) Handles PulsResetTraslaY.Click
        Dim disc As Double = (y2 - y1) / NumGradY
        y1 -= Ty * disc
        y2 -= Ty * disc
        Ty = 0
        'tolgo tutto quello che è disegnato in MotoreGrafico.Graf
        cancella()
        'traccio tutto
        TracciaTutto()
    End Sub

    ''' <summary>
    ''' Reloads the x limits from the settings, then re-applies Tx divisions of the new width, so
    ''' the translation survives the zoom reset. CDbl raises an exception on non-numeric text.
    ''' </summary>
    Private Sub PulsResetDilataX_Click(sender As Object, e As EventArgs) Handles PulsResetDilataX.Click
        x1 = CDbl(FrmImpostazioni.TextBoxX1.Text)
        x2 = CDbl(FrmImpostazioni.TextBoxX2.Text)
        Dim disc As Double = (x2 - x1) / NumGradX
        x1 += disc * Tx
        x2 += disc * Tx
        'tolgo tutto quello che è disegnato in MotoreGrafico.Graf
        cancella()
        'traccio tutto
        TracciaTutto()
    End Sub

    Private Sub PulsResetDilataY_Click(sender As Object, e As EventArgs) Handles PulsResetDilataY.Click
        y1 = CDbl(FrmImpostazioni.TextBoxY1.Text)
        y2 = CDbl(FrmImpostazioni.TextBoxY2.Text)
        Dim disc As Double = (y2 - y1) / NumGradY
        y1 += disc * Ty
        y2 += disc * Ty
        'tolgo tutto quello che è disegnato in MotoreGrafico.Graf
        cancella()
        'traccio tutto
        TracciaTutto()
    End Sub

    ''' <summary>
    ''' PuntoInizio is stored in screen coordinates (MousePosition), which is how MouseMove and
    ''' MouseUp compare against it.
    ''' </summary>
    Private Sub PictureBox1_MouseDown(sender As Object, e As MouseEventArgs) Handles PictureBox1.MouseDown
        PictureBox1.Cursor = Cursors.Hand
        If e.Button = MouseButtons.Left Then
            Trascinato = True
        Else
            If e.Button = MouseButtons.Right Then
                TrascinatoDestro = True
            End If
        End If
        'assegno la posizione corrente del mouse
        PuntoInizio = MousePosition
    End Sub

    Private Sub PictureBox1_MouseUp(sender As Object, e As MouseEventArgs) Handles PictureBox1.MouseUp
        ' These locals hide the engine's x1..y2, which is why the engine values are written as
        ' MotoreGrafico.x1 and so on. coeff_x and coeff_y are pixels per logical unit.
        Dim x1, x2, y1, y2, coeff_x, coeff_y, dim_x, dim_y As Double
        PictureBox1.Cursor = Cursors.Cross
        coeff_x = MotoreGrafico.base / (MotoreGrafico.x2 - MotoreGrafico.x1)
        coeff_y = MotoreGrafico.altezza / (MotoreGrafico.y2 - MotoreGrafico.y1)
        'se traslo con tasto destro allora sposto il riquadro e faccio lo zoom.
        If TrascinatoDestro Then
            TrascinatoDestro = False
            'riporto la sezione rettangolo alle condizioni iniziali per prepararmi ad una nuova operazione
            ControlPaint.DrawReversibleFrame(Rettangolo, BackColor, FrameStyle.Dashed)
            'determino le coordinate logiche del punto in alto a sinistra del riquadro
            x1 = MotoreGrafico.x1 + (Rettangolo.X - Me.Location.X - PictureBox1.Location.X - 4) / coeff_x
            y1 = MotoreGrafico.y2 - (Rettangolo.Y - Me.Location.Y - PictureBox1.Location.Y - 31) / coeff_y
            dim_x = Rettangolo.Width / coeff_x
            dim_y = Rettangolo.Height / coeff_y
            'determino le coordinate logiche del punto in basso a destra
            x2 = x1 + dim_x
            y2 = y1 - dim_y
            'se sono diverse da quelle iniziali allora ridisegno il grafico
            If x2 <> x1 And y2 <> y1 Then
                If Math.Abs(x2 - x1) < 1E-10 Or Math.Abs(y1 - y2) < 1E-10 Then
                    MsgBox("E' stato raggiunto il massimo livello di zoom" & vbLf & vbLf & vbCrLf &
                           "Per ripristinare le impostazioni utilizzare i pulsanti di reset relativi a comprimi/dilata", MsgBoxStyle.Information)
                    Rettangolo.Height = 0
                    Rettangolo.Width = 0
                    Exit Sub
                Else
                    ' Dragging left or up gives a negative width or height. The swaps keep x1 < x2
                    ' and y1 < y2.
                    If x1 < x2 Then
                        MotoreGrafico.x1 = x1
                        MotoreGrafico.x2 = x2
                    Else
                        MotoreGrafico.x1 = x2
                        MotoreGrafico.x2 = x1
                    End If
                    If y2 < y1 Then
                        MotoreGrafico.y1 = y2
                        MotoreGrafico.y2 = y1
                    Else
                        MotoreGrafico.y1 = y1
                        MotoreGrafico.y2 = y2
                    End If
                    'cancello tutto quel che c'è nel Bitmap
                    cancella()
                    'ridisegno il grafico
                    TracciaTutto()
                    ' The size is reset so that the next XOR draw in MouseMove does not erase a
                    ' frame that is no longer on screen.
                    Rettangolo.Height = 0
                    Rettangolo.Width = 0
                End If
            Else
                Exit Sub
            End If
        End If
        '-------------------------------------------------------------------trascinamento con pulsante sinistro
        If Trascinato Then
            ' Left-drag is applied in whole grid divisions. With base 600 and NumGradX 20, cont_x
            ' is 30 pixels, and a 95-pixel drag gives d = CInt(3.17) = 3 divisions. CInt rounds
            ' halves to even.
            Dim cont_x, cont_y As Single
            cont_x = CSng(MotoreGrafico.base / MotoreGrafico.NumGradX)
            cont_y = CSng(MotoreGrafico.altezza / MotoreGrafico.NumGradY)
            Trascinato = False
            Dim d As Integer
            Dim puntoFine As Point = MousePosition
            If puntoFine <> PuntoInizio Then
                d = CInt((puntoFine.X - PuntoInizio.X) / cont_x)
                Dim d_y As Integer = CInt((puntoFine.Y - PuntoInizio.Y) / cont_y)
                ' Dragging right shows smaller x values, so Tx goes down. Screen y grows downward,
                ' so Ty goes up.
                MotoreGrafico.Tx -= d
                MotoreGrafico.Ty += d_y
                'assegno i nuovi intervalli in x e y
                MotoreGrafico.x1 -= d * cont_x / coeff_x
                MotoreGrafico.y1 += d_y * cont_y / coeff_y
                MotoreGrafico.x2 -= d * cont_x / coeff_x
                MotoreGrafico.y2 += d_y * cont_y / coeff_y
                'cancello tutto quel che c'è nel Bitmap
                cancella()
                'ridisegno il grafico
                TracciaTutto()
            End If
        End If
    End Sub

    'ricavo le coordinate logiche
    Private Sub PictureBox1_MouseMove(sender As Object, e As MouseEventArgs) Handles PictureBox1.MouseMove
        Dim coeff_x, coeff_y, vec_del_x, vec_del_y, f1, f2, discr_x, discr_y As Double
        Dim formato_x, formato_y As String
        Dim puntoCorrente As Point
        coeff_x = MotoreGrafico.base / (MotoreGrafico.x2 - MotoreGrafico.x1)
        coeff_y = MotoreGrafico.altezza / (MotoreGrafico.y2 - MotoreGrafico.y1)
        ' The number of decimals shown follows the division size: 0.5 uses "0.##" and 0.005 uses
        ' "0.####". A division of 10 or more, or a negative one, uses "0".
        discr_x = (MotoreGrafico.x2 - MotoreGrafico.x1) / MotoreGrafico.NumGradX
        'determino il formato da usare
        If (discr_x < 10) And (discr_x >= 1) Then
            formato_x = "0.#"
        Else
            If (discr_x < 1) And (discr_x >= 0.1) Then
                formato_x = "0.##"
            Else
                If (discr_x < 0.1) And (discr_x >= 0.01) Then
                    formato_x = "0.###"
                Else
                    If (discr_x < 0.01) And (discr_x >= 0.001) Then
                        formato_x = "0.####"
                    Else
                        If discr_x < 0.001 Then
                            formato_x = "0.######"
                        Else
                            formato_x = "0"
                        End If
                    End If
                End If
            End If
        End If
        discr_y = (MotoreGrafico.y2 - MotoreGrafico.y1) / MotoreGrafico.NumGradY
        'determino il formato da usare
        If (discr_y < 10) And (discr_y >= 1) Then
            formato_y = "0.#"
        Else
            If (discr_y < 1) And (discr_y >= 0.1) Then
                formato_y = "0.##"
            Else
                If (discr_y < 0.1) And (discr_y >= 0.01) Then
                    formato_y = "0.###"
                Else
                    If (discr_y < 0.01) And (discr_y >= 0.001) Then
                        formato_y = "0.####"
                    Else
                        If discr_y < 0.001 Then
                            formato_y = "0.######"
                        Else
                            formato_y = "0"
                        End If
                    End If
                End If
            End If
        End If
        'determino le coordinate reali
        puntoCorrente = PictureBox1.PointToClient(MousePosition)
        ' Client pixels divided by pixels per unit give the offset from the top-left corner, which
        ' is (x1, y2) in logical terms.
        vec_del_x = (puntoCorrente.X / coeff_x)
        vec_del_y = (puntoCorrente.Y / coeff_y)
        f1 = MotoreGrafico.x1 + vec_del_x
        f2 = MotoreGrafico.y2 - vec_del_y
        'scrivo le coordinate sulla LabelCoord.Text
        LabelCoord.Text = Format(f1, formato_x) & "; " & Format(f2, formato_y)
        'se trascino con tasto destro allora disegno il riquadro
        If TrascinatoDestro Then
            Dim seg_x, seg_y As Integer
            Dim punto_corr As Point = MousePosition 'coordinate schermo del puntatore del mouse
            'controllo che il punto corrente sia interno alla PictureBox
            With PictureBox1
                'se il punto corrente è fuori dalla picturebox allora esco
                If punto_corr.X > (Location.X + .Location.X + .Width + 4) OrElse
                   punto_corr.Y > (Me.Location.Y + .Location.Y + .Height + 30) OrElse
                   punto_corr.X < (Me.Location.X + .Location.X + 4) OrElse
                   punto_corr.Y < (Me.Location.Y + .Location.Y + 30) Then
                    Exit Sub
                End If
            End With
            'cancello il rettangolo precedente
            ControlPaint.DrawReversibleFrame(Rettangolo, BackColor, FrameStyle.Dashed)
            seg_x = punto_corr.X - PuntoInizio.X
            seg_y = punto_corr.Y - PuntoInizio.Y
            Rettangolo.X = PuntoInizio.X
            Rettangolo.Y = PuntoInizio.Y
            Rettangolo.Width = seg_x
            Rettangolo.Height = seg_y
            ControlPaint.DrawReversibleFrame(Rettangolo, BackColor, FrameStyle.Dashed)
        End If
        'trascinamento con pulsante sinistro
        If (ElaborazioneLunga = False) AndAlso Trascinato Then
            ' Live preview of a left-drag: the window is shifted by the raw pixel offset (not
            ' snapped to divisions), drawn, and then the saved limits are restored. Only MouseUp
            ' commits the shift, snapped to whole divisions, so the view may move slightly when
            ' the button is released.
            Dim d As Integer
            Dim punto_contr As Point = MousePosition 'coordinate schermo del puntatore del mouse
            Dim x1_prec As Double = x1
            Dim x2_prec As Double = x2
            Dim y1_prec As Double = y1
            Dim y2_prec As Double = y2
            d = CInt(punto_contr.X - PuntoInizio.X)
            Dim d_y As Integer = CInt(punto_contr.Y - PuntoInizio.Y)
            'assegno i nuovi intervalli in x e y
            x1 -= d / coeff_x
            y1 += d_y / coeff_y
            x2 -= d / coeff_x
            y2 += d_y / coeff_y
            'cancello tutto quel che c'è nel Bitmap
            cancella()
            'ridisegno il grafico
            TracciaTutto()
            MotoreGrafico.x1 = x1_prec
            MotoreGrafico.x2 = x2_prec
            MotoreGrafico.y1 = y1_prec
            MotoreGrafico.y2 = y2_prec
        End If
    End Sub

#End Region

End Class
