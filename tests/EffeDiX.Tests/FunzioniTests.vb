''' <summary>Jobs 1–3: functions, their derivatives and sequences.</summary>
Public Class FunzioniTests

    <Fact>
    Public Sub DefinisceETracciaUnaFunzione()
        Esegui(Sub()
                   Nuovo()
                   F.FrmGrafico.PulsDefFunz.PerformClick()
                   F.FrmDefFunz.TextBoxInput.Text = "x^2-1"
                   F.FrmDefFunz.PulsOk.PerformClick()
                   Assert.Empty(Messaggi)
                   Assert.Equal(1, F.FrmGrafico.ListBoxOggetti.Items.Count)
                   Assert.Equal("GRAF", F.FrmGrafico.DataGridOggetti.Item(7, 0).Value)
                   Assert.Contains("x^2-1", F.FrmGrafico.ListBoxOggetti.Items(0).ToString())
                   Dim colore = colore_grafico
                   Assert.Equal(0, Pixel(colore))
                   F.FrmGrafico.PulsTracciaSel.PerformClick()
                   ' The parabola passes through (0; -1) and (2; 3).
                   For Each p In {Schermo(0, -1), Schermo(2, 3)}
                       Assert.True(Pixel(colore, New Rectangle(p.X - 3, p.Y - 3, 7, 7)) > 0)
                   Next
                   F.FrmDefFunz.TextBoxInput.Text = "x^"
                   F.FrmDefFunz.PulsOk.PerformClick()
                   Assert.Contains("Errore di sintassi", Messaggi(0))
                   Assert.Equal(1, F.FrmGrafico.ListBoxOggetti.Items.Count)
               End Sub)
    End Sub
End Class
