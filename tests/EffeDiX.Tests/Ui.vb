Imports System.Threading

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Runs every test body on one long-lived UI thread, where the program's default form instances
''' live, and closes the message boxes that the program opens, keeping their texts.
''' </summary>
Public Module Ui
    Private porta As Control
    Private cultura As Globalization.CultureInfo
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
                                    porta = New Control()
                                    porta.CreateControl()
                                    Dim h = porta.Handle
                                    Dim chiudi As New Windows.Forms.Timer With {.Interval = 100}
                                    AddHandler chiudi.Tick, AddressOf ChiudiMessaggi
                                    chiudi.Start()
                                    F.FrmGrafico.Show()
                                    cultura = Thread.CurrentThread.CurrentCulture
                                    pronto.Set()
                                    Application.Run()
                                End Sub)
            t.SetApartmentState(ApartmentState.STA)
            t.IsBackground = True
            t.Start()
            pronto.WaitOne()
        End If
        Dim errore As Exception = Nothing
        porta.Invoke(Sub()
                         Try
                             ' Invoke runs the body under the calling thread's culture; the program
                             ' runs under the one that its main form's Load chose.
                             Thread.CurrentThread.CurrentCulture = cultura
                             Messaggi.Clear()
                             Risposta = DialogResult.OK
                             azione()
                         Catch ex As Exception
                             errore = ex
                         End Try
                     End Sub)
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

    ''' <summary>File ▸ Nuovo on a saved drawing: an empty list and the plane [-4, 4]².</summary>
    Public Sub Nuovo()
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

    ''' <summary>Counts the pixels of the given colour (give or take the anti-aliasing) in the plot's
    ''' bitmap inside a rectangle.</summary>
    Public Function Pixel(colore As Color, Optional zona As Rectangle = Nothing) As Integer
        Dim bmp = ImBitMap
        If zona.IsEmpty Then zona = New Rectangle(0, 0, bmp.Width, bmp.Height)
        zona.Intersect(New Rectangle(0, 0, bmp.Width, bmp.Height))
        Dim n = 0
        For x = zona.Left To zona.Right - 1
            For y = zona.Top To zona.Bottom - 1
                Dim c = bmp.GetPixel(x, y)
                If Math.Abs(CInt(c.R) - colore.R) + Math.Abs(CInt(c.G) - colore.G) + Math.Abs(CInt(c.B) - colore.B) < 60 Then n += 1
            Next
        Next
        Return n
    End Function

    ''' <summary>Pixel position of the data point (x, y) on the plot, as the engine maps it.</summary>
    Public Function Schermo(x As Double, y As Double) As Point
        Return New Point(CInt((x - x1) * base / (x2 - x1)), CInt((y2 - y) * altezza / (y2 - y1)))
    End Function
End Module
