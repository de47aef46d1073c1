''' <summary>Jobs 68–70: the PDF guides and the video guides, the About window, the update check.</summary>
Public Class HelpTests

    <Fact>
    Public Sub ApreLeGuideEIVideo()
        Esegui(Sub()
                   Nuovo()
                   Dim g = F.FrmGrafico
                   ' Help ▸ Domande frequenti opens FAQ.pdf in the program's folder, where the build
                   ' puts it. No program opens .pdf files on this machine, so Process.Start fails
                   ' and the handler says so.
                   Assert.True(IO.File.Exists(g.AppPath & "\FAQ.pdf"), "No FAQ.pdf in the folder the handler reads: " & g.AppPath)
                   g.DomandeToolStripMenuItem.PerformClick()
                   Assert.Single(Messaggi)
                   Assert.StartsWith("File non accessibile.", Messaggi(0))
                   Assert.Contains("FAQ.pdf", Messaggi(0))
                   ' Each of the 41 Help ▸ Guida items takes the same path to its own PDF.
                   Dim voci = 0
                   For Each gruppo In g.GuidaToolStripMenuItem.DropDownItems.OfType(Of ToolStripMenuItem)()
                       For Each voce In gruppo.DropDownItems.OfType(Of ToolStripMenuItem)()
                           Messaggi.Clear()
                           voce.PerformClick()
                           Assert.True(Messaggi.Count = 1 AndAlso Messaggi(0).StartsWith("File non accessibile."), voce.Text)
                           voci += 1
                       Next
                   Next
                   Assert.Equal(41, voci)
                   ' e.g. Integrali ▸ Integrali curvilinei names Info_integrali_curvilinei.pdf.
                   Assert.True(IO.File.Exists(g.AppPath & "\Info_integrali_curvilinei.pdf"))

                   ' Help ▸ Videoguida: nothing happens until a video is chosen.
                   Messaggi.Clear()
                   F.FrmBrowser.Close()
                   g.VideoToolStripMenuItem.PerformClick()
                   Dim v = F.FrmVideoGuida
                   Assert.True(v.Visible)
                   v.ListBoxVideo.SelectedIndex = -1
                   v.PulsOK.PerformClick()
                   Assert.False(F.FrmBrowser.Visible)
                   v.ListBoxVideo.SelectedIndex = 3
                   v.PulsOK.PerformClick()
                   Assert.True(F.FrmBrowser.Visible)
                   Assert.Equal("EffeDiX - Videoguida - Video 09", F.FrmBrowser.Text)
                   v.Close()
                   ' FrmMassimo's "?" opens video 03.
                   g.PuntoDiMassimoToolStripMenuItem.PerformClick()
                   F.FrmMassimo.PulsHelp.PerformClick()
                   Assert.Equal("EffeDiX - Videoguida - Video 03", F.FrmBrowser.Text)
                   Assert.True(F.FrmBrowser.Visible)
                   F.FrmBrowser.Close()
                   F.FrmMassimo.Close()
                   Assert.Empty(Messaggi)
               End Sub)
    End Sub

    <Fact>
    Public Sub MostraLeInformazioni()
        Esegui(Sub()
                   Dim g = F.FrmGrafico
                   ' Started today: closing the window runs no update check on the network.
                   Dim data = g.DataUltimoAvvio
                   g.DataUltimoAvvio = DateString
                   Try
                       g.InformazioniToolStripMenuItem.PerformClick()
                       Dim s = F.SplashScreen1
                       Assert.True(s.Visible)
                       Assert.InRange(s.Left + s.Width / 2 - (g.Left + g.Width / 2), -1, 1)
                       Assert.InRange(s.Top + s.Height / 2 - (g.Top + g.Height / 2), -1, 1)
                       ' A click closes it.
                       Clic(s)
                       Assert.False(s.Visible)
                       Attendi(0.2)
                   Finally
                       g.DataUltimoAvvio = data
                   End Try
                   Assert.Empty(Messaggi)
               End Sub)
    End Sub

    <Fact>
    Public Sub ControllaLAggiornamento()
        Esegui(Sub()
                   ' The handler hands the web address to Process.Start; with no browser on this
                   ' machine the start itself fails.
                   Dim ex = Assert.ThrowsAny(Of Exception)(Sub() F.FrmGrafico.AggiornaVersioneToolStripMenuItem.PerformClick())
                   Assert.IsType(Of ComponentModel.Win32Exception)(ex)
               End Sub)
    End Sub
End Class
