' Handles the main graph form's events: deleting a plot, opening the function editor, keyboard
' zoom and pan, startup and shutdown. Load restores the history list, grid colour, thumbnail
' folder, thumbnail counter and recent-file paths from files under the user's application data
' folder. FormClosing writes those same files back in the same line order, so a reader and its
' writer must change together. Each zoom, pan and deletion clears the canvas with cancella and
' redraws with TracciaTutto, using the view bounds x1, x2, y1, y2 and the plot count cont_grafici
' shared with the rest of the class.
Imports System.IO

Partial Public Class FrmGrafico
    Inherits System.Windows.Forms.Form


    Private Sub PulsCancSel_Click(sender As Object, e As EventArgs) Handles PulsCancSel.Click, EliminaContextMenuItem.Click
        ' With no plots only the canvas is cleared, and the list and grid are left untouched. With
        ' plots but none selected nothing is deleted.
        If cont_grafici = 0 Then
            cancella()
        ElseIf ListBoxOggetti.SelectedIndex > -1 Then
            ' The list box and the data grid hold one entry per plot at matching indexes, so the
            ' same index removes the plot from both.
            Dim indice As Integer
            indice = ListBoxOggetti.SelectedIndex

            cancella()
            cont_grafici = cont_grafici - 1

            ListBoxOggetti.Items.RemoveAt(indice)
            DataGridOggetti.Rows.RemoveAt(indice)

            ' Everything left is redrawn after the canvas was cleared, so the deleted plot
            ' disappears.
            TracciaTutto()

            ' The selection moves to the previous entry, so deleting index 2 of four selects index
            ' 1. Deleting index 0 selects the new first entry, or nothing if no plots remain.
            If indice > 0 Then
                ListBoxOggetti.SelectedIndex = indice - 1
            Else
                If cont_grafici > 0 Then
                    ListBoxOggetti.SelectedIndex = 0
                End If
            End If
        End If
    End Sub


    Private Sub PulsDefFunz_Click(sender As Object, e As EventArgs) Handles PulsDefFunz.Click
        ' Continuity is switched on in the settings form before the function editor opens.
        FrmImpostazioni.CheckBoxContinuità.Checked = True
        FrmDefFunz.Show()
        FrmDefFunz.TextBoxInput.Focus()
    End Sub


    Private Sub FrmGrafico_FormClosing(sender As Object, e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        If Not FileFDXSalvato Then
            SliderTopMostFalse()

            ' The style flags are summed, so AbortRetryIgnore (2) plus OkCancel (1) give the
            ' Yes/No/Cancel button set. That is why only Yes and Cancel are tested. No falls
            ' through, so settings are still saved and the form closes without saving the
            ' document.
            Dim risposta As MsgBoxResult = MsgBox("Salvare le modifiche effettuate?", MsgBoxStyle.Critical + MsgBoxStyle.AbortRetryIgnore + MsgBoxStyle.OkCancel + MsgBoxStyle.Question)
            SliderTopMostTrue()

            Select Case risposta
                Case MsgBoxResult.Yes
                    If NomeFileFDX <> "" Then
                        ' A failed save cancels the close, so unsaved work is kept.
                        If Not Salva(NomeFileFDX) Then e.Cancel = True : Exit Sub
                    Else
                        With SaveFileDialog1
                            .Filter = "*.fdx|*.fdx"
                            .RestoreDirectory = False
                            .DefaultExt = "fdx"
                            .FileName = NomeFileFDX

                            If .ShowDialog = System.Windows.Forms.DialogResult.OK Then
                                ' Cancelling the dialog or failing the save also keeps the form
                                ' open.
                                If Not Salva(.FileName) Then e.Cancel = True : Exit Sub
                                FileFDXSalvato = True
                            Else
                                e.Cancel = True
                                Exit Sub
                            End If
                        End With
                    End If
                Case MsgBoxResult.Cancel
                    e.Cancel = True
                    Exit Sub
            End Select
        End If

        ' From here on, the per-user data is rewritten on every close that was not cancelled.
        ' FileMode.Create truncates any earlier copy.
        Dim dati, datao As FileStream, scrittore1 As StreamWriter
        Dim contatore As Integer, percorso As String

        percorso = Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData)
        If Not Directory.Exists(percorso & "\Dati EffeDiX") Then My.Computer.FileSystem.CreateDirectory(percorso & "\Dati EffeDiX")

        dati = New System.IO.FileStream(percorso & "\Dati EffeDiX\cronologia9.txt", FileMode.Create, FileAccess.Write)
        scrittore1 = New StreamWriter(dati)

        ' The history file is a count line followed by that many entries. Load compares the two
        ' and discards the history if they differ.
        scrittore1.WriteLine(FrmCronologia.num_oggetti)
        For contatore = 0 To FrmCronologia.num_oggetti - 1
            scrittore1.WriteLine(FrmCronologia.ListBoxCronologia.Items(contatore))
        Next contatore

        scrittore1.Flush()
        dati.Close()

        DataUltimoAvvio = DateString

        datao = New System.IO.FileStream(percorso & "\Dati EffeDiX\EffeDiX9.dat", FileMode.Create, FileAccess.Write)

        Dim scrittore2 As New StreamWriter(datao)
        ' The colour is stored as its ARGB integer. Load reads these three lines back in the same
        ' order.
        scrittore2.WriteLine(FrmImpostazioni.colore_griglia.ToArgb)
        scrittore2.WriteLine(CartellaMiniature)
        scrittore2.WriteLine(DataUltimoAvvio)
        scrittore2.Flush()
        datao.Close()

        datao = New System.IO.FileStream(percorso & "\Dati EffeDiX\FileRecenti9.dat", FileMode.Create, FileAccess.Write)

        scrittore2 = New StreamWriter(datao)
        ' Exactly eight recent-file paths are written, one per line, matching the eight slots Load
        ' reads.
        For contatore = 0 To 7
            scrittore2.WriteLine(PercorsoFileRecenti(contatore))
        Next contatore
        scrittore2.Flush()
        datao.Close()

        AltScorrimento = True

        FrmSliderBar1.Close()
        FrmSliderBar2.Close()
        FrmSliderBar3.Close()
        FrmSliderBar4.Close()
    End Sub


    Private Sub FrmGrafico_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        ' This first value is unused by the pan branches, which each recompute the interval on
        ' their own axis.
        Dim lunghezza_intervallo As Double = ((x2 - x1) / NumGradX)

        If e.KeyCode = Keys.Escape Then
            InterrompeElaborazione = True
        ElseIf e.KeyCode = Keys.R Then
            x1 = x1 * 2
            x2 = x2 * 2
            y1 = y1 * 2
            y2 = y2 * 2
            cancella()
            TracciaTutto()
        ElseIf e.KeyCode = Keys.I Then
            x1 = x1 / 2
            x2 = x2 / 2
            y1 = y1 / 2
            y2 = y2 / 2
            cancella()
            TracciaTutto()
        ElseIf e.KeyValue = 50 Then
            ' These four number-key branches zoom only one axis: halving or doubling just x1, x2
            ' or just y1, y2.
            x1 = x1 / 2
            x2 = x2 / 2
            cancella()
            TracciaTutto()
        ElseIf e.KeyValue = 49 Then
            x1 = x1 * 2
            x2 = x2 * 2
            cancella()
            TracciaTutto()
        ElseIf e.KeyValue = 52 Then
            y1 = y1 / 2
            y2 = y2 / 2
            cancella()
            TracciaTutto()
        ElseIf e.KeyValue = 51 Then
            y1 = y1 * 2
            y2 = y2 * 2
            cancella()
            TracciaTutto()
        ElseIf e.KeyCode = Keys.D Then
            ' Panning shifts both bounds by one grid interval. With x1 = -10, x2 = 10 and NumGradX
            ' = 20, the interval is 1, giving -11 and 9. Tx and Ty count these shifts.
            Tx = Tx - 1
            lunghezza_intervallo = ((x2 - x1) / NumGradX)
            x1 = x1 - lunghezza_intervallo
            x2 = x2 - lunghezza_intervallo
            cancella()
            TracciaTutto()
        ElseIf e.KeyCode = Keys.S Then
            Tx = Tx + 1
            lunghezza_intervallo = ((x2 - x1) / NumGradX)
            x1 = x1 + lunghezza_intervallo
            x2 = x2 + lunghezza_intervallo
            cancella()
            TracciaTutto()
        ElseIf e.KeyCode = Keys.B Then
            Ty = Ty + 1
            lunghezza_intervallo = ((y2 - y1) / NumGradY)
            y1 = y1 + lunghezza_intervallo
            y2 = y2 + lunghezza_intervallo
            cancella()
            TracciaTutto()
        ElseIf e.KeyCode = Keys.A Then
            Ty = Ty - 1
            lunghezza_intervallo = ((y2 - y1) / NumGradY)
            y1 = y1 - lunghezza_intervallo
            y2 = y2 - lunghezza_intervallo
            cancella()
            TracciaTutto()
        ElseIf e.KeyCode = Keys.F8 Then
            ' LabelCoord holds text like "1,5; -2", split at "; " into "1,5" for the abscissa and
            ' "-2" for the ordinate. It is copied only into the editor forms that are visible.
            Dim coord As String = LabelCoord.Text
            Dim indice As Integer = InStr(coord, "; ")
            If indice > 0 Then
                If FrmEspressione.Visible Then
                    FrmEspressione.TextBoxAscissa.Text = Mid(coord, 1, indice - 1)
                    FrmEspressione.TextBoxOrdinata.Text = Mid(coord, indice + 2)
                End If
                If FrmTesto.Visible Then
                    FrmTesto.TextBoxAscissa.Text = Mid(coord, 1, indice - 1)
                    FrmTesto.TextBoxOrdinata.Text = Mid(coord, indice + 2)
                End If
            End If
        End If
    End Sub


    Private Sub FrmGrafico_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        Dim contatore As Integer
        ' A single command-line argument is treated as a file to open at startup. Any other count
        ' shows the splash screen instead.
        If My.Application.CommandLineArgs.Count = 1 Then
            Select Case My.Application.CommandLineArgs.Count
                Case 1
                    Dim NomeFile As String = IO.Path.GetFullPath(My.Application.CommandLineArgs(0))
                    Try
                        ApriFileFDX(NomeFile)
                        FileFDXSalvato = True
                        NomeFileFDX = NomeFile
                        AggiungiFileRecente(NomeFile)
                    Catch ex As Exception
                        ' If opening fails, the initial state is restored and an error message is
                        ' shown, so a bad file leaves an empty graph.
                        RipristinaCondizioniIniziali(0)
                        MsgBox("Non è un file di EffeDiX oppure il file è danneggiato", MsgBoxStyle.Critical)
                    End Try
            End Select

        Else
            Dim punto As Point
            ' This centres the splash screen on the form. With X = 100, Width = 800 and a splash
            ' width of 400, X becomes 100 + 400 - 200 = 300.
            punto.X = Location.X + Width / 2 - SplashScreen1.Width / 2
            punto.Y = Location.Y + Height / 2 - SplashScreen1.Height / 2
            SplashScreen1.Location = punto

            SplashScreen1.Show()
            Pausa(3.0)

            For contatore = 1 To 100
                ' Opacity drops by 0.01 each step and reaches 0 at the hundredth step, before the
                ' splash screen is closed.
                SplashScreen1.Opacity = 1.0 - contatore / 100
                Pausa(0.05)
            Next contatore
            SplashScreen1.Close()
        End If
    End Sub


    Private Sub FrmGrafico_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim contatore As Integer
        Dim percorso_appdata As String = Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData)
        Dim percorso_documenti As String = Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments)

        ' The Italian culture with a comma decimal separator governs how numbers are converted to
        ' and from text from here on.
        My.Application.ChangeCulture("it-IT")
        My.Application.Culture.NumberFormat.NumberDecimalSeparator = ","

        Graf.Clear(Color.White)
        assi()

        If File.Exists(percorso_appdata & "\Dati EffeDiX\cronologia9.txt") Then
            Dim daticron As New System.IO.FileStream(percorso_appdata & "\Dati EffeDiX\cronologia9.txt", FileMode.Open, FileAccess.Read)
            Dim lettore As StreamReader
            lettore = New StreamReader(daticron)

            Dim linea As String
            linea = lettore.ReadLine
            Dim i As Integer = 0
            Try
                ' The count line is converted implicitly. Text that is not a number throws, and
                ' the Catch then empties the history.
                FrmCronologia.num_oggetti = linea
                While lettore.Peek >= 0
                    FrmCronologia.ListBoxCronologia.Items.Add(lettore.ReadLine)
                    i += 1
                End While
                If i <> FrmCronologia.num_oggetti Then
                    MsgBox("Si è verificato un errore nella lettura del file cronologia", MsgBoxStyle.Critical)
                    FrmCronologia.num_oggetti = 0
                    FrmCronologia.ListBoxCronologia.Items.Clear()
                End If
            Catch ex As Exception
                MsgBox("Si è verificato un errore nella lettura del file cronologia", MsgBoxStyle.Critical)
                FrmCronologia.num_oggetti = 0
                FrmCronologia.ListBoxCronologia.Items.Clear()
            End Try
            ' When the count is 0, this sets -1, which means no selection.
            FrmCronologia.ListBoxCronologia.SelectedIndex = FrmCronologia.num_oggetti - 1
            daticron.Close()
        End If

        If File.Exists(percorso_appdata & "\Dati EffeDiX\EffeDiX9.dat") Then
            Dim dati As New FileStream(percorso_appdata & "\Dati EffeDiX\EffeDiX9.dat", FileMode.Open, FileAccess.Read)
            Dim lettore As New StreamReader(dati)
            ' The ARGB integer written by FormClosing is converted back from its text line.
            FrmImpostazioni.colore_griglia = Color.FromArgb(lettore.ReadLine)
            CartellaMiniature = lettore.ReadLine
            DataUltimoAvvio = lettore.ReadLine
            FrmImpostazioni.ColorDialog2.Color = FrmImpostazioni.colore_griglia
            miaPenna2.Color = FrmImpostazioni.colore_griglia
            FrmImpostazioni.PictureBox2.BackColor = FrmImpostazioni.colore_griglia
            dati.Close()
        End If

        ' An empty or vanished thumbnail folder falls back to a default folder under Documents,
        ' which is created.
        If CartellaMiniature = "" Then
            CartellaMiniature = percorso_documenti & "\Miniature EffeDiX\Cartella001"
            My.Computer.FileSystem.CreateDirectory(CartellaMiniature)
        End If
        If Not My.Computer.FileSystem.DirectoryExists(CartellaMiniature) Then
            CartellaMiniature = percorso_documenti & "\Miniature EffeDiX\Cartella001"
            My.Computer.FileSystem.CreateDirectory(CartellaMiniature)
        End If

        Dim FileMiniature As FileInfo, file_progressivo As String
        contatore = 0
        file_progressivo = ""
        ' Files are sorted by name, so the last .png seen is the highest name in order.
        For Each ele As String In Directory.GetFiles(CartellaMiniature).OrderBy(Function(s) s)
            FileMiniature = New FileInfo(ele)
            If FileMiniature.Extension = ".png" Then
                file_progressivo = FileMiniature.Name
                contatore += 1
            End If
        Next
        NumeroProgressivoMiniature = 0
        If contatore > 0 Then
            ' In Like patterns, # matches one digit. For "Im000042.png", the length is 12, Mid
            ' starts at 3 and takes "000042", so the counter becomes 42. A non-matching last name
            ' leaves the counter at 0.
            If file_progressivo Like "Im######.png" Then
                NumeroProgressivoMiniature = CInt(Mid(file_progressivo, Len(file_progressivo) - 9, 6))
            End If
        End If

        ' This centres the label over the picture box: a width of 600 gives X = 222.
        LabelElaborazioneInCorso.Location = New Point(CInt(PictureBox1.Width / 2 - 78), 3)

        If File.Exists(percorso_appdata & "\Dati EffeDiX\FileRecenti9.dat") Then
            Dim datil As New FileStream(percorso_appdata & "\Dati EffeDiX\FileRecenti9.dat", FileMode.Open, FileAccess.Read)

            Dim lettore As New StreamReader(datil)
            For contatore = 0 To 7
                ' A file with fewer than eight lines leaves the remaining slots as Nothing,
                ' because ReadLine returns Nothing at the end of the stream.
                PercorsoFileRecenti(contatore) = lettore.ReadLine
            Next contatore
            datil.Close()
        Else
            For contatore = 0 To 7
                PercorsoFileRecenti(contatore) = ""
            Next contatore
        End If

        For contatore = 0 To 7
            ' Recent-file menu entries start at dropdown index 2, so slots 0 to 7 map to items 2
            ' to 9. Each shows the file name, with the full path in its tooltip.
            RecenteToolStripMenuItem.DropDownItems(contatore + 2).Text = EstraeNomeFile(PercorsoFileRecenti(contatore))
            RecenteToolStripMenuItem.DropDownItems(contatore + 2).ToolTipText = PercorsoFileRecenti(contatore)
        Next contatore
    End Sub
End Class
