' Menu handlers that fill secondary windows from the selected object, reset the drawing, show,
' hide or close auxiliary windows, and open .fdx files. The selected object is read from the
' DataGridOggetti row whose index matches ListBoxOggetti.SelectedIndex. Column 7 holds a type tag,
' and columns 8, 9, 11 and 12 hold values, some stored as pairs joined by ";". Each New or Open
' command first checks FileFDXSalvato and may ask to save. It then continues only when the user
' declines, or when Salva or DialogoSalva reports success.
Option Explicit On
Imports System.Math
Imports System.Drawing.Drawing2D
Imports Microsoft.Win32

Partial Public Class FrmGrafico
    Inherits System.Windows.Forms.Form

#Region "Definizioni"
#Region "Procedure riguardanti le Funzioni Definite"


#Region "Invocazione funzioni definite"

    ''' <summary>
    ''' Loads the selected row into the window only when its tag is "CURVAINT5"; otherwise the
    ''' window opens with whatever its boxes already hold. Here p is the position of ";" minus one,
    ''' so "1;2" gives p=1, Mid(d,1,1)="1" and Mid(d,3)="2".
    ''' </summary>
    Private Sub TabellaCurvaIntegrale2ToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tab8ToolStripMenuItem.Click, TabellaCurvaIntegrale2ToolStripMenuItem.Click
        Dim p As Integer, i As Integer, d As String
        With FrmTabellaEdoSecondoOrd
            i = ListBoxOggetti.SelectedIndex
            ' Relies on the list item index and the grid row index referring to the same object.
            If i > -1 AndAlso DataGridOggetti.Item(7, i).Value = "CURVAINT5" Then
                .TextBox_b.Text = DataGridOggetti.Item(8, i).Value
                d = DataGridOggetti.Item(9, i).Value
                p = InStr(d, ";") - 1
                .TextBox_c.Text = Mid(d, 1, p)
                .TextBox_d.Text = Mid(d, p + 2)
                .TextBox_e.Text = DataGridOggetti.Item(11, i).Value
                d = DataGridOggetti.Item(12, i).Value
                p = InStr(d, ";") - 1
                .TextBox_f.Text = Mid(d, 1, p)
                .TextBox_x0.Text = Mid(d, p + 2)
            End If
            ' The caret is placed at the end of the text, and the combo index is set on every
            ' call, whether or not a row was loaded.
            .TextBox_b.SelectionStart = Len(.TextBox_b.Text)
            .ComboBox1.SelectedIndex = 4
            .Show()
            .TextBox_b.Focus()
        End With
    End Sub

    ''' <summary>
    ''' Accepts the three tags CURVAINT1, CURVAINT2 and CURVAINT3. Unlike the previous handler, p is
    ''' the position of ";" itself, so "3;5" gives p=2, Mid(d,1,1)="3" and Mid(d,3)="5".
    ''' </summary>
    Private Sub TabellaCurvaIntegraleToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles TabellaCurvaIntegraleToolStripMenuItem.Click, Tab9ToolStripMenuItem.Click
        Dim p As Integer, i As Integer, d As String
        With FrmTabellaCurvaIntegrale
            i = ListBoxOggetti.SelectedIndex
            If i > -1 AndAlso (DataGridOggetti.Item(7, i).Value = "CURVAINT1" Or DataGridOggetti.Item(7, i).Value = "CURVAINT2" Or DataGridOggetti.Item(7, i).Value = "CURVAINT3") Then
                d = DataGridOggetti.Item(8, i).Value
                p = InStr(d, ";")
                .TextBox_a.Text = Mid(d, 1, p - 1)
                .TextBox_b.Text = Mid(d, p + 1)

                d = DataGridOggetti.Item(9, i).Value
                p = InStr(d, ";")
                .TextBox_c.Text = Mid(d, 1, p - 1)
                .TextBox_d.Text = Mid(d, p + 1)
                .TextBox_e.Text = DataGridOggetti.Item(11, i).Value
                d = DataGridOggetti.Item(12, i).Value
                p = InStr(d, ";")
                ' Column 12 may hold a single value. "7" gives TextBox_f "7" and TextBox_t0 "0".
                If p > 0 Then
                    .TextBox_f.Text = Mid(d, 1, p - 1)
                    .TextBox_t0.Text = Mid(d, p + 1)
                Else
                    .TextBox_f.Text = d
                    .TextBox_t0.Text = "0"
                End If

            End If
            .ComboBox1.SelectedIndex = 4
            .TextBox_a.SelectionStart = Len(.TextBox_a.Text)
            .Show()
            .TextBox_a.Focus()
        End With
    End Sub

#End Region

#End Region
#End Region
#Region "Oggetti di testo ed espressione"

    ''' <summary>
    ''' For a selected PUNTO object, pre-fills both coordinates and moves focus to the text box.
    ''' Otherwise the window opens empty with focus on the abscissa.
    ''' </summary>
    Private Sub TestoToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TestoToolStripMenuItem.Click
        Dim Ascissa, Ordinata As String, i As Integer
        i = ListBoxOggetti.SelectedIndex
        If i > -1 AndAlso DataGridOggetti.Item(7, i).Value = "PUNTO" Then
            Ascissa = DataGridOggetti.Item(8, i).Value
            Ordinata = DataGridOggetti.Item(9, i).Value
            FrmTesto.TextBoxAscissa.Text = Ascissa
            If InStr(Ordinata, "x") > 0 Then
                ' Every "x" in the ordinate (case-sensitive) is replaced by the bracketed
                ' abscissa. Abscissa "2" and ordinate "x^2" give "(2)^2".
                Ordinata = Replace(Ordinata, "x", "(" & Ascissa & ")")
            End If
            FrmTesto.TextBoxOrdinata.Text = Ordinata
            FrmTesto.Show()
            FrmTesto.TextBoxTesto.Focus()
        Else
            FrmTesto.Show()
            FrmTesto.TextBoxAscissa.Focus()
        End If
    End Sub

    Private Sub EspressioneToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EspressioneToolStripMenuItem.Click
        FrmEspressione.Show()
        FrmEspressione.TextBoxAscissa.Focus()
    End Sub

#End Region
#Region "Nuovo e Chiudi finestre"

    Private Sub ChiudiFinestreToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChiudiFinestreToolStripMenuItem.Click
        ChiudiTutteLeFinestre()
    End Sub

    ''' <summary>
    ''' With n = 0, everything is reset, including the view: axes from -4 to 4, 8 graduations,
    ''' default labels and aspect option. Any other n keeps the view and clears only objects,
    ''' parameters and slider windows, and resets continuity and point count.
    ''' </summary>
    Private Sub RipristinaCondizioniIniziali(n As Integer)
        cont_grafici = 0
        VecchioIndice = -1
        ListBoxOggetti.Items.Clear()
        PictureBox2.BackColor = Me.BackColor
        DataGridOggetti.Rows.Clear()

        ' Slider windows are closed together with the parameter grid and count they work with.
        FrmSliderBar1.Close()
        FrmSliderBar2.Close()
        FrmSliderBar3.Close()
        FrmSliderBar4.Close()
        FrmDefFunz.DataGridParametri.Rows.Clear()
        NumeroParametri = 0

        If n = 0 Then
            rapporto_aspetto = 0
            NumGradX = 8
            NumGradY = 8
            EtichetteGraduazioni = 2
            ' The variables and the settings boxes get the same values, so the settings window
            ' matches the drawing state.
            x1 = -4 : x2 = 4 : y1 = -4 : y2 = 4
            Tx = 0 : Ty = 0
            With FrmImpostazioni
                .TextBoxX1.Text = -4
                .TextBoxX2.Text = 4
                .TextBoxY1.Text = -4
                .TextBoxY2.Text = 4
                .TextBoxNGraduazioniX.Text = 8
                .TextBoxNGraduazioniY.Text = 8
                .RadioButton1.Checked = True
                .RadioButtonEtichetteMedie.Checked = True
                .TextBoxEtichettaX.Text = "x"
                .TextBoxEtichettaY.Text = "y"
            End With
            CheckBox1.Checked = False
        End If
        With FrmImpostazioni
            .CheckBoxContinuità.Checked = True
            .TextBoxNumPunti.Text = 200
        End With
        ' These mirror the checkbox and text box set just above: continuity on, 200 points.
        TestContinuità = 1
        n_punti = 200
        Me.Text = "EffeDiX 9"
        NomeFileFDX = ""
        ' Runs after the ranges and title are reset, so it works with the new values.
        Ridimensiona()
        ' A fresh document counts as saved, so the next New or Open does not prompt.
        FileFDXSalvato = True
        ' These items act on a selected object; after the list is cleared, none is selected.
        CopiaFunzioneContextMenuItem.Enabled = False
        TabulaFunzioneContextMenuItem.Enabled = False
        ColoreContextMenuItem.Enabled = False
        SpessoreContextMenuItem.Enabled = False
        TratteggioContextMenuItem.Enabled = False
        RenderingContextMenuItem.Enabled = False
        ApriFinestraOggettoContextMenuItem.Enabled = False
        EliminaContextMenuItem.Enabled = False
    End Sub

    ''' <summary>
    ''' No resets without saving. Yes saves to the known file, or asks for a name through
    ''' DialogoSalva, and resets only if saving succeeded. Cancel leaves everything unchanged.
    ''' </summary>
    Private Sub NuovoToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NuovoToolStripMenuItem.Click
        If Not FileFDXSalvato Then
            ' The message box sits between SliderTopMostFalse and SliderTopMostTrue, so the slider
            ' state is restored whatever the answer.
            SliderTopMostFalse()
            Dim risp As MsgBoxResult = MsgBox("Salvare le modifiche effettuate?", MsgBoxStyle.Exclamation + MsgBoxStyle.YesNoCancel)
            SliderTopMostTrue()
            If risp = MsgBoxResult.No Then
                RipristinaCondizioniIniziali(0)
            ElseIf risp <> MsgBoxResult.Cancel Then
                If NomeFileFDX <> "" Then
                    If Salva(NomeFileFDX) Then RipristinaCondizioniIniziali(0)
                Else
                    DialogoSalva()
                    If FileFDXSalvato Then RipristinaCondizioniIniziali(0)
                End If
            End If
        Else
            RipristinaCondizioniIniziali(0)
        End If
    End Sub

    ''' <summary>
    ''' Records in Tag whether each of the three windows is visible, then hides every open form
    ''' except FrmGrafico. MostraFinestreAperte reads those tags, so it must follow this call.
    ''' </summary>
    Private Sub NascondiFinestreAperte()
        Dim frm As Form
        For Each frm In My.Application.OpenForms
            If frm.Name = "FrmDefFunz" Then
                If frm.Visible Then
                    frm.Tag = "visibile"
                Else
                    frm.Tag = ""
                End If
            End If
            If frm.Name = "FrmImpostazioni" Then
                If frm.Visible Then
                    frm.Tag = "visibile"
                Else
                    frm.Tag = ""
                End If
            End If
            If frm.Name = "FrmCronologia" Then
                If frm.Visible Then
                    frm.Tag = "visibile"
                Else
                    frm.Tag = ""
                End If
            End If
            ' The three tagged windows are hidden here as well, after their visibility was
            ' recorded.
            If frm.Name <> "FrmGrafico" Then
                frm.Visible = False
            End If
        Next
    End Sub

    ''' <summary>
    ''' Only the three tagged windows honour their saved visibility; each tag is cleared once used.
    ''' </summary>
    Private Sub MostraFinestreAperte()
        Dim frm As Form
        For Each frm In My.Application.OpenForms
            If frm.Name = "FrmDefFunz" Then
                If frm.Tag = "visibile" Then
                    frm.Visible = True
                    frm.Tag = ""
                End If
            ElseIf frm.Name = "FrmImpostazioni" Then
                If frm.Tag = "visibile" Then
                    frm.Visible = True
                    frm.Tag = ""
                End If
            ElseIf frm.Name = "FrmCronologia" Then
                If frm.Tag = "visibile" Then
                    frm.Visible = True
                    frm.Tag = ""
                End If
            Else
                ' Every other open form, FrmGrafico included, is made visible, even if it was
                ' hidden before NascondiFinestreAperte ran.
                frm.Visible = True
            End If
        Next


    End Sub

    ''' <summary>
    ''' Names are copied first because closing a form removes it from OpenForms, which would shift
    ''' the indices during the second loop.
    ''' </summary>
    Private Sub ChiudiTutteLeFinestre()
        Dim Nome As String, i As Integer
        ' VB array bounds are upper bounds, so this holds Count + 1 entries; only the first n_form
        ' are filled.
        Dim Contenitore(My.Application.OpenForms.Count) As String


        Dim n_form As Integer = My.Application.OpenForms.Count
        For i = 0 To n_form - 1
            Contenitore(i) = My.Application.OpenForms.Item(i).Name
        Next i

        For i = 0 To n_form - 1
            Nome = Contenitore(i)
            ' Keeps FrmGrafico, FrmAltreFunzioni, FrmMostraImmagine and any form whose first 12
            ' characters are "FrmSliderBar".
            If Nome <> "FrmGrafico" And Nome <> "FrmAltreFunzioni" And Mid(Nome, 1, 12) <> "FrmSliderBar" And Nome <> "FrmMostraImmagine" Then
                My.Application.OpenForms.Item(Contenitore(i)).Close()
            End If
        Next
    End Sub

    ''' <summary>
    ''' Same save prompt as NuovoToolStripMenuItem_Click, but resets with n = 1, so the current view
    ''' settings are kept.
    ''' </summary>
    Private Sub Nuovo1ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Nuovo1ToolStripMenuItem.Click
        If Not FileFDXSalvato Then
            SliderTopMostFalse()
            Dim risp As MsgBoxResult = MsgBox("Salvare le modifiche effettuate?", MsgBoxStyle.Exclamation + MsgBoxStyle.YesNoCancel)
            SliderTopMostTrue()
            If risp = MsgBoxResult.No Then
                RipristinaCondizioniIniziali(1)
            ElseIf risp <> MsgBoxResult.Cancel Then
                If NomeFileFDX <> "" Then
                    If Salva(NomeFileFDX) Then RipristinaCondizioniIniziali(1)
                Else
                    DialogoSalva()
                    If FileFDXSalvato Then RipristinaCondizioniIniziali(1)
                End If
            End If
        Else
            RipristinaCondizioniIniziali(1)
        End If
    End Sub

#End Region
#Region "Apri file *.fdx"

    ''' <summary>
    ''' Same save prompt as the New commands. The file dialog appears only after a successful save
    ''' or when the user declines to save.
    ''' </summary>
    Private Sub ApriToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ApriToolStripMenuItem.Click
        If Not FileFDXSalvato Then
            SliderTopMostFalse()
            Dim risp As MsgBoxResult = MsgBox("Salvare le modifiche effettuate?", MsgBoxStyle.Exclamation + MsgBoxStyle.YesNoCancel)
            SliderTopMostTrue()
            If risp = MsgBoxResult.No Then
                DialogoApri()
            ElseIf risp <> MsgBoxResult.Cancel Then
                If NomeFileFDX <> "" Then
                    If Salva(NomeFileFDX) Then DialogoApri()
                Else
                    DialogoSalva()
                    If FileFDXSalvato Then DialogoApri()
                End If
            End If
        Else
            DialogoApri()
        End If
    End Sub

    ''' <summary>
    ''' The file is loaded only when the dialog returns OK; Cancel leaves the current document
    ''' untouched. FileName is cleared so no earlier name is preselected.
    ''' </summary>
    Private Sub DialogoApri()
        SliderTopMostFalse()
        With OpenFileDialog1
            .Filter = "*.fdx|*.fdx"
            .RestoreDirectory = False
            .DefaultExt = "fdx"
            .FileName = ""
            If .ShowDialog = Windows.Forms.DialogResult.OK Then
                ApriFileFDX(.FileName)
            End If
        End With
        SliderTopMostTrue()
    End Sub

#End Region

End Class
