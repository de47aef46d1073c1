' Handlers for the main graph window's menus and buttons. Most of them open another form and put
' focus in its first input. Several first read the object selected in ListBoxOggetti and copy
' fields from the grid row of the same index, choosing which columns by the kind tag in column 7,
' so that the opened table or tool starts prefilled. The colour handlers store the chosen colour
' in column 0 and redraw only when column 1 is 1, the same flag the thumbnail handler uses to
' decide which objects to list. Other handlers save a PNG thumbnail with a text list of the
' flagged objects, keep the window size during long processing, and store the current view as
' reset values.
Imports System.Drawing.Imaging

Partial Public Class FrmGrafico
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Only acts when an object is selected: with index -1 nothing changes, not even
    ''' colore_grafico. The colour is copied to the settings form's dialog and preview so both forms
    ''' agree, then stored in column 0 of the row whose index matches the list selection.
    ''' </summary>
    Private Sub RossoToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RossoToolStripMenuItem.Click

        Dim indice As Integer
        indice = ListBoxOggetti.SelectedIndex

        If indice >= 0 Then
            colore_grafico = Color.FromArgb(255, 255, 40, 40)
            FrmImpostazioni.ColorDialog1.Color = colore_grafico
            FrmImpostazioni.PictureBox1.BackColor = colore_grafico
            DataGridOggetti.Item(0, indice).Value = colore_grafico
            ' Redraw only for rows flagged 1 in column 1. Clearing to white comes first, then assi
            ' before TracciaTutto, so the axes are painted under the objects and no trace of the
            ' old colour remains.
            If DataGridOggetti.Item(1, indice).Value = 1 Then
                PictureBox2.BackColor = colore_grafico
                Graf.Clear(Color.White)
                assi()
                TracciaTutto()
            End If

        End If

    End Sub

    ''' <summary>
    ''' Same steps as the red handler, with Color.DarkBlue as the colour.
    ''' </summary>
    Private Sub BluToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BluToolStripMenuItem.Click
        Dim indice As Integer
        indice = ListBoxOggetti.SelectedIndex

        If indice >= 0 Then
            colore_grafico = Color.DarkBlue
            FrmImpostazioni.ColorDialog1.Color = colore_grafico
            FrmImpostazioni.PictureBox1.BackColor = colore_grafico
            DataGridOggetti.Item(0, indice).Value = colore_grafico
            If DataGridOggetti.Item(1, indice).Value = 1 Then
                PictureBox2.BackColor = colore_grafico
                Graf.Clear(Color.White)
                assi()
                TracciaTutto()
            End If

        End If

    End Sub

    ''' <summary>
    ''' Same steps as the red handler, with Color.Blue as the colour.
    ''' </summary>
    Private Sub BluchiaroToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BluchiaroToolStripMenuItem.Click
        Dim indice As Integer
        indice = ListBoxOggetti.SelectedIndex

        If indice >= 0 Then
            colore_grafico = Color.Blue
            FrmImpostazioni.ColorDialog1.Color = colore_grafico
            FrmImpostazioni.PictureBox1.BackColor = colore_grafico
            DataGridOggetti.Item(0, indice).Value = colore_grafico
            If DataGridOggetti.Item(1, indice).Value = 1 Then
                PictureBox2.BackColor = colore_grafico
                Graf.Clear(Color.White)
                assi()
                TracciaTutto()
            End If

        End If

    End Sub


    ''' <summary>
    ''' This and the plain launch handlers below share one pattern: Show the default form instance,
    ''' then Focus one of its controls. Focus has to come after Show because a WinForms control on a
    ''' hidden form cannot take focus.
    ''' </summary>
    Private Sub TriangoloToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TriangoloToolStripMenuItem.Click
        FrmTriangolo.Show()
        FrmTriangolo.TextBox_a.Focus()
    End Sub


    Private Sub PoliRegToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PoliRegToolStripMenuItem.Click
        FrmPoliReg.Show()
        FrmPoliReg.TextBox_a.Focus()
    End Sub

    Private Sub QuadToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles QuadToolStripMenuItem.Click
        FrmQuadrilatero.Show()
        FrmQuadrilatero.TextBox_a.Focus()
    End Sub

    ''' <summary>
    ''' Unlike the other launchers, this one focuses the whole form rather than a text box.
    ''' </summary>
    Private Sub VideoToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VideoToolStripMenuItem.Click

        FrmVideoGuida.Show()
        FrmVideoGuida.Focus()

    End Sub


    ''' <summary>
    ''' The five curve handlers differ only in the form they open. None of them reads the selected
    ''' object.
    ''' </summary>
    Private Sub CurvaIntegrale0ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CurvaIntegrale0ToolStripMenuItem.Click
        FrmPrimitiva.Show()
        FrmPrimitiva.TextBox_a.Focus()
    End Sub

    Private Sub CurvaIntegrale1ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CurvaIntegrale1ToolStripMenuItem.Click
        FrmCurvaIntegrale.Show()
        FrmCurvaIntegrale.TextBox_a.Focus()
    End Sub

    Private Sub CurvaIntegrale2ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CurvaIntegrale2ToolStripMenuItem.Click
        FrmCurvaIntegrale1.Show()
        FrmCurvaIntegrale1.TextBox_a.Focus()
    End Sub

    Private Sub CurvaIntegrale3ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CurvaIntegrale3ToolStripMenuItem.Click
        FrmEqDiffPrimoOrd.Show()
        FrmEqDiffPrimoOrd.TextBox_a.Focus()
    End Sub

    Private Sub CurvaIntegrale4ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CurvaIntegrale4ToolStripMenuItem.Click
        FrmEqDiffSecondoOrd.Show()
        FrmEqDiffSecondoOrd.TextBox_a.Focus()
    End Sub

    Private Sub VetProiezToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VetproiezToolStripMenuItem.Click
        FrmVettoreProiezione.Show()
        FrmVettoreProiezione.TextBox_a.Focus()
    End Sub

    Private Sub VetQToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VetQToolStripMenuItem.Click
        FrmVettoreQ.Show()
        FrmVettoreQ.TextBox_a.Focus()
    End Sub

    ''' <summary>
    ''' The check state is flipped in code and mirrored on the settings form. Checked becomes
    ''' unchecked with rapporto_aspetto 0 and RadioButton1. Unchecked becomes checked with
    ''' rapporto_aspetto 1 and RadioButton2. Exactly one radio button is on after either branch.
    ''' </summary>
    Private Sub CheckBox1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox1.Click
        With CheckBox1
            If .Checked Then
                .Checked = False
                rapporto_aspetto = 0
                FrmImpostazioni.RadioButton1.Checked = True
                FrmImpostazioni.RadioButton2.Checked = False
            Else
                .Checked = True
                rapporto_aspetto = 1
                FrmImpostazioni.RadioButton1.Checked = False
                FrmImpostazioni.RadioButton2.Checked = True
            End If
        End With

        ' Ridimensiona runs after rapporto_aspetto is set, so it sees the new value. Focus then
        ' returns the keyboard to the graph window.
        Ridimensiona()
        Focus()
    End Sub


    ''' <summary>
    ''' Prefills the function table with the formula in column 11, but only when the selected object
    ''' is tagged GRAF. With no selection or any other kind, the box is set to an empty string,
    ''' which clears any earlier text.
    ''' </summary>
    Private Sub TabulaFunzione()
        Dim indice As Integer
        Dim f As String = ""
        indice = ListBoxOggetti.SelectedIndex
        If indice > -1 Then
            If DataGridOggetti.Item(7, indice).Value = "GRAF" Then
                f = DataGridOggetti.Item(11, indice).Value
            End If
        End If
        FrmTabella.Show()
        FrmTabella.ComboBox1.SelectedIndex = 4 'sinexax
        FrmTabella.TextBoxFunzione.Text = f
        ' Places the caret after the formula. For an empty f, Len gives 0.
        FrmTabella.TextBoxFunzione.SelectionStart = Len(f)
        FrmTabella.TextBoxFunzione.Focus()
    End Sub


    ''' <summary>
    ''' Shared by the menu entry and the Tab1 entry through the Handles list.
    ''' </summary>
    Private Sub TabulaFunzioneToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TabulaFunzioneToolStripMenuItem.Click, Tab1ToolStripMenuItem.Click
        TabulaFunzione()
    End Sub

    ''' <summary>
    ''' Defaults are an empty function, an empty x0, n = "10" and scale "1". An ORBITA1D row
    ''' overrides all four from columns 8, 9, 11 and 16. A GRAF row only supplies its formula from
    ''' column 11, so n stays 10 and the scale stays 1. The meaning of column 11 thus depends on the
    ''' kind tag: n for ORBITA1D, the formula for GRAF.
    ''' </summary>
    Private Sub TabellaOrbita1DToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TabellaOrbita1DToolStripMenuItem.Click, Tab10ToolStripMenuItem.Click
        Dim indice As Integer
        Dim f, x0, n, s As String
        f = ""
        x0 = ""
        n = "10"
        s = "1"
        indice = ListBoxOggetti.SelectedIndex
        If indice > -1 Then
            If DataGridOggetti.Item(7, indice).Value = "ORBITA1D" Then
                f = DataGridOggetti.Item(8, indice).Value
                x0 = DataGridOggetti.Item(9, indice).Value
                n = DataGridOggetti.Item(11, indice).Value
                s = DataGridOggetti.Item(16, indice).Value
            ElseIf DataGridOggetti.Item(7, indice).Value = "GRAF" Then
                f = DataGridOggetti.Item(11, indice).Value
            End If
        End If
        ' Here all fields are written before Show. Every text box is overwritten on each call, so
        ' no value from a previous opening survives.
        FrmTabellaOrbita1D.ComboBox1.SelectedIndex = 4 'sinexax
        FrmTabellaOrbita1D.TextBoxFunzione.Text = f
        FrmTabellaOrbita1D.TextBoxX0.Text = x0
        FrmTabellaOrbita1D.TextBoxN.Text = n
        FrmTabellaOrbita1D.TextBoxScala.Text = s

        FrmTabellaOrbita1D.TextBoxFunzione.SelectionStart = Len(f)

        FrmTabellaOrbita1D.Show()
        FrmTabellaOrbita1D.TextBoxFunzione.Focus()
    End Sub


    ''' <summary>
    ''' Only a GRAF object contributes its formula. Any other selection opens the form with an empty
    ''' box.
    ''' </summary>
    Private Sub OrbitaDiscreta1DToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OrbitaDiscreta1DToolStripMenuItem.Click
        Dim indice As Integer
        Dim f As String

        f = ""
        indice = ListBoxOggetti.SelectedIndex
        If indice > -1 Then
            If DataGridOggetti.Item(7, indice).Value = "GRAF" Then
                f = DataGridOggetti.Item(11, indice).Value
            End If
        End If

        FrmOrbitaDiscreta1D.Show()
        FrmOrbitaDiscreta1D.TextBox1.Text = f
        FrmOrbitaDiscreta1D.TextBox1.SelectionStart = Len(f)
        FrmOrbitaDiscreta1D.TextBox1.Focus()

    End Sub

    ''' <summary>
    ''' Same GRAF prefill as TabulaFunzione, for the derivative table.
    ''' </summary>
    Private Sub TabulaDerivataToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TabulaDerivataToolStripMenuItem.Click, Tab2ToolStripMenuItem.Click
        Dim indice As Integer
        Dim f As String
        f = ""

        indice = ListBoxOggetti.SelectedIndex
        If indice > -1 Then
            If DataGridOggetti.Item(7, indice).Value = "GRAF" Then
                f = DataGridOggetti.Item(11, indice).Value
            End If
        End If

        FrmTabellaDerivata.ComboBox1.SelectedIndex = 4 ' sinexax
        FrmTabellaDerivata.Show()
        FrmTabellaDerivata.TextBoxFunzione.Text = f
        FrmTabellaDerivata.TextBoxFunzione.SelectionStart = Len(f)
        FrmTabellaDerivata.TextBoxFunzione.Focus()

    End Sub


    ''' <summary>
    ''' Same GRAF prefill as TabulaFunzione, for the second-derivative table.
    ''' </summary>
    Private Sub TabulaDerivataSecondaToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TabulaDerivataSecondaToolStripMenuItem.Click, Tab3ToolStripMenuItem.Click
        Dim indice As Integer
        Dim f As String
        f = ""

        indice = ListBoxOggetti.SelectedIndex
        If indice > -1 Then
            If DataGridOggetti.Item(7, indice).Value = "GRAF" Then
                f = DataGridOggetti.Item(11, indice).Value
            End If
        End If

        FrmTabellaDerivataSeconda.ComboBox1.SelectedIndex = 4 'sinexax
        FrmTabellaDerivataSeconda.Show()
        FrmTabellaDerivataSeconda.TextBoxFunzione.Text = f
        FrmTabellaDerivataSeconda.TextBoxFunzione.SelectionStart = Len(f)
        FrmTabellaDerivataSeconda.TextBoxFunzione.Focus()

    End Sub


    Private Sub OrbitaDiscreta2DToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OrbitaDiscreta2DToolStripMenuItem.Click
        FrmOrbitaDiscreta2D.Show()
        FrmOrbitaDiscreta2D.TextBox_a.Focus()
    End Sub


    ''' <summary>
    ''' For an ORBITA2D row, columns 8 and 9 each hold two expressions joined by ";" and are split
    ''' into a, b and c, d. Column 11 gives n. Otherwise the four expressions are empty and n is
    ''' "10".
    ''' </summary>
    Private Sub TabellaOrbita2DToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TabellaOrbita2DToolStripMenuItem.Click, Tab11ToolStripMenuItem.Click
        Dim indice, pos As Integer
        Dim a, b, c, d, n As String
        a = ""
        b = ""
        c = ""
        d = ""
        n = "10"

        indice = ListBoxOggetti.SelectedIndex
        If indice > -1 Then
            If DataGridOggetti.Item(7, indice).Value = "ORBITA2D" Then
                Dim appoggio As String
                appoggio = DataGridOggetti.Item(8, indice).Value
                ' Split at the first semicolon: for "2*x;y", pos = 4, so a = Mid(s,1,3) = "2*x"
                ' and b = Mid(s,5) = "y". The stored value must contain a semicolon, because InStr
                ' then returns 0 and Mid is given length -1, which throws.
                pos = InStr(appoggio, ";")
                a = Mid(appoggio, 1, pos - 1)
                b = Mid(appoggio, pos + 1)

                appoggio = DataGridOggetti.Item(9, indice).Value
                pos = InStr(appoggio, ";")
                c = Mid(appoggio, 1, pos - 1)
                d = Mid(appoggio, pos + 1)

                n = DataGridOggetti.Item(11, indice).Value
            End If
        End If

        FrmTabellaOrbita2D.ComboBox1.SelectedIndex = 4 'sinexax
        FrmTabellaOrbita2D.Show()
        FrmTabellaOrbita2D.TextBox_a.Text = a
        FrmTabellaOrbita2D.TextBox_b.Text = b
        FrmTabellaOrbita2D.TextBox_c.Text = c
        FrmTabellaOrbita2D.TextBox_d.Text = d
        FrmTabellaOrbita2D.TextBox_n.Text = n
        FrmTabellaOrbita2D.TextBox_a.SelectionStart = Len(a)
        FrmTabellaOrbita2D.TextBox_a.Focus()
    End Sub


    Private Sub DiagrammaDelleOrbiteToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DiagrammaDelleOrbiteToolStripMenuItem.Click
        FrmDiagrammaOrbite.Show()
        FrmDiagrammaOrbite.TextBox_a.Focus()
    End Sub


    ''' <summary>
    ''' Records the size at the start of a drag so ResizeEnd can restore it.
    ''' </summary>
    Private Sub FrmGrafico_ResizeBegin(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.ResizeBegin
        FormSizeAttuale = Me.Size
    End Sub

    ''' <summary>
    ''' While ElaborazioneLunga is true, a resize made by the user is undone when the drag ends, so
    ''' the plot area keeps its dimensions during the computation.
    ''' </summary>
    Private Sub FrmGrafico_ResizeEnd(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.ResizeEnd
        If ElaborazioneLunga Then
            Me.Size = FormSizeAttuale
        End If

    End Sub

    ''' <summary>
    ''' A missing thumbnail folder stops the handler after a message and closes the thumbnail form,
    ''' so nothing is numbered or written.
    ''' </summary>
    Private Sub PulsCreaMiniatura_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PulsCreaMiniatura.Click
        Dim str As String
        If Not My.Computer.FileSystem.DirectoryExists(CartellaMiniature) Then
            MsgBox("La cartella " + CartellaMiniature + " non esiste", MsgBoxStyle.Critical)

            FrmMiniature.Close()
            Exit Sub
        End If

        ' With no objects, nothing is saved.
        If Not cont_grafici = 0 Then
            Dim contgraf As Integer

            Dim elenco As String = ""

            For contgraf = 0 To cont_grafici - 1
                If DataGridOggetti.Item(1, contgraf).Value = 1 Then

                    ' Each flagged object becomes a line such as "#3: " followed by its list text,
                    ' numbered from 1. The list item is read at the same index as the grid row.
                    str = "#" + CStr(contgraf + 1) + ": " + ListBoxOggetti.Items(contgraf)


                    elenco += str + ControlChars.CrLf
                End If

            Next

            ' A thumbnail is saved only if at least one object is flagged. The button is disabled
            ' until the thumbnail form has been refreshed, and the counter is raised first, so 6
            ' becomes 7 and the files are named Im000007.
            If elenco <> "" Then

                PulsCreaMiniatura.Enabled = False
                NumeroProgressivoMiniature += 1

                ' The PNG path is built with backslashes and then converted to
                ' IO.Path.DirectorySeparatorChar for the running platform.
                PictureBox1.Image.Save(Replace(CartellaMiniature + "\Im" + Format(NumeroProgressivoMiniature, "000000") + ".png", "\", IO.Path.DirectorySeparatorChar), Imaging.ImageFormat.Png)


                ' The text file shares the image's base name. Append is False, so an existing file
                ' of that name is overwritten.
                My.Computer.FileSystem.WriteAllText(CartellaMiniature + "\Im" + Format(NumeroProgressivoMiniature, "000000") + ".txt", elenco, False)


                ' The selection is cleared to -1 before EvidenziaSelezione, so no thumbnail is
                ' highlighted when MostraMiniature reloads the view.
                FrmMiniature.Show()
                FrmMiniature.IndicePBoxSel = -1
                FrmMiniature.EvidenziaSelezione()
                FrmMiniature.MostraMiniature(2)
                FrmMiniature.Focus()
                PulsCreaMiniatura.Enabled = True

            End If
        End If


    End Sub

    Private Sub GraficoSuccessioneToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GraficoSuccessioneToolStripMenuItem.Click
        FrmSuccessione.Show()
        FrmSuccessione.TextBoxInput.Focus()
    End Sub

    Private Sub IntornoToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles IntornoToolStripMenuItem.Click
        FrmIntorno.Show()
        FrmIntorno.TextBoxP.Focus()
    End Sub

    Private Sub SommeParzialiToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SommeParzialiToolStripMenuItem.Click
        FrmSommeParziali.Show()
        FrmSommeParziali.TextBox_a.Focus()
    End Sub


    ''' <summary>
    ''' For a SOMME PARZIALI row, the term from column 11 has every lowercase x replaced by k, since
    ''' the table takes a term in k: 1/x^2 becomes 1/k^2. Column 12 gives the start index j.
    ''' Otherwise the term is empty and j is "1".
    ''' </summary>
    Private Sub TabellaSommeParzialiToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TabellaSommeParzialiToolStripMenuItem.Click, Tab5ToolStripMenuItem.Click
        Dim indice As Integer
        Dim a, j As String
        a = ""
        j = "1"

        indice = ListBoxOggetti.SelectedIndex
        If indice > -1 Then
            If DataGridOggetti.Item(7, indice).Value = "SOMME PARZIALI" Then
                a = DataGridOggetti.Item(11, indice).Value
                a = Replace(a, "x", "k")
                j = DataGridOggetti.Item(12, indice).Value
            End If
        End If
        FrmTabellaSommeParziali.ComboBox1.SelectedIndex = 4 'sinexax
        FrmTabellaSommeParziali.TextBoxA.Text = a
        FrmTabellaSommeParziali.TextBoxJ.Text = j

        FrmTabellaSommeParziali.TextBoxA.SelectionStart = Len(a)

        FrmTabellaSommeParziali.Show()
        FrmTabellaSommeParziali.TextBoxA.Focus()

    End Sub

    Private Sub CentroPuntoToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CentroPuntoToolStripMenuItem.Click
        FrmCircCentroPunto.Show()
        FrmCircCentroPunto.TextBox_a.Focus()
    End Sub

    Private Sub CurvaPolareToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CurvaPolareToolStripMenuItem.Click
        FrmCurvaPolare.Show()
        FrmCurvaPolare.TextBoxR.Focus()
    End Sub


    Private Sub DiagrammaDelleOrbiteX0ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DiagrammaDelleOrbiteX0ToolStripMenuItem.Click
        FrmDiagrammaOrbiteX0.Show()
        FrmDiagrammaOrbiteX0.TextBox_a.Focus()
    End Sub


    ''' <summary>
    ''' Prefills only from a GRAF object's formula in column 11. Any other case sets an empty
    ''' string.
    ''' </summary>
    Private Sub PlurirettangoloToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PlurirettangoloToolStripMenuItem.Click
        Dim indice As Integer
        Dim a As String
        a = ""
        indice = ListBoxOggetti.SelectedIndex
        If indice > -1 Then
            If DataGridOggetti.Item(7, indice).Value = "GRAF" Then
                a = DataGridOggetti.Item(11, indice).Value
            End If
        End If

        FrmPlurirettangolo.Show()
        FrmPlurirettangolo.TextBox_a.Text = a
        FrmPlurirettangolo.TextBox_a.SelectionStart = Len(a)
        FrmPlurirettangolo.TextBox_a.Focus()
    End Sub


    ''' <summary>
    ''' A PLURIRETTANGOLO row fills the function, x min, x max and n. A GRAF row fills only the
    ''' function. With neither, the text boxes are not written, so they keep whatever the form
    ''' already held.
    ''' </summary>
    Private Sub TabellaSommeRiemannToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TabellaSommeRiemannToolStripMenuItem.Click, Tab6ToolStripMenuItem.Click
        With FrmTabellaSommeRiemann
            Dim indice As Integer
            indice = ListBoxOggetti.SelectedIndex
            If indice > -1 Then
                If DataGridOggetti.Item(7, indice).Value = "PLURIRETTANGOLO" Then
                    .TextBox_a.Text = DataGridOggetti.Item(8, indice).Value    'funzione
                    .TextBoxMin.Text = DataGridOggetti.Item(9, indice).Value   'x min
                    .TextBoxMax.Text = DataGridOggetti.Item(11, indice).Value   'x max
                    .TextBoxN.Text = DataGridOggetti.Item(12, indice).Value     'n

                ElseIf DataGridOggetti.Item(7, indice).Value = "GRAF" Then
                    .TextBox_a.Text = DataGridOggetti.Item(11, indice).Value    'funzione
                End If
            End If


            ' Places the caret at the end of whatever text the box ends up with, including text
            ' left from before.
            .TextBox_a.SelectionStart = Len(.TextBox_a.Text)

            .ComboBox1.SelectedIndex = 4  'sinexax
            .Show()
            .TextBox_a.Focus()
        End With
    End Sub


    ''' <summary>
    ''' Stores the current view as the reset target and zeroes Tx and Ty. The bounds are kept as
    ''' strings with up to twelve decimals and no trailing zeros: 2 gives "2" and 1/3 gives
    ''' "0.333333333333".
    ''' </summary>
    Private Sub PulsSet_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PulsSet.Click
        Tx = 0
        Ty = 0

        ResetX1 = Format(x1, "0.############")
        ResetX2 = Format(x2, "0.############")
        ResetY1 = Format(y1, "0.############")
        ResetY2 = Format(y2, "0.############")
        ResetNGradX = NumGradX
        ResetNGradY = NumGradY

    End Sub

    ''' <summary>
    ''' Process.Start opens the PDF through the shell's file association. Any error, such as a
    ''' missing file or no associated viewer, jumps to errore.
    ''' </summary>
    Private Sub DomandeToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DomandeToolStripMenuItem.Click
        On Error GoTo errore

        ' Exit Sub keeps the success path from falling through into the error message.
        Process.Start(AppPath & "\FAQ.pdf")
        Exit Sub

errore:

        MsgBox("File non accessibile." + ControlChars.NewLine + ControlChars.NewLine + "Possibili cause:" + ControlChars.NewLine + "    - Adobe Reader non installato" + ControlChars.NewLine + "    - File FAQ.pdf non trovato")

    End Sub

    ''' <summary>
    ''' The data-entry forms from here to the regression entries focus their DataGridView1, because
    ''' their input is a table of points rather than a text box.
    ''' </summary>
    Private Sub SplineToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SplineToolStripMenuItem.Click
        FrmSpline.Show()
        FrmSpline.DataGridView1.Focus()
    End Sub

    Private Sub SemipianoMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SemipianoMenuItem.Click
        FrmSemipiano.Show()
        FrmSemipiano.TextBox_a.Focus()
    End Sub

    Private Sub GraficoDispersioneToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GraficoDispersioneToolStripMenuItem.Click
        FrmGraficoDispersione.Show()
        FrmGraficoDispersione.DataGridView1.Focus()
    End Sub

    ''' <summary>
    ''' Each regression entry opens its own form. None of them reads the selected object.
    ''' </summary>
    Private Sub RettaRegresToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RettaRegresToolStripMenuItem.Click
        FrmRegressioneLineare.Show()
        FrmRegressioneLineare.DataGridView1.Focus()
    End Sub

    Private Sub ParabolaRegresToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ParabolaRegresToolStripMenuItem.Click
        FrmParabolaRegressione.Show()
        FrmParabolaRegressione.DataGridView1.Focus()
    End Sub

    Private Sub RegresEspToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RegresEspToolStripMenuItem.Click
        FrmRegressioneEsponenziale.Show()
        FrmRegressioneEsponenziale.DataGridView1.Focus()
    End Sub

    Private Sub RegresLogToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RegresLogToolStripMenuItem.Click
        FrmRegressioneLogaritmica.Show()
        FrmRegressioneLogaritmica.DataGridView1.Focus()
    End Sub

    Private Sub CubicaRegresToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CubicaRegresToolStripMenuItem.Click
        FrmCubicaRegressione.Show()
        FrmCubicaRegressione.DataGridView1.Focus()
    End Sub

    Private Sub RegresFPotToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RegresFPotToolStripMenuItem.Click
        FrmRegressioneFunzionePotenza.Show()
        FrmRegressioneFunzionePotenza.DataGridView1.Focus()
    End Sub

    Private Sub PendenzaToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PendenzaToolStripMenuItem.Click
        FrmRettaPendenza.Show()
        FrmRettaPendenza.TextBoxM.Focus()
    End Sub


    ''' <summary>
    ''' For a CURVAINT4 row, columns 8, 9 and 11 give f(t,x), the start time and the number of
    ''' intervals. Column 12 packs the initial value a and x0 as "a;x0". Other kinds leave the
    ''' form's text boxes as they were.
    ''' </summary>
    Private Sub TabellaCurvaIntegrale1ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TabellaCurvaIntegrale1ToolStripMenuItem.Click, Tab7ToolStripMenuItem.Click
        With FrmTabellaEDOPrimoOrd
            Dim indice As Integer
            indice = ListBoxOggetti.SelectedIndex
            If indice > -1 Then
                If DataGridOggetti.Item(7, indice).Value = "CURVAINT4" Then

                    .TextBox_b.Text = DataGridOggetti.Item(8, indice).Value     'f(t,x)
                    .TextBox_d.Text = DataGridOggetti.Item(9, indice).Value     't inizio intervallo
                    .TextBox_e.Text = DataGridOggetti.Item(11, indice).Value     'n intervalli

                    Dim str As String
                    Dim i As Integer

                    str = DataGridOggetti.Item(12, indice).Value     'a (valore iniziale) e x0

                    ' i is the length before the semicolon: for "0;1.5", InStr gives 2, i = 1,
                    ' TextBox_f gets "0" and TextBox_x0 gets Mid(str,3) = "1.5". Without a
                    ' semicolon, i is -1 and Mid throws.
                    i = InStr(str, ";") - 1
                    .TextBox_f.Text = Mid(str, 1, i)
                    .TextBox_x0.Text = Mid(str, i + 2)      'x0

                End If

            End If

            ' Places the caret at the end of the f(t,x) text before the form is shown and focused.
            .TextBox_b.SelectionStart = Len(.TextBox_b.Text)
            .ComboBox1.SelectedIndex = 4 ' sinexax
            .Show()
            .TextBox_b.Focus()
        End With

    End Sub
End Class
