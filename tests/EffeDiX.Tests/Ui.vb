Imports System.Threading

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Runs every test body on one long-lived UI thread, where the program's default form instances
''' live, and closes the message boxes that the program opens, keeping their texts.
''' </summary>
Public Module Ui
    Private porta As Control
    Private cultura As Globalization.CultureInfo
    ''' <summary>An exception that an event of the message loop raised during the body.</summary>
    Private erroreCiclo As Exception
    ''' <summary>Set when a body did not end in time: the UI thread is taken, later tests fail at once.</summary>
    Private bloccato As String
    Public Messaggi As New List(Of String)
    ''' <summary>The answer given to the next message boxes.</summary>
    Public Risposta As DialogResult = DialogResult.OK

    Friend ReadOnly Property F As EffeDiX.My.MyProject.MyForms
        Get
            Return EffeDiX.My.MyProject.Forms
        End Get
    End Property

    Public Sub Esegui(azione As Action)
        If porta Is Nothing Then
            Dim pronto As New ManualResetEvent(False)
            Dim t As New Thread(Sub()
                                    Try
                                        porta = New Control()
                                        porta.CreateControl()
                                        Dim h = porta.Handle
                                        Dim chiudi As New Windows.Forms.Timer With {.Interval = 100}
                                        AddHandler chiudi.Tick, AddressOf ChiudiMessaggi
                                        chiudi.Start()
                                        ' An exception in a timer or paint event fails the test instead of
                                        ' opening a modal exception window that nobody closes.
                                        AddHandler Application.ThreadException, Sub(o, e) erroreCiclo = e.Exception
                                        F.FrmGrafico.Show()
                                        cultura = Thread.CurrentThread.CurrentCulture
                                    Catch ex As Exception
                                        bloccato = "none, FrmGrafico did not start: " & ex.ToString()
                                    End Try
                                    pronto.Set()
                                    If bloccato Is Nothing Then Application.Run()
                                End Sub)
            t.SetApartmentState(ApartmentState.STA)
            t.IsBackground = True
            t.Start()
            If Not pronto.WaitOne(TimeSpan.FromMinutes(10)) Then bloccato = "FrmGrafico's start did not end in 10 minutes"
            ' Mono's Application.DoEvents waits up to 15 ms on its X connection and its wake-up socket
            ' when an X event was pending but dropped, and the program's long loops call it at every step:
            ' a byte written to that socket every millisecond ends the wait. (A posted call does not: Mono
            ' runs it inside the wait and waits on.)
            Dim presa = CType(GetType(Form).Assembly.GetType("System.Windows.Forms.XplatUIX11").GetField("wake", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Static).GetValue(Nothing), Net.Sockets.Socket)
            Dim sveglia As New Thread(Sub()
                                          Do
                                              Thread.Sleep(1)
                                              Try
                                                  presa.Send({&HFF})
                                              Catch ex As Net.Sockets.SocketException
                                              End Try
                                          Loop
                                      End Sub) With {.IsBackground = True}
            sveglia.Start()
            ' The test host ends here, once it has reported every result: Mono's own shutdown of the
            ' WinForms and GDI+ objects sometimes died in native code (SIGSEGV) and then never exited.
            AddHandler AppDomain.CurrentDomain.ProcessExit, Sub() Process.GetCurrentProcess().Kill()
        End If
        If bloccato IsNot Nothing Then Throw New Exception("UI thread still taken by an earlier test; open forms: " & bloccato)
        Dim errore As Exception = Nothing
        Dim corsa = porta.BeginInvoke(Sub()
                                          Try
                                              ' Invoke runs the body under the calling thread's culture; the program
                                              ' runs under the one that its main form's Load chose.
                                              Thread.CurrentThread.CurrentCulture = cultura
                                              Messaggi.Clear()
                                              Risposta = DialogResult.OK
                                              erroreCiclo = Nothing
                                              azione()
                                              errore = erroreCiclo
                                          Catch ex As Exception
                                              errore = ex
                                          End Try
                                      End Sub)
        If Not corsa.AsyncWaitHandle.WaitOne(TimeSpan.FromMinutes(10)) Then
            bloccato = String.Join(", ", Application.OpenForms.Cast(Of Form).Select(Function(f) f.GetType().Name))
            Throw New TimeoutException("The test did not end in 10 minutes; open forms: " & bloccato)
        End If
        If errore IsNot Nothing Then Throw New Exception("UI: " & errore.ToString(), errore)
    End Sub

    ''' <summary>The text that a message box shows, read from the form that Mono draws it on.</summary>
    Private Sub ChiudiMessaggi(sender As Object, e As EventArgs)
        For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
            If f.GetType().Name = "MessageBoxForm" Then
                Dim testo = f.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
                Messaggi.Add(If(testo Is Nothing, f.Text, CStr(testo.GetValue(f))))
                f.DialogResult = Risposta
                f.Close()
            End If
        Next
    End Sub

    ''' <summary>File ▸ Nuovo on a saved drawing: an empty list and the plane [-4, 4]², drawn in the
    ''' default style (the style is the program's, not the drawing's, and selecting an object of
    ''' another test takes on its colour and point size).</summary>
    Public Sub Nuovo()
        With F.FrmImpostazioni
            colore_grafico = Color.DarkBlue
            .PictureBox1.BackColor = colore_grafico
            .TrackBar1.Value = 1
            .CheckBoxTratteggio.Checked = False
            .CheckBoxPuntiVisibili.Checked = False
            .CheckBoxRendering.Checked = False
            .RadioButton4.Checked = True
        End With
        F.FrmGrafico.FileFDXSalvato = True
        F.FrmGrafico.NuovoToolStripMenuItem.PerformClick()
    End Sub

    ''' <summary>Lets pending events run, e.g. a form's Shown or a redraw.</summary>
    Public Sub Attendi(secondi As Double)
        Dim fine = DateTime.Now.AddSeconds(secondi)
        Do While DateTime.Now < fine
            Application.DoEvents()
            Thread.Sleep(10)
        Loop
    End Sub

    ''' <summary>Counts the pixels in a rectangle of the plot's bitmap that show the colour, alone or
    ''' blended at least half with the white background (thin lines are anti-aliased).</summary>
    Public Function Pixel(colore As Color, Optional zona As Rectangle = Nothing) As Integer
        Dim bmp = ImBitMap
        If zona.IsEmpty Then zona = New Rectangle(0, 0, bmp.Width, bmp.Height)
        zona.Intersect(New Rectangle(0, 0, bmp.Width, bmp.Height))
        Dim k = {255 - CInt(colore.R), 255 - CInt(colore.G), 255 - CInt(colore.B)}
        Dim n = 0
        For x = zona.Left To zona.Right - 1
            For y = zona.Top To zona.Bottom - 1
                Dim c = bmp.GetPixel(x, y)
                Dim d = {255 - CInt(c.R), 255 - CInt(c.G), 255 - CInt(c.B)}
                Dim a = (d(0) * k(0) + d(1) * k(1) + d(2) * k(2)) / (k(0) ^ 2 + k(1) ^ 2 + k(2) ^ 2)
                If a >= 0.5 AndAlso Math.Abs(d(0) - a * k(0)) + Math.Abs(d(1) - a * k(1)) + Math.Abs(d(2) - a * k(2)) < 40 Then n += 1
            Next
        Next
        Return n
    End Function

    ''' <summary>True when the colour is drawn within 3 pixels of the data point (x, y).</summary>
    Public Function Tracciato(colore As Color, x As Double, y As Double) As Boolean
        Dim p = Schermo(x, y)
        Return Pixel(colore, New Rectangle(p.X - 3, p.Y - 3, 7, 7)) > 0
    End Function

    ''' <summary>n columns of row i of the object grid from column da (the type tag), joined by "|".</summary>
    Public Function RigaOggetto(i As Integer, n As Integer, Optional da As Integer = 7) As String
        Return String.Join("|", Enumerable.Range(da, n).Select(Function(j) CStr(F.FrmGrafico.DataGridOggetti(j, i).Value)))
    End Function

    ''' <summary>Runs a protected On... method of a control, as the user's key, mouse or click would.</summary>
    Public Sub Evento(c As Control, metodo As String, e As EventArgs)
        c.GetType().GetMethod(metodo, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(c, {e})
    End Sub

    ''' <summary>A click on a control that has no PerformClick, e.g. a label that works as a link in
    ''' its dialog.</summary>
    Public Sub Clic(c As Control)
        Evento(c, "OnClick", EventArgs.Empty)
    End Sub

    ''' <summary>A double click on a row of a table.</summary>
    Public Sub DoppioClic(g As DataGridView, riga As Integer)
        g.CurrentCell = g.Item(0, riga)
        Evento(g, "OnCellMouseDoubleClick", New DataGridViewCellMouseEventArgs(0, riga, 0, 0, New MouseEventArgs(MouseButtons.Left, 2, 0, 0, 0)))
    End Sub

    ''' <summary>Defines f through FrmDefFunz ("Def. funzione"), which lists it; with traccia, draws it
    ''' too (Traccia on the main form).</summary>
    Public Sub DefinisciFunzione(testo As String, Optional traccia As Boolean = False)
        F.FrmGrafico.PulsDefFunz.PerformClick()
        F.FrmDefFunz.TextBoxInput.Text = testo
        F.FrmDefFunz.PulsOk.PerformClick()
        If traccia Then F.FrmGrafico.PulsTracciaSel.PerformClick()
    End Sub

    ''' <summary>Pixel position of the data point (x, y) on the plot, as the engine maps it.</summary>
    Public Function Schermo(x As Double, y As Double) As Point
        Return New Point(CInt((x - x1) * base / (x2 - x1)), CInt((y2 - y) * altezza / (y2 - y1)))
    End Function
End Module
