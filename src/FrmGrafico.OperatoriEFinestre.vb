' Event handlers for the main graph form that open the tool windows, prefill some of them from the
' object selected in ListBoxOggetti, open the PDF help files and reset or zoom the view. Tool
' windows are opened through their default instances, so a window that is already open is shown
' again with its current contents. The window switcher on PictureBox3 builds two parallel lists on
' MouseDown: the items of ContextMenuStrip16 and the form names in NomeForm. MenuItem_Click
' depends on both lists having been built together, because it maps an item's position to a name.
Imports System.ComponentModel

Partial Public Class FrmGrafico
  Inherits System.Windows.Forms.Form

  Private Sub ToolStripMenuItemInterpolaFunzione_Click(sender As Object, e As EventArgs) _
      Handles ToolStripMenuItemInterpolaFunzione.Click, Interpola2ToolStripMenuItem.Click
    ' f starts empty, so with no selection or a non-"GRAF" object the function box is cleared
    ' instead of keeping old text.
    Dim f As String = "", IndOggSel As Integer
    IndOggSel = ListBoxOggetti.SelectedIndex
    If IndOggSel > -1 Then
      ' The listbox index is used as the grid row, so both controls must list objects in the same
      ' order; column 7 holds the object kind and column 11 the function text of a "GRAF" row.
      If DataGridOggetti.Item(7, IndOggSel).Value = "GRAF" Then f = DataGridOggetti.Item(11, IndOggSel).Value
    End If
    FrmInterpolaFunzione.TextBoxFunzione.Text = f
    ' Setting SelectionStart to the text length puts the caret after the prefilled function.
    FrmInterpolaFunzione.TextBoxFunzione.SelectionStart = Len(f)
    ' The string "10" is converted to the integer 10 on assignment, so this selects the eleventh
    ' entry.
    FrmInterpolaFunzione.ComboBox_n.SelectedIndex = "10"
    FrmInterpolaFunzione.Show()
    FrmInterpolaFunzione.TextBoxFunzione.Focus()
  End Sub

  Private Sub HelpProblemiBordo_Click(sender As Object, e As EventArgs) _
      Handles HelpProblemiBordo.Click
    ' Any exception raised by Process.Start, such as a missing file or no program for PDFs, jumps
    ' to NonAccessibile.
    On Error GoTo NonAccessibile
    Process.Start(AppPath & "/Info_condizioni_al_bordo.pdf")
    ' Without this exit the success path would fall through into the error message.
    Exit Sub
NonAccessibile:
    MsgBox("File non accessibile." & vbCrLf & vbCrLf & "Possibili cause:" & vbCrLf &
           "    - Adobe Reader non installato" & vbCrLf & "    - File non trovato")
  End Sub

  Private Sub HelpBlowUp_Click(sender As Object, e As EventArgs) _
      Handles HelpBlowUp.Click
    On Error GoTo NonAccessibile
    Process.Start(AppPath & "\Info_blowup.pdf")
    Exit Sub
NonAccessibile:
    MsgBox("File non accessibile." & vbCrLf & vbCrLf & "Possibili cause:" & vbCrLf &
           "    - Adobe Reader non installato" & vbCrLf & "    - File non trovato")
  End Sub
  Private Sub HelpBreakdown_Click(sender As Object, e As EventArgs) _
      Handles HelpBreakdown.Click
    On Error GoTo NonAccessibile
    Process.Start(AppPath & "\Info_breakdown.pdf")
    Exit Sub
NonAccessibile:
    MsgBox("File non accessibile." & vbCrLf & vbCrLf & "Possibili cause:" & vbCrLf &
           "    - Adobe Reader non installato" & vbCrLf & "    - File non trovato")
  End Sub
  Private Sub HelpInterpola_Click(sender As Object, e As EventArgs) _
      Handles HelpInterpola.Click
    On Error GoTo NonAccessibile
    Process.Start(AppPath & "\Info_interpolazione.pdf")
    Exit Sub
NonAccessibile:
    MsgBox("File non accessibile." & vbCrLf & vbCrLf & "Possibili cause:" & vbCrLf &
           "    - Adobe Reader non installato" & vbCrLf & "    - File non trovato")
  End Sub

  Private Sub PictureBox3_MouseDown(sender As Object, e As MouseEventArgs) Handles PictureBox3.MouseDown
    If e.Button = MouseButtons.Left Then
      Dim frm As Form
      ' Both lists are cleared together so that item position k in the menu always matches
      ' NomeForm(k).
      ContextMenuStrip16.Items.Clear()
      NomeForm.Clear()
      ' The exclusion list is rebuilt on every click because the hidden state of the forms checked
      ' below can change.
      Dim exclusions As New List(Of String)
      ' I Form tra "exclusions" non sono interessanti per passarvi lo stato d'animo
      exclusions.Add("FrmSliderBar1")
      exclusions.Add("FrmSliderBar2")
      exclusions.Add("FrmSliderBar3")
      exclusions.Add("FrmSliderBar4")
      For Each frm In Application.OpenForms
        ' An item is created for every open form, but it is attached to the menu only if it passes
        ' the test further down.
        Dim newMenuItem As New ToolStripMenuItem(frm.Text)
        ' Definisci una nuova TooStipMenuItem( newMenuItem )
        'Le form con queste caratteristiche non hanno senso per passare lo stato d'animo
        If frm.Text = "Funzione f(x)" And FrmDefFunz.TextBoxInput.Visible = False Then exclusions.Add(frm.Name)
        If frm.Text = "Impostazioni" And FrmImpostazioni.Visible = False Then exclusions.Add(frm.Name)
        If frm.Text = "Cronologia" And FrmCronologia.Visible = False Then exclusions.Add(frm.Name)
        ' non serve inserire ctrl nella lista, ma va inserita la corrispondente TooStipMenuItem
        ' Quindi vedo di inserirla solo se non rientra in exclusions e non è questa form
        If frm IsNot Me And Not exclusions.Contains(frm.Name) Then
          AddHandler newMenuItem.Click, AddressOf MenuItem_Click
          ContextMenuStrip16.Items.Add(newMenuItem) ' Aggiungi la menuItem al ContextMenuStrip
          ' The name is added in the same step as the item, which keeps the two lists the same
          ' length and order.
          NomeForm.Add(frm.Name)
        End If
      Next
      ' e.Location is relative to PictureBox3, so the menu opens where the button was pressed.
      ContextMenuStrip16.Show(PictureBox3, e.Location)
    End If
  End Sub

  ''' <summary>
  ''' This also handles Click on the strip itself; the sender is then the strip, not an item, and
  ''' the TypeOf test skips it.
  ''' </summary>
  Private Sub MenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ContextMenuStrip16.Click
    If TypeOf sender Is ToolStripMenuItem Then
      Dim clickedItem As ToolStripMenuItem = CType(sender, ToolStripMenuItem)
      ' The item's position in Items is used as the index into NomeForm, which works only because
      ' both were filled in the same loop.
      Dim Ind As Integer = ContextMenuStrip16.Items.IndexOf(clickedItem)
      Dim NomeSel As String = NomeForm.Item(Ind)
      ' individua la form relativa all'indice
      Dim targetForm As Form = Application.OpenForms.Cast(Of Form)().FirstOrDefault(Function(frm) frm.Name.Equals(NomeSel, StringComparison.OrdinalIgnoreCase))

      If targetForm IsNot Nothing Then ' Porta la form in primo piano
        targetForm.BringToFront()
        targetForm.Activate()
      Else ' Gestire il caso in cui la form non sia aperta
        MessageBox.Show("Il form non è aperto.")
      End If
    End If
  End Sub

  Private Sub PictureBox3_MouseEnter(ByVal sender As Object, ByVal e As EventArgs) Handles PictureBox3.MouseEnter
    PictureBox3.BackColor = Color.DodgerBlue
  End Sub
  Private Sub PictureBox3_MouseLeave(ByVal sender As Object, ByVal e As EventArgs) Handles PictureBox3.MouseLeave
    PictureBox3.BackColor = Color.White
  End Sub

  Private Sub ContextMenuStrip16_Opening(ByVal sender As Object, ByVal e As CancelEventArgs) Handles ContextMenuStrip16.Opening
    Dim Param As String = Application.StartupPath
    For Each TooStripMenuItem As ToolStripItem In ContextMenuStrip16.Items
      ' Backslashes are replaced with the platform's directory separator, and the icon is loaded
      ' from the startup folder for every item each time the menu opens.
      TooStripMenuItem.Image = Image.FromFile(Replace(Param & "\finestre.png", "\", IO.Path.DirectorySeparatorChar))
    Next
  End Sub

  Private Sub PictureBox4_MouseEnter(ByVal sender As Object, ByVal e As EventArgs) Handles PictureBox4.MouseEnter
    PictureBox4.BackColor = Color.DodgerBlue
  End Sub
  Private Sub PictureBox4_MouseLeave(ByVal sender As Object, ByVal e As EventArgs) Handles PictureBox4.MouseLeave
    PictureBox4.BackColor = Color.White
  End Sub
  Private Sub PictureBox4_MouseDown(sender As Object, e As MouseEventArgs) Handles PictureBox4.MouseDown
    ' Index 8 of the calculator's combo box is selected before the window is shown.
    FrmCalcolatrice.ComboBox1.SelectedIndex = 8
    FrmCalcolatrice.Show()
    FrmCalcolatrice.TextBoxFunzione.Focus()
  End Sub

  Private Sub ToolStripMenuItemVet5_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItemVet5.Click
    FrmCampoVet1.Show()
    FrmCampoVet1.Focus()
  End Sub

  Private Sub Campo1ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles Campo1ToolStripMenuItem.Click
    FrmCampoVet1.Show()
    FrmCampoVet1.Focus()
  End Sub

  Private Sub ToolStripMenuItemIntDoppio5_Click(sender As Object, e As EventArgs) _
      Handles ToolStripMenuItemIntDoppio5.Click
    FrmIntegraleDoppioParametrico.Show()
    FrmIntegraleDoppioParametrico.TextBox_x1.Focus()
  End Sub

  Private Sub SuDominioParametricoMenuItem_Click(sender As Object, e As EventArgs) _
      Handles SuDominioParametricoMenuItem.Click
    FrmIntegraleDoppioParametrico.Show()
    FrmIntegraleDoppioParametrico.TextBox_x1.Focus()
  End Sub


  Private Sub ToolStripMenuItemDist_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItemDist.Click,
      ModuloToolStripMenuItem.Click, DistanzaToolStripMenuItem.Click
    FrmDistanza.Show()
    FrmDistanza.TextBox_a.Focus()
  End Sub
  Private Sub ToolStripMenuItemAng_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItemAng.Click,
      AngoloToolStripMenuItem.Click
    FrmAngolo.Show()
    FrmAngolo.TextBox_a.Focus()
  End Sub
  Private Sub OperatoreToolStripMenuItem_Click(sender As Object, e As EventArgs) _
      Handles Operatore2ToolStripMenuItem.Click, RotoreToolStripMenuItem.Click
    Dim f As String, g As String, IndOggSel As Integer
    IndOggSel = ListBoxOggetti.SelectedIndex
    If IndOggSel > -1 Then
      ' Only a "CAMPO" object fills the boxes; otherwise the curl window keeps whatever components
      ' it already had.
      If DataGridOggetti.Item(7, IndOggSel).Value = "CAMPO" Then
        ' Columns 8 and 9 of a "CAMPO" row hold the two components f and g.
        f = DataGridOggetti.Item(8, IndOggSel).Value
        g = DataGridOggetti.Item(9, IndOggSel).Value
        FrmRotore.TextBox_f.Text = f
        FrmRotore.TextBox_g.Text = g
      End If
    End If
    FrmRotore.Show()
    FrmRotore.Focus()
  End Sub
  Private Sub ToolStripMenuItemConica_Click(sender As Object, e As EventArgs) _
      Handles ToolStripMenuItemConica.Click, ConicaToolStripMenuItem.Click
    FrmConica.Show()
    FrmConica.TBx1.Focus()
  End Sub

  Private Sub DivergenzaToolStripMenuItem_Click(sender As Object, e As EventArgs) _
      Handles Operatore1ToolStripMenuItem.Click, DivergenzaToolStripMenuItem.Click
    Dim f As String, g As String, IndOggSel As Integer
    IndOggSel = ListBoxOggetti.SelectedIndex
    If IndOggSel > -1 Then
      ' Same prefill as for the curl: the two field components go to the divergence window only
      ' when the selection is a "CAMPO".
      If DataGridOggetti.Item(7, IndOggSel).Value = "CAMPO" Then
        f = DataGridOggetti.Item(8, IndOggSel).Value
        g = DataGridOggetti.Item(9, IndOggSel).Value
        FrmDivergenza.TextBox_f.Text = f
        FrmDivergenza.TextBox_g.Text = g
      End If
    End If
    FrmDivergenza.Show()
    FrmDivergenza.Focus()
  End Sub
  Private Sub PulsHome_Click(sender As Object, e As EventArgs) _
      Handles PulsHome.Click
    ' The home view spans -4 to 4 on both axes with 8 gradations each, so each gradation is (4 -
    ' (-4)) / 8 = 1 unit.
    MotoreGrafico.x1 = -4
    MotoreGrafico.x2 = 4
    MotoreGrafico.y1 = -4
    MotoreGrafico.y2 = 4
    MotoreGrafico.NumGradX = 8
    MotoreGrafico.NumGradY = 8
    ' The old drawing is cleared before TracciaTutto redraws everything with the new bounds.
    cancella()
    TracciaTutto()
  End Sub

  Private Sub PulsZoomCentrato_Click(sender As Object, e As EventArgs) _
      Handles PulsZoomCentrato.Click
    Dim Pos As Point
    Pos = New Point
    ' Location is this form's top-left corner on screen, so the zoom window opens 20 pixels right
    ' of and below it.
    Pos.X = Location.X + 20
    Pos.Y = Location.Y + 20
    FrmZoomCentrato.Location = Pos
    ' The fields are filled from zoom_d, zoomX and zoomY, so the window shows the last zoom
    ' settings.
    FrmZoomCentrato.ComboBox_d.SelectedIndex = zoom_d
    FrmZoomCentrato.TextBoxX.Text = zoomX
    FrmZoomCentrato.TextBoxY.Text = zoomY
    FrmZoomCentrato.Show()
    FrmZoomCentrato.TextBoxX.Focus()
  End Sub
  Private Sub TrasformazioneToolStripMenuItem_Click(sender As Object, e As EventArgs) _
      Handles PulsTrasformazione.Click, TrasformazioneToolStripMenuItem.Click
    FrmTrasformazioneLineare.Show()
    FrmTrasformazioneLineare.TextBox_a.Focus()
  End Sub
  Private Sub PulsTabula_Click(sender As Object, e As EventArgs) Handles PulsTabula.Click
    ' The item texts are set before each showing, with a line break that splits each long label
    ' over two lines.
    Tab7ToolStripMenuItem.Text = "Tabella soluzione equazione" & vbCrLf &
      "differenziale primo ordine"
    Tab8ToolStripMenuItem.Text = "Tabella soluzione equazione" & vbCrLf &
      "differenziale secondo ordine"
    Tab9ToolStripMenuItem.Text = "Tabella soluzione sistema" & vbCrLf &
      "equazioni differenziali"
    ' Offsets 0 and PulsTabula.Height place the menu just below the button's lower left corner.
    ContextMenuStrip17.Show(PulsTabula, 0, PulsTabula.Height)
  End Sub
  Private Sub PulsOperatoreDiff_Click(sender As Object, e As EventArgs) _
      Handles PulsOperatoreDiff.Click
    ' The menu opens below the button, in the same way as the table menu.
    ContextMenuStrip18.Show(PulsOperatoreDiff, 0, PulsOperatoreDiff.Height)
  End Sub
  Private Sub Operatore0ToolStripMenuItem_Click(sender As Object, e As EventArgs) _
      Handles Operatore0ToolStripMenuItem.Click, GradienteToolStripMenuItem.Click
    FrmGradiente.Show()
    FrmGradiente.TextBox_f.Focus()
  End Sub

  Private Sub Operatore3ToolStripMenuItem_Click(sender As Object, e As EventArgs) _
      Handles Operatore3ToolStripMenuItem.Click
    FrmDerivataDirezionale.Show()
    FrmDerivataDirezionale.TextBox_f.Focus()
  End Sub
  Private Sub ToolStripMenuItemSistemaLin_Click(sender As Object, e As EventArgs) _
        Handles ToolStripMenuItemSistemaLin.Click, SistemaLinToolStripMenuItem.Click
    FrmSistemaLineare.Show()
    FrmSistemaLineare.ComboBox1.Focus()
  End Sub
  Private Sub HelpIntegraliDoppiParam_Click(sender As Object, e As EventArgs) _
      Handles HelpIntegraliDoppiParam.Click
    Dim Dir As String
    ' These help handlers build the path from My.Application.Info.DirectoryPath; the first four
    ' above use AppPath.
    Dir = My.Application.Info.DirectoryPath
    ' The error trap is set after the path is read, so it covers only the Process.Start call.
    On Error GoTo NonAccessibile
    Process.Start(Dir & "\Info_integrali_doppi_parametrici.pdf")
    Exit Sub
NonAccessibile:
    MsgBox("File non accessibile." & vbCrLf & vbCrLf & "Possibili cause:" & vbCrLf &
           "    - Adobe Reader non installato" & vbCrLf & "    - File non trovato")
  End Sub
  Private Sub HelpGradiente_Click(sender As Object, e As EventArgs) _
      Handles HelpGradiente.Click
    Dim Dir As String
    Dir = My.Application.Info.DirectoryPath
    On Error GoTo NonAccessibile
    Process.Start(Dir & "\Info_gradiente.pdf")
    Exit Sub
NonAccessibile:
    MsgBox("File non accessibile." & vbCrLf & vbCrLf & "Possibili cause:" & vbCrLf &
           "    - Adobe Reader non installato" & vbCrLf & "    - File non trovato")
  End Sub
  Private Sub HelpDivergenza_Click(sender As Object, e As EventArgs) _
      Handles HelpDivergenza.Click
    Dim Dir As String
    Dir = My.Application.Info.DirectoryPath
    On Error GoTo NonAccessibile
    Process.Start(Dir & "\Info_divergenza.pdf")
    Exit Sub
NonAccessibile:
    MsgBox("File non accessibile." & vbCrLf & vbCrLf & "Possibili cause:" & vbCrLf &
           "    - Adobe Reader non installato" & vbCrLf & "    - File non trovato")
  End Sub
  Private Sub HelpRotore_Click(sender As Object, e As EventArgs) _
      Handles HelpRotore.Click
    Dim Dir As String
    Dir = My.Application.Info.DirectoryPath
    On Error GoTo NonAccessibile
    Process.Start(Dir & "\Info_rotore.pdf")
    Exit Sub
NonAccessibile:
    MsgBox("File non accessibile." & vbCrLf & vbCrLf & "Possibili cause:" & vbCrLf &
           "    - Adobe Reader non installato" & vbCrLf & "    - File non trovato")
  End Sub
  Private Sub HelpTrasformazioni_Click(sender As Object, e As EventArgs) _
      Handles HelpTrasformazioni.Click
    Dim Dir As String
    Dir = My.Application.Info.DirectoryPath
    On Error GoTo NonAccessibile
    Process.Start(Dir & "\Info_trasformazioni_affini.pdf")
    Exit Sub
NonAccessibile:
    MsgBox("File non accessibile." & vbCrLf & vbCrLf & "Possibili cause:" & vbCrLf &
           "    - Adobe Reader non installato" & vbCrLf & "    - File non trovato")
  End Sub
  Private Sub HelpEulero_Click(sender As Object, e As EventArgs) Handles HelpEulero.Click
    Dim Dir As String
    Dir = My.Application.Info.DirectoryPath
    On Error GoTo NonAccessibile
    ' Error handling here is the same as in the other help handlers: on failure the message lists
    ' the likely causes.
    Process.Start(Dir & "\info_discretizzazione_eq.diff.pdf")
    Exit Sub
NonAccessibile:
    MsgBox("File non accessibile." & vbCrLf & vbCrLf & "Possibili cause:" & vbCrLf &
           "    - Adobe Reader non installato" & vbCrLf & "    - File non trovato")
  End Sub
End Class
