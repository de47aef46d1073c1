' Shows the .png files of FrmGrafico.CartellaMiniature as a grid of square thumbnails in Panel1,
' lets the user select one, open it with its companion .txt text in FrmMostraImmagine, and delete
' one or all of them. MostraMiniature rebuilds the whole grid from disk each time, and a
' PictureBox's position in Panel1.Controls is the index kept in IndicePBoxSel, so a selection
' survives a rebuild only while the file order stays the same. EvidenziaSelezione draws the
' selection border straight onto the panel, so the handlers that rebuild on resize, on a size
' change or after a single deletion call it last, after ScrollFinoASelezione.
Imports System.IO

Public Class FrmMiniature

    ''' <summary>
    ''' Set to True by the first double-click; from then on a single click also loads the clicked
    ''' image into the viewer.
    ''' </summary>
    Public FrmMostraImmagineAperto As Boolean = False
    ''' <summary>
    ''' Path of the image last loaded into the viewer; the single delete refuses this file.
    ''' </summary>
    Public FileAperto As String = ""
    ''' <summary>
    ''' Index in Panel1.Controls of the selected thumbnail, or -1 when nothing is selected.
    ''' </summary>
    Public IndicePBoxSel As Integer = -1
    ''' <summary>
    ''' Index whose border EvidenziaSelezione erases before drawing the new one.
    ''' </summary>
    Private IndicePBoxSelPrec As Integer = -1
    ''' <summary>
    ''' Size at the last rebuild, so ResizeEnd can ignore a plain move of the form.
    ''' </summary>
    Private FrmSize As Size
    ''' <summary>
    ''' Side in pixels of each square thumbnail, changed by the size menu items; G draws directly on
    ''' Panel1.
    ''' </summary>
    Private PictureWidth As Integer = 120, G As Graphics
    ''' <summary>
    ''' rect is 2 pixels larger than a thumbnail so its border surrounds it; penna1 draws the border
    ''' and penna0, in the background colour, paints over an old one.
    ''' </summary>
    Private rect As Rectangle, penna1 As New Pen(Color.Gray, 2)
    Private penna0 As New Pen(SystemColors.Control, 2)

    ''' <summary>
    ''' Closing the thumbnail window also closes the viewer.
    ''' </summary>
    Private Sub FrmMiniature_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        FrmMostraImmagine.Close()
    End Sub

    ''' <summary>
    ''' rect and FrmSize must be ready before the first resize or highlight uses them.
    ''' </summary>
    Private Sub FrmMiniature_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        G = Panel1.CreateGraphics
        rect.Width = PictureWidth + 2
        rect.Height = PictureWidth + 2
        FrmSize = Me.Size
    End Sub

    ''' <summary>
    ''' Rebuilds the grid: frees old images and controls, then adds one PictureBox per .png in path
    ''' order. The local IndicePBoxSel here hides the field, so the field's selection is not
    ''' changed; the local just counts the added thumbnails and ends at the last one's index. Any
    ''' error ends the method without a message.
    ''' </summary>
    Public Sub MostraMiniature(ByVal modalità As Integer)
        Dim File As String, Tg As String, IndicePBoxSel As Integer = -1
        Dim Ix As Integer, PBox1 As PictureBox, fle As FileInfo
        Dim ImgSorgente As Image, X As Integer = 10, Y As Integer = 10

        On Error GoTo L0

        ' Clears any border drawn earlier, since borders are not part of the controls being
        ' removed.
        G.Clear(SystemColors.Control)

        ' Goes backwards so disposing a control does not shift the ones still to be visited; each
        ' thumbnail's image is freed first.
        For i As Integer = Panel1.Controls.Count - 1 To 0 Step -1
            Dim PBoxVecchia As PictureBox = TryCast(Panel1.Controls(i), PictureBox)
            If PBoxVecchia IsNot Nothing AndAlso PBoxVecchia.Image IsNot Nothing Then PBoxVecchia.Image.Dispose()
            Panel1.Controls(i).Dispose()
        Next
        Panel1.Controls.Clear()
        Invalidate()
        ' The title shows only the text after the last backslash, for example "Miniature - foto"
        ' for C:\dati\foto; with no backslash Ix is 0 and the whole path is shown.
        Ix = InStrRev(FrmGrafico.CartellaMiniature, "\")
        Me.Text = "Miniature - " & Mid(FrmGrafico.CartellaMiniature, Ix + 1)

        If Not My.Computer.FileSystem.DirectoryExists(FrmGrafico.CartellaMiniature) Then
            MsgBox("La cartella " & FrmGrafico.CartellaMiniature & " non esiste", MsgBoxStyle.Critical)
            Me.Close()
            Exit Sub
        End If

        For Each File In Directory.GetFiles(FrmGrafico.CartellaMiniature).OrderBy(Function(s) s)
            fle = New FileInfo(File)
            If fle.Extension = ".png" Then
                PBox1 = New PictureBox
                PBox1.SizeMode = PictureBoxSizeMode.Zoom
                ' The source image is read only to make the thumbnail and is disposed right after,
                ' so the file is not held open by the grid.
                ImgSorgente = Image.FromFile(fle.FullName)
                PBox1.Image = ImgSorgente.GetThumbnailImage(PictureWidth, PictureWidth, Nothing, New System.IntPtr)
                ' Wraps before placing: with PictureWidth 120 and a 400-pixel panel, thumbnails go
                ' at X 10, 140 and 270 (270+120=390 fits), and the next one moves to X 10, Y 140.
                If X + PictureWidth > Panel1.Width Then X = 10 : Y += PictureWidth + 10
                ImgSorgente.Dispose()

                PBox1.Left = X
                PBox1.Top = Y
                PBox1.Width = PictureWidth
                PBox1.Height = PictureWidth
                PBox1.Visible = True
                ' The Tag holds the full path, used later to open, read or delete the file.
                PBox1.Tag = fle.FullName
                Me.Controls.Item("Panel1").Controls.Add(PBox1)
                IndicePBoxSel += 1
                AddHandler PBox1.MouseDown, New MouseEventHandler(AddressOf MouseDownImage)

                ' DoEvents lets the form paint each thumbnail as it is added.
                X += PictureWidth + 10 : Application.DoEvents()
            End If
        Next File

        FrmGrafico.NumeroProgressivoMiniature = 0
        ' Reads a six-digit number from the last file's name: for a path ending in "000123.png"
        ' the six characters starting ten from the end give 123. A name without digits there
        ' raises an error, which the handler swallows.
        If IndicePBoxSel > -1 Then
            Tg = Me.Controls.Item("Panel1").Controls(IndicePBoxSel).Tag
            FrmGrafico.NumeroProgressivoMiniature = CInt(Mid(Tg, Len(Tg) - 9, 6))
        End If

        ' Mode 2 scrolls to the last thumbnail; mode 1 leaves the scroll position alone.
        If modalità = 2 Then
            Panel1.ScrollControlIntoView(Me.Controls.Item("Panel1").Controls(IndicePBoxSel))
        End If

L0:
    End Sub

    Private Sub ScrollFinoASelezione()
        If IndicePBoxSel > -1 Then Panel1.ScrollControlIntoView(Me.Controls.Item("Panel1").Controls(IndicePBoxSel))
    End Sub

    ''' <summary>
    ''' Recreates the Graphics each time so it matches the panel's current state, paints over the
    ''' old border with the background pen, then draws the new one. Locations are read from the
    ''' controls, so after a scroll the border follows the thumbnail.
    ''' </summary>
    Public Sub EvidenziaSelezione()
        Dim p As Point

        On Error GoTo L0

        Application.DoEvents()
        If G IsNot Nothing Then G.Dispose()
        G = Panel1.CreateGraphics
        rect.Width = PictureWidth + 2
        rect.Height = PictureWidth + 2

        If IndicePBoxSelPrec > -1 Then
            p = Me.Controls.Item("Panel1").Controls(IndicePBoxSelPrec).Location
            rect.X = p.X - 1
            rect.Y = p.Y - 1
            G.DrawRectangle(penna0, rect)
        End If

        If IndicePBoxSel > -1 Then
            p = Me.Controls.Item("Panel1").Controls(IndicePBoxSel).Location
            rect.X = p.X - 1
            rect.Y = p.Y - 1
            G.DrawRectangle(penna1, rect)
        End If

    Exit Sub

L0:
        MsgBox("Si è verificato un errore nella gestione delle miniature [EvidenziaSelezione()]", MsgBoxStyle.Critical)

    End Sub

    ''' <summary>
    ''' The order matters: the border is moved before IndicePBoxSelPrec is updated, so the next call
    ''' erases this one.
    ''' </summary>
    Private Sub MouseDownImage(ByVal sender As Object, ByVal e As MouseEventArgs)
        Dim imgAperta As Image

        IndicePBoxSel = Me.Controls.Item("Panel1").Controls.IndexOf(sender)

        FrmMostraImmagine.IndiceImmagine = IndicePBoxSel
        EvidenziaSelezione()
        IndicePBoxSelPrec = IndicePBoxSel

        If Not File.Exists(sender.Tag) Then
            MsgBox("Il file " + sender.Tag + " non esiste", MsgBoxStyle.Critical)
            Me.Close() : Exit Sub
        End If

        ' A double-click first raises a single-click MouseDown, so the first branch runs only once
        ' the viewer has been opened. It assumes the viewer already holds an image.
        If e.Clicks = 1 And FrmMostraImmagineAperto Then
            FrmMostraImmagine.PictureBox1.Image.Dispose()

            FileAperto = sender.Tag

            imgAperta = Image.FromFile(sender.Tag)

            LeggeFileTxt(sender.tag)

            FrmMostraImmagine.Text = sender.tag
            FrmMostraImmagine.PictureBox1.Image = imgAperta
            FrmMostraImmagine.Focus()
        End If

        ' A double-click opens the viewer; Image.FromFile keeps the file locked while it is shown.
        If e.Clicks = 2 Then
            FrmMostraImmagineAperto = True
            If FrmMostraImmagine.PictureBox1.Image IsNot Nothing Then FrmMostraImmagine.PictureBox1.Image.Dispose()

            FileAperto = sender.Tag

            imgAperta = Image.FromFile(sender.Tag)

            LeggeFileTxt(sender.tag)

            FrmMostraImmagine.Text = sender.tag
            FrmMostraImmagine.PictureBox1.Image = imgAperta
            FrmMostraImmagine.Show()
        End If

    End Sub

    ''' <summary>
    ''' Loads the text file beside the image into the viewer: for C:\m\a000123.png, Ix points at the
    ''' dot and the name becomes C:\m\a000123.txt. The text box is emptied first, so a missing .txt
    ''' leaves it blank.
    ''' </summary>
    Public Sub LeggeFileTxt(ByVal NomeFile As String)
        Dim fStrmReader As StreamReader, fStream As FileStream, Ix As Integer

        Ix = InStr(NomeFile, ".png")
        If Ix Then
            NomeFile = Mid(NomeFile, 1, Ix) & "txt"

            FrmMostraImmagine.TextBox1.Text = ""

            If File.Exists(NomeFile) Then
                fStream = New FileStream(NomeFile, FileMode.Open, FileAccess.Read)
                fStrmReader = New StreamReader(fStream)
                FrmMostraImmagine.TextBox1.Text = fStrmReader.ReadToEnd
                fStrmReader.Close() : fStream.Close()
            End If

        End If

    End Sub

    ''' <summary>
    ''' The static flags remember the previous window state, so the grid is rebuilt only when the
    ''' form becomes maximized or returns to normal; minimizing just records the state. DoEvents
    ''' lets the layout finish painting before the border is drawn on top.
    ''' </summary>
    Private Sub FrmMiniature_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize

        Static Maximized As Integer = 0, Minimized As Integer = 0, Normal As Integer = 1

        If Me.WindowState = FormWindowState.Minimized And Normal = 1 Then Maximized = 0 : Normal = 0 : Minimized = 1
        If Me.WindowState = FormWindowState.Minimized And Maximized = 1 Then Maximized = 0 : Normal = 0 : Minimized = 1

        If Me.WindowState = FormWindowState.Maximized And Normal = 1 Then Maximized = 1 : Normal = 0 : Minimized = 0 : MostraMiniature(1) : ScrollFinoASelezione() : Application.DoEvents() : EvidenziaSelezione()
        If Me.WindowState = FormWindowState.Normal And Maximized = 1 Then Minimized = 0 : Maximized = 0 : Normal = 1 : MostraMiniature(1) : ScrollFinoASelezione() : Application.DoEvents() : EvidenziaSelezione()

        If Me.WindowState = FormWindowState.Normal And Minimized = 1 Then Minimized = 0 : Normal = 1 : Maximized = 0 : MostraMiniature(1) : ScrollFinoASelezione() : Application.DoEvents() : EvidenziaSelezione()
        If Me.WindowState = FormWindowState.Maximized And Minimized = 1 Then Maximized = 1 : Minimized = 0 : Normal = 0 : MostraMiniature(1) : ScrollFinoASelezione() : Application.DoEvents() : EvidenziaSelezione()

    End Sub

    ''' <summary>
    ''' ResizeEnd also fires after a plain move, so the size check avoids a needless rebuild.
    ''' </summary>
    Private Sub FrmMiniature_ResizeEnd(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.ResizeEnd
        If FrmSize <> Me.Size Then
            MostraMiniature(1)
            ScrollFinoASelezione()
            EvidenziaSelezione()
            FrmSize = Me.Size
        End If
    End Sub

    Private Sub Panel1_Scroll(ByVal sender As Object, ByVal e As System.Windows.Forms.ScrollEventArgs) Handles Panel1.Scroll
        EvidenziaSelezione()
    End Sub

    ''' <summary>
    ''' Maps an index to its file path, with -1 giving an empty string.
    ''' </summary>
    Private Function FileSelezionato(ByVal i As Integer)
        On Error GoTo L0

        If i = -1 Then
            Return ""
        Else
            Return Me.Controls.Item("Panel1").Controls(i).Tag
        End If

    Exit Function

L0:
        MsgBox("Si è verificato un errore nella gestione delle miniature [FileSelezionato()]", MsgBoxStyle.Critical)

    End Function

    Private Sub EliminaToolStripButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles EliminaToolStripButton.Click
        Dim File As String, Ix As Integer

        ' Both buttons stay disabled while the delete runs, and every early exit enables them
        ' again.
        If IndicePBoxSel <> -1 Then

            FrmGrafico.PulsCreaMiniatura.Enabled = False
            EliminaToolStripButton.Enabled = False

            File = FileSelezionato(IndicePBoxSel)

            If Not System.IO.File.Exists(File) Then
                MsgBox("Il file " & File & " non esiste", MsgBoxStyle.Critical)
                FrmGrafico.PulsCreaMiniatura.Enabled = True
                EliminaToolStripButton.Enabled = True
                Exit Sub
            End If

            If File = FileAperto Then
                MsgBox("Il file è in uso", MsgBoxStyle.Exclamation)
                FrmGrafico.PulsCreaMiniatura.Enabled = True
                EliminaToolStripButton.Enabled = True
                Exit Sub
            End If

            ' The companion .txt is removed too; its name is derived as in LeggeFileTxt.
            My.Computer.FileSystem.DeleteFile(File)

            Ix = InStr(File, ".png")

            If Ix > 0 Then
                File = Mid(File, 1, Ix) & "txt"
                If System.IO.File.Exists(File) Then My.Computer.FileSystem.DeleteFile(File)
            End If

            ' The selection moves back one place, from 3 to 2 for example, or to -1 after deleting
            ' the first thumbnail; the border is moved before the rebuild, then redrawn once the
            ' grid is rebuilt.
            IndicePBoxSelPrec = IndicePBoxSel
            IndicePBoxSel -= 1

            EvidenziaSelezione()

            IndicePBoxSelPrec = IndicePBoxSel
            MostraMiniature(1)

            If IndicePBoxSel > -1 Then ScrollFinoASelezione()
            EvidenziaSelezione()

            FrmGrafico.PulsCreaMiniatura.Enabled = True
            EliminaToolStripButton.Enabled = True
        End If
    End Sub

    Private Sub EliminaTuttoToolStripButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles EliminaTuttoToolStripButton.Click
        If Not My.Computer.FileSystem.DirectoryExists(FrmGrafico.CartellaMiniature) Then
            MsgBox("La cartella " & FrmGrafico.CartellaMiniature & " non esiste", MsgBoxStyle.Critical)
            Me.Close()
            Exit Sub
        End If

        ' Nothing is deleted unless the user answers Yes.
        If MsgBox("    Eliminare tutte le miniature?", MsgBoxStyle.Question + MsgBoxStyle.YesNo) = MsgBoxResult.No Then Exit Sub

        For Each foundFile As String In Directory.GetFiles(FrmGrafico.CartellaMiniature)
            ' Only .txt and .png files are deleted, matched case-insensitively. Other files in the
            ' folder stay.
            ' A file still locked by the viewer stays.
            If Strings.Right(foundFile, 3).ToLower = "txt" Or Strings.Right(foundFile, 3).ToLower = "png" Then
                Try
                    My.Computer.FileSystem.DeleteFile(foundFile)
                Catch ex As IOException
                End Try
            End If
        Next

        ' The thumbnails are rebuilt with nothing selected, so both indexes go back to "none".
        IndicePBoxSel = -1 : IndicePBoxSelPrec = -1
        ' The grid is rebuilt from whatever files remain.
        MostraMiniature(1)

    End Sub

    ''' <summary>
    ''' The size items all follow this pattern: set the side, tick only their own item, rebuild,
    ''' then scroll to and highlight the same index, which still points to the same file because the
    ''' order is unchanged.
    ''' </summary>
    Private Sub X160ToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles X160ToolStripMenuItem.Click
        PictureWidth = 160
        X160ToolStripMenuItem.Checked = True
        X80ToolStripMenuItem.Checked = False
        X120ToolStripMenuItem.Checked = False
        X40ToolStripMenuItem.Checked = False
        X200ToolStripMenuItem.Checked = False
        MostraMiniature(1)
        If IndicePBoxSel > -1 Then ScrollFinoASelezione()
        EvidenziaSelezione()
    End Sub

    Private Sub X120ToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles X120ToolStripMenuItem.Click
        PictureWidth = 120
        X120ToolStripMenuItem.Checked = True
        X80ToolStripMenuItem.Checked = False
        X160ToolStripMenuItem.Checked = False
        X40ToolStripMenuItem.Checked = False
        X200ToolStripMenuItem.Checked = False
        MostraMiniature(1)
        If IndicePBoxSel > -1 Then ScrollFinoASelezione()
        EvidenziaSelezione()
    End Sub

    Private Sub X80ToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles X80ToolStripMenuItem.Click
        PictureWidth = 80
        X80ToolStripMenuItem.Checked = True
        X120ToolStripMenuItem.Checked = False
        X160ToolStripMenuItem.Checked = False
        X40ToolStripMenuItem.Checked = False
        X200ToolStripMenuItem.Checked = False
        MostraMiniature(1)
        If IndicePBoxSel > -1 Then ScrollFinoASelezione()
        EvidenziaSelezione()
    End Sub

    Private Sub X40ToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles X40ToolStripMenuItem.Click
        PictureWidth = 40
        X40ToolStripMenuItem.Checked = True
        X80ToolStripMenuItem.Checked = False
        X160ToolStripMenuItem.Checked = False
        X120ToolStripMenuItem.Checked = False
        X200ToolStripMenuItem.Checked = False
        MostraMiniature(1)
        If IndicePBoxSel > -1 Then ScrollFinoASelezione()
        EvidenziaSelezione()
    End Sub

    Private Sub X200ToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles X200ToolStripMenuItem.Click
        PictureWidth = 200
        X40ToolStripMenuItem.Checked = False
        X80ToolStripMenuItem.Checked = False
        X160ToolStripMenuItem.Checked = False
        X120ToolStripMenuItem.Checked = False
        X200ToolStripMenuItem.Checked = True
        MostraMiniature(1)
        If IndicePBoxSel > -1 Then ScrollFinoASelezione()
        EvidenziaSelezione()
    End Sub

    ''' <summary>
    ''' The view items set how the viewer fits the image: Normal shows it at full size from the
    ''' top-left, Zoom scales it keeping its proportions, StretchImage fills the box ignoring them.
    ''' </summary>
    Private Sub VistaOriginaleToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles VistaOriginaleToolStripMenuItem.Click
        FrmMostraImmagine.PictureBox1.SizeMode = PictureBoxSizeMode.Normal
        VistaOriginaleToolStripMenuItem.Checked = True
        RapportoOriginaleToolStripMenuItem.Checked = False
        RapportoVariabileToolStripMenuItem.Checked = False
    End Sub

    Private Sub RapportoOriginaleToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles RapportoOriginaleToolStripMenuItem.Click
        FrmMostraImmagine.PictureBox1.SizeMode = PictureBoxSizeMode.Zoom
        VistaOriginaleToolStripMenuItem.Checked = False
        RapportoOriginaleToolStripMenuItem.Checked = True
        RapportoVariabileToolStripMenuItem.Checked = False
    End Sub

    Private Sub RapportoVariabileToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles RapportoVariabileToolStripMenuItem.Click
        FrmMostraImmagine.PictureBox1.SizeMode = PictureBoxSizeMode.StretchImage
        VistaOriginaleToolStripMenuItem.Checked = False
        RapportoOriginaleToolStripMenuItem.Checked = False
        RapportoVariabileToolStripMenuItem.Checked = True
    End Sub

End Class
