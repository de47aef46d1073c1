' Handlers on the main graph form that open the tool windows behind each toolbar button,
' popup-menu item and help entry. A toolbar button drops its ContextMenuStrip just below itself,
' sometimes also setting multi-line item captions. A menu item then shows a form's default
' instance and puts the caret in its first input box. A few handlers read the entry selected in
' ListBoxOggetti, use the same index as a row of DataGridOggetti, check the type tag in column 7
' and copy cells from that row into the form they open. Help items open a PDF from the application
' folder and turn any failure into a message box.
Imports System.Security
Imports System.Math
Imports System.Drawing.Graphics
Imports System.IO.File
Imports System.IO
Imports System.Drawing.Drawing2D
Imports System.Runtime.InteropServices 'x intero (copia schermo)

Partial Public Class FrmGrafico
    Inherits System.Windows.Forms.Form

    'Pulsante pannellino 4 (PulsPunto)
    Private Sub ToolStripMenuItemPunto2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItemPunto2.Click
        ' SelectedIndex is -1 when nothing is selected. The index is reused as a DataGridOggetti
        ' row number, so the list and the grid must keep their entries in the same order for the
        ' prefill to pick the right object.
        Dim v As Integer = ListBoxOggetti.SelectedIndex
        If v > -1 Then
            ' Column 7 holds the object's type tag. Only a GRAF entry copies its column 11 into
            ' TextBoxF; for any other type, or no selection, that box is left as it is.
            If DataGridOggetti.Item(7, v).Value = "GRAF" Then
                FrmPuntoIntersezione.TextBoxF.Text = DataGridOggetti.Item(11, v).Value
            End If
        End If
        ' Show comes before Focus because a control on a form that is not yet visible cannot take
        ' the focus.
        FrmPuntoIntersezione.Show()
        FrmPuntoIntersezione.TextBoxF.Focus()
    End Sub

    ''' <summary>
    ''' Opens FrmDefPunto with the caret in TextBoxAscissa; unlike the neighbouring handlers it
    ''' reads nothing from the current selection.
    ''' </summary>
    Private Sub ToolStripMenuItemPunto1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItemPunto1.Click
        FrmDefPunto.Show()
        FrmDefPunto.TextBoxAscissa.Focus()
    End Sub

    Private Sub ToolStripMenuItemPunto3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItemPunto3.Click
        ' Same selection lookup as ToolStripMenuItemPunto2_Click, but two type tags are
        ' recognised, each prefilling different boxes.
        Dim v As Integer = ListBoxOggetti.SelectedIndex
        If v > -1 Then
            ' A CIRC3 entry fills three boxes from columns 8, 9 and 11, then focuses TextBoxF and
            ' returns early, so the generic Show and Focus at the end are skipped.
            If DataGridOggetti.Item(7, v).Value = "CIRC3" Then
                FrmIntersezCirconf.TextBox1.Text = DataGridOggetti.Item(8, v).Value
                FrmIntersezCirconf.TextBox2.Text = DataGridOggetti.Item(9, v).Value
                FrmIntersezCirconf.TextBox3.Text = DataGridOggetti.Item(11, v).Value
                FrmIntersezCirconf.Show()
                FrmIntersezCirconf.TextBoxF.Focus()
                Exit Sub
            ElseIf DataGridOggetti.Item(7, v).Value = "GRAF" Then
                FrmIntersezCirconf.TextBoxF.Text = DataGridOggetti.Item(11, v).Value
            End If
        End If
        ' Reached with no selection, with a GRAF entry, or with any other tag; in every one of
        ' these cases the caret starts in TextBox1.
        FrmIntersezCirconf.Show()
        FrmIntersezCirconf.TextBox1.Focus()
    End Sub

    Private Sub ToolStripMenuItemPunto4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItemPunto4.Click
        FrmIntorno.Show()
        FrmIntorno.TextBoxP.Focus()
    End Sub

    Private Sub PulsIntDoppio_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PulsIntDoppio.Click
        ' Captions are rebuilt on each click, and vbCrLf splits every long caption so an item
        ' spans two or three lines in the menu instead of one wide line.
        ToolStripMenuItemIntDoppio1.Text = "Integrale doppio su dominio D" & vbCrLf & "normale rispetto a x"
        ToolStripMenuItemIntDoppio2.Text = "Integrale doppio su dominio D" & vbCrLf & "normale rispetto a y"
        ToolStripMenuItemIntDoppio3.Text = "Integrale doppio su dominio D" & vbCrLf & "descritto in coordinate polari"
        ToolStripMenuItemIntDoppio4.Text = "Integrale doppio su settore D" & vbCrLf & "di dominio ellittico"
        ToolStripMenuItemIntDoppio5.Text = "Integrale doppio su dominio D" & vbCrLf & "il cui bordo è una curva chiusa" & vbCrLf & "parametrica"
        ' Show(control, x, y) takes coordinates relative to the button, so (0, Height) opens the
        ' menu at the button's lower-left corner. The toolbar buttons below use the same
        ' placement.
        ContextMenuStrip6.Show(CType(PulsIntDoppio, Control), 0, PulsIntDoppio.Height)
    End Sub

    ''' <summary>
    ''' The first two double-integral items focus the whole form rather than a particular text box;
    ''' items 3 and 4 below put the caret in a named box.
    ''' </summary>
    Private Sub ToolStripMenuItemIntDoppio1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItemIntDoppio1.Click
        FrmIntegraleDoppioX.Show()
        FrmIntegraleDoppioX.Focus()
    End Sub

    Private Sub ToolStripMenuItemIntDoppio2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItemIntDoppio2.Click
        FrmIntegraleDoppioY.Show()
        FrmIntegraleDoppioY.Focus()
    End Sub

    Private Sub ToolStripMenuItemIntDoppio3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItemIntDoppio3.Click
        FrmIntegraleDoppioPolare.Show()
        FrmIntegraleDoppioPolare.TextBox_x1.Focus()
    End Sub

    Private Sub ToolStripMenuItemIntDoppio4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItemIntDoppio4.Click
        FrmIntegraleDoppioDomEllittico.Show()
        FrmIntegraleDoppioDomEllittico.TextBox_m.Focus()
    End Sub

    'Pulsante pannellino 7 Retta
    Private Sub PulsRetta_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PulsRetta.Click
        ' Only the distance item's caption is reset here; the straight-line items keep the
        ' captions set in the designer.
        ToolStripMenuItemDist.Text = "Distanza tra due punti"
        ContextMenuStrip7.Show(CType(PulsRetta, Control), 0, PulsRetta.Height)
    End Sub

    ''' <summary>
    ''' Each straight-line item shows its own form and places the caret in that form's first
    ''' coefficient or coordinate box.
    ''' </summary>
    Private Sub ToolStripMenuItemRetta1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItemRetta1.Click
        FrmRettaVert.Show()
        FrmRettaVert.TextBox_k.Focus()
    End Sub

    Private Sub ToolStripMenuItemRetta2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItemRetta2.Click
        FrmRetta.Show()
        FrmRetta.TextBox_a.Focus()
    End Sub

    Private Sub ToolStripMenuItemRetta3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItemRetta3.Click
        FrmRettaPerDuePunti.Show()
        FrmRettaPerDuePunti.TextBox_a.Focus()
    End Sub

    Private Sub ToolStripMenuItemRetta4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItemRetta4.Click
        FrmRettaPendenza.Show()
        FrmRettaPendenza.TextBoxM.Focus()
    End Sub

    Private Sub ToolStripMenuItemRetta5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItemRetta5.Click
        FrmSegmento.Show()
        FrmSegmento.TextBox_a.Focus()
    End Sub

    'Pulsante pannellino 9 (Circonferenza)
    Private Sub PulsCirconferenza_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PulsCirconferenza.Click
        ' Here the menu is shown first and the captions are assigned while it is already open,
        ' using the same vbCrLf line splitting as the double-integral menu.
        ContextMenuStrip8.Show(CType(PulsCirconferenza, Control), 0, PulsCirconferenza.Height)
        ToolStripMenuItemCirc1.Text = "Circonferenza di dato centro" & vbCrLf & "e dato raggio"
        ToolStripMenuItemCirc2.Text = "Circonferenza di dato centro" & vbCrLf & "e per un punto"
        ToolStripMenuItemParab1.Text = "Parabola con asse parallelo" & vbCrLf & "all'asse delle y"
        ToolStripMenuItemParab2.Text = "Parabola con asse parallelo" & vbCrLf & "all'asse delle x"
    End Sub

    Private Sub ToolStripMenuItemCirc1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItemCirc1.Click
        FrmCircCentroRaggio.Show()
        FrmCircCentroRaggio.TextBox_a.Focus()
    End Sub

    Private Sub ToolStripMenuItemCirc2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItemCirc2.Click
        FrmCircCentroPunto.Show()
        FrmCircCentroPunto.TextBox_a.Focus()
    End Sub

    ''' <summary>
    ''' Circ3, Circ4, Parab3 and the two hyperbola items keep their designer captions and just open
    ''' their form with the caret on TextBox_a.
    ''' </summary>
    Private Sub ToolStripMenuItemCirc3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItemCirc3.Click
        FrmCircPerTrePunti.Show()
        FrmCircPerTrePunti.TextBox_a.Focus()
    End Sub

    Private Sub ToolStripMenuItemCirc4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItemCirc4.Click
        FrmEqCirconf.Show()
        FrmEqCirconf.TextBox_a.Focus()
    End Sub

    Private Sub ToolStripMenuItemParab1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItemParab1.Click
        FrmParabola1.Show()
        FrmParabola1.TextBox_a.Focus()
    End Sub

    Private Sub ToolStripMenuItemParab2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItemParab2.Click
        FrmParabola2.Show()
        FrmParabola2.TextBox_a.Focus()
    End Sub

    Private Sub ToolStripMenuItemParab3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItemParab3.Click
        FrmParabolaPerTrePunti.Show()
        FrmParabolaPerTrePunti.TextBox_a.Focus()
    End Sub

    Private Sub ToolStripMenuItemIper1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItemIper1.Click
        FrmIperbole1.Show()
        FrmIperbole1.TextBox_a.Focus()
    End Sub

    Private Sub ToolStripMenuItemIper2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItemIper2.Click
        FrmIperbole2.Show()
        FrmIperbole2.TextBox_a.Focus()
    End Sub

    'Pulsante pannellino 9 (Poligono)
    Private Sub PulsPoligono_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PulsPoligono.Click
        ' Only the third polygon item needs a two-line caption; it is assigned after the menu is
        ' shown, as for the circle menu.
        ContextMenuStrip9.Show(CType(PulsPoligono, Control), 0, PulsPoligono.Height)
        ToolStripMenuItemPolig3.Text = "Poligono regolare di n lati," & vbCrLf & "dato il centro e dato un vertice"
    End Sub

    Private Sub ToolStripMenuItemPolig1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItemPolig1.Click
        FrmTriangolo.Show()
        FrmTriangolo.TextBox_a.Focus()
    End Sub

    Private Sub ToolStripMenuItemPolig2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItemPolig2.Click
        FrmQuadrilatero.Show()
        FrmQuadrilatero.TextBox_a.Focus()
    End Sub

    Private Sub ToolStripMenuItemPolig3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItemPolig3.Click
        FrmPoliReg.Show()
        FrmPoliReg.TextBox_a.Focus()
    End Sub

    Private Sub PulsDispersione_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PulsDispersione.Click
        ' This button's menu gets no caption changes. Its items open data-entry forms and focus
        ' DataGridView1 so values can be typed in straight away.
        ContextMenuStrip10.Show(CType(PulsDispersione, Control), 0, PulsDispersione.Height)
    End Sub

    Private Sub ToolStripMenuItemDisper1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItemDisper1.Click
        FrmGraficoDispersione.Show()
        FrmGraficoDispersione.DataGridView1.Focus()
    End Sub

    Private Sub ToolStripMenuItemDisper2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItemDisper2.Click
        FrmSpline.Show()
        FrmSpline.DataGridView1.Focus()
    End Sub

    ''' <summary>
    ''' Each regression item follows the same pattern: one form per model, with the grid focused for
    ''' input.
    ''' </summary>
    Private Sub RettaDiRegressioneToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RettaDiRegressioneToolStripMenuItem.Click
        FrmRegressioneLineare.Show()
        FrmRegressioneLineare.DataGridView1.Focus()
    End Sub

    Private Sub ParabolaDiEgressioneToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ParabolaDiEgressioneToolStripMenuItem.Click
        FrmParabolaRegressione.Show()
        FrmParabolaRegressione.DataGridView1.Focus()
    End Sub

    Private Sub CubicaDiRegressioneToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CubicaDiRegressioneToolStripMenuItem.Click
        FrmCubicaRegressione.Show()
        FrmCubicaRegressione.DataGridView1.Focus()
    End Sub

    Private Sub RegressioneFunzionePotenzaToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RegressioneFunzionePotenzaToolStripMenuItem.Click
        FrmRegressioneFunzionePotenza.Show()
        FrmRegressioneFunzionePotenza.DataGridView1.Focus()
    End Sub

    Private Sub RegressioneEsponenzialeToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RegressioneEsponenzialeToolStripMenuItem.Click
        FrmRegressioneEsponenziale.Show()
        FrmRegressioneEsponenziale.DataGridView1.Focus()
    End Sub

    Private Sub RegressioneLogaritmicaToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RegressioneLogaritmicaToolStripMenuItem.Click
        FrmRegressioneLogaritmica.Show()
        FrmRegressioneLogaritmica.DataGridView1.Focus()
    End Sub

    'Pulsante pannellino 11 (Curva Param)
    Private Sub Puls_Curva_Param_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Puls_Curva_Param.Click
        ' The parametric-curve menu needs no caption changes; its items open their forms with
        ' focus on the first input box.
        ContextMenuStrip11.Show(CType(Puls_Curva_Param, Control), 0, Puls_Curva_Param.Height)
    End Sub

    Private Sub ToolStripMenuItemCurva1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItemCurva1.Click
        FrmCurvaParametrica.Show()
        FrmCurvaParametrica.TextBoxAscissa.Focus()
    End Sub

    Private Sub ToolStripMenuItemCurva2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItemCurva2.Click
        FrmCurvaPolare.Show()
        FrmCurvaPolare.TextBoxR.Focus()
    End Sub

    Private Sub ToolStripMenuItemCurva3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItemCurva3.Click
        FrmLuogoPunti.Show()
        FrmLuogoPunti.TextBox_f.Focus()
    End Sub

    'Pulsante 12 (semipiano)
    Private Sub PulsSemipiano_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PulsSemipiano.Click
        ' This button has no menu and opens its form directly, as does PulsSuccessione below.
        FrmSemipiano.Show()
        FrmSemipiano.TextBox_a.Focus()
    End Sub

    'Pulsante 13 (Successione)
    Private Sub PulsSuccessione_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PulsSuccessione.Click
        FrmSuccessione.Show()
        FrmSuccessione.TextBoxInput.Focus()
    End Sub

    'pulsante 14 (mappa, sdd, orbita)
    Private Sub PulsMappa_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PulsMappa.Click
        ' Three captions are split over two lines after the menu opens; the remaining items of
        ' this menu keep their designer text.
        ContextMenuStrip12.Show(CType(PulsMappa, Control), 0, PulsMappa.Height)
        ToolStripMenuItemSdd2.Text = "Diagramma delle orbite" & vbCrLf & "al variare di un parametro"
        ToolStripMenuItemSdd3.Text = "Diagramma delle orbite" & vbCrLf & "al variare del punto iniziale"
        ToolStripMenuItemSdd6.Text = "Autovalori, autovettori," & vbCrLf & "autospazi"
    End Sub

    Private Sub ToolStripMenuItemSdd1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItemSdd1.Click
        Dim v As Integer
        ' f starts empty so that, without a selected GRAF entry, TextBox1 is cleared rather than
        ' keeping text from an earlier use of the form.
        Dim f As String = ""
        v = ListBoxOggetti.SelectedIndex
        If v > -1 Then
            If DataGridOggetti.Item(7, v).Value = "GRAF" Then
                f = DataGridOggetti.Item(11, v).Value
            End If
        End If
        ' Unlike the other prefill handlers, the text is written after Show and on every path, so
        ' the box always matches the current selection.
        FrmOrbitaDiscreta1D.Show()
        FrmOrbitaDiscreta1D.TextBox1.Text = f
        ' Setting SelectionStart to Len(f) puts the caret after the copied expression, for example
        ' at 7 for a seven-character function; with f empty it is 0.
        FrmOrbitaDiscreta1D.TextBox1.SelectionStart = Len(f)
        FrmOrbitaDiscreta1D.TextBox1.Focus()
    End Sub

    Private Sub ToolStripMenuItemSdd2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItemSdd2.Click
        FrmDiagrammaOrbite.Show()
        FrmDiagrammaOrbite.TextBox_a.Focus()
    End Sub

    Private Sub ToolStripMenuItemSdd3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItemSdd3.Click
        FrmDiagrammaOrbiteX0.Show()
        FrmDiagrammaOrbiteX0.TextBox_a.Focus()
    End Sub

    Private Sub ToolStripMenuItemSdd4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItemSdd4.Click
        ' The remaining orbit and set items each open one form and focus its first box; no
        ' selection is read.
        FrmOrbitaDiscreta2D.Show()
        FrmOrbitaDiscreta2D.TextBox_a.Focus()
    End Sub

    Private Sub ToolStripMenuItemSdd5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItemSdd5.Click
        FrmBacinoAttrazione.Show()
        FrmBacinoAttrazione.TextBox_f.Focus()
    End Sub

    Private Sub ToolStripMenuItemSdd6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItemSdd6.Click
        FrmAutospazi.Show()
        FrmAutospazi.TextBox_a.Focus()
    End Sub

    Private Sub ToolStripMenuItemSdd7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItemSdd7.Click
        FrmJacobiana.Show()
        FrmJacobiana.TextBox_f.Focus()
    End Sub

    Private Sub ToolStripMenuItemSdd8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItemSdd8.Click
        FrmExcapingSet.Show()
        FrmExcapingSet.TextBox_f.Focus()
    End Sub

    Private Sub ToolStripMenuItemSdd9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItemSdd9.Click
        FrmFilledJulia.Show()
        FrmFilledJulia.TextBox_f.Focus()
    End Sub

    'Pulsante 15 (Int Curv)
    Private Sub PulsIntCurv_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PulsIntCurv.Click
        ContextMenuStrip13.Show(CType(PulsIntCurv, Control), 0, PulsIntCurv.Height)
    End Sub

    Private Sub ToolStripMenuItemIntCurv1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItemIntCurv1.Click
        ' Like the first double-integral items, the first three curvilinear-integral items focus
        ' the form itself, while item 4 focuses TextBox_a.
        FrmIntegraleCurvilineo.Show()
        FrmIntegraleCurvilineo.Focus()
    End Sub

    Private Sub ToolStripMenuItemIntCurv2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItemIntCurv2.Click
        FrmIntegraleFormaDiff.Show()
        FrmIntegraleFormaDiff.Focus()
    End Sub

    Private Sub ToolStripMenuItemIntCurv3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItemIntCurv3.Click
        FrmIntegraleFlusso.Show()
        FrmIntegraleFlusso.Focus()
    End Sub

    Private Sub ToolStripMenuItemIntCurv4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItemIntCurv4.Click
        FrmIntegraleComplesso.Show()
        FrmIntegraleComplesso.TextBox_a.Focus()
    End Sub

    'Pulsante 17 testo()
    Private Sub PulsTesto_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PulsTesto.Click
        ' The text button's menu is shown with the same relative placement as the other toolbar
        ' menus.
        ContextMenuStrip14.Show(CType(PulsTesto, Control), 0, PulsTesto.Height)
    End Sub
    Private Sub ToolStripMenuItemTesto1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItemTesto1.Click
        ' A and B hold the selected point's coordinates as text, read from the grid row that
        ' matches the list selection.
        Dim A As String
        Dim B As String
        Dim v As Integer
        v = ListBoxOggetti.SelectedIndex
        If v > -1 Then
            ' Only a PUNTO entry is used. Column 8 is taken as the abscissa A and column 9 as the
            ' ordinate B.
            If DataGridOggetti.Item(7, v).Value = "PUNTO" Then
                A = DataGridOggetti.Item(8, v).Value
                B = DataGridOggetti.Item(9, v).Value
                FrmTesto.TextBoxAscissa.Text = A
                ' An ordinate still written in terms of x is made explicit by substituting the
                ' abscissa in brackets. For example, A = 2 and B = x^2+1 give (2)^2+1. Replace
                ' uses binary comparison by default, so only lowercase x is substituted.
                If InStr(B, "x") > 0 Then
                    B = Microsoft.VisualBasic.Strings.Replace(B, "x", "(" & A & ")")
                End If
                FrmTesto.TextBoxOrdinata.Text = B
                ' With both coordinates filled, the caret goes to TextBoxTesto and the handler
                ' returns; otherwise the form opens empty-handed with the caret on the abscissa.
                FrmTesto.Show()
                FrmTesto.TextBoxTesto.Focus()
                Exit Sub
            End If
        End If
        FrmTesto.Show()
        FrmTesto.TextBoxAscissa.Focus()
    End Sub
    Private Sub ToolStripMenuItemTesto2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItemTesto2.Click
        ' Opens FrmEspressione with the caret on its abscissa box; no selection is read.
        FrmEspressione.Show()
        FrmEspressione.TextBoxAscissa.Focus()
    End Sub

    'menu contestuale del menu popup
    Private Sub BacinoToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BacinoToolStripMenuItem.Click
        ' The popup's own menu entries duplicate toolbar items and open the same forms with the
        ' same focus target.
        FrmBacinoAttrazione.Show()
        FrmBacinoAttrazione.TextBox_f.Focus()
    End Sub

    Private Sub LuogoToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LuogoToolStripMenuItem.Click
        FrmLuogoPunti.Show()
        FrmLuogoPunti.TextBox_f.Focus()
    End Sub

    Private Sub EscapingSetToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EscapingSetToolStripMenuItem.Click
        FrmExcapingSet.Show()
        FrmExcapingSet.TextBox_f.Focus()
    End Sub

    Private Sub JuliaToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles JuliaToolStripMenuItem.Click
        FrmFilledJulia.Show()
        FrmFilledJulia.TextBox_f.Focus()
    End Sub

    '------------------------------------------------------------------------------------

    'float menu primo pannellino
    Private Sub HelpBacinoAttrazione2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles HelpBacinoAttrazione2.Click
        ' The PDF path is the application folder plus a fixed file name. Process.Start hands it to
        ' the shell, so the program associated with .pdf files opens it.
        Dim A As String = My.Application.Info.DirectoryPath
        ' Any error raised after this point, such as a missing file or no associated program,
        ' jumps to L0 instead of propagating out of the click handler.
        On Error GoTo L0
        System.Diagnostics.Process.Start(A & "\Info_bacino_attrazione.pdf")
        ' Exit Sub keeps the success path from falling through into the error label.
        Exit Sub
L0:
        ' The message lists two possible causes without telling them apart, since Err is never
        ' inspected.
        MsgBox("File non accessibile." & vbCrLf & vbLf & "Possibili cause:" & vbCrLf + "    - Adobe Reader non installato" & vbCrLf & "    - File non trovato")
        Exit Sub
    End Sub

    'float menu pulsante 8
    Private Sub HelpLuogoPunti_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HelpLuogoPunti.Click
        ' Same PDF-opening pattern as HelpBacinoAttrazione2_Click, with only the file name
        ' changed; the other help handlers below repeat it too.
        Dim A As String = My.Application.Info.DirectoryPath
        On Error GoTo L0
        System.Diagnostics.Process.Start(A & "\Info_luogo_di_punti.pdf")
        Exit Sub
L0:     MsgBox("File non accessibile." & vbCrLf & vbLf & "Possibili cause:" & vbCrLf + "    - Adobe Reader non installato" & vbCrLf & "    - File non trovato")
        Exit Sub
    End Sub

    ''' <summary>
    ''' One handler serves two menu items through its Handles list, so both entries open the same
    ''' document.
    ''' </summary>
    Private Sub HelpMatriceJacobiana_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles HelpMatriceJacobiana.Click, HelpMatriceJacobiana1.Click
        Dim A As String = My.Application.Info.DirectoryPath
        On Error GoTo L0
        System.Diagnostics.Process.Start(A & "\Info_matrice_jacobiana.pdf")
        Exit Sub
L0:     MsgBox("File non accessibile." & vbCrLf & vbLf & "Possibili cause:" & vbCrLf + "    - Adobe Reader non installato" & vbCrLf & "    - File non trovato")
        Exit Sub
    End Sub

    ''' <summary>
    ''' Also bound to two menu items, HelpAutovettori and HelpAutovettori1.
    ''' </summary>
    Private Sub HelpAutovettori_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles HelpAutovettori.Click, HelpAutovettori1.Click
        Dim A As String = My.Application.Info.DirectoryPath
        On Error GoTo L0
        System.Diagnostics.Process.Start(A & "\Info_autovalori_autovettori.pdf")
        Exit Sub
L0:     MsgBox("File non accessibile." & vbCrLf & vbLf & "Possibili cause:" & vbCrLf + "    - Adobe Reader non installato" & vbCrLf & "    - File non trovato")
        Exit Sub
    End Sub

    Private Sub HelpFilledJulia_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles HelpFilledJulia.Click
        Dim A As String = My.Application.Info.DirectoryPath
        On Error GoTo L0
        System.Diagnostics.Process.Start(A & "\Info_FJuliaSet_EscSet.pdf")
        Exit Sub
L0:     MsgBox("File non accessibile." & vbCrLf & vbLf & "Possibili cause:" & vbCrLf + "    - Adobe Reader non installato" & vbCrLf & "    - File non trovato")
        Exit Sub
    End Sub

    'menu contestuale pulsante 7
    Private Sub ToolStripMenuItemLuogo1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItemLuogo1.Click
        ' A third route to FrmLuogoPunti, behaving exactly like LuogoToolStripMenuItem_Click.
        FrmLuogoPunti.Show()
        FrmLuogoPunti.TextBox_f.Focus()
    End Sub

    'Menu Strumenti
    Private Sub CalcolatriceToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CalcolatriceToolStripMenuItem.Click
        ' Assigning SelectedIndex before Show makes the default instance start with the ninth
        ' entry of ComboBox1. ComboBox1 must hold at least nine items, or the assignment throws
        ' ArgumentOutOfRangeException.
        FrmCalcolatrice.ComboBox1.SelectedIndex = 8
        FrmCalcolatrice.Show()
        FrmCalcolatrice.TextBoxFunzione.Focus()
    End Sub

    Private Sub BacinoEdoToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BacinoEdoToolStripMenuItem.Click
        ' Both ODE basin entries, this one and BacinoEdo1ToolStripMenuItem, open the same form
        ' with the same focus.
        FrmBacinoAttrazioneEdo.Show()
        FrmBacinoAttrazioneEdo.TextBox_f.Focus()
    End Sub

    Private Sub SistemaEqToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SistemaEqToolStripMenuItem.Click
        FrmSistemaAlgebrico.Show()
        FrmSistemaAlgebrico.TextBox_f.Focus()
    End Sub

    'menu contestuale pulsante 1 (grafico)
    Private Sub ToolStripMenuItemZeri_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItemZeri.Click
        Dim v As Integer
        ' The same selection-to-grid-row lookup as the other prefill handlers.
        v = ListBoxOggetti.SelectedIndex
        If v > -1 Then
            ' A selected GRAF entry fills TextBoxF with column 11 and moves the caret on to
            ' TextBox_a, since the function is already given; otherwise the caret starts in
            ' TextBoxF.
            If DataGridOggetti.Item(7, v).Value = "GRAF" Then
                FrmRisolviEquazione.TextBoxF.Text = DataGridOggetti.Item(11, v).Value
                FrmRisolviEquazione.Show()
                FrmRisolviEquazione.TextBox_a.Focus()
                Exit Sub
            End If
        End If
        FrmRisolviEquazione.Show()
        FrmRisolviEquazione.TextBoxF.Focus()
    End Sub

    Private Sub ToolStripMenuItemSistemaEq_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItemSistemaEq.Click
        ' Duplicates SistemaEqToolStripMenuItem_Click for the graph button's context menu.
        FrmSistemaAlgebrico.Show()
        FrmSistemaAlgebrico.TextBox_f.Focus()
    End Sub

    Private Sub BacinoEdo1ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BacinoEdo1ToolStripMenuItem.Click
        FrmBacinoAttrazioneEdo.Show()
        FrmBacinoAttrazioneEdo.TextBox_f.Focus()
    End Sub

    Private Sub HelpSistemaEq_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HelpSistemaEq.Click
        Dim A As String = My.Application.Info.DirectoryPath
        On Error GoTo L0
        ' The file name here starts in lowercase, unlike the other help files; it is still
        ' resolved against the application folder.
        System.Diagnostics.Process.Start(A & "\info_sistema.pdf")
        Exit Sub
L0:     MsgBox("File non accessibile." & vbCrLf & vbLf & "Possibili cause:" & vbCrLf + "    - Adobe Reader non installato" & vbCrLf & "    - File non trovato")
        Exit Sub
    End Sub

    Private Sub HelpBacinoAttrazione1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HelpBacinoAttrazione1.Click
        Dim A As String = My.Application.Info.DirectoryPath
        On Error GoTo L0
        System.Diagnostics.Process.Start(A & "\Info_bacino_attrazione_edo.pdf")
        Exit Sub
L0:     MsgBox("File non accessibile." & vbCrLf & vbLf & "Possibili cause:" & vbCrLf + "    - Adobe Reader non installato" & vbCrLf & "    - File non trovato")
        Exit Sub
    End Sub

    'interpolazioni
    Private Sub Interpola1ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Interpola1ToolStripMenuItem.Click
        ' This entry only shows FrmInterpola and sets no focus, while
        ' ToolStripMenuItemInterpolaPunti below also focuses its grid.
        FrmInterpola.Show()
    End Sub

    Private Sub ToolStripMenuItemInterpolaPunti_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItemInterpolaPunti.Click
        FrmInterpola.Show()
        FrmInterpola.DataGridView1.Focus()
    End Sub

End Class
