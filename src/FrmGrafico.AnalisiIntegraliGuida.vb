' Event handlers on the main graph form that connect its object list, its object grid and the
' settings form to many secondary tool forms and help documents. ListBoxOggetti.SelectedIndex is
' used directly as the row index into DataGridOggetti, so the list and the grid rows must stay in
' the same order. The rendering and hatching context menu items round-trip through the grid:
' ListBoxOggetti_MouseDown loads their check marks from a row or from FrmImpostazioni, and
' RenderingContextMenuItem_Click writes the choice back to column 15. Several tool openers
' pre-fill a function box from column 11 when the selected row's column 7 holds "GRAF". Help items
' open a PDF in the application folder and show a message if that fails. Toolbar buttons show a
' drop-down context menu under themselves.
Imports System
Partial Public Class FrmGrafico
    Inherits System.Windows.Forms.Form

#Region "Analisi 1 - Integrali"
    ''' <summary>
    ''' Stores the rendering choice for the selected object in its grid row and mirrors it into
    ''' FrmImpostazioni. It redraws only when the row's column 1 is 1. If no list item is selected,
    ''' it does nothing.
    ''' </summary>
    Private Sub RenderingContextMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles RenderingContextMenuItem.Click

        Dim indice As Integer
        indice = ListBoxOggetti.SelectedIndex
        If indice >= 0 Then

            ' The sender is read late-bound as Object, so this relies on it exposing a Checked
            ' property. Both branches follow the state the item has when the click event is
            ' handled.
            If sender.checked Then
                ' Turning rendering on also disables the hatching checkbox, TrackBar1 and the
                ' visible-points checkbox, and the Else branch re-enables the same three. Any
                ' control added to one branch needs its opposite in the other.
                FrmImpostazioni.CheckBoxRendering.Checked = True
                FrmImpostazioni.CheckBoxTratteggio.Enabled = False
                FrmImpostazioni.TrackBar1.Enabled = False
                FrmImpostazioni.CheckBoxPuntiVisibili.Enabled = False
                ' Column 15 holds 1 or 0 for this flag. ListBoxOggetti_MouseDown reads it back, so
                ' the menu check survives reselecting the object.
                DataGridOggetti(15, indice).Value = 1
            Else
                FrmImpostazioni.CheckBoxRendering.Checked = False
                FrmImpostazioni.CheckBoxTratteggio.Enabled = True
                FrmImpostazioni.TrackBar1.Enabled = True
                FrmImpostazioni.CheckBoxPuntiVisibili.Enabled = True
                DataGridOggetti(15, indice).Value = 0
            End If
            ' The redraw follows a fixed order: clear Graf to white, then call assi, then
            ' TracciaTutto. Clearing after the other two calls would wipe what they produced.
            If DataGridOggetti(1, indice).Value = 1 Then
                Graf.Clear(Color.White)
                assi()
                TracciaTutto()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Sets the check marks of the hatching and rendering context menu items for the selected
    ''' object, presumably before its context menu opens. With no selection, the items keep whatever
    ''' state they last had.
    ''' </summary>
    Private Sub ListBoxOggetti_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ListBoxOggetti.MouseDown
        Dim indice As Integer
        indice = ListBoxOggetti.SelectedIndex
        If indice >= 0 Then
            ' When column 1 is 0, the marks come from the global checkboxes on FrmImpostazioni.
            ' Otherwise they come from the row itself: column 3 for hatching and column 15 for
            ' rendering.
            If DataGridOggetti(1, indice).Value = 0 Then
                If (FrmImpostazioni.CheckBoxTratteggio.Checked) Then
                    TratteggioContextMenuItem.Checked = True
                Else
                    TratteggioContextMenuItem.Checked = False
                End If
                If (FrmImpostazioni.CheckBoxRendering.Checked) Then
                    RenderingContextMenuItem.Checked = True
                Else
                    RenderingContextMenuItem.Checked = False
                End If
            Else
                ' Only an exact 0 clears the mark. Any other value counts as checked, so a 2 in
                ' column 3 shows hatching as checked.
                If DataGridOggetti(3, indice).Value = 0 Then
                    TratteggioContextMenuItem.Checked = False
                Else
                    TratteggioContextMenuItem.Checked = True
                End If
                ' Column 15 is the same cell RenderingContextMenuItem_Click writes 1 or 0 into.
                If DataGridOggetti(15, indice).Value = 0 Then
                    RenderingContextMenuItem.Checked = False
                Else
                    RenderingContextMenuItem.Checked = True
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' Opens the single-integral form. If the selected object's row is of the "GRAF" kind, it
    ''' pre-fills the form with that row's column 11 text; otherwise it fills it with an empty
    ''' string.
    ''' </summary>
    Private Sub PulsIntegrale_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PulsIntegrale.Click
        Dim z As String = ""
        Dim indice As Integer
        indice = ListBoxOggetti.SelectedIndex
        ' AndAlso short-circuits, so with no selection (index -1) the grid cell is never read with
        ' a negative row index.
        If (indice > -1 AndAlso DataGridOggetti(7, indice).Value = "GRAF") Then
            z = DataGridOggetti(11, indice).Value
        End If
        ' The form is shown before its text box is filled and focused, because a control only
        ' accepts focus once its form is visible.
        FrmIntegrale.Show()
        FrmIntegrale.TextBoxFunzione.Text = z
        ' This puts the caret after the last character, ready to continue typing. For "x^2" the
        ' caret goes to 3, and for an empty string it goes to 0.
        FrmIntegrale.TextBoxFunzione.SelectionStart = Len(z)
        FrmIntegrale.TextBoxFunzione.Focus()
    End Sub

    ''' <summary>
    ''' Show makes the form visible, and Focus brings it to the front even when it was already open
    ''' behind this form.
    ''' </summary>
    Private Sub SuDominioNormaleRispettoAXToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles SuDominioNormaleRispettoAXToolStripMenuItem.Click
        FrmIntegraleDoppioX.Show()
        FrmIntegraleDoppioX.Focus()
    End Sub

    ''' <summary>
    ''' Same open-and-focus step as the handler above, for the form that works over the other normal
    ''' domain.
    ''' </summary>
    Private Sub SuDominioNormaleRispettoAYToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles SuDominioNormaleRispettoAYToolStripMenuItem.Click
        FrmIntegraleDoppioY.Show()
        FrmIntegraleDoppioY.Focus()
    End Sub

    ''' <summary>
    ''' Unlike PulsIntegrale_Click, this opener never pre-fills the function box, so the form keeps
    ''' its current contents.
    ''' </summary>
    Private Sub IntegraleToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles IntegraleToolStripMenuItem.Click
        FrmIntegrale.Show()
        FrmIntegrale.Focus()
    End Sub


    Private Sub IntegraleCurvilineoToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles IntegraleCurvilineoToolStripMenuItem.Click
        FrmIntegraleCurvilineo.Show()
        FrmIntegraleCurvilineo.Focus()
    End Sub

    Private Sub IntegraleFormaDifferenzialeToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles IntegraleFormaDifferenzialeToolStripMenuItem.Click
        FrmIntegraleFormaDiff.Show()
        FrmIntegraleFormaDiff.Focus()
    End Sub

    ''' <summary>
    ''' Focus goes straight to TextBox_x1 rather than to the form, so the user can start typing in
    ''' the first field at once.
    ''' </summary>
    Private Sub SuDominioDescrittoInCoordinatePolariToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles SuDominioDescrittoInCoordinatePolariToolStripMenuItem.Click
        FrmIntegraleDoppioPolare.Show()
        FrmIntegraleDoppioPolare.TextBox_x1.Focus()
    End Sub

    ''' <summary>
    ''' Opens FrmFunzIntegrale focused as a whole. ToolStripMenuItemEdo7_Click opens the same form
    ''' but focuses TextBox_t1.
    ''' </summary>
    Private Sub FunzioneDefinitaDaUnIntegraleToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles FunzioneDefinitaDaUnIntegraleToolStripMenuItem.Click
        FrmFunzIntegrale.Show()
        FrmFunzIntegrale.Focus()
    End Sub

    Private Sub IntegraleDiFlussoToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles IntegraleDiFlussoToolStripMenuItem.Click
        FrmIntegraleFlusso.Show()
        FrmIntegraleFlusso.Focus()
    End Sub

    ''' <summary>
    ''' Same form and focused field as PulsIntegraleIndef_Click, so the menu and the toolbar button
    ''' behave alike.
    ''' </summary>
    Private Sub PrimitivaDellaFunzioneFxToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PrimitivaDellaFunzioneFxToolStripMenuItem.Click
        FrmPrimitiva.Show()
        FrmPrimitiva.TextBox_a.Focus()
    End Sub

    ''' <summary>
    ''' Shares its target with ToolStripMenuItemEdo1_Click. A change to one should be matched in the
    ''' other.
    ''' </summary>
    Private Sub EquazioneDifferenzialeDelPrimoOrdineToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles EquazioneDifferenzialeDelPrimoOrdineToolStripMenuItem.Click
        FrmEqDiffPrimoOrd.Show()
        FrmEqDiffPrimoOrd.TextBox_a.Focus()
    End Sub

    ''' <summary>
    ''' Shares its target with ToolStripMenuItemEdo2_Click.
    ''' </summary>
    Private Sub EquazioneDifferenzialeDelSecondoOrdineToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles EquazioneDifferenzialeDelSecondoOrdineToolStripMenuItem.Click
        FrmEqDiffSecondoOrd.Show()
        FrmEqDiffSecondoOrd.TextBox_a.Focus()
    End Sub

    Private Sub IntegraleComplessoToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles IntegraleComplessoToolStripMenuItem.Click
        FrmIntegraleComplesso.Show()
        FrmIntegraleComplesso.TextBox_a.Focus()
    End Sub

#End Region

#Region "Analisi 2 - Help"
    ''' <summary>
    ''' Handles two menu items at once. It builds the path from the application directory plus a
    ''' fixed file name and hands it to Process.Start, which opens it with whatever program the
    ''' system associates with PDF files.
    ''' </summary>
    Private Sub HelpCampoVettoriale_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles HelpCampoVettoriale.Click, HelpCampoVettoriale1.Click
        Dim Nome_file As String
        Nome_file = My.Application.Info.DirectoryPath
        ' The error trap is set only after the directory lookup, so only the Process.Start call is
        ' covered. A missing file or a missing file association jumps to the Errore label instead
        ' of raising an exception.
        On Error GoTo Errore
        Process.Start(Nome_file + "\Info_campi_vettoriali.pdf")
        ' Without this exit, the success path would fall through into the Errore label and show
        ' the message even after the file opened.
        Exit Sub
' The message lists two possible causes and gives no detail from the actual error.
Errore: MsgBox(prompt:="File non accessibile." + ControlChars.NewLine + ControlChars.NewLine + _
        "Possibili cause:" + ControlChars.NewLine + _
        "    - Adobe Reader non installato" + ControlChars.NewLine + _
        "    - File non trovato")
    End Sub

    ''' <summary>
    ''' Same open-or-report pattern as HelpCampoVettoriale_Click. The separator is added in code, so
    ''' the file name must not start with one.
    ''' </summary>
    Private Sub HelpDiagrammaOrbiteR_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles HelpDiagrammaOrbiteR.Click
        Dim Nome_file As String
        Nome_file = My.Application.Info.DirectoryPath
        On Error GoTo Errore
        Process.Start(Nome_file + "\Info_diagramma_orbite_r.pdf")
        Exit Sub
Errore: MsgBox(prompt:="File non accessibile." + ControlChars.NewLine + ControlChars.NewLine + _
        "Possibili cause:" + ControlChars.NewLine + _
        "    - Adobe Reader non installato" + ControlChars.NewLine + _
        "    - File non trovato")
    End Sub

    ''' <summary>
    ''' Same pattern. Only the fixed file name differs from the neighbouring help handlers.
    ''' </summary>
    Private Sub HelpDiagrammaOrbiteX0_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles HelpDiagrammaOrbiteX0.Click
        Dim Nome_file As String
        Nome_file = My.Application.Info.DirectoryPath
        On Error GoTo Errore
        Process.Start(Nome_file + "\Info_diagramma_orbite_x0.pdf")
        Exit Sub
Errore: MsgBox(prompt:="File non accessibile." + ControlChars.NewLine + ControlChars.NewLine + _
        "Possibili cause:" + ControlChars.NewLine + _
        "    - Adobe Reader non installato" + ControlChars.NewLine + _
        "    - File non trovato")
    End Sub

    ''' <summary>
    ''' Same open-or-report pattern, for the first-order equation help file.
    ''' </summary>
    Private Sub HelpEdoPrimoOrdine_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles HelpEdoPrimoOrdine.Click
        Dim Nome_file As String
        Nome_file = My.Application.Info.DirectoryPath
        On Error GoTo Errore
        Process.Start(Nome_file + "\Info_edo1.pdf")
        Exit Sub
Errore: MsgBox(prompt:="File non accessibile." + ControlChars.NewLine + ControlChars.NewLine + _
        "Possibili cause:" + ControlChars.NewLine + _
        "    - Adobe Reader non installato" + ControlChars.NewLine + _
        "    - File non trovato")
    End Sub

    ''' <summary>
    ''' Same pattern, for the second-order equation help file.
    ''' </summary>
    Private Sub HelpEdoSecondoOrdine_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles HelpEdoSecondoOrdine.Click
        Dim Nome_file As String
        Nome_file = My.Application.Info.DirectoryPath
        On Error GoTo Errore
        Process.Start(Nome_file + "\Info_edo2.pdf")
        Exit Sub
Errore: MsgBox(prompt:="File non accessibile." + ControlChars.NewLine + ControlChars.NewLine + _
        "Possibili cause:" + ControlChars.NewLine + _
        "    - Adobe Reader non installato" + ControlChars.NewLine + _
        "    - File non trovato")
    End Sub

    ''' <summary>
    ''' Same pattern. Process.Start returns once the document has been handed to its viewer, so this
    ''' form does not wait for it to close.
    ''' </summary>
    Private Sub HelpFunzioneIntegrale_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles HelpFunzioneIntegrale.Click
        Dim Nome_file As String
        Nome_file = My.Application.Info.DirectoryPath
        On Error GoTo Errore
        Process.Start(Nome_file + "\Info_funzione_integrale.pdf")
        Exit Sub
Errore: MsgBox(prompt:="File non accessibile." + ControlChars.NewLine + ControlChars.NewLine + _
        "Possibili cause:" + ControlChars.NewLine + _
        "    - Adobe Reader non installato" + ControlChars.NewLine + _
        "    - File non trovato")
    End Sub

    ''' <summary>
    ''' Same pattern, for the complex line integral help file.
    ''' </summary>
    Private Sub HelpIntegraliCurvilineiComplessi_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles HelpIntegraliCurvilineiComplessi.Click
        Dim Nome_file As String
        Nome_file = My.Application.Info.DirectoryPath
        On Error GoTo Errore
        Process.Start(Nome_file + "\Info_integrali_complessi.pdf")
        Exit Sub
Errore: MsgBox(prompt:="File non accessibile." + ControlChars.NewLine + ControlChars.NewLine + _
        "Possibili cause:" + ControlChars.NewLine + _
        "    - Adobe Reader non installato" + ControlChars.NewLine + _
        "    - File non trovato")
    End Sub

    ''' <summary>
    ''' Same pattern, for the line integral help file.
    ''' </summary>
    Private Sub HelpIntegraliCurvilinei_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles HelpIntegraliCurvilinei.Click
        Dim Nome_file As String
        Nome_file = My.Application.Info.DirectoryPath
        On Error GoTo Errore
        Process.Start(Nome_file + "\Info_integrali_curvilinei.pdf")
        Exit Sub
Errore: MsgBox(prompt:="File non accessibile." + ControlChars.NewLine + ControlChars.NewLine + _
        "Possibili cause:" + ControlChars.NewLine + _
        "    - Adobe Reader non installato" + ControlChars.NewLine + _
        "    - File non trovato")
    End Sub

    ''' <summary>
    ''' Same pattern. HelpIntegraliDoppiCoordinatePolari_Click and
    ''' HelpIntegraliDoppiDominioEllittico_Click open their own separate documents.
    ''' </summary>
    Private Sub HelpIntegraliDoppi_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles HelpIntegraliDoppi.Click
        Dim Nome_file As String
        Nome_file = My.Application.Info.DirectoryPath
        On Error GoTo Errore
        Process.Start(Nome_file + "\Info_integrali_doppi.pdf")
        Exit Sub
Errore: MsgBox(prompt:="File non accessibile." + ControlChars.NewLine + ControlChars.NewLine + _
        "Possibili cause:" + ControlChars.NewLine + _
        "    - Adobe Reader non installato" + ControlChars.NewLine + _
        "    - File non trovato")
    End Sub

    ''' <summary>
    ''' Same pattern, for the polar-coordinates double integral help file.
    ''' </summary>
    Private Sub HelpIntegraliDoppiCoordinatePolari_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles HelpIntegraliDoppiCoordinatePolari.Click
        Dim Nome_file As String
        Nome_file = My.Application.Info.DirectoryPath
        On Error GoTo Errore
        Process.Start(Nome_file + "\Info_integrali_doppi_coord_polari.pdf")
        Exit Sub
Errore: MsgBox(prompt:="File non accessibile." + ControlChars.NewLine + ControlChars.NewLine + _
        "Possibili cause:" + ControlChars.NewLine + _
        "    - Adobe Reader non installato" + ControlChars.NewLine + _
        "    - File non trovato")
    End Sub

    ''' <summary>
    ''' Same pattern, for the flux integral help file.
    ''' </summary>
    Private Sub HelpIntegraliFlusso_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles HelpIntegraliFlusso.Click
        Dim Nome_file As String
        Nome_file = My.Application.Info.DirectoryPath
        On Error GoTo Errore
        Process.Start(Nome_file + "\Info_integrali_flusso.pdf")
        Exit Sub
Errore: MsgBox(prompt:="File non accessibile." + ControlChars.NewLine + ControlChars.NewLine + _
        "Possibili cause:" + ControlChars.NewLine + _
        "    - Adobe Reader non installato" + ControlChars.NewLine + _
        "    - File non trovato")
    End Sub

    ''' <summary>
    ''' Same pattern, for the differential forms help file.
    ''' </summary>
    Private Sub HelpIntegraliFormeDifferenziali_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles HelpIntegraliFormeDifferenziali.Click
        Dim Nome_file As String
        Nome_file = My.Application.Info.DirectoryPath
        On Error GoTo Errore
        Process.Start(Nome_file + "\Info_integrali_forme_diff.pdf")
        Exit Sub
Errore: MsgBox(prompt:="File non accessibile." + ControlChars.NewLine + ControlChars.NewLine + _
        "Possibili cause:" + ControlChars.NewLine + _
        "    - Adobe Reader non installato" + ControlChars.NewLine + _
        "    - File non trovato")
    End Sub

    ''' <summary>
    ''' Same pattern. This handler and HelpOrbita2D_Click differ only in the file name.
    ''' </summary>
    Private Sub HelpOrbita1D_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles HelpOrbita1D.Click
        Dim Nome_file As String
        Nome_file = My.Application.Info.DirectoryPath
        On Error GoTo Errore
        Process.Start(Nome_file + "\Info_orbita_1D.pdf")
        Exit Sub
Errore: MsgBox(prompt:="File non accessibile." + ControlChars.NewLine + ControlChars.NewLine + _
        "Possibili cause:" + ControlChars.NewLine + _
        "    - Adobe Reader non installato" + ControlChars.NewLine + _
        "    - File non trovato")
    End Sub

    ''' <summary>
    ''' Same pattern, for the two-dimensional orbit help file.
    ''' </summary>
    Private Sub HelpOrbita2D_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles HelpOrbita2D.Click
        Dim Nome_file As String
        Nome_file = My.Application.Info.DirectoryPath
        On Error GoTo Errore
        Process.Start(Nome_file + "\Info_orbita_2D.pdf")
        Exit Sub
Errore: MsgBox(prompt:="File non accessibile." + ControlChars.NewLine + ControlChars.NewLine + _
        "Possibili cause:" + ControlChars.NewLine + _
        "    - Adobe Reader non installato" + ControlChars.NewLine + _
        "    - File non trovato")
    End Sub

    ''' <summary>
    ''' Same pattern, for the primitive function help file.
    ''' </summary>
    Private Sub HelpPrimitiva_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles HelpPrimitiva.Click
        Dim Nome_file As String
        Nome_file = My.Application.Info.DirectoryPath
        On Error GoTo Errore
        Process.Start(Nome_file + "\Info_primitiva.pdf")
        Exit Sub
Errore: MsgBox(prompt:="File non accessibile." + ControlChars.NewLine + ControlChars.NewLine + _
        "Possibili cause:" + ControlChars.NewLine + _
        "    - Adobe Reader non installato" + ControlChars.NewLine + _
        "    - File non trovato")
    End Sub

    ''' <summary>
    ''' Same pattern. Its file name ends in 1, while HelpSistemaEdo_Click uses the file ending in 2.
    ''' </summary>
    Private Sub HelpSistemaAutonomoEdo_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles HelpSistemaAutonomoEdo.Click
        Dim Nome_file As String
        Nome_file = My.Application.Info.DirectoryPath
        On Error GoTo Errore
        Process.Start(Nome_file + "\Info_sistemi1.pdf")
        Exit Sub
Errore: MsgBox(prompt:="File non accessibile." + ControlChars.NewLine + ControlChars.NewLine + _
        "Possibili cause:" + ControlChars.NewLine + _
        "    - Adobe Reader non installato" + ControlChars.NewLine + _
        "    - File non trovato")
    End Sub

    ''' <summary>
    ''' Same pattern, for the second of the two systems help files.
    ''' </summary>
    Private Sub HelpSistemaEdo_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles HelpSistemaEdo.Click
        Dim Nome_file As String
        Nome_file = My.Application.Info.DirectoryPath
        On Error GoTo Errore
        Process.Start(Nome_file + "\Info_sistemi2.pdf")
        Exit Sub
Errore: MsgBox(prompt:="File non accessibile." + ControlChars.NewLine + ControlChars.NewLine + _
        "Possibili cause:" + ControlChars.NewLine + _
        "    - Adobe Reader non installato" + ControlChars.NewLine + _
        "    - File non trovato")
    End Sub

    ''' <summary>
    ''' Same pattern, for the partial sums help file.
    ''' </summary>
    Private Sub HelpGraficoSuccessioneSommeParziali_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles HelpGraficoSuccessioneSommeParziali.Click
        Dim Nome_file As String
        Nome_file = My.Application.Info.DirectoryPath
        On Error GoTo Errore
        Process.Start(Nome_file + "\Info_somme_parziali.pdf")
        Exit Sub
Errore: MsgBox(prompt:="File non accessibile." + ControlChars.NewLine + ControlChars.NewLine + _
        "Possibili cause:" + ControlChars.NewLine + _
        "    - Adobe Reader non installato" + ControlChars.NewLine + _
        "    - File non trovato")
    End Sub

    ''' <summary>
    ''' Same pattern, for the Riemann sums help file.
    ''' </summary>
    Private Sub HelpSommeRiemann_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles HelpSommeRiemann.Click
        Dim Nome_file As String
        Nome_file = My.Application.Info.DirectoryPath
        On Error GoTo Errore
        Process.Start(Nome_file + "\Info_somme_riemann.pdf")
        Exit Sub
Errore: MsgBox(prompt:="File non accessibile." + ControlChars.NewLine + ControlChars.NewLine + _
        "Possibili cause:" + ControlChars.NewLine + _
        "    - Adobe Reader non installato" + ControlChars.NewLine + _
        "    - File non trovato")
    End Sub


    ''' <summary>
    ''' Opens FrmCurvaIntegrale. ToolStripMenuItemEdo3_Click contains the same two steps.
    ''' </summary>
    Private Sub SistemaAutonomoEquazioniDifferenzialiToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles SistemaAutonomoEquazioniDifferenzialiToolStripMenuItem.Click
        FrmCurvaIntegrale.Show()
        FrmCurvaIntegrale.TextBox_a.Focus()
    End Sub

    ''' <summary>
    ''' Opens FrmCurvaIntegrale1, the form also reached through ToolStripMenuItemEdo4_Click.
    ''' </summary>
    Private Sub SistemaEquazioniDifferenzialiToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles SistemaEquazioniDifferenzialiToolStripMenuItem.Click
        FrmCurvaIntegrale1.Show()
        FrmCurvaIntegrale1.TextBox_a.Focus()
    End Sub

    ''' <summary>
    ''' For this form the first field to receive focus is TextBox_m, not TextBox_a.
    ''' </summary>
    Private Sub SuDominioEllitticoToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles SuDominioEllitticoToolStripMenuItem.Click
        FrmIntegraleDoppioDomEllittico.Show()
        FrmIntegraleDoppioDomEllittico.TextBox_m.Focus()
    End Sub

    ''' <summary>
    ''' Same open-or-report pattern as the other help items, for the elliptic-domain document.
    ''' </summary>
    Private Sub HelpIntegraliDoppiDominioEllittico_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles HelpIntegraliDoppiDominioEllittico.Click
        Dim Nome_file As String
        Nome_file = My.Application.Info.DirectoryPath
        On Error GoTo Errore
        Process.Start(Nome_file + "\Info_integrali_doppi_su_dominio_ellittico.pdf")
        Exit Sub
Errore: MsgBox(prompt:="File non accessibile." + ControlChars.NewLine + ControlChars.NewLine + _
        "Possibili cause:" + ControlChars.NewLine + _
        "    - Adobe Reader non installato" + ControlChars.NewLine + _
        "    - File non trovato")
    End Sub

    ''' <summary>
    ''' If the selected row is of the "GRAF" kind, its column 11 text fills TextBoxF and focus moves
    ''' to TextBox_a, since the function is already given. Otherwise the form opens with focus on
    ''' TextBoxF for the user to type a function.
    ''' </summary>
    Private Sub ZeriDiUnaFunzioneToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ZeriDiUnaFunzioneToolStripMenuItem.Click
        Dim indice As Integer
        indice = ListBoxOggetti.SelectedIndex
        If (indice > -1 AndAlso DataGridOggetti(7, indice).Value = "GRAF") Then
            ' Here the text is set before Show, the reverse of the order in PulsIntegrale_Click.
            ' Both orders work because the form's controls can be reached before it is displayed.
            FrmRisolviEquazione.TextBoxF.Text = DataGridOggetti(11, indice).Value
            FrmRisolviEquazione.Show()
            FrmRisolviEquazione.TextBox_a.Focus()
        Else
            FrmRisolviEquazione.Show()
            FrmRisolviEquazione.TextBoxF.Focus()
        End If
    End Sub

#End Region
#Region "Analisi 3"
    Private Sub PulsEquazione_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PulsEquazione.Click
        ' The item text is reassigned on every click with a line break between its two captions.
        ' This happens before the menu is shown, so the menu is laid out with both lines.
        ToolStripMenuItemZeri.Text = "Zeri di una funzione" + ControlChars.NewLine + "Soluzioni di un'equazione"
        ' The offsets are in PulsEquazione's own coordinates. (0, Height) anchors the menu's
        ' top-left corner at the button's bottom-left corner, so it drops down directly under it.
        ContextMenuStrip15.Show(PulsEquazione, 0, PulsEquazione.Height)
    End Sub

    Private Sub AggiornaVersioneToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles AggiornaVersioneToolStripMenuItem.Click
        ' Process.Start receives a web address and hands it to the system's default handler for
        ' that kind of address.
        Process.Start("https://www.mathtools.example/EffeDiX/index.htm")
    End Sub

    ''' <summary>
    ''' Centres SplashScreen1 over this form before showing it.
    ''' </summary>
    Private Sub InformazioniToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles InformazioniToolStripMenuItem.Click
        Dim Posiz As Point
        ' Width / 2 is floating-point division, and the result is converted to an Integer on
        ' assignment. For example, Location.X 100, Width 801 and a splash width 400 give 100 +
        ' 400.5 - 200 = 300.5, which rounds to the even value 300.
        Posiz.X = Me.Location.X + Me.Width / 2 - SplashScreen1.Width / 2
        Posiz.Y = Me.Location.Y + Me.Height / 2 - SplashScreen1.Height / 2
        ' The location is assigned before Show, so the splash appears already centred.
        SplashScreen1.Location = Posiz
        SplashScreen1.Show()
    End Sub

    ''' <summary>
    ''' Same open-or-report pattern as the help items above, for the one-dimensional document opened
    ''' from this region.
    ''' </summary>
    Private Sub HelpSDD1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles HelpSDD1.Click
        Dim Nome_file As String
        Nome_file = My.Application.Info.DirectoryPath
        On Error GoTo Errore
        Process.Start(Nome_file + "\Info_sdd_1d.pdf")
        Exit Sub
Errore: MsgBox(prompt:="File non accessibile." + ControlChars.NewLine + ControlChars.NewLine + _
        "Possibili cause:" + ControlChars.NewLine + _
        "    - Adobe Reader non installato" + ControlChars.NewLine + _
        "    - File non trovato")
    End Sub

    ''' <summary>
    ''' Toolbar twin of PrimitivaDellaFunzioneFxToolStripMenuItem_Click.
    ''' </summary>
    Private Sub PulsIntegraleIndef_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PulsIntegraleIndef.Click
        FrmPrimitiva.Show()
        FrmPrimitiva.TextBox_a.Focus()
    End Sub

    ''' <summary>
    ''' Opens FrmSommeParziali. Unlike the integral button, it takes nothing from the selected
    ''' object.
    ''' </summary>
    Private Sub PulsSomma_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PulsSomma.Click
        FrmSommeParziali.Show()
        FrmSommeParziali.TextBox_a.Focus()
    End Sub

    ''' <summary>
    ''' Shares its target with ToolStripMenuItemEdo5_Click.
    ''' </summary>
    Private Sub AutovaloriAutovettoriAutospaziMatrice2x2ToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles AutovaloriAutovettoriAutospaziMatrice2x2ToolStripMenuItem.Click
        FrmAutospazi.Show()
        FrmAutospazi.TextBox_a.Focus()
    End Sub

    ''' <summary>
    ''' Shares its target with ToolStripMenuItemEdo6_Click, with focus on the function field
    ''' TextBox_f.
    ''' </summary>
    Private Sub MatriceJacobianaToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MatriceJacobianaToolStripMenuItem.Click
        FrmJacobiana.Show()
        FrmJacobiana.TextBox_f.Focus()
    End Sub


    ''' <summary>
    ''' Handles two menu items. Index 4 is set before Show, so the form opens with that combo entry
    ''' selected, and any SelectedIndexChanged handler on ComboBox1 can run before the form is
    ''' visible.
    ''' </summary>
    Private Sub TabellaCurvaParametricaToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles TabellaCurvaParametricaToolStripMenuItem.Click, Tab4ToolStripMenuItem.Click
        FrmTabellaCurvaParametrica.ComboBox1.SelectedIndex = 4
        FrmTabellaCurvaParametrica.Show()
        FrmTabellaCurvaParametrica.TextBox_f.Focus()
    End Sub

    ''' <summary>
    ''' Opens FrmParabolaPerTrePunti with its first field focused.
    ''' </summary>
    Private Sub PerTrePuntiToolStripMenuItem1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PerTrePuntiToolStripMenuItem1.Click
        FrmParabolaPerTrePunti.Show()
        FrmParabolaPerTrePunti.TextBox_a.Focus()
    End Sub


    ''' <summary>
    ''' Drops ContextMenuStrip2 under the button, using the same anchoring as PulsEquazione_Click.
    ''' Its items are handled by the ToolStripMenuItemEdo handlers below.
    ''' </summary>
    Private Sub PulsEdo_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PulsEdo.Click
        ContextMenuStrip2.Show(PulsEdo, 0, PulsEdo.Height)
    End Sub

    ''' <summary>
    ''' Same action as EquazioneDifferenzialeDelPrimoOrdineToolStripMenuItem_Click.
    ''' </summary>
    Private Sub ToolStripMenuItemEdo1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ToolStripMenuItemEdo1.Click
        FrmEqDiffPrimoOrd.Show()
        FrmEqDiffPrimoOrd.TextBox_a.Focus()
    End Sub

    ''' <summary>
    ''' Same action as EquazioneDifferenzialeDelSecondoOrdineToolStripMenuItem_Click.
    ''' </summary>
    Private Sub ToolStripMenuItemEdo2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ToolStripMenuItemEdo2.Click
        FrmEqDiffSecondoOrd.Show()
        FrmEqDiffSecondoOrd.TextBox_a.Focus()
    End Sub

    ''' <summary>
    ''' Same two steps as SistemaAutonomoEquazioniDifferenzialiToolStripMenuItem_Click.
    ''' </summary>
    Private Sub ToolStripMenuItemEdo3_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        FrmCurvaIntegrale.Show()
        FrmCurvaIntegrale.TextBox_a.Focus()
    End Sub

    ''' <summary>
    ''' Same two steps as SistemaEquazioniDifferenzialiToolStripMenuItem_Click.
    ''' </summary>
    Private Sub ToolStripMenuItemEdo4_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        FrmCurvaIntegrale1.Show()
        FrmCurvaIntegrale1.TextBox_a.Focus()
    End Sub

    Private Sub ToolStripMenuItemEdo5_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ToolStripMenuItemEdo5.Click
        FrmAutospazi.Show()
        FrmAutospazi.TextBox_a.Focus()
    End Sub

    Private Sub ToolStripMenuItemEdo6_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ToolStripMenuItemEdo6.Click
        FrmJacobiana.Show()
        FrmJacobiana.TextBox_f.Focus()
    End Sub

    ''' <summary>
    ''' Focuses TextBox_t1, whereas the menu path through
    ''' FunzioneDefinitaDaUnIntegraleToolStripMenuItem_Click focuses only the form.
    ''' </summary>
    Private Sub ToolStripMenuItemEdo7_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ToolStripMenuItemEdo7.Click
        FrmFunzIntegrale.Show()
        FrmFunzIntegrale.TextBox_t1.Focus()
    End Sub

    ''' <summary>
    ''' Opens FrmBacinoAttrazioneEdo with its function field focused.
    ''' </summary>
    Private Sub ToolStripMenuItemEdo8_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ToolStripMenuItemEdo8.Click
        FrmBacinoAttrazioneEdo.Show()
        FrmBacinoAttrazioneEdo.TextBox_f.Focus()
    End Sub

    ''' <summary>
    ''' Drops ContextMenuStrip3, the vector tools, under the button. Its four items are handled just
    ''' below.
    ''' </summary>
    Private Sub PulsVet_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PulsVet.Click
        ContextMenuStrip3.Show(PulsVet, 0, PulsVet.Height)
    End Sub

    ''' <summary>
    ''' Each vector item opens its own form and focuses that form's TextBox_a.
    ''' </summary>
    Private Sub ToolStripMenuItemVet1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ToolStripMenuItemVet1.Click
        FrmVettore.Show()
        FrmVettore.TextBox_a.Focus()
    End Sub

    Private Sub ToolStripMenuItemVet2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ToolStripMenuItemVet2.Click
        FrmCampoVet.Show()
        FrmCampoVet.TextBox_a.Focus()
    End Sub

    Private Sub ToolStripMenuItemVet3_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ToolStripMenuItemVet3.Click
        FrmVettoreProiezione.Show()
        FrmVettoreProiezione.TextBox_a.Focus()
    End Sub

    Private Sub ToolStripMenuItemVet4_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ToolStripMenuItemVet4.Click
        FrmVettoreQ.Show()
        FrmVettoreQ.TextBox_a.Focus()
    End Sub

    ''' <summary>
    ''' Drops ContextMenuStrip4 under the button. Its minimum and maximum items follow.
    ''' </summary>
    Private Sub PulsMax_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PulsMax.Click
        ContextMenuStrip4.Show(PulsMax, 0, PulsMax.Height)
    End Sub

    ''' <summary>
    ''' Copies the selected "GRAF" row's column 11 text into FrmMinimo's function box. With no
    ''' matching selection, the box is left as it is. Focus always lands on TextBoxF, unlike
    ''' ZeriDiUnaFunzioneToolStripMenuItem_Click.
    ''' </summary>
    Private Sub ToolStripMenuItemMin_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ToolStripMenuItemMin.Click
        Dim indice As Integer
        indice = ListBoxOggetti.SelectedIndex
        If (indice > -1 AndAlso DataGridOggetti(7, indice).Value = "GRAF") Then
            FrmMinimo.TextBoxF.Text = DataGridOggetti(11, indice).Value
        End If
        FrmMinimo.Show()
        FrmMinimo.TextBoxF.Focus()
    End Sub

    ''' <summary>
    ''' Same steps as ToolStripMenuItemMin_Click, but for FrmMassimo. Keep the two in step when
    ''' changing either.
    ''' </summary>
    Private Sub ToolStripMenuItemMax_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ToolStripMenuItemMax.Click
        Dim indice As Integer
        indice = ListBoxOggetti.SelectedIndex
        If (indice > -1 AndAlso DataGridOggetti(7, indice).Value = "GRAF") Then
            FrmMassimo.TextBoxF.Text = DataGridOggetti(11, indice).Value
        End If

        FrmMassimo.Show()
        FrmMassimo.TextBoxF.Focus()
    End Sub

    ''' <summary>
    ''' Shows ContextMenuStrip5 under the button and gives two of its items two-line captions, each
    ''' joined with ControlChars.NewLine.
    ''' </summary>
    Private Sub PulsPunto_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PulsPunto.Click
        ContextMenuStrip5.Show(PulsPunto, 0, PulsPunto.Height)
        ToolStripMenuItemPunto2.Text = "Punto di intersezione di due grafici" + ControlChars.NewLine + "Soluzione sistema"
        ToolStripMenuItemPunto3.Text = "Punto di intersezione" + ControlChars.NewLine + "circonferenza - grafico di funzione"
    End Sub


#End Region
End Class
