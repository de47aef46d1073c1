' Reads and writes the .fdx text format and handles the File menu items around it. The format
' holds the objects grid, the list box captions, the parameter grid of FrmDefFunz and the plane
' settings. Salva writes a header line, then for each section a start tag, a "#count" line where
' the section has one, one row per record with fields separated by "@ ", and an end tag.
' ApriFileFDX reads the same lines back by position, skipping tag lines without checking their
' text, so the two methods must keep the same order. State is shared through MotoreGrafico fields
' and controls on other forms, so the loader clears all of it before reading. Both paths then
' update NomeFileFDX, the window title and the recent-files list.
Imports System.IO

Partial Public Class FrmGrafico
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Returns True when the whole file was read and applied. On a version mismatch or any read
    ''' error it calls RipristinaCondizioniIniziali(0) and returns False.
    ''' </summary>
    Public Function ApriFileFDX(ByVal nomefile As String) As Boolean
        ' Engine counters and grids are emptied first because the loops below add rows and address
        ' them as cont - 1, which assumes each grid starts with no rows.
        MotoreGrafico.cancella()

        MotoreGrafico.cont_grafici = 0
        MotoreGrafico.NumeroParametri = 0

        ListBoxOggetti.Items.Clear()
        PictureBox2.BackColor = Me.BackColor
        DataGridOggetti.Rows.Clear()
        FrmDefFunz.DataGridParametri.Rows.Clear()

        ' All four slider forms are closed so that, after loading, only those needed for the
        ' loaded parameter count are shown again.
        FrmSliderBar1.Close()
        FrmSliderBar2.Close()
        FrmSliderBar3.Close()
        FrmSliderBar4.Close()

        Try
            Dim mystream As New FileStream(nomefile, FileMode.Open, FileAccess.Read)
            Dim mystreamreader As New StreamReader(mystream)

            Dim riga As String
            Dim cont As Integer
            Dim cont2 As Integer
            Dim dim1 As Integer
            Dim Item As String

            ' The header must carry version 8. Mid(riga, 11, 3) on "<EffeDiX *8.0>" takes
            ' characters 11 to 13, which is "8.0"; after Parser.preprocessa, CSng gives 8 and the
            ' file is accepted.
            riga = mystreamreader.ReadLine
            If CSng(Parser.preprocessa(Mid(riga, 11, 3))) <> 8 Then
                mystream.Close()
                MsgBox("File non compatibile con questa versione di EffediX", MsgBoxStyle.Exclamation)
                RipristinaCondizioniIniziali(0)
                Return False
            End If
            ' The first read skips the start tag; the second reads "#N", and Mid(riga, 2) drops
            ' the "#" before the count is assigned.
            riga = mystreamreader.ReadLine
            riga = mystreamreader.ReadLine
            MotoreGrafico.cont_grafici = Mid(riga, 2)

            With DataGridOggetti
                ' Each object row holds 21 fields (cont2 0 to 20), and each field is followed by
                ' "@ ", which is why dim1 + 2 skips both the "@" and the space. Field 0 is an ARGB
                ' integer turned back into a Color; for example "-16776961@ " yields the colour
                ' with that ARGB value. Empty fields become "0". If a row has fewer separators,
                ' the loop stops early and the remaining cells stay empty.
                For cont = 1 To MotoreGrafico.cont_grafici
                    riga = mystreamreader.ReadLine
                    .Rows.Add()
                    cont2 = 0
                    Do
                        dim1 = InStr(riga, "@")
                        If dim1 = 0 Then Exit Do
                        Item = Mid(riga, 1, dim1 - 1)
                        If Item = "" Then Item = "0"
                        If cont2 = 0 Then
                            .Item(cont2, cont - 1).Value = Color.FromArgb(CInt(Item))
                        Else
                            .Item(cont2, cont - 1).Value = Item
                        End If
                        riga = Mid(riga, dim1 + 2)
                        cont2 = cont2 + 1
                    Loop Until cont2 > 20
                Next
            End With

            ' Skips the objects end tag and the list box start tag.
            riga = mystreamreader.ReadLine
            riga = mystreamreader.ReadLine

            With ListBoxOggetti
                ' There is one caption line per object, so this section uses the same count as the
                ' objects grid.
                For cont = 1 To MotoreGrafico.cont_grafici 'Item del listBox
                    riga = mystreamreader.ReadLine
                    .Items.Add(riga)
                Next
            End With

            ' The three reads are the list box end tag, the parameters start tag and the "#count"
            ' line.
            riga = mystreamreader.ReadLine
            riga = mystreamreader.ReadLine
            riga = mystreamreader.ReadLine

            MotoreGrafico.NumeroParametri = Mid(riga, 2)

            With FrmDefFunz.DataGridParametri
                ' Parameter rows have seven fields. This loop does not check for dim1 = 0, so each
                ' row must carry all seven separators; otherwise Mid receives a negative length,
                ' throws, and the Catch below aborts the load.
                For cont = 1 To MotoreGrafico.NumeroParametri
                    riga = mystreamreader.ReadLine
                    .Rows.Add()
                    cont2 = 0
                    Do
                        dim1 = InStr(riga, "@")
                        .Item(cont2, cont - 1).Value = Mid(riga, 1, dim1 - 1)
                        riga = Mid(riga, dim1 + 2)
                        cont2 = cont2 + 1
                    Loop Until cont2 > 6
                Next
            End With

            ' Skips the parameters end tag and the plane start tag; the next read is the single
            ' plane data line.
            riga = mystreamreader.ReadLine
            riga = mystreamreader.ReadLine

            riga = mystreamreader.ReadLine

            ' The fields come in the order Salva writes them: x1, x2, NumGradX, y1, y2, NumGradY,
            ' rapporto_aspetto, EtichetteGraduazioni, then the two axis labels. The text of each
            ' field is assigned straight to the engine field.
            dim1 = InStr(riga, "@")
            MotoreGrafico.x1 = Mid(riga, 1, dim1 - 1)
            riga = Mid(riga, dim1 + 2)
            dim1 = InStr(riga, "@")
            MotoreGrafico.x2 = Mid(riga, 1, dim1 - 1)
            riga = Mid(riga, dim1 + 2)
            dim1 = InStr(riga, "@")
            MotoreGrafico.NumGradX = Mid(riga, 1, dim1 - 1)
            riga = Mid(riga, dim1 + 2)
            dim1 = InStr(riga, "@")
            MotoreGrafico.y1 = Mid(riga, 1, dim1 - 1)
            riga = Mid(riga, dim1 + 2)
            dim1 = InStr(riga, "@")
            MotoreGrafico.y2 = Mid(riga, 1, dim1 - 1)
            riga = Mid(riga, dim1 + 2)
            dim1 = InStr(riga, "@")
            MotoreGrafico.NumGradY = Mid(riga, 1, dim1 - 1)
            riga = Mid(riga, dim1 + 2)
            dim1 = InStr(riga, "@")
            MotoreGrafico.rapporto_aspetto = Mid(riga, 1, dim1 - 1)
            riga = Mid(riga, dim1 + 2)

            dim1 = InStr(riga, "@")
            MotoreGrafico.EtichetteGraduazioni = Mid(riga, 1, dim1 - 1)
            riga = Mid(riga, dim1 + 2)

            ' The two axis labels are optional. If a line ends before them, the text boxes are set
            ' empty instead of the load failing.
            dim1 = InStr(riga, "@")
            If dim1 > 0 Then
                FrmImpostazioni.TextBoxEtichettaX.Text = Mid(riga, 1, dim1 - 1)
                riga = Mid(riga, dim1 + 2)
            Else
                FrmImpostazioni.TextBoxEtichettaX.Text = ""
            End If

            dim1 = InStr(riga, "@")
            If dim1 > 0 Then
                FrmImpostazioni.TextBoxEtichettaY.Text = Mid(riga, 1, dim1 - 1)
                riga = Mid(riga, dim1 + 2)
            Else
                FrmImpostazioni.TextBoxEtichettaY.Text = ""
            End If

            mystream.Close()

        Catch ex As Exception
            ' Any exception while reading lands here, including a missing file, a non-numeric
            ' count or a short row, so the slider and settings code below only runs after a
            ' complete read.
            RipristinaCondizioniIniziali(0)
            MsgBox("Non è un file di EffeDiX oppure il file è danneggiato", MsgBoxStyle.Critical)
            Return False
        End Try

        ' One slider form is set up per parameter, each placed 60 px below the top of this form,
        ' with x offsets of 10, 50, 90 and 130 px. Column 0 of the parameter row supplies the
        ' title and Tag, and column 3 supplies the track bar maximum. Above 40 steps, ticks are
        ' drawn every maximum/20 (a maximum of 100 gives 5); otherwise every step gets a tick.
        If MotoreGrafico.NumeroParametri >= 1 Then
            With FrmSliderBar1
                .StartPosition = FormStartPosition.Manual
                Dim P As New Point
                P.X = Me.Location.X + 10
                P.Y = Me.Location.Y + 60
                .Location = P
                .Text = "Parametro: " + FrmDefFunz.DataGridParametri.Item(0, 0).Value
                .Tag = FrmDefFunz.DataGridParametri.Item(0, 0).Value
                .TrackBar1.SmallChange = 1
                .TrackBar1.LargeChange = 1
                .TrackBar1.Minimum = 0
                .TrackBar1.Maximum = FrmDefFunz.DataGridParametri.Item(3, 0).Value
                If FrmDefFunz.DataGridParametri.Item(3, 0).Value > 40 Then
                    .TrackBar1.TickFrequency = FrmDefFunz.DataGridParametri.Item(3, 0).Value / 20
                Else
                    .TrackBar1.TickFrequency = 1
                End If
                .Show()
            End With
        End If

        If MotoreGrafico.NumeroParametri >= 2 Then
            With FrmSliderBar2
                .StartPosition = FormStartPosition.Manual
                Dim P As New Point
                P.X = Me.Location.X + 50
                P.Y = Me.Location.Y + 60
                .Location = P
                .Text = "Parametro: " + FrmDefFunz.DataGridParametri.Item(0, 1).Value
                .Tag = FrmDefFunz.DataGridParametri.Item(0, 1).Value
                .TrackBar1.SmallChange = 1
                .TrackBar1.LargeChange = 1
                .TrackBar1.Minimum = 0
                .TrackBar1.Maximum = FrmDefFunz.DataGridParametri.Item(3, 1).Value
                If FrmDefFunz.DataGridParametri.Item(3, 1).Value > 40 Then
                    .TrackBar1.TickFrequency = FrmDefFunz.DataGridParametri.Item(3, 1).Value / 20
                Else
                    .TrackBar1.TickFrequency = 1
                End If
                .Show()
            End With
        End If

        If MotoreGrafico.NumeroParametri >= 3 Then
            With FrmSliderBar3
                .StartPosition = FormStartPosition.Manual
                Dim P As New Point
                P.X = Me.Location.X + 90
                P.Y = Me.Location.Y + 60
                .Location = P
                .Text = "Parametro: " + FrmDefFunz.DataGridParametri.Item(0, 2).Value
                .Tag = FrmDefFunz.DataGridParametri.Item(0, 2).Value
                .TrackBar1.SmallChange = 1
                .TrackBar1.LargeChange = 1
                .TrackBar1.Minimum = 0
                .TrackBar1.Maximum = FrmDefFunz.DataGridParametri.Item(3, 2).Value
                If FrmDefFunz.DataGridParametri.Item(3, 2).Value > 40 Then
                    .TrackBar1.TickFrequency = FrmDefFunz.DataGridParametri.Item(3, 2).Value / 20
                Else
                    .TrackBar1.TickFrequency = 1
                End If
                .Show()
            End With
        End If

        ' At most four sliders exist, so the fourth is shown only when the count is exactly 4.
        If MotoreGrafico.NumeroParametri = 4 Then
            With FrmSliderBar4
                .StartPosition = FormStartPosition.Manual
                Dim P As New Point
                P.X = Me.Location.X + 130
                P.Y = Me.Location.Y + 60
                .Location = P
                .Text = "Parametro: " + FrmDefFunz.DataGridParametri.Item(0, 3).Value
                .Tag = FrmDefFunz.DataGridParametri.Item(0, 3).Value
                .TrackBar1.SmallChange = 1
                .TrackBar1.LargeChange = 1
                .TrackBar1.Minimum = 0
                .TrackBar1.Maximum = FrmDefFunz.DataGridParametri.Item(3, 3).Value
                If FrmDefFunz.DataGridParametri.Item(3, 3).Value > 40 Then
                    .TrackBar1.TickFrequency = FrmDefFunz.DataGridParametri.Item(3, 3).Value / 20
                Else
                    .TrackBar1.TickFrequency = 1
                End If
                .Show()
            End With
        End If

        ' Tx and Ty are reset to 0 before Ridimensiona is called below.
        MotoreGrafico.Tx = 0
        MotoreGrafico.Ty = 0

        With FrmImpostazioni
            ' The format "0.############" shows up to twelve decimals without trailing zeros: 2.5
            ' shows as "2.5" and 3 as "3". Salva writes the file with the same format.
            .TextBoxX1.Text = Format(MotoreGrafico.x1, "0.############")
            .TextBoxX2.Text = Format(MotoreGrafico.x2, "0.############")
            .TextBoxNGraduazioniX.Text = MotoreGrafico.NumGradX
            .TextBoxY1.Text = Format(MotoreGrafico.y1, "0.############")
            .TextBoxY2.Text = Format(MotoreGrafico.y2, "0.############")
            .TextBoxNGraduazioniY.Text = MotoreGrafico.NumGradY
            ' A rapporto_aspetto of 0 selects RadioButton1 and unchecks CheckBox1; any other value
            ' selects RadioButton2 and checks it. For EtichetteGraduazioni, 2 means medium labels,
            ' 1 means small, and any other value means large.
            If MotoreGrafico.rapporto_aspetto = 0 Then
                .RadioButton1.Checked = True
                CheckBox1.Checked = False
            Else
                .RadioButton2.Checked = True
                CheckBox1.Checked = True
            End If
            If MotoreGrafico.EtichetteGraduazioni = 2 Then
                .RadioButtonEtichetteMedie.Checked = True
            ElseIf MotoreGrafico.EtichetteGraduazioni = 1 Then
                .RadioButtonEtichettePiccole.Checked = True
            Else
                .RadioButtonEtichetteGrandi.Checked = True
            End If
        End With

        ' Ridimensiona runs only after all plane fields are assigned. The title keeps only the
        ' text after the last backslash, so "dati\seno.fdx" becomes "seno.fdx".
        MotoreGrafico.Ridimensiona()
        Me.Text = "EffeDiX 9 - " & Mid(nomefile, InStrRev(nomefile, "\") + 1)
        ' Selects the last object. With zero objects this sets -1, which clears the selection.
        ListBoxOggetti.SelectedIndex = MotoreGrafico.cont_grafici - 1
        AggiornaImpostazioni()
        AggiungiFileRecente(nomefile)
        NomeFileFDX = nomefile
        ' The loaded content matches the file on disk, so it counts as saved.
        FileFDXSalvato = True
        Me.Focus()
        Return True
    End Function

    ''' <summary>
    ''' Returns True on success. On failure it shows the error message and ends without a Return, so
    ''' the Boolean result is False. FileFDXSalvato is left for the callers to set.
    ''' </summary>
    Public Function Salva(ByVal nomefile As String) As Boolean
        Dim mystream As FileStream = Nothing
        Try
            ' FileMode.Create overwrites an existing file from empty.
            mystream = New FileStream(nomefile, FileMode.Create, FileAccess.Write)
            Dim mystreamwriter As New StreamWriter(mystream)

            Dim cont As Integer
            Dim cont2 As Integer

            ' ApriFileFDX checks this header, reading "8.0" from characters 11 to 13.
            mystreamwriter.WriteLine("<EffeDiX *8.0>")

            mystreamwriter.WriteLine("<Inizio DataGridOggetti>")
            mystreamwriter.WriteLine("#" & MotoreGrafico.cont_grafici.ToString)

            With DataGridOggetti
                For cont = 0 To MotoreGrafico.cont_grafici - 1
                    ' Column 0 holds a Color, so it is stored as its ARGB integer, and the loader
                    ' rebuilds it with Color.FromArgb.
                    mystreamwriter.Write(.Item(0, cont).Value.ToArgb)
                    mystreamwriter.Write("@ ")
                    For cont2 = 1 To 14
                        mystreamwriter.Write(.Item(cont2, cont).Value)
                        mystreamwriter.Write("@ ")
                    Next
                    ' Column 15 is stored as 1 when its value reads "Checked" or "1", and as 0
                    ' otherwise. It is also stored as 0 if reading the value throws, for example
                    ' when the cell is empty.
                    Try
                        If .Item(15, cont).Value.ToString = "Checked" Or .Item(15, cont).Value.ToString = "1" Then
                            mystreamwriter.Write("1")
                        Else
                            mystreamwriter.Write("0")
                        End If
                    Catch ex As Exception
                        mystreamwriter.Write("0")
                    End Try
                    mystreamwriter.Write("@ ")
                    mystreamwriter.Write(.Item(16, cont).Value)
                    mystreamwriter.Write("@ ")
                    mystreamwriter.Write(.Item(17, cont).Value)
                    mystreamwriter.Write("@ ")
                    mystreamwriter.Write(.Item(18, cont).Value)
                    mystreamwriter.Write("@ ")
                    mystreamwriter.Write(.Item(19, cont).Value)
                    mystreamwriter.Write("@ ")
                    mystreamwriter.Write(.Item(20, cont).Value)
                    mystreamwriter.Write("@ ")
                    ' Every field, including the last, ends with "@ ", giving 21 separators per
                    ' row. The loader needs a separator after each field to split it.
                    mystreamwriter.WriteLine("")
                Next
            End With

            mystreamwriter.WriteLine("<Fine DataGridOggetti>")
            mystreamwriter.WriteLine("<Inizio ListBoxOggetti>")
            For cont = 0 To MotoreGrafico.cont_grafici - 1
                mystreamwriter.WriteLine(ListBoxOggetti.Items(cont))
            Next
            mystreamwriter.WriteLine("<Fine ListBoxOggetti>")
            mystreamwriter.WriteLine("<Inizio DataGridParametri>")

            mystreamwriter.WriteLine("#" & MotoreGrafico.NumeroParametri.ToString)
            With FrmDefFunz.DataGridParametri
                For cont = 0 To MotoreGrafico.NumeroParametri - 1
                    ' Slot 4 of each parameter row is written from column 1, not column 4, so on
                    ' reload column 4 holds column 1's value.
                    For cont2 = 0 To 6
                        If cont2 = 4 Then
                            mystreamwriter.Write(.Item(1, cont).Value)
                        Else
                            mystreamwriter.Write(.Item(cont2, cont).Value)
                        End If
                        mystreamwriter.Write("@ ")
                    Next
                    mystreamwriter.WriteLine("")
                Next
            End With
            mystreamwriter.WriteLine("<Fine DataGridParametri>")
            mystreamwriter.WriteLine("<Inizio DatiPiano>")

            mystreamwriter.Write(Format(MotoreGrafico.x1, "0.############") & "@ ")
            mystreamwriter.Write(Format(MotoreGrafico.x2, "0.############") & "@ ")
            mystreamwriter.Write(MotoreGrafico.NumGradX.ToString & "@ ")
            mystreamwriter.Write(Format(MotoreGrafico.y1, "0.############") & "@ ")
            mystreamwriter.Write(Format(MotoreGrafico.y2, "0.############") & "@ ")
            mystreamwriter.Write(MotoreGrafico.NumGradY.ToString & "@ ")
            mystreamwriter.Write(MotoreGrafico.rapporto_aspetto.ToString & "@ ")
            mystreamwriter.Write(MotoreGrafico.EtichetteGraduazioni.ToString & "@ ")
            ' The labels are written as typed. A label containing "@" would move the loader's
            ' split points for the fields after it.
            mystreamwriter.Write(FrmImpostazioni.TextBoxEtichettaX.Text & "@ ")
            mystreamwriter.Write(FrmImpostazioni.TextBoxEtichettaY.Text & "@ ")
            mystreamwriter.WriteLine("")
            mystreamwriter.WriteLine("<Fine DatiPiano>")

            ' The writer is never closed, only the stream, so this Flush is what pushes the
            ' buffered text into the file before the stream closes.
            mystreamwriter.Flush()
            mystream.Close()
            ' Storing the path lets a later plain Save reuse it without showing the dialog.
            NomeFileFDX = nomefile
            AggiungiFileRecente(nomefile)
            Me.Text = "EffeDiX 9 - " & Mid(nomefile, InStrRev(nomefile, "\") + 1)
            Return True
        Catch ex As Exception
            ' Closes the stream to release the file after a failed write. The Close call is
            ' wrapped because it can throw again.
            If mystream IsNot Nothing Then
                Try
                    mystream.Close()
                Catch
                End Try
            End If
            MsgBox("Impossibile salvare il file" & vbCrLf & "(" & ex.Message & ")", MsgBoxStyle.Critical)
        End Try
    End Function

    Private Sub SalvaToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SalvaToolStripMenuItem.Click
        ' If a path is already known, the file is saved there directly; otherwise the dialog asks
        ' for one. In both cases the saved flag is set only when Salva returns True.
        If NomeFileFDX <> "" Then
            If Salva(NomeFileFDX) Then FileFDXSalvato = True
        Else
            DialogoSalva()
        End If
    End Sub

    Private Sub DialogoSalva()
        ' SliderTopMostFalse and SliderTopMostTrue bracket the modal dialog.
        SliderTopMostFalse()
        With SaveFileDialog1
            .Filter = "*.fdx|*.fdx"
            .RestoreDirectory = False
            .DefaultExt = "fdx"
            ' Pre-fills the dialog with the current file name, which is empty for a new document.
            .FileName = NomeFileFDX
            If .ShowDialog = Windows.Forms.DialogResult.OK Then
                If Salva(.FileName) Then FileFDXSalvato = True
            End If
        End With
        SliderTopMostTrue()
    End Sub

    Private Sub SalvaConNomeToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SalvaConNomeToolStripMenuItem.Click
        DialogoSalva()
    End Sub

    Private Sub EsciToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EsciToolStripMenuItem.Click
        Me.Close()
    End Sub

    Private Sub SalvaImmagineToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SalvaImmagineToolStripMenuItem.Click

        Dim formato As System.Drawing.Imaging.ImageFormat

        SliderTopMostFalse()

        With SaveFileDialog1
            .Filter = "png|*.png|bmp|*.bmp|gif|*.gif|jpeg|*.jpeg|tiff|*.tiff"
            .RestoreDirectory = False
            If .ShowDialog = Windows.Forms.DialogResult.OK Then
                ' FilterIndex is 1-based and follows the order of the five filter pairs. The
                ' chosen filter sets the image format, whatever extension the user typed; an
                ' unexpected index falls back to PNG.
                Select Case .FilterIndex
                    Case 1
                        formato = Imaging.ImageFormat.Png
                    Case 2
                        formato = Imaging.ImageFormat.Bmp
                    Case 3
                        formato = Imaging.ImageFormat.Gif
                    Case 4
                        formato = Imaging.ImageFormat.Jpeg
                    Case 5
                        formato = Imaging.ImageFormat.Tiff
                    Case Else
                        formato = Imaging.ImageFormat.Png
                End Select
                PictureBox1.Image.Save(.FileName, formato)
            End If
        End With
        SliderTopMostTrue()
    End Sub

    Private Sub MiniatureToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MiniatureToolStripMenuItem.Click
        FrmMiniature.Show()
        FrmMiniature.MostraMiniature(1)
        FrmMiniature.Focus()
    End Sub

    Private Sub CancellaCronologiaToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CancellaCronologiaToolStripMenuItem.Click
        ' Any answer other than No proceeds; with a Yes/No box, that means only Yes.
        If MsgBox("    Eliminare tutta la cronologia?", MsgBoxStyle.YesNo Or MsgBoxStyle.Question) <> MsgBoxResult.No Then
            With FrmCronologia
                .num_oggetti = 0
                .ListBoxCronologia.Items.Clear()
                .Text = "Cronologia"
            End With
        End If
    End Sub

    ''' <summary>
    ''' Keeps PercorsoFileRecenti in most-recent-first order. If the path is already listed at index
    ''' J, entries 0 to J-1 move down one place and the path goes to slot 0; for example, reopening
    ''' B in [A, B, C] gives [B, A, C]. A new path shifts slots 0 to 6 into 1 to 7, drops the old
    ''' slot 7 and takes slot 0. The search covers indices 0 to 8, but only 0 to 7 are shown.
    ''' </summary>
    Private Sub AggiungiFileRecente(ByVal nomefile As String)
        Dim I, Jmax As Integer
        Dim appoggio As String
        Dim TrovataCorrispondenza As Boolean
        TrovataCorrispondenza = False
        For I = 0 To 8
            If nomefile = PercorsoFileRecenti(I) Then
                TrovataCorrispondenza = True
                Jmax = I
                Exit For
            End If
        Next
        If TrovataCorrispondenza Then
            appoggio = PercorsoFileRecenti(0)
            For I = 1 To Jmax
                Dim appoggio2 As String
                appoggio2 = PercorsoFileRecenti(I)
                PercorsoFileRecenti(I) = appoggio
                appoggio = appoggio2
            Next
            PercorsoFileRecenti(0) = nomefile
        Else
            appoggio = PercorsoFileRecenti(0)
            For I = 1 To 7
                Dim appoggio2 As String
                appoggio2 = PercorsoFileRecenti(I)
                PercorsoFileRecenti(I) = appoggio
                appoggio = appoggio2
            Next
            PercorsoFileRecenti(0) = nomefile
        End If
        For I = 0 To 7
            ' The recent entries start at position 2 of the drop-down. Each item shows the short
            ' name, with the full path as its tooltip.
            Me.RecenteToolStripMenuItem.DropDownItems(I + 2).Text = EstraeNomeFile(PercorsoFileRecenti(I))
            Me.RecenteToolStripMenuItem.DropDownItems(I + 2).ToolTipText = PercorsoFileRecenti(I)
        Next
    End Sub

    ''' <summary>
    ''' Empties all eight slots and refreshes their menu items, so the menu shows whatever
    ''' EstraeNomeFile returns for an empty path.
    ''' </summary>
    Private Sub CancellaRecentiToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CancellaRecentiToolStripMenuItem.Click
        Dim I As Integer
        For I = 0 To 7
            PercorsoFileRecenti(I) = ""
            Me.RecenteToolStripMenuItem.DropDownItems(I + 2).Text = EstraeNomeFile(PercorsoFileRecenti(I))
            Me.RecenteToolStripMenuItem.DropDownItems(I + 2).ToolTipText = ""
        Next
    End Sub
End Class
