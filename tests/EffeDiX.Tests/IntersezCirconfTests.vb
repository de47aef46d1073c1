''' <summary>Job 7, second part: the points where a circle meets the graph of a function.</summary>
Public Class IntersezCirconfTests

    ''' <summary>
    ''' Adds a circle from its equation; the intersection dialog then reads the selected circle's
    ''' coefficients. A line meeting the circle adds two points, and a line missing it adds nothing.
    ''' </summary>
    <Fact>
    Public Sub IntersecaCirconferenzaEGrafico()
        Esegui(Sub()
                   Nuovo()
                   Dim g = F.FrmGrafico
                   ' The circle x² + y² − 25 = 0, listed and selected.
                   g.DataLequazioneToolStripMenuItem.PerformClick()
                   F.FrmEqCirconf.TextBox_a.Text = "0"
                   F.FrmEqCirconf.TextBox_b.Text = "0"
                   ' Coefficients 0, 0 and −25 give x² + y² − 25 = 0, centre at the origin and
                   ' radius 5. Column 7 of the row holds the type CIRC3.
                   F.FrmEqCirconf.TextBox_c.Text = "-25"
                   F.FrmEqCirconf.PulsOk.PerformClick()
                   Assert.Equal("CIRC3", g.DataGridOggetti.Item(7, 0).Value)
                   Assert.Equal(0, g.ListBoxOggetti.SelectedIndex)

                   ' The dialog takes the selected circle's coefficients.
                   g.IntersezCirconfToolStripMenuItem.PerformClick()
                   Dim d = F.FrmIntersezCirconf
                   Assert.True(d.Visible)
                   Assert.Equal({"0", "0", "-25"}, {d.TextBox1.Text, d.TextBox2.Text, d.TextBox3.Text})
                   d.CheckBox1.Checked = False
                   d.TextBoxF.Text = "x+1"
                   ' Substituting y = x + 1 gives x² + x − 12 = 0, so x = −4 or 3 and the points
                   ' are (−4; −3) and (3; 4). The graph counter goes from 1 to 3.
                   d.PulsOK.PerformClick()
                   Assert.Empty(Messaggi)
                   Assert.Equal(3, cont_grafici)
                   Assert.Equal("PUNTO (-4; -3)", g.ListBoxOggetti.Items(1))
                   Assert.Equal("PUNTO (3; 4)", g.ListBoxOggetti.Items(2))
                   For i = 1 To 2
                       Assert.Equal("PUNTO", g.DataGridOggetti.Item(7, i).Value)
                       Assert.Equal(0, CInt(g.DataGridOggetti.Item(1, i).Value))
                   Next
                   ' Columns 8 and 9 of row 2 hold the point's x and y as text.
                   Assert.Equal({"3", "4"}, {CStr(g.DataGridOggetti.Item(8, 2).Value), CStr(g.DataGridOggetti.Item(9, 2).Value)})
                   ' Traccia draws the selected point (3; 4).
                   Assert.Equal(2, g.ListBoxOggetti.SelectedIndex)
                   g.PulsTracciaSel.PerformClick()
                   Assert.True(Tracciato(colore_grafico, 3, 4))

                   ' y = 10 misses the circle: a message and no point.
                   d.TextBoxF.Text = "10"
                   ' The line y = 10 lies beyond the radius 5: one message, while the counter and
                   ' the row count stay at 3.
                   d.PulsOK.PerformClick()
                   Assert.Equal("Nessun punto di intersezione", Messaggi(0))
                   Assert.Equal(3, cont_grafici)
                   Assert.Equal(3, g.ListBoxOggetti.Items.Count)
                   d.Close()
               End Sub)
    End Sub
End Class
