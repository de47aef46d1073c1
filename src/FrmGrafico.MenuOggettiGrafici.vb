' Handles the graph window's own events and the menu and button commands that act on the list of
' plotted objects. Each plotted object is an item in ListBoxOggetti paired with the row of the
' same index in DataGridOggetti: column 7 holds a type tag such as "GRAF", "SUCCESSIONE" or
' "CIRC3", column 11 an expression, column 0 a colour and column 1 a flag checked before
' redrawing, while cont_grafici counts the objects. Many menu items only show an input form and
' focus its first box, and some prefill it from the selected row. Commands that change the view
' range or an object's colour update shared fields such as x1, x2, y1, y2 and colore_grafico, then
' clear the plot and call TracciaTutto. Resize only raises Ridimensionato and the next Paint runs
' Ridimensiona, so the two handlers work as a pair.
Partial Public Class FrmGrafico
    Inherits System.Windows.Forms.Form

    Private Sub PictureBox1_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureBox1.MouseLeave
        ' Empties the coordinate readout when the pointer leaves PictureBox1, so no stale text
        ' stays on screen.
        LabelCoord.Text = ""
    End Sub

    Private Sub PulsCopia_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PulsCopia.Click
        ' copia in clipboard
        Dim dataObj As New DataObject()
        ' The clipboard receives a clone of ImBitMap in device-independent bitmap format, not
        ' ImBitMap itself.
        dataObj.SetData(DataFormats.Dib, ImBitMap.Clone)
        ' Passing True asks Windows to keep the data on the clipboard after the program exits.
        Clipboard.SetDataObject(dataObj, True)
    End Sub

    Private Sub FrmGrafico_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Me.Paint
        ' While ElaborazioneLunga is set this handler does nothing, so pending resize work waits
        ' for a later paint.
        If Not ElaborazioneLunga Then
            ' Ridimensionato is raised by FrmGrafico_Resize; layout is redone once here and the
            ' flag is cleared so later paints skip it.
            If Ridimensionato Then
                Ridimensiona()
                Ridimensionato = False
            End If
            ' On the first paint only, FileFDXSalvato is set to True; clearing PrimaVolta stops
            ' this from repeating on later paints.
            If PrimaVolta Then
                FileFDXSalvato = True
                PrimaVolta = False
            End If
        End If
    End Sub

    Private Sub PulsImpostaIntervalloY_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PulsImpostaIntervalloY.Click
        ' Needs at least one plotted object and a selected list item; otherwise the click does
        ' nothing.
        If cont_grafici > 0 Then
            Dim i As Integer = ListBoxOggetti.SelectedIndex
            If i > -1 Then

                ' Column 7 of the selected row gives the object kind and column 11 its expression;
                ' only "GRAF" and "SUCCESSIONE" rows get a Y range, each through its own routine,
                ' followed by a full rebuild: clear to white, assi, then TracciaTutto. Rows of any
                ' other kind leave the plot unchanged.
                If DataGridOggetti.Item(7, i).Value = "GRAF" Then
                    ImpostaIntervalloY(DataGridOggetti.Item(11, i).Value)
                    Graf.Clear(Color.White)
                    assi()
                    TracciaTutto()
                ElseIf DataGridOggetti.Item(7, i).Value = "SUCCESSIONE" Then
                    ImpostaIntervalloYSuccessione(DataGridOggetti.Item(11, i).Value)
                    Graf.Clear(Color.White) ' pulizia del grafico
                    assi()
                    TracciaTutto()
                End If

            End If
        End If
    End Sub

    Private Sub FrmGrafico_Resize(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Resize
        If Not ElaborazioneLunga Then
            ' Only marks layout as pending; Ridimensiona runs in FrmGrafico_Paint, which also
            ' clears the flag.
            Ridimensionato = True ' necessario per gestire correttamente ridimensionamento e updatescrollbars
            ' MostraFinestreAperte is called on every resize; in the Minimized case
            ' NascondiFinestreAperte runs right after it.
            MostraFinestreAperte()
            ' The size grip is hidden while maximized and shown again in the normal state;
            ' minimizing leaves it as it was.
            If WindowState = FormWindowState.Maximized Then
                SizeGripStyle = SizeGripStyle.Hide
            ElseIf WindowState = FormWindowState.Minimized Then
                NascondiFinestreAperte()
            Else
                SizeGripStyle = SizeGripStyle.Show
            End If
        End If
    End Sub

    Private Sub Label2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label2.Click
        ' Collapses the lower area: PictureBox1 loses 198 pixels of height, while ListBoxOggetti,
        ' PictureBox2 and LabelCoord move up by 198 and the list and PictureBox2 grow by 198.
        ' Label3_Click applies the exact reverse, so the offsets in both handlers must stay equal.
        Dim PosLBox1, PosPict, PosLabelCoord As Point
        ' New positions are computed from the current locations before any control is moved or
        ' resized.
        PosLBox1 = New Point(ListBoxOggetti.Location.X, ListBoxOggetti.Location.Y - 198)
        PosPict = New Point(PictureBox2.Location.X, PictureBox2.Location.Y - 198)
        PosLabelCoord = New Point(LabelCoord.Location.X, LabelCoord.Location.Y - 198)

        With PictureBox1
            .Height -= 198 ' per consentire ridimensionamenti del form
            ' Ridimensiona runs right after the plot height changes and before the other controls
            ' are moved.
            Ridimensiona()
        End With

        With ListBoxOggetti
            .Height += 198
            .Location = PosLBox1
            ' Label2 hides itself and shows Label3, so the two clicks alternate and the 198-pixel
            ' shift cannot be applied twice in the same direction.
            Label2.Visible = False
            Label3.Visible = True
            PictureBox2.Location = PosPict
            With PictureBox2
                .Height += 198
            End With
            LabelCoord.Location = PosLabelCoord
        End With
    End Sub

    Private Sub Label3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label3.Click
        Dim PosLBox1, PosPict, PosLabelCoord As Point
        ' Reverse of Label2_Click: a list that Label2 moved from Y = 598 to 400 goes back to 598,
        ' the plot regains 198 pixels, and the list and PictureBox2 shrink by 198.
        PosLBox1 = New Point(ListBoxOggetti.Location.X, ListBoxOggetti.Location.Y + 198)
        PosPict = New Point(PictureBox2.Location.X, PictureBox2.Location.Y + 198)
        PosLabelCoord = New Point(LabelCoord.Location.X, LabelCoord.Location.Y + 198)

        With PictureBox1
            .Height += 198 ' per consentire ridimensionamenti del form
            Ridimensiona()
        End With

        With ListBoxOggetti
            .Height -= 198
            .Location = PosLBox1
            Label2.Visible = True
            Label3.Visible = False
            PictureBox2.Location = PosPict
            With PictureBox2
                .Height -= 198
            End With
            LabelCoord.Location = PosLabelCoord
        End With
    End Sub

    ' rintracciamento cronologia grafico
    Private Sub PulsCronologia_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles PulsCronologia.Click, CronologiaToolStripMenuItem.Click
        ' Selects the last history entry, index num_oggetti - 1, before showing the form; with
        ' num_oggetti at 0 the index is -1, which leaves the ListBox with no selection.
        FrmCronologia.ListBoxCronologia.SelectedIndex = FrmCronologia.num_oggetti - 1
        FrmCronologia.Show() ' numero dell'ultimo oggetto in cronologia
        FrmCronologia.Focus()
    End Sub

    Private Sub Label2_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label2.MouseEnter
        ' Hover highlight: light blue while the pointer is over the label, white again on leave;
        ' Label3 uses the same pair of colours.
        Label2.BackColor = Color.FromArgb(101, 188, 255)
    End Sub

    Private Sub Label2_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label2.MouseLeave
        Label2.BackColor = Color.White
    End Sub

    Private Sub Label3_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label3.MouseEnter
        Label3.BackColor = Color.FromArgb(101, 188, 255)
    End Sub

    Private Sub Label3_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label3.MouseLeave
        Label3.BackColor = Color.White
    End Sub

    Private Sub PulsAlt_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PulsAlt.Click
        ' Only raises AltScorrimento; this handler does nothing else with it.
        AltScorrimento = True
    End Sub

    Private Sub PulsReset_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PulsReset.Click
        ' Clears the offsets Tx and Ty and restores the ranges and tick counts saved in the Reset
        ' fields, then rebuilds the plot with cancella and TracciaTutto.
        Tx = 0
        Ty = 0
        x1 = ResetX1
        x2 = ResetX2
        y1 = ResetY1
        y2 = ResetY2
        NumGradX = ResetNGradX
        NumGradY = ResetNGradY
        cancella()
        TracciaTutto()
    End Sub

    Private Sub Puntoxy_ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles PuntoxyToolStripMenuItem.Click
        FrmDefPunto.Show()
        FrmDefPunto.TextBoxAscissa.Focus()
    End Sub

    Private Sub PuntoDiMinimoToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles PuntoDiMinimoToolStripMenuItem.Click
        ' The minimum form is always shown; its function box is prefilled with the column 11
        ' expression only when the selected row is a "GRAF" object, otherwise it keeps whatever it
        ' already held.
        With ListBoxOggetti
            Dim i As Integer = .SelectedIndex
            If i > -1 Then
                If DataGridOggetti.Item(7, i).Value = "GRAF" Then
                    FrmMinimo.TextBoxF.Text = DataGridOggetti.Item(11, i).Value
                End If
            End If
            FrmMinimo.Show()
            FrmMinimo.TextBoxF.Focus()
        End With
    End Sub

    Private Sub PuntoDiMassimoToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles PuntoDiMassimoToolStripMenuItem.Click
        ' Same pattern as the minimum command, for FrmMassimo.
        With ListBoxOggetti
            Dim i As Integer = .SelectedIndex
            If i > -1 Then
                If DataGridOggetti.Item(7, i).Value = "GRAF" Then
                    FrmMassimo.TextBoxF.Text = DataGridOggetti.Item(11, i).Value
                End If
            End If
            FrmMassimo.Show()
            FrmMassimo.TextBoxF.Focus()
        End With
    End Sub

    Private Sub PuntoIntersezioneToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles PuntoIntersezioneToolStripMenuItem.Click
        ' Same pattern as the minimum command, for FrmPuntoIntersezione.
        With ListBoxOggetti
            Dim i As Integer = .SelectedIndex
            If i > -1 Then
                If DataGridOggetti.Item(7, i).Value = "GRAF" Then
                    FrmPuntoIntersezione.TextBoxF.Text = DataGridOggetti.Item(11, i).Value
                End If
            End If
            FrmPuntoIntersezione.Show()
            FrmPuntoIntersezione.TextBoxF.Focus()
        End With
    End Sub

    Private Sub IntersezCirconfToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles IntersezCirconfToolStripMenuItem.Click
        With ListBoxOggetti
            Dim i As Integer = .SelectedIndex
            If i > -1 Then
                ' A "CIRC3" row fills TextBox1, TextBox2 and TextBox3 from columns 8, 9 and 11 and
                ' focuses TextBoxF; a "GRAF" row fills only TextBoxF and focuses TextBox1, so
                ' focus goes to a box this handler did not fill.
                If DataGridOggetti.Item(7, i).Value = "CIRC3" Then
                    FrmIntersezCirconf.TextBox1.Text = DataGridOggetti.Item(8, i).Value
                    FrmIntersezCirconf.TextBox2.Text = DataGridOggetti.Item(9, i).Value
                    FrmIntersezCirconf.TextBox3.Text = DataGridOggetti.Item(11, i).Value
                    FrmIntersezCirconf.Show()
                    FrmIntersezCirconf.TextBoxF.Focus()
                    ' Leaves early so the shared Show and TextBox1 focus below do not override the
                    ' TextBoxF focus.
                    Exit Sub
                ElseIf DataGridOggetti.Item(7, i).Value = "GRAF" Then
                    FrmIntersezCirconf.TextBoxF.Text = DataGridOggetti.Item(11, i).Value
                End If
            End If
            FrmIntersezCirconf.Show()
            FrmIntersezCirconf.TextBox1.Focus()
        End With
    End Sub

    Private Sub EqCirconferenza_ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles DataLequazioneToolStripMenuItem.Click
        FrmEqCirconf.Show()
        FrmEqCirconf.TextBox_a.Focus()
    End Sub

    Private Sub RettaVert_ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles VerticaleToolStripMenuItem.Click
        FrmRettaVert.Show()
        FrmRettaVert.TextBox_k.Focus()
    End Sub

    Private Sub RettaGenerica_ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles DiEquazioneAxbyc0ToolStripMenuItem.Click
        FrmRettaGenerica.Show()
        FrmRettaGenerica.TextBox_a.Focus()
    End Sub

    Private Sub CircCentroRaggio_ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles DatoIlCentroEIlRaggioToolStripMenuItem.Click
        FrmCircCentroRaggio.Show()
        FrmCircCentroRaggio.TextBox_a.Focus()
    End Sub

    Private Sub RettaPerDuePunti_ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles PerDuePuntiToolStripMenuItem.Click
        FrmRettaPerDuePunti.Show()
        FrmRettaPerDuePunti.TextBox_a.Focus()
    End Sub

    Private Sub CircPerTrePunti_ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles PerTrePuntiToolStripMenuItem.Click
        FrmCircPerTrePunti.Show()
        FrmCircPerTrePunti.TextBox_a.Focus()
    End Sub

    Private Sub Segmento_ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles SegmentoToolStripMenuItem.Click
        FrmSegmento.Show()
        FrmSegmento.TextBox_a.Focus()
    End Sub

    Private Sub CurvaParametricaToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles CurvaParametricaToolStripMenuItem.Click
        ' Parametric curves switch the continuity option in FrmImpostazioni off, and the
        ' function-graph command switches it on, so the input form opened last decides the
        ' setting.
        FrmImpostazioni.CheckBoxContinuità.Checked = False
        FrmCurvaParametrica.Show()
        FrmCurvaParametrica.TextBoxAscissa.Focus()
    End Sub

    Private Sub Iperbole1ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles Iperbole1ToolStripMenuItem.Click
        FrmIperbole1.Show()
        FrmIperbole1.TextBox_a.Focus()
    End Sub

    Private Sub Iperbole2ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles Iperbole2ToolStripMenuItem.Click
        FrmIperbole2.Show()
        FrmIperbole2.TextBox_a.Focus()
    End Sub

    Private Sub PulsFPrimo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PulsFPrimo.Click
        'Grafico della derivata prima di una funzione f(x)
        With ListBoxOggetti
            ' Adds a derived object for the first derivative of the selected "GRAF" object;
            ' nothing is drawn in this handler.
            Dim i As Integer = .SelectedIndex
            If i > -1 Then
                If DataGridOggetti.Item(7, i).Value = "GRAF" Then
                    ' The label is the selected item's text prefixed with "F'(x) CON F(x)= ", and
                    ' the same text is added to the history list.
                    Dim ind As String = "F'(x) CON F(x)= " + .Items(i)
                    'aggiunta ListBox Oggetti
                    .Items.Add(ind)
                    ' cont_grafici is the new item's index only while it equals the item count
                    ' before the add, so it must stay in step with the list and the grid.
                    .SelectedIndex = cont_grafici
                    'aggiunta DataGrid Oggetti
                    DataGridOggetti.Rows.Add(BackColor, 0, 1, 0, 100, 1, 0, "FPrimo", DataGridOggetti.Item(8, i).Value,
                                             DataGridOggetti.Item(9, i).Value, 0, DataGridOggetti.Item(11, i).Value, 0,
                                             0, 0, 0)
                    ' The grid row just added carries the tag "FPrimo" in column 7 and copies
                    ' columns 8, 9 and 11 from the source row, so the derivative keeps the source
                    ' expression; its column 0 takes the form's BackColor and column 1 starts at
                    ' 0. The counter is raised only after both the list item and the grid row
                    ' exist.
                    cont_grafici += 1
                    'aggiunta FrmCronologia
                    FrmCronologia.ListBoxCronologia.Items.Add(ind)
                    ' Counter and selection are updated together so num_oggetti - 1 keeps pointing
                    ' at the newest entry, which PulsCronologia_Click relies on.
                    FrmCronologia.num_oggetti += 1
                    FrmCronologia.ListBoxCronologia.SelectedIndex = FrmCronologia.num_oggetti - 1
                Else
                    ' A selection that is not "GRAF" and no selection at all get different
                    ' messages.
                    MsgBox("Selezionare una funzione f(x)", MsgBoxStyle.Exclamation, "EffeDiX")
                End If
            Else
                MsgBox("Selezionare una funzione f(x) nel box degli oggetti grafici", MsgBoxStyle.Exclamation,
                       "EffeDiX")
            End If
        End With
    End Sub

    Private Sub PulsFSecondo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles PulsFSecondo.Click
        'Grafico della derivata seconda di una funzione f(x)
        With ListBoxOggetti
            ' Same steps as PulsFPrimo_Click, with the tag "FSecondo" and its own label prefix.
            Dim i As Integer = .SelectedIndex
            If i > -1 Then
                If DataGridOggetti.Item(7, i).Value = "GRAF" Then
                    ' The doubled quote in the literal yields F"(x), with a single double-quote
                    ' character.
                    Dim ind As String = "F""(x) CON F(x)= " + .Items(i)
                    'aggiunta ListBox Oggetti
                    .Items.Add(ind)
                    .SelectedIndex = cont_grafici
                    'aggiunta DataGrid Oggetti
                    DataGridOggetti.Rows.Add(BackColor, 0, 1, 0, 100, 1, 0, "FSecondo", DataGridOggetti.Item(8, i).Value,
                                             DataGridOggetti.Item(9, i).Value, 0, DataGridOggetti.Item(11, i).Value, 0,
                                             0, 0, 0)
                    cont_grafici += 1
                    'aggiunta FrmCronologia
                    FrmCronologia.ListBoxCronologia.Items.Add(ind)
                    FrmCronologia.num_oggetti += 1
                    FrmCronologia.ListBoxCronologia.SelectedIndex = FrmCronologia.num_oggetti - 1
                Else
                    MsgBox("Selezionare una funzione f(x)", MsgBoxStyle.Exclamation, "EffeDiX")
                End If
            Else
                MsgBox("Selezionare una funzione f(x) nel box degli oggetti grafici", MsgBoxStyle.Exclamation,
                       "EffeDiX")
            End If
        End With
    End Sub

    Private Sub Parabola1ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles Parabola1ToolStripMenuItem.Click
        FrmParabola1.Show()
        FrmParabola1.TextBox_a.Focus()
    End Sub

    Private Sub Parabola2ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles Parabola2ToolStripMenuItem.Click
        FrmParabola2.Show()
        FrmParabola2.TextBox_a.Focus()
    End Sub

    Private Sub Ellisse_1ToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) _
    Handles Ellisse_1ToolStripMenuItem.Click, Ellisse1ToolStripMenuItem.Click
        FrmEllisse1.Show()
        FrmEllisse1.TextBox_a.Focus()
    End Sub

    Private Sub Ellisse_2ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles Ellisse_2ToolStripMenuItem.Click, Ellisse2ToolStripMenuItem.Click
        FrmEllisse2.Show()
        FrmEllisse2.TextBoxA.Focus()
    End Sub

    Private Sub Ellisse_3ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles Ellisse_3ToolStripMenuItem.Click, Ellisse3ToolStripMenuItem.Click
        FrmEllisse3.Show()
        FrmEllisse3.TextBoxCX.Focus()
    End Sub

    Private Sub PulsZoomPiù_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles PulsZoomPiù.Click
        If Not ElaborazioneLunga Then
            DilatazioneGraduale = True
            ' Ten steps each divide the range by 1.0717734625362931, whose tenth power is about 2,
            ' so the animated zoom ends at the same halved range as the Else branch; for example
            ' x1 = -10, x2 = 10 becomes -5, 5.
            For i As Integer = 1 To 10 ' effetto grafico di zoomIn
                ' DilatazioneGraduale stays True for steps 1 to 9 and is False during the tenth
                ' redraw.
                If i = 10 Then
                    DilatazioneGraduale = False
                End If
                x1 = x1 / 1.0717734625362931
                x2 = x2 / 1.0717734625362931
                y1 = y1 / 1.0717734625362931
                y2 = y2 / 1.0717734625362931
                cancella()
                TracciaTutto()
                ' Pausa(0.02) spaces the ten redraws apart.
                Pausa(0.02)
            Next
        Else
            ' While ElaborazioneLunga is set, the range is halved at once with a single redraw
            ' instead of ten.
            x1 = x1 / 2
            y1 = y1 / 2
            x2 = x2 / 2
            y2 = y2 / 2
            cancella()
            TracciaTutto()
        End If
    End Sub

    Private Sub PulsZoomMeno_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles PulsZoomMeno.Click
        If Not ElaborazioneLunga Then
            DilatazioneGraduale = True
            ' Mirror of the zoom in: ten multiplications compound to about 2, so a range of -10 to
            ' 10 grows to -20 to 20.
            For i As Integer = 1 To 10 ' effetto grafico di zoomOut
                If i = 10 Then
                    DilatazioneGraduale = False
                End If
                x1 = x1 * 1.0717734625362931
                x2 = x2 * 1.0717734625362931
                y1 = y1 * 1.0717734625362931
                y2 = y2 * 1.0717734625362931
                cancella()
                TracciaTutto()
                Pausa(0.02)
            Next
        Else
            ' While ElaborazioneLunga is set, the range is doubled at once with a single redraw.
            x1 = x1 * 2
            y1 = y1 * 2
            x2 = x2 * 2
            y2 = y2 * 2
            cancella()
            TracciaTutto()
        End If
    End Sub

    Private Sub VetToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles VetToolStripMenuItem.Click
        FrmVettore.Show()
        FrmVettore.TextBox_a.Focus()
    End Sub

    Private Sub CampoToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles CampoToolStripMenuItem.Click
        FrmCampoVet.Show()
        FrmCampoVet.TextBox_a.Focus()
    End Sub

    Private Sub GraficoDiFunzioneToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles GraficoDiFunzioneToolStripMenuItem.Click
        FrmImpostazioni.CheckBoxContinuità.Checked = True
        FrmDefFunz.Show()
        FrmDefFunz.TextBoxInput.Focus()
    End Sub

    Private Sub RettamqToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles RettamqToolStripMenuItem.Click
        FrmRetta.Show()
        FrmRetta.TextBox_a.Focus()
    End Sub

    Private Sub ToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles CopiaFunzioneContextMenuItem.Click
        ' Copies the selected item's text, cut before " CON x IN [" or " CON x IN (" when either
        ' is present; InStr is 1-based and returns 0 when not found. For "x^2 CON x IN [0, 1]", m
        ' is 4 and Mid keeps the first 3 characters, "x^2". Items without either marker are copied
        ' whole.
        Dim i As Integer = ListBoxOggetti.SelectedIndex
        If i >= 0 Then
            Dim st As String
            Dim m As Integer
            st = ListBoxOggetti.Items(i)
            'controllo se presente descrizione della funzione
            m = InStr(st, " CON x IN [")
            If m = 0 Then
                m = InStr(st, " CON x IN (")
            End If
            If m > 0 Then
                st = Mid(st, 1, m - 1)
            End If
            Clipboard.SetText(st)
        End If
    End Sub

    Private Sub ToolStripMenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles TabulaFunzioneContextMenuItem.Click
        ' The same two markers decide whether the item counts as a function; only then is
        ' TabulaFunzione called, with no argument.
        Dim i As Integer = ListBoxOggetti.SelectedIndex
        If i >= 0 Then
            Dim st As String
            Dim m As Integer
            st = ListBoxOggetti.Items(i)
            'controllo se è una funzione
            m = InStr(st, " CON x IN [")
            If m = 0 Then
                m = InStr(st, " CON x IN (")
            End If
            If m > 0 Then ' è una funzione
                TabulaFunzione()
            End If
        End If
    End Sub

    Private Sub GrigioToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles GrigioToolStripMenuItem.Click
        With ListBoxOggetti
            ' Shared colour pattern: the chosen colour becomes colore_grafico, is mirrored into
            ' FrmImpostazioni's dialog and preview, and is stored in column 0 of the selected row.
            ' The plot is rebuilt and PictureBox2 recoloured only when column 1 of that row equals
            ' 1; otherwise the colour is only stored.
            Dim i As Integer = .SelectedIndex
            If i >= 0 Then
                colore_grafico = Color.Gray
                FrmImpostazioni.ColorDialog1.Color = colore_grafico
                FrmImpostazioni.PictureBox1.BackColor = colore_grafico
                DataGridOggetti.Item(0, i).Value = colore_grafico
                If DataGridOggetti.Item(1, i).Value = 1 Then
                    PictureBox2.BackColor = colore_grafico
                    Graf.Clear(Color.White)
                    assi()
                    TracciaTutto()
                End If
            End If
        End With
    End Sub

    Private Sub ViolaToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles ViolaToolStripMenuItem.Click
        With ListBoxOggetti
            ' Same steps as GrigioToolStripMenuItem_Click, with Color.DarkViolet.
            Dim i As Integer = .SelectedIndex
            If i >= 0 Then
                colore_grafico = Color.DarkViolet
                FrmImpostazioni.ColorDialog1.Color = colore_grafico
                FrmImpostazioni.PictureBox1.BackColor = colore_grafico
                DataGridOggetti.Item(0, i).Value = colore_grafico
                If DataGridOggetti.Item(1, i).Value = 1 Then
                    PictureBox2.BackColor = colore_grafico
                    Graf.Clear(Color.White)
                    assi()
                    TracciaTutto()
                End If
            End If
        End With
    End Sub

    Private Sub MarroneToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles MarroneToolStripMenuItem.Click
        With ListBoxOggetti
            ' Same steps as GrigioToolStripMenuItem_Click, with Color.Chocolate.
            Dim i As Integer = .SelectedIndex
            If i >= 0 Then
                colore_grafico = Color.Chocolate
                FrmImpostazioni.ColorDialog1.Color = colore_grafico
                FrmImpostazioni.PictureBox1.BackColor = colore_grafico
                DataGridOggetti.Item(0, i).Value = colore_grafico
                If DataGridOggetti.Item(1, i).Value = 1 Then
                    PictureBox2.BackColor = colore_grafico
                    Graf.Clear(Color.White)
                    assi()
                    TracciaTutto()
                End If
            End If
        End With
    End Sub

    Private Sub NeroToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles NeroToolStripMenuItem.Click
        With ListBoxOggetti
            Dim i As Integer = .SelectedIndex
            If i >= 0 Then
                ' Fully opaque colour with equal red, green and blue of 50; the rest matches
                ' GrigioToolStripMenuItem_Click.
                colore_grafico = Color.FromArgb(255, 50, 50, 50)
                FrmImpostazioni.ColorDialog1.Color = colore_grafico
                FrmImpostazioni.PictureBox1.BackColor = colore_grafico
                DataGridOggetti.Item(0, i).Value = colore_grafico
                If DataGridOggetti.Item(1, i).Value = 1 Then
                    PictureBox2.BackColor = colore_grafico
                    Graf.Clear(Color.White)
                    assi()
                    TracciaTutto()
                End If
            End If
        End With
    End Sub

    Private Sub ArancioToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles ArancioToolStripMenuItem.Click
        With ListBoxOggetti
            Dim i As Integer = .SelectedIndex
            If i >= 0 Then
                ' Fully opaque colour from red 255, green 128, blue 0; the rest matches
                ' GrigioToolStripMenuItem_Click.
                colore_grafico = Color.FromArgb(255, 255, 128, 0)
                FrmImpostazioni.ColorDialog1.Color = colore_grafico
                FrmImpostazioni.PictureBox1.BackColor = colore_grafico
                DataGridOggetti.Item(0, i).Value = colore_grafico
                If DataGridOggetti.Item(1, i).Value = 1 Then
                    PictureBox2.BackColor = colore_grafico
                    Graf.Clear(Color.White)
                    assi()
                    TracciaTutto()
                End If
            End If
        End With
    End Sub

    Private Sub GialloToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles GialloToolStripMenuItem.Click
        With ListBoxOggetti
            Dim i As Integer = .SelectedIndex
            If i >= 0 Then
                ' Fully opaque colour from red 210, green 210, blue 0; the rest matches
                ' GrigioToolStripMenuItem_Click.
                colore_grafico = Color.FromArgb(255, 210, 210, 0)
                FrmImpostazioni.ColorDialog1.Color = colore_grafico
                FrmImpostazioni.PictureBox1.BackColor = colore_grafico
                DataGridOggetti.Item(0, i).Value = colore_grafico
                If DataGridOggetti.Item(1, i).Value = 1 Then
                    PictureBox2.BackColor = colore_grafico
                    Graf.Clear(Color.White)
                    assi()
                    TracciaTutto()
                End If
            End If
        End With
    End Sub

    Private Sub VerdeToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles VerdeToolStripMenuItem.Click
        With ListBoxOggetti
            Dim i As Integer = .SelectedIndex
            If i >= 0 Then
                ' Same steps as GrigioToolStripMenuItem_Click, with Color.Green.
                colore_grafico = Color.Green
                FrmImpostazioni.ColorDialog1.Color = colore_grafico
                FrmImpostazioni.PictureBox1.BackColor = colore_grafico
                DataGridOggetti.Item(0, i).Value = colore_grafico
                If DataGridOggetti.Item(1, i).Value = 1 Then
                    PictureBox2.BackColor = colore_grafico
                    Graf.Clear(Color.White)
                    assi()
                    TracciaTutto()
                End If
            End If
        End With
    End Sub
End Class
