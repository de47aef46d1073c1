''' <summary>Jobs 49–52: zoom and scale, pan and scroll, the plane region, the settings.</summary>
Public Class VistaTests

    Private Shared Sub Tasto(tasto As Keys)
        Evento(F.FrmGrafico, "OnKeyDown", New KeyEventArgs(tasto))
    End Sub

    ''' <summary>Drags the mouse on the plot from pixel a to pixel b with the given button.</summary>
    Private Shared Sub Trascina(pulsante As MouseButtons, a As Point, b As Point)
        Dim pb = F.FrmGrafico.PictureBox1
        Cursor.Position = pb.PointToScreen(a)
        Evento(pb, "OnMouseDown", New MouseEventArgs(pulsante, 1, a.X, a.Y, 0))
        Cursor.Position = pb.PointToScreen(b)
        Evento(pb, "OnMouseMove", New MouseEventArgs(pulsante, 0, b.X, b.Y, 0))
        Evento(pb, "OnMouseUp", New MouseEventArgs(pulsante, 1, b.X, b.Y, 0))
        Cursor.Position = Point.Empty
    End Sub

    Private Shared Sub Piano(a As Double, b As Double, c As Double, d As Double)
        Assert.Equal(a, x1, 6)
        Assert.Equal(b, x2, 6)
        Assert.Equal(c, y1, 6)
        Assert.Equal(d, y2, 6)
    End Sub

    <Fact>
    Public Sub ZoomaEScalaIlPiano()
        Esegui(Sub()
                   Nuovo()
                   DefinisciFunzione("x", traccia:=True)
                   ' Zoom icons: ten animated steps halve or double every bound.
                   F.FrmGrafico.PulsZoomPiù.PerformClick()
                   Piano(-2, 2, -2, 2)
                   Assert.True(Tracciato(colore_grafico, 1.5, 1.5))
                   F.FrmGrafico.PulsZoomMeno.PerformClick()
                   Piano(-4, 4, -4, 4)
                   ' Keys I / R.
                   Tasto(Keys.I)
                   Piano(-2, 2, -2, 2)
                   Tasto(Keys.R)
                   Piano(-4, 4, -4, 4)
                   ' Compress / dilate x and y, their resets, and keys 1–4.
                   F.FrmGrafico.PulsComprimeX.PerformClick()
                   Piano(-8, 8, -4, 4)
                   Assert.True(Tracciato(colore_grafico, 3, 3))
                   F.FrmGrafico.PulsDilataY.PerformClick()
                   Piano(-8, 8, -2, 2)
                   F.FrmGrafico.PulsResetDilataX.PerformClick()
                   F.FrmGrafico.PulsResetDilataY.PerformClick()
                   Piano(-4, 4, -4, 4)
                   Tasto(Keys.D2)
                   Tasto(Keys.D3)
                   Piano(-2, 2, -8, 8)
                   Tasto(Keys.D1)
                   Tasto(Keys.D4)
                   Piano(-4, 4, -4, 4)
                   ' Right-button drag: the rectangle dragged becomes the plane.
                   Dim px = base / (x2 - x1), py = altezza / (y2 - y1)
                   Trascina(MouseButtons.Right, New Point(200, 150), New Point(350, 250))
                   Assert.Equal(150 / px, x2 - x1, 6)
                   Assert.Equal(100 / py, y2 - y1, 6)
                   ' Zoom centred on (1; 2) with half-width 1, then 0,5 from the list.
                   F.FrmGrafico.PulsZoomCentrato.PerformClick()
                   Dim z = F.FrmZoomCentrato
                   Assert.True(z.Visible)
                   z.TextBoxX.Text = "1"
                   z.TextBoxY.Text = "2"
                   z.ComboBox_d.SelectedIndex = 4
                   z.PulsOK.PerformClick()
                   Piano(0, 2, 1, 3)
                   Assert.Equal(10, NumGradX)
                   Assert.True(Tracciato(colore_grafico, 1.5, 1.5))
                   z.ComboBox_d.SelectedIndex = 6
                   Piano(0.5, 1.5, 1.5, 2.5)
                   z.TextBoxX.Text = "2x"
                   z.PulsOK.PerformClick()
                   Assert.Equal("Non utilizzare la lettera x", Messaggi.Single())
                   Piano(0.5, 1.5, 1.5, 2.5)
                   z.Close()
               End Sub)
    End Sub

    <Fact>
    Public Sub TraslaEScorreIlPiano()
        Esegui(Sub()
                   Nuovo()
                   ' One grid division (here 1) per click or key.
                   F.FrmGrafico.PulsTraslDx.PerformClick()
                   F.FrmGrafico.PulsTraslAlto.PerformClick()
                   Piano(-3, 5, -3, 5)
                   Assert.Equal(1, Tx)
                   Assert.Equal(1, Ty)
                   Tasto(Keys.S)
                   Tasto(Keys.B)
                   Piano(-2, 6, -2, 6)
                   Tasto(Keys.D)
                   Tasto(Keys.A)
                   F.FrmGrafico.PulsTraslSx.PerformClick()
                   F.FrmGrafico.PulsTraslBasso.PerformClick()
                   F.FrmGrafico.PulsTraslSx.PerformClick()
                   Piano(-5, 3, -4, 4)
                   F.FrmGrafico.PulsResetTraslaX.PerformClick()
                   F.FrmGrafico.PulsResetTraslaY.PerformClick()
                   Piano(-4, 4, -4, 4)
                   Assert.Equal(0, Tx)
                   ' Left-button drag by two divisions to the right shows smaller x.
                   Dim divisione = CInt(base / NumGradX)
                   Trascina(MouseButtons.Left, New Point(200, 200), New Point(200 + 2 * divisione, 200))
                   Piano(-6, 2, -4, 4)
                   Assert.Equal(-2, Tx)
                   ' Continuous scroll: 5 divisions (settings: 5 intervals of 4 frames); with the
                   ' selected f and "Adatta y" the y range follows f.
                   Nuovo()
                   DefinisciFunzione("x^2", traccia:=True)
                   F.FrmImpostazioni.CheckBoxAuto.Checked = True
                   Try
                       F.FrmGrafico.PulsTraslDxVeloce.PerformClick()
                   Finally
                       F.FrmImpostazioni.CheckBoxAuto.Checked = False
                   End Try
                   Piano(1, 9, 1, 81)
                   Assert.Equal(5, Tx)
                   Assert.True(Tracciato(colore_grafico, 3, 9))
                   ' "Alt" during the scroll stops it after the first frame (a quarter division).
                   F.FrmGrafico.BeginInvoke(Sub() F.FrmGrafico.PulsAlt.PerformClick())
                   F.FrmGrafico.PulsTraslSxVeloce.PerformClick()
                   Assert.Equal(0.75, x1, 6)
                   Assert.Equal(8.75, x2, 6)
               End Sub)
    End Sub

    <Fact>
    Public Sub GestisceLaRegioneDelPiano()
        Esegui(Sub()
                   Nuovo()
                   ' Set stores the region, Home goes to [-4, 4]² with 8 divisions, Reset restores it.
                   F.FrmGrafico.PulsZoomPiù.PerformClick()
                   F.FrmGrafico.PulsTraslDx.PerformClick()
                   F.FrmGrafico.PulsSet.PerformClick()
                   Assert.Equal(0, Tx)
                   F.FrmGrafico.PulsHome.PerformClick()
                   Piano(-4, 4, -4, 4)
                   Assert.Equal(8, NumGradX)
                   F.FrmGrafico.PulsReset.PerformClick()
                   Piano(-1.5, 2.5, -2, 2)
                   ' Fit y to the selected f: x^2 on [-1,5; 2,5] ranges over [0; 6,25].
                   DefinisciFunzione("x^2", traccia:=True)
                   F.FrmGrafico.PulsImpostaIntervalloY.PerformClick()
                   Piano(-1.5, 2.5, 0, 6.25)
                   Assert.True(Tracciato(colore_grafico, 2, 4))
                   ' A constant function has no range to fit: y stays.
                   DefinisciFunzione("3")
                   F.FrmGrafico.PulsImpostaIntervalloY.PerformClick()
                   Piano(-1.5, 2.5, 0, 6.25)
                   ' 1:1 makes the plot square, and the settings follow.
                   Clic(F.FrmGrafico.CheckBox1)
                   Assert.True(F.FrmGrafico.CheckBox1.Checked)
                   Assert.Equal(1, rapporto_aspetto)
                   Assert.True(F.FrmImpostazioni.RadioButton2.Checked)
                   Assert.Equal(ImBitMap.Height, ImBitMap.Width)
                   Clic(F.FrmGrafico.CheckBox1)
                   Assert.Equal(0, rapporto_aspetto)
                   Assert.Equal(F.FrmGrafico.PictureBox1.Width, ImBitMap.Width)
               End Sub)
    End Sub

    <Fact>
    Public Sub CambiaLeImpostazioni()
        Esegui(Sub()
                   Nuovo()
                   Dim imp = F.FrmImpostazioni
                   F.FrmGrafico.PulsImposta.PerformClick()
                   Assert.True(imp.Visible)
                   imp.Close()
                   Assert.False(imp.Visible)
                   F.FrmGrafico.ImpostazioniToolStripMenuItem.PerformClick()
                   Assert.True(imp.Visible)
                   ' The plane: x in [-2; 2], y in [-1; 1]; a number of points that is no number is refused.
                   imp.TextBoxX1.Text = "-2"
                   imp.TextBoxX2.Text = "2"
                   imp.TextBoxY1.Text = "-1"
                   imp.TextBoxY2.Text = "1"
                   imp.TextBoxNumPunti.Text = "abc"
                   imp.PulsOK.PerformClick()
                   Assert.Equal("Immettere un numero intero positivo", Messaggi.Single())
                   Piano(-4, 4, -4, 4)
                   imp.TextBoxNumPunti.Text = "200"
                   ' So is a number of scroll intervals (read by ">>" and "<<").
                   imp.TextBoxNumIntervalliScorr.Text = "due"
                   Messaggi.Clear()
                   imp.PulsOK.PerformClick()
                   Assert.Equal("Immettere un numero intero positivo", Messaggi.Single())
                   Piano(-4, 4, -4, 4)
                   imp.TextBoxNumIntervalliScorr.Text = "5"
                   imp.PulsOK.PerformClick()
                   Piano(-2, 2, -1, 1)
                   ' The thickness is used by the next Traccia: y = 1/2 drawn 1 and then 3 pixels thick.
                   DefinisciFunzione("1/2", traccia:=True)
                   Dim p = Schermo(1, 0.5)
                   Dim striscia As New Rectangle(p.X, p.Y - 10, 1, 21)
                   Dim sottile = Pixel(colore_grafico, striscia)
                   imp.TrackBar1.Value = 3
                   Try
                       Assert.Equal(3, spessore_grafico)
                       F.FrmGrafico.PulsTracciaSel.PerformClick()
                       Assert.Equal(3, F.FrmGrafico.DataGridOggetti.Item(2, 0).Value)
                       Assert.True(Pixel(colore_grafico, striscia) >= sottile + 2)
                   Finally
                       imp.Close()
                   End Try
               End Sub)
    End Sub
End Class
