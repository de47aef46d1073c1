' Handles menu commands on the main graph form: reopening files from the recent-files list,
' opening the editing window that matches the object selected in the object list, closing all
' windows, and changing the line thickness or dashing of the selected object. Each recent-file
' handler passes its slot number to ApriRecente, which checks that the file exists and, if the
' current document has unsaved changes, offers to save it before loading. The object handlers
' share the selected index of ListBoxOggetti and use it as the row index into DataGridOggetti. In
' that grid, column 7 holds the object's type tag, column 2 its thickness and column 3 its
' dashing, and column 1 must equal 1 for a change to be redrawn at once. Every redraw follows the
' same order: clear Graf to white, call assi, then call TracciaTutto.
Partial Public Class FrmGrafico
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The parameter i is the 1-based menu slot, while PercorsoFileRecenti is indexed from 0, so
    ''' the code reads i - 1; for example, Recente3 reads element 2. An empty entry makes the whole
    ''' method do nothing.
    ''' </summary>
    Private Sub ApriRecente(ByVal i As Integer)

        If PercorsoFileRecenti(i - 1) <> "" Then

            ' A path that no longer exists brings up a warning and returns before the
            ' unsaved-changes prompt, so the open document is left untouched.
            If System.IO.File.Exists(PercorsoFileRecenti(i - 1)) = False Then
                MsgBox("Il file non esiste", MsgBoxStyle.Exclamation, "EffeDiX")
                Exit Sub
            End If

            If Me.FileFDXSalvato = False Then

                ' The slider's topmost state is turned off while the modal prompt is shown and is
                ' turned back on after it closes, whatever the answer.
                SliderTopMostFalse()
                Dim k As MsgBoxResult = MsgBox("Salvare le modifiche effettuate?", MsgBoxStyle.Exclamation + MsgBoxStyle.YesNoCancel)
                SliderTopMostTrue()

                ' No throws away the changes and loads the file at once. Cancel keeps everything
                ' as it is. Yes falls through to the save logic below.
                If k = MsgBoxResult.No Then
                    ApriFileFDX(PercorsoFileRecenti(i - 1))
                    Exit Sub
                ElseIf k = MsgBoxResult.Cancel Then
                    Exit Sub
                End If

                ' When the document already has a file name, the requested file is loaded only if
                ' Salva returns True. Otherwise the save dialog opens, and loading goes ahead only
                ' if FileFDXSalvato is True afterwards, so cancelling the dialog keeps the current
                ' document.
                If NomeFileFDX <> "" Then
                    If Salva(NomeFileFDX) Then ApriFileFDX(PercorsoFileRecenti(i - 1))
                Else
                    DialogoSalva()
                    If Me.FileFDXSalvato Then ApriFileFDX(PercorsoFileRecenti(i - 1))
                End If

            Else
                ApriFileFDX(PercorsoFileRecenti(i - 1))
            End If

        End If
    End Sub

    ''' <summary>
    ''' Each of the eight recent-file items passes its own fixed slot, 1 to 8, to ApriRecente.
    ''' </summary>
    Private Sub Recente1MenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Recente1MenuItem.Click
        ApriRecente(1)
    End Sub

    Private Sub Recente2MenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Recente2MenuItem.Click
        ApriRecente(2)
    End Sub

    Private Sub Recente3MenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Recente3MenuItem.Click
        ApriRecente(3)
    End Sub

    Private Sub Recente4MenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Recente4MenuItem.Click
        ApriRecente(4)
    End Sub

    Private Sub Recente5MenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Recente5MenuItem.Click
        ApriRecente(5)
    End Sub

    Private Sub Recente6MenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Recente6MenuItem.Click
        ApriRecente(6)
    End Sub

    Private Sub Recente7MenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Recente7MenuItem.Click
        ApriRecente(7)
    End Sub

    Private Sub Recente8MenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Recente8MenuItem.Click
        ApriRecente(8)
    End Sub

    ''' <summary>
    ''' Opens the definition window that matches the selected object, so the object can be edited.
    ''' </summary>
    Private Sub ApriFinestraOggettoContextMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ApriFinestraOggettoContextMenuItem.Click

        Dim ind As Integer = ListBoxOggetti.SelectedIndex

        ' SelectedIndex is -1 when nothing is selected, and that value would be out of range as a
        ' grid row.
        If ind = -1 Then Exit Sub

        ' The list box index also serves as the grid row, so the list and the grid must keep the
        ' same order. Column 7 holds the type tag that chooses the branch below.
        Dim nome_oggetto As String = DataGridOggetti.Item(7, ind).Value

        ' Every branch calls ImpostaValoriDefault(ind) before Show, so the window opens already
        ' filled with this object's values, and then gives focus to its first input field.
        If nome_oggetto = "GRAF" Then
            ' GRAF switches the continuity checkbox on in the settings form, while CURVA below
            ' switches it off. The shared setting therefore follows the type of the object last
            ' opened.
            FrmImpostazioni.CheckBoxContinuità.Checked = True
            FrmDefFunz.ImpostaValoriDefault(ind)
            FrmDefFunz.Show()
            FrmDefFunz.TextBoxInput.Focus()
        ElseIf nome_oggetto = "PUNTO" Then
            FrmDefPunto.ImpostaValoriDefault(ind)
            FrmDefPunto.Show()
            FrmDefPunto.TextBoxAscissa.Focus()
        ElseIf nome_oggetto = "INTORNO" Then
            FrmIntorno.ImpostaValoriDefault(ind)
            FrmIntorno.Show()
            FrmIntorno.TextBoxP.Focus()
        ElseIf nome_oggetto = "SEG" Then
            FrmSegmento.ImpostaValoriDefault(ind)
            FrmSegmento.Show()
            FrmSegmento.TextBox_a.Focus()
        ElseIf nome_oggetto = "VETTORE" Then
            FrmVettore.ImpostaValoriDefault(ind)
            FrmVettore.Show()
            FrmVettore.TextBox_a.Focus()
        ElseIf nome_oggetto = "VETPROIEZ" Then
            FrmVettoreProiezione.ImpostaValoriDefault(ind)
            FrmVettoreProiezione.Show()
            FrmVettoreProiezione.TextBox_a.Focus()
        ElseIf nome_oggetto = "VETQ" Then
            FrmVettoreQ.ImpostaValoriDefault(ind)
            FrmVettoreQ.Show()
            FrmVettoreQ.TextBox_a.Focus()
        ElseIf nome_oggetto = "RETTA1" Then
            FrmRettaVert.ImpostaValoriDefault(ind)
            FrmRettaVert.Show()
            FrmRettaVert.TextBox_k.Focus()
        ElseIf nome_oggetto = "RETTA4" Then
            FrmRetta.ImpostaValoriDefault(ind)
            FrmRetta.Show()
            FrmRetta.TextBox_a.Focus()
        ElseIf nome_oggetto = "RETTA2" Then
            FrmRettaGenerica.ImpostaValoriDefault(ind)
            FrmRettaGenerica.Show()
            FrmRettaGenerica.TextBox_a.Focus()
        ElseIf nome_oggetto = "RETTA3" Then
            FrmRettaPerDuePunti.ImpostaValoriDefault(ind)
            FrmRettaPerDuePunti.Show()
            FrmRettaPerDuePunti.TextBox_a.Focus()
        ElseIf nome_oggetto = "CURVA POLARE" Then
            FrmCurvaPolare.ImpostaValoriDefault(ind)
            FrmCurvaPolare.Show()
            FrmCurvaPolare.TextBoxR.Focus()
        ElseIf nome_oggetto = "RETTA5" Then
            FrmRettaPendenza.ImpostaValoriDefault(ind)
            FrmRettaPendenza.Show()
            FrmRettaPendenza.TextBoxM.Focus()
        ElseIf nome_oggetto = "TRIANG" Then
            FrmTriangolo.ImpostaValoriDefault(ind)
            FrmTriangolo.Show()
            FrmTriangolo.TextBox_a.Focus()
        ElseIf nome_oggetto = "DISPERSIONE" Then
            ' Only this branch sets the wait cursor. It pumps pending messages and pauses briefly
            ' so the cursor is drawn before the window is loaded. The cursor is reset after the If
            ' chain.
            Application.UseWaitCursor = True
            Application.DoEvents()
            Pausa(0.05)
            FrmGraficoDispersione.ImpostaValoriDefault(ind)
            FrmGraficoDispersione.Show()
            FrmGraficoDispersione.Focus()
        ElseIf nome_oggetto = "QUAD" Then
            FrmQuadrilatero.ImpostaValoriDefault(ind)
            FrmQuadrilatero.Show()
            FrmQuadrilatero.TextBox_a.Focus()
        ElseIf nome_oggetto = "POLIREG" Then
            FrmPoliReg.ImpostaValoriDefault(ind)
            FrmPoliReg.Show()
            FrmPoliReg.TextBox_a.Focus()
        ElseIf nome_oggetto = "SEMIPIANO" Then
            FrmSemipiano.ImpostaValoriDefault(ind)
            FrmSemipiano.Show()
            FrmSemipiano.TextBox_a.Focus()
        ElseIf nome_oggetto = "CIRC1" Then
            FrmCircCentroRaggio.ImpostaValoriDefault(ind)
            FrmCircCentroRaggio.Show()
            FrmCircCentroRaggio.TextBox_a.Focus()
        ElseIf nome_oggetto = "CIRC4" Then
            FrmCircCentroPunto.ImpostaValoriDefault(ind)
            FrmCircCentroPunto.Show()
            FrmCircCentroPunto.TextBox_a.Focus()
        ElseIf nome_oggetto = "CIRC2" Then
            FrmCircPerTrePunti.ImpostaValoriDefault(ind)
            FrmCircPerTrePunti.Show()
            FrmCircPerTrePunti.TextBox_a.Focus()
        ElseIf nome_oggetto = "CIRC3" Then
            FrmEqCirconf.ImpostaValoriDefault(ind)
            FrmEqCirconf.Show()
            FrmEqCirconf.TextBox_a.Focus()
        ElseIf nome_oggetto = "ELLISSE1" Then
            FrmEllisse1.ImpostaValoriDefault(ind)
            FrmEllisse1.Show()
            FrmEllisse1.TextBox_a.Focus()
        ElseIf nome_oggetto = "PARAB1" Then
            FrmParabola1.ImpostaValoriDefault(ind)
            FrmParabola1.Show()
            FrmParabola1.TextBox_a.Focus()
        ElseIf nome_oggetto = "PARAB2" Then
            FrmParabola2.ImpostaValoriDefault(ind)
            FrmParabola2.Show()
            FrmParabola2.TextBox_a.Focus()
        ElseIf nome_oggetto = "IPER1" Then
            FrmIperbole1.ImpostaValoriDefault(ind)
            FrmIperbole1.Show()
            FrmIperbole1.TextBox_a.Focus()
        ElseIf nome_oggetto = "IPER2" Then
            FrmIperbole2.ImpostaValoriDefault(ind)
            FrmIperbole2.Show()
            FrmIperbole2.TextBox_a.Focus()
        ElseIf nome_oggetto = "SUCCESSIONE" Then
            FrmSuccessione.ImpostaValoriDefault(ind)
            FrmSuccessione.Show()
            FrmSuccessione.TextBoxInput.Focus()
        ElseIf nome_oggetto = "CURVA" Then
            FrmImpostazioni.CheckBoxContinuità.Checked = False
            FrmCurvaParametrica.ImpostaValoriDefault(ind)
            FrmCurvaParametrica.Show()
            FrmCurvaParametrica.TextBoxAscissa.Focus()
        ElseIf nome_oggetto = "SPLINE" Then
            ' The spline and regression windows receive focus as a whole window, not on a
            ' particular text box.
            FrmSpline.ImpostaValoriDefault(ind)
            FrmSpline.Show()
            FrmSpline.Focus()
        ElseIf nome_oggetto = "RETTAREGRES" Then
            FrmRegressioneLineare.ImpostaValoriDefault(ind)
            FrmRegressioneLineare.Show()
            FrmRegressioneLineare.Focus()
        ElseIf nome_oggetto = "PARABREGRES" Then
            FrmParabolaRegressione.ImpostaValoriDefault(ind)
            FrmParabolaRegressione.Show()
            FrmParabolaRegressione.Focus()
        ElseIf nome_oggetto = "CUBICAREGRES" Then
            FrmCubicaRegressione.ImpostaValoriDefault(ind)
            FrmCubicaRegressione.Show()
            FrmCubicaRegressione.Focus()
        ElseIf nome_oggetto = "REGRESFPOT" Then
            FrmRegressioneFunzionePotenza.ImpostaValoriDefault(ind)
            FrmRegressioneFunzionePotenza.Show()
            FrmRegressioneFunzionePotenza.Focus()
        ElseIf nome_oggetto = "REGRESLOG" Then
            FrmRegressioneLogaritmica.ImpostaValoriDefault(ind)
            FrmRegressioneLogaritmica.Show()
            FrmRegressioneLogaritmica.Focus()
        ElseIf nome_oggetto = "REGRESESP" Then
            FrmRegressioneEsponenziale.ImpostaValoriDefault(ind)
            FrmRegressioneEsponenziale.Show()
            FrmRegressioneEsponenziale.Focus()
        ElseIf nome_oggetto = "SOMME PARZIALI" Then
            FrmSommeParziali.ImpostaValoriDefault(ind)
            FrmSommeParziali.Show()
            FrmSommeParziali.TextBox_a.Focus()
        ElseIf nome_oggetto = "CAMPO" Then
            FrmCampoVet.ImpostaValoriDefault(ind)
            FrmCampoVet.Show()
            FrmCampoVet.TextBox_a.Focus()
        ElseIf nome_oggetto = "CAMPO1" Then
            FrmCampoVet1.ImpostaValoriDefault(ind)
            FrmCampoVet1.Show()
            FrmCampoVet1.TextBoxAscissa.Focus()
        ElseIf Mid(nome_oggetto, 1, 9) = "CURVAINT5" Then
            FrmEqDiffSecondoOrd.ImpostaValoriDefault(ind)
            FrmEqDiffSecondoOrd.Show()
            FrmEqDiffSecondoOrd.TextBox_a.Focus()
        ElseIf Mid(nome_oggetto, 1, 9) = "CURVAINT4" Then
            ' Objects tagged CURVAINT4 are split by the text shown in the list box. Items whose
            ' text starts with "PRIMITIVA" open the primitive window, and all others open the
            ' first-order equation window.
            If Mid(ListBoxOggetti.Items(ind), 1, 9) = "PRIMITIVA" Then
                FrmPrimitiva.ImpostaValoriDefault(ind)
                FrmPrimitiva.Show()
                FrmPrimitiva.TextBox_a.Focus()
            Else
                FrmEqDiffPrimoOrd.ImpostaValoriDefault(ind)
                FrmEqDiffPrimoOrd.Show()
                FrmEqDiffPrimoOrd.TextBox_a.Focus()
            End If
        ElseIf Mid(nome_oggetto, 1, 9) = "CURVAINT3" Then
            FrmCurvaIntegrale1.ImpostaValoriDefault(ind)
            FrmCurvaIntegrale1.Show()
            FrmCurvaIntegrale1.TextBox_a.Focus()
        ElseIf Mid(nome_oggetto, 1, 8) = "CURVAINT" Then
            FrmCurvaIntegrale.ImpostaValoriDefault(ind)
            FrmCurvaIntegrale.Show()
            FrmCurvaIntegrale.TextBox_a.Focus()
        ElseIf nome_oggetto = "PLURIRETTANGOLO" Then
            FrmPlurirettangolo.ImpostaValoriDefault(ind)
            FrmPlurirettangolo.Show()
            FrmPlurirettangolo.TextBox_a.Focus()
        ElseIf nome_oggetto = "ORBITA1D" Then
            FrmOrbitaDiscreta1D.ImpostaValoriDefault(ind)
            FrmOrbitaDiscreta1D.Show()
            FrmOrbitaDiscreta1D.TextBox1.Focus()
        ElseIf nome_oggetto = "DIAG ORBITE" Then
            FrmDiagrammaOrbite.ImpostaValoriDefault(ind)
            FrmDiagrammaOrbite.Show()
            FrmDiagrammaOrbite.TextBox_a.Focus()
        ElseIf nome_oggetto = "DIAG ORBITE X0" Then
            FrmDiagrammaOrbiteX0.ImpostaValoriDefault(ind)
            FrmDiagrammaOrbiteX0.Show()
            FrmDiagrammaOrbiteX0.TextBox_a.Focus()
        ElseIf nome_oggetto = "ORBITA2D" Then
            FrmOrbitaDiscreta2D.ImpostaValoriDefault(ind)
            FrmOrbitaDiscreta2D.Show()
            FrmOrbitaDiscreta2D.TextBox_a.Focus()
        ElseIf nome_oggetto = "TESTO" Then
            FrmTesto.ImpostaValoriDefault(ind)
            FrmTesto.Show()
            FrmTesto.TextBoxAscissa.Focus()
        ElseIf nome_oggetto = "ESPRESSIONE" Then
            FrmEspressione.ImpostaValoriDefault(ind)
            FrmEspressione.Show()
            FrmEspressione.TextBoxAscissa.Focus()
        ElseIf nome_oggetto = "DOMINIOX" Then
            FrmIntegraleDoppioX.ImpostaValoriDefault(ind)
            FrmIntegraleDoppioX.Show()
            FrmIntegraleDoppioX.TextBox_x1.Focus()
        ElseIf nome_oggetto = "DOMINIOY" Then
            FrmIntegraleDoppioY.ImpostaValoriDefault(ind)
            FrmIntegraleDoppioY.Show()
            FrmIntegraleDoppioY.TextBox_y1.Focus()
        ElseIf nome_oggetto = "DOMINIOPOLARE" Then
            FrmIntegraleDoppioPolare.ImpostaValoriDefault(ind)
            FrmIntegraleDoppioPolare.Show()
            FrmIntegraleDoppioPolare.TextBox_x1.Focus()
        ElseIf nome_oggetto = "DOMINIOELLITTICO" Then
            FrmIntegraleDoppioDomEllittico.ImpostaValoriDefault(ind)
            FrmIntegraleDoppioDomEllittico.Show()
            FrmIntegraleDoppioDomEllittico.TextBox_m.Focus()
        ElseIf nome_oggetto = "PARAB3" Then
            FrmParabolaPerTrePunti.ImpostaValoriDefault(ind)
            FrmParabolaPerTrePunti.Show()
            FrmParabolaPerTrePunti.TextBox_a.Focus()
        ElseIf nome_oggetto = "GRADIENTE" Then
            FrmGradiente.ImpostaValoriDefault(ind)
            FrmGradiente.Show()
            FrmGradiente.TextBox_f.Focus()
        ElseIf nome_oggetto = "DERIVATADIR" Then
            FrmDerivataDirezionale.ImpostaValoriDefault(ind)
            FrmDerivataDirezionale.Show()
            FrmDerivataDirezionale.TextBox_f.Focus()
        End If

        ' This line runs after every branch, including a tag that matches nothing, in which case
        ' no window opens. It clears the wait cursor that only the DISPERSIONE branch sets.
        Application.UseWaitCursor = False

    End Sub

    Private Sub PulsChiudiFinestre_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PulsChiudiFinestre.Click
        ChiudiTutteLeFinestre()
    End Sub

    ''' <summary>
    ''' One handler serves all six thickness items. The thickness comes from the clicked item's Tag
    ''' through late binding. It is stored in three places: the global spessore_grafico, the
    ''' settings track bar and grid column 2 of the selected row.
    ''' </summary>
    Private Sub SpessoreMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Spessore1MenuItem.Click, Spessore2MenuItem.Click, Spessore3MenuItem.Click, Spessore4MenuItem.Click, Spessore5MenuItem.Click, Spessore6MenuItem.Click

        Dim i As Integer = ListBoxOggetti.SelectedIndex
        ' With no selection there is no grid row to update.
        If i < 0 Then Exit Sub

        spessore_grafico = sender.tag
        ' Setting TrackBar.Value to a number outside the track bar's Minimum to Maximum range
        ' raises an exception, so each item's Tag must fall within that range.
        FrmImpostazioni.TrackBar1.Value = sender.tag
        DataGridOggetti.Item(2, i).Value = sender.tag

        ' The picture is redrawn only when column 1 of the row equals 1. Otherwise only the grid
        ' value changes, and it takes effect at the next full redraw. The canvas is cleared first
        ' so that the line drawn at the old thickness does not stay visible.
        If DataGridOggetti.Item(1, i).Value = 1 Then
            Graf.Clear(Color.White)
            assi()
            TracciaTutto()
        End If

    End Sub

    ''' <summary>
    ''' Works like the thickness handler, but stores the item's checked state as 1 or 0 in three
    ''' places: the global tratteggio_grafico, the settings checkbox and grid column 3.
    ''' </summary>
    Private Sub TratteggioContextMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TratteggioContextMenuItem.Click

        Dim i As Integer = ListBoxOggetti.SelectedIndex
        If i < 0 Then Exit Sub

        If sender.checked Then
            tratteggio_grafico = 1
            FrmImpostazioni.CheckBoxTratteggio.Checked = True
            DataGridOggetti.Item(3, i).Value = 1
        Else
            tratteggio_grafico = 0
            FrmImpostazioni.CheckBoxTratteggio.Checked = False
            DataGridOggetti.Item(3, i).Value = 0
        End If

        ' The same rule as for thickness applies here: the canvas is cleared and redrawn only when
        ' column 1 of the selected row equals 1.
        If DataGridOggetti.Item(1, i).Value = 1 Then
            Graf.Clear(Color.White)
            assi()
            TracciaTutto()
        End If

    End Sub

End Class
