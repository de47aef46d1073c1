Imports System.IO

''' <summary>Jobs 53–60: new drawing, .fdx files, picture, thumbnails, history, windows, exit.</summary>
Public Class FileTests

    ''' <summary>A file name in a folder of the tests' own.</summary>
    Private Shared Function FileProva(nome As String) As String
        ' The folder under the system temp path is created on every call; CreateDirectory does
        ' nothing when it already exists, so the tests share it.
        Dim cartella = Path.Combine(Path.GetTempPath(), "EffeDiX.FileTests")
        Directory.CreateDirectory(cartella)
        Return Path.Combine(cartella, nome)
    End Function

    ''' <summary>A file in the program's data folder (%APPDATA%\Dati EffeDiX).</summary>
    Private Shared Function Dati(nome As String) As String
        ' The folder is not created here; a caller that writes to it creates it first, as the
        ' history test does.
        Return Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData), "Dati EffeDiX", nome)
    End Function

    ''' <summary>The number of objects, once the list and the grid agree on it.</summary>
    Private Shared Function Oggetti() As Integer
        ' cont_grafici is checked against the grid, skipping its blank new-row line, and against
        ' the list, so any mismatch fails the test before the count is returned.
        Assert.Equal(cont_grafici, F.FrmGrafico.DataGridOggetti.Rows.Cast(Of DataGridViewRow).Count(Function(r) Not r.IsNewRow))
        Assert.Equal(cont_grafici, F.FrmGrafico.ListBoxOggetti.Items.Count)
        Return cont_grafici
    End Function

    <Fact>
    Public Sub IniziaUnNuovoDisegno()
        Esegui(Sub()
                   Nuovo()
                   DefinisciFunzione("x^2", traccia:=True)
                   ' Shifting right moves x from [-4; 4] to [-3; 5], as the saved file later
                   ' shows; x1 = -3 below is what proves the plane was kept.
                   F.FrmGrafico.PulsTraslDx.PerformClick()
                   ' Cancel keeps the drawing.
                   Risposta = DialogResult.Cancel
                   F.FrmGrafico.Nuovo1ToolStripMenuItem.PerformClick()
                   Assert.Equal("Salvare le modifiche effettuate?", Messaggi.Single())
                   Assert.Equal(1, Oggetti())
                   ' "Nuovo (mantenendo le impostazioni del piano)", not saved: empty, plane kept.
                   Risposta = DialogResult.No
                   F.FrmGrafico.Nuovo1ToolStripMenuItem.PerformClick()
                   Assert.Equal(0, Oggetti())
                   Assert.Equal(-3.0, x1)
                   Assert.Equal("EffeDiX 9", F.FrmGrafico.Text)
                   ' "Nuovo" on a drawing with a file name, answering Yes: saved there, then
                   ' emptied, plane [-4; 4]².
                   Dim nome = FileProva("nuovo.fdx")
                   DefinisciFunzione("x^2", traccia:=True)
                   F.FrmGrafico.Salva(nome)
                   DefinisciFunzione("x+1", traccia:=True)
                   Risposta = DialogResult.Yes
                   ' Unlike Nuovo1, this command resets the plane to [-4; 4] on both axes and the
                   ' settings window with it.
                   F.FrmGrafico.NuovoToolStripMenuItem.PerformClick()
                   Assert.Equal("#2", File.ReadAllLines(nome)(2))
                   Assert.Equal(0, Oggetti())
                   Assert.Equal({-4.0, 4.0, -4.0, 4.0}, {x1, x2, y1, y2})
                   Assert.Equal("-4", F.FrmImpostazioni.TextBoxX1.Text)
                   Assert.True(F.FrmGrafico.FileFDXSalvato)
                   ' A saved empty drawing asks nothing.
                   Messaggi.Clear()
                   F.FrmGrafico.NuovoToolStripMenuItem.PerformClick()
                   Assert.Empty(Messaggi)
                   ' A save that fails (the name is now a folder) keeps the drawing, unsaved.
                   DefinisciFunzione("x^2", traccia:=True)
                   F.FrmGrafico.Salva(nome)
                   DefinisciFunzione("x+1", traccia:=True)
                   ' Replacing the file with a folder of the same name makes the save fail; the
                   ' folder is removed right after the click, before any assert can stop the test,
                   ' so the path is free for later runs.
                   File.Delete(nome)
                   Directory.CreateDirectory(nome)
                   F.FrmGrafico.NuovoToolStripMenuItem.PerformClick()
                   Directory.Delete(nome)
                   ' Risposta is still Yes, so the question comes first and the failure message
                   ' second; both objects and the unsaved state survive.
                   Assert.Equal("Salvare le modifiche effettuate?", Messaggi(0))
                   Assert.StartsWith("Impossibile salvare il file", Messaggi(1))
                   Assert.Equal(2, Oggetti())
                   Assert.False(F.FrmGrafico.FileFDXSalvato)
               End Sub)
    End Sub

    <Fact>
    Public Sub ApreUnFileFdx()
        Esegui(Sub()
                   Nuovo()
                   DefinisciFunzione("x^2-1", traccia:=True)
                   ' The plane becomes [-3; 5] × [-4; 4] before saving, so reopening must restore
                   ' those bounds rather than the defaults Nuovo sets.
                   F.FrmGrafico.PulsTraslDx.PerformClick()
                   Dim nome = FileProva("apri.fdx")
                   F.FrmGrafico.Salva(nome)
                   Nuovo()
                   ' File ▸ Apri recente, first slot (Salva put the file there).
                   Dim recente = F.FrmGrafico.Recente1MenuItem
                   Assert.EndsWith("apri.fdx", recente.Text)
                   Assert.Equal(nome, recente.ToolTipText)
                   recente.PerformClick()
                   Assert.Empty(Messaggi)
                   Assert.Equal(1, Oggetti())
                   Assert.Equal("GRAF", F.FrmGrafico.DataGridOggetti.Item(7, 0).Value)
                   Assert.Contains("x^2-1", F.FrmGrafico.ListBoxOggetti.Items(0).ToString())
                   Assert.Equal(0, F.FrmGrafico.ListBoxOggetti.SelectedIndex)
                   ' Opening restores the plane, the settings window, the title and the traced
                   ' state: x²-1 is drawn through (0; -1) without pressing Traccia.
                   Assert.Equal({-3.0, 5.0, -4.0, 4.0}, {x1, x2, y1, y2})
                   Assert.Equal("5", F.FrmImpostazioni.TextBoxX2.Text)
                   Assert.StartsWith("EffeDiX 9 - ", F.FrmGrafico.Text)
                   Assert.EndsWith("apri.fdx", F.FrmGrafico.Text)
                   Assert.True(F.FrmGrafico.FileFDXSalvato)
                   Assert.True(Tracciato(colore_grafico, 0, -1))
                   ' File ▸ Apri: the routine that the dialog's file goes to; a file of another
                   ' version is refused and leaves an empty drawing.
                   Dim vecchio = FileProva("vecchio.fdx")
                   ' Only the version in the header line changes, from *8.0 to *7.0; ApriFileFDX
                   ' then returns False, shows the message and leaves an empty drawing.
                   File.WriteAllLines(vecchio, File.ReadAllLines(nome).Select(Function(r) r.Replace("*8.0", "*7.0")))
                   Assert.False(F.FrmGrafico.ApriFileFDX(vecchio))
                   Assert.Equal("File non compatibile con questa versione di EffediX", Messaggi.Single())
                   Assert.Equal(0, Oggetti())
                   ' The same routine on the unchanged file returns True and brings the object
                   ' back.
                   Assert.True(F.FrmGrafico.ApriFileFDX(nome))
                   Assert.Equal(1, Oggetti())
                   ' A recent file that no longer exists.
                   File.Delete(nome)
                   ' Messaggi is cleared so Single sees only the missing-file message; the drawing
                   ' already open is not touched.
                   Messaggi.Clear()
                   recente.PerformClick()
                   Assert.Equal("Il file non esiste", Messaggi.Single())
                   Assert.Equal(1, Oggetti())
                   ' "Cancella lista file recenti" empties the eight slots.
                   F.FrmGrafico.CancellaRecentiToolStripMenuItem.PerformClick()
                   ' Indices 2 to 9 of the drop-down are the eight recent slots; an empty tooltip
                   ' means a slot holds no path.
                   For i = 2 To 9
                       Assert.Equal("", F.FrmGrafico.RecenteToolStripMenuItem.DropDownItems(i).ToolTipText)
                   Next
               End Sub)
    End Sub

    <Fact>
    Public Sub SalvaUnFileFdx()
        Esegui(Sub()
                   Nuovo()
                   DefinisciFunzione("x^2-1", traccia:=True)
                   F.FrmGrafico.PulsTraslDx.PerformClick()
                   ' File ▸ Salva con nome: the routine that the dialog's file goes to.
                   Dim nome = FileProva("salva.fdx")
                   ' Salva writes straight to the given path, which is where the Salva con nome
                   ' dialog would send its file.
                   F.FrmGrafico.Salva(nome)
                   Dim righe = File.ReadAllLines(nome)
                   ' The layout: a version header, then sections between <Inizio …> and <Fine …>,
                   ' with "#" and the row count opening each grid section.
                   Assert.Equal({"<EffeDiX *8.0>", "<Inizio DataGridOggetti>", "#1"}, righe.Take(3))
                   ' Fields are separated by the two characters "@ ", so the split needs a string
                   ' separator; field 0 is what precedes the first one, field 7 the type and field
                   ' 11 the expression.
                   Dim campi = righe(3).Split({"@ "}, StringSplitOptions.None)
                   Assert.Equal("1", campi(1))
                   Assert.Equal("GRAF", campi(7))
                   Assert.Equal("x^2-1", campi(11))
                   ' The list section holds each item as shown; the parameters section is empty
                   ' (#0); DatiPiano starts with -3 and 5 for x and has -4 and 4 for y, matching
                   ' the shifted plane.
                   Assert.Equal({"<Fine DataGridOggetti>", "<Inizio ListBoxOggetti>", F.FrmGrafico.ListBoxOggetti.Items(0).ToString(),
                                 "<Fine ListBoxOggetti>", "<Inizio DataGridParametri>", "#0", "<Fine DataGridParametri>",
                                 "<Inizio DatiPiano>", "-3@ 5@ 8@ -4@ 4@ 8@ 0@ 2@ x@ y@ ", "<Fine DatiPiano>"}, righe.Skip(4))
                   Assert.EndsWith("salva.fdx", F.FrmGrafico.Text)
                   ' File ▸ Salva, once the drawing has a name, writes there without asking.
                   DefinisciFunzione("x+1", traccia:=True)
                   Assert.False(F.FrmGrafico.FileFDXSalvato)
                   F.FrmGrafico.SalvaToolStripMenuItem.PerformClick()
                   Assert.Equal("#2", File.ReadAllLines(nome)(2))
                   Assert.True(F.FrmGrafico.FileFDXSalvato)
                   ' A folder that is not there: the message, and nothing written.
                   Dim altrove = Path.Combine(FileProva("manca"), "salva.fdx")
                   F.FrmGrafico.Salva(altrove)
                   Assert.StartsWith("Impossibile salvare il file", Messaggi.Single())
                   Assert.False(File.Exists(altrove))
               End Sub)
    End Sub

    <Fact>
    Public Sub CopiaLImmagine()
        Esegui(Sub()
                   Nuovo()
                   DefinisciFunzione("x^2-1", traccia:=True)
                   ' Clearing first makes the Dib check meaningful: only the copy button can have
                   ' put the picture there.
                   Clipboard.Clear()
                   Assert.False(Clipboard.ContainsData(DataFormats.Dib))
                   F.FrmGrafico.PulsCopia.PerformClick()
                   Assert.True(Clipboard.ContainsData(DataFormats.Dib))
               End Sub)
    End Sub

    <Fact>
    Public Sub CreaESfogliaLeMiniature()
        Esegui(Sub()
                   Nuovo()
                   Dim cartella = F.FrmGrafico.CartellaMiniature
                   ' Counts are taken relative to n, the thumbnails already in the folder, so
                   ' files from earlier runs don't upset the asserts.
                   Dim png = Function() Directory.GetFiles(cartella, "*.png").Length
                   Dim n = png()
                   ' Nothing drawn: no thumbnail.
                   F.FrmGrafico.PulsCreaMiniatura.PerformClick()
                   Assert.Equal(n, png())
                   DefinisciFunzione("x^2", traccia:=True)
                   DefinisciFunzione("SIN(x)", traccia:=True)
                   F.FrmGrafico.PulsCreaMiniatura.PerformClick()
                   F.FrmGrafico.PulsCreaMiniatura.PerformClick()
                   Assert.Equal(n + 2, png())
                   Dim m = F.FrmMiniature
                   Assert.True(m.Visible)
                   ' The menu item refills the panel with one control per PNG; the two new ones
                   ' come last, at n and n+1, each with its file path in Tag.
                   F.FrmGrafico.MiniatureToolStripMenuItem.PerformClick()
                   Dim pan = m.Panel1
                   Assert.Equal(n + 2, pan.Controls.Count)
                   Dim p1 = pan.Controls(n), p2 = pan.Controls(n + 1)
                   Dim f1 = CStr(p1.Tag), f2 = CStr(p2.Tag)
                   Assert.EndsWith(".png", f2)
                   ' Each PNG has a .txt twin listing the objects as "#k: " plus the list text,
                   ' one CRLF-ended line each.
                   Assert.Equal(File.ReadAllText(f2.Replace(".png", ".txt")), "#1: " & F.FrmGrafico.ListBoxOggetti.Items(0).ToString() & vbCrLf &
                                                                              "#2: " & F.FrmGrafico.ListBoxOggetti.Items(1).ToString() & vbCrLf)
                   ' Double click: the viewer with the picture and its list of objects; a single
                   ' click then shows another one.
                   Evento(p1, "OnMouseDown", New MouseEventArgs(MouseButtons.Left, 2, 5, 5, 0))
                   Dim v = F.FrmMostraImmagine
                   Assert.True(v.Visible)
                   Assert.Equal(f1, v.Text)
                   ' IndiceImmagine is the panel position of the thumbnail on view, n for p1.
                   Assert.Equal(n, v.IndiceImmagine)
                   Assert.NotNull(v.PictureBox1.Image)
                   Assert.Contains("SIN(x)", v.TextBox1.Text)
                   Evento(p2, "OnMouseDown", New MouseEventArgs(MouseButtons.Left, 1, 5, 5, 0))
                   Assert.Equal(f2, v.Text)
                   ' The file on view can't be deleted.
                   m.EliminaToolStripButton.PerformClick()
                   Assert.Equal("Il file è in uso", Messaggi.Single())
                   Assert.True(File.Exists(f2))
                   ' "Dim" 80.
                   m.X80ToolStripMenuItem.PerformClick()
                   Assert.Equal(80, pan.Controls(0).Width)
                   ' "Elimina tutto" answered No deletes nothing.
                   Risposta = DialogResult.No
                   m.EliminaTuttoToolStripButton.PerformClick()
                   Assert.Equal(n + 2, png())
                   ' Once the viewer is closed, "Elimina" deletes the picture and its list.
                   v.Close()
                   Assert.Equal("", m.FileAperto)
                   m.EliminaToolStripButton.PerformClick()
                   Assert.False(File.Exists(f2))
                   Assert.False(File.Exists(f2.Replace(".png", ".txt")))
                   Assert.Equal(n + 1, pan.Controls.Count)
                   ' A single click on the remaining new thumbnail, now at index n, selects it, so
                   ' the next Elimina removes f1 and the PNG count is back to n.
                   Evento(pan.Controls(n), "OnMouseDown", New MouseEventArgs(MouseButtons.Left, 1, 5, 5, 0))
                   m.EliminaToolStripButton.PerformClick()
                   Assert.Equal(n, png())
                   m.X120ToolStripMenuItem.PerformClick()
                   m.Close()
               End Sub)
    End Sub

    <Fact>
    Public Sub MostraECancellaLaCronologia()
        Esegui(Sub()
                   Nuovo()
                   Dim c = F.FrmCronologia
                   ' Clearing first with Yes gives a known empty history, whatever earlier tests
                   ' left.
                   Risposta = DialogResult.Yes
                   F.FrmGrafico.CancellaCronologiaToolStripMenuItem.PerformClick()
                   Assert.Equal(0, c.ListBoxCronologia.Items.Count)
                   DefinisciFunzione("x^2", traccia:=True)
                   DefinisciFunzione("SIN(x)", traccia:=True)
                   F.FrmGrafico.PulsCronologia.PerformClick()
                   Assert.True(c.Visible)
                   ' Each defined object adds one entry, and the last entry is selected.
                   Assert.Equal(2, c.num_oggetti)
                   Assert.Contains("x^2", CStr(c.ListBoxCronologia.Items(0)))
                   Assert.Contains("SIN(x)", CStr(c.ListBoxCronologia.Items(1)))
                   Assert.Equal(1, c.ListBoxCronologia.SelectedIndex)
                   ' Closing hides it; File ▸ Apri cronologia shows it again.
                   c.Close()
                   Assert.False(c.Visible)
                   F.FrmGrafico.CronologiaToolStripMenuItem.PerformClick()
                   Assert.True(c.Visible)
                   Assert.Equal(2, c.ListBoxCronologia.Items.Count)
                   ' "Cancella cronologia" answered No keeps it.
                   Risposta = DialogResult.No
                   F.FrmGrafico.CancellaCronologiaToolStripMenuItem.PerformClick()
                   ' The question text starts with four spaces; answering No keeps both entries.
                   Assert.Equal("    Eliminare tutta la cronologia?", Messaggi.Last())
                   Assert.Equal(2, c.num_oggetti)
                   ' At start the program reads back cronologia9.txt, written at exit as a count
                   ' and then the lines.
                   Dim righe = {"2", "f CON x IN (0; 1)", "SEG (1; 2) (3; 4)"}
                   Risposta = DialogResult.Yes
                   F.FrmGrafico.CancellaCronologiaToolStripMenuItem.PerformClick()
                   Directory.CreateDirectory(Path.GetDirectoryName(Dati("cronologia9.txt")))
                   File.WriteAllLines(Dati("cronologia9.txt"), righe)
                   Evento(F.FrmGrafico, "OnLoad", EventArgs.Empty)
                   Assert.Equal(2, c.num_oggetti)
                   ' The entries are the lines after the count, in order, and the last one is
                   ' selected.
                   Assert.Equal(righe.Skip(1), c.ListBoxCronologia.Items.Cast(Of String))
                   Assert.Equal(1, c.ListBoxCronologia.SelectedIndex)
                   ' A count that doesn't match the lines: the message, and an empty history.
                   F.FrmGrafico.CancellaCronologiaToolStripMenuItem.PerformClick()
                   ' A count of 3 with only one line is an error: the message appears and the
                   ' history is left empty rather than partly filled.
                   File.WriteAllLines(Dati("cronologia9.txt"), {"3", "f CON x IN (0; 1)"})
                   Messaggi.Clear()
                   Evento(F.FrmGrafico, "OnLoad", EventArgs.Empty)
                   Assert.Equal("Si è verificato un errore nella lettura del file cronologia", Messaggi.Single())
                   Assert.Equal(0, c.num_oggetti)
                   Assert.Equal(0, c.ListBoxCronologia.Items.Count)
                   ' The file is deleted so later loads don't read it.
                   File.Delete(Dati("cronologia9.txt"))
                   c.Close()
               End Sub)
    End Sub

    <Fact>
    Public Sub ChiudeTutteLeFinestre()
        Esegui(Sub()
                   Nuovo()
                   ' Each button shows one window, so apri leaves four windows visible whose names
                   ' are in nomi.
                   Dim apri = Sub()
                                  F.FrmGrafico.PulsZoomCentrato.PerformClick()
                                  F.FrmGrafico.PulsImposta.PerformClick()
                                  F.FrmGrafico.PulsCronologia.PerformClick()
                                  F.FrmGrafico.PulsDefFunz.PerformClick()
                              End Sub
                   Dim nomi = {"FrmZoomCentrato", "FrmImpostazioni", "FrmCronologia", "FrmDefFunz"}
                   ' Only visible forms with those names are counted, so a hidden instance counts
                   ' as closed.
                   Dim aperte = Function() Application.OpenForms.Cast(Of Form).Where(Function(f) f.Visible And nomi.Contains(f.Name)).Count()
                   ' File ▸ "Chiudi tutte le finestre", then the "Chiudi finestre" button.
                   For Each comando As Action In {Sub() F.FrmGrafico.ChiudiFinestreToolStripMenuItem.PerformClick(),
                                                  Sub() F.FrmGrafico.PulsChiudiFinestre.PerformClick()}
                       ' Each command is tried after reopening the four windows, and must close
                       ' them all while the main window stays visible.
                       apri()
                       Assert.Equal(4, aperte())
                       comando()
                       Assert.Equal(0, aperte())
                       Assert.True(F.FrmGrafico.Visible)
                   Next
               End Sub)
    End Sub

    <Fact>
    Public Sub EsceDalProgramma()
        Esegui(Sub()
                   Nuovo()
                   DefinisciFunzione("x^2", traccia:=True)
                   ' The three data files are removed, so finding them afterwards can only come
                   ' from this exit.
                   For Each dato In {"cronologia9.txt", "EffeDiX9.dat", "FileRecenti9.dat"}
                       If File.Exists(Dati(dato)) Then File.Delete(Dati(dato))
                   Next
                   ' File ▸ Esci with unsaved changes, answering Cancel: nothing is written and
                   ' the program stays.
                   Risposta = DialogResult.Cancel
                   F.FrmGrafico.EsciToolStripMenuItem.PerformClick()
                   Assert.Equal("Salvare le modifiche effettuate?", Messaggi.Single())
                   Assert.True(F.FrmGrafico.Visible)
                   Assert.False(File.Exists(Dati("cronologia9.txt")))
                   ' Answering Yes on a drawing with a file name: saved there, then the history,
                   ' the settings and the recent files written. The test's own FormClosing
                   ' subscriber, after the program's, cancels the close so the shared window stays.
                   Dim nome = FileProva("esci.fdx")
                   F.FrmGrafico.Salva(nome)
                   DefinisciFunzione("SIN(x)", traccia:=True)
                   ' This handler is added after the program's own, so the program's closing work
                   ' runs first and the close is then cancelled; Finally removes it even if the
                   ' click throws, so later tests can still close the window.
                   Dim resta As FormClosingEventHandler = Sub(s, e) e.Cancel = True
                   AddHandler F.FrmGrafico.FormClosing, resta
                   Try
                       Risposta = DialogResult.Yes
                       F.FrmGrafico.EsciToolStripMenuItem.PerformClick()
                   Finally
                       RemoveHandler F.FrmGrafico.FormClosing, resta
                   End Try
                   Assert.True(F.FrmGrafico.Visible)
                   ' Answering Yes saved the drawing to its file with both objects.
                   Assert.Equal("#2", File.ReadAllLines(nome)(2))
                   Dim c = F.FrmCronologia
                   ' The history file is the count line followed by the entries, as the start-up
                   ' reader expects.
                   Assert.Equal({CStr(c.num_oggetti)}.Concat(c.ListBoxCronologia.Items.Cast(Of String)), File.ReadAllLines(Dati("cronologia9.txt")))
                   ' EffeDiX9.dat holds three lines: the grid colour as an ARGB integer, the
                   ' thumbnail folder and DateString.
                   Assert.Equal({CStr(F.FrmImpostazioni.colore_griglia.ToArgb()), F.FrmGrafico.CartellaMiniature, DateString},
                                File.ReadAllLines(Dati("EffeDiX9.dat")))
                   Dim recenti = File.ReadAllLines(Dati("FileRecenti9.dat"))
                   ' FileRecenti9.dat has eight lines, one per recent slot, with the saved file
                   ' first.
                   Assert.Equal(8, recenti.Length)
                   Assert.Equal(nome, recenti(0))
               End Sub)
    End Sub
End Class
