''' <summary>
''' Checks the four coordinate expressions of a segment's endpoints z1 and z2, then builds a
''' parametrization of the segment for FrmIntegraleComplesso. Each field goes through the same three
''' checks in turn: it must not contain x, Parser.preprocessa must return a non-empty result, and a
''' trial Parser.valuta must leave Parser.Errore_Parser at zero. The first failure shows a message,
''' focuses that field and stops, so nothing is written to the target form. Only the preprocessed
''' strings are used in the output.
''' </summary>
Public Class FrmEqSegmento
    Private Sub PulsOK_Click(sender As System.Object, e As System.EventArgs) Handles PulsOK.Click
        'verifiche

        Dim s_z1x As String = TextBox_z1x.Text

        If InStr(s_z1x, "x") > 0 Then
            MsgBox("Non è lecito utilizzare il simbolo x", MsgBoxStyle.Exclamation)
            TextBox_z1x.Focus()
            Exit Sub
        End If

        ' An empty result from preprocessa counts as rejection, and the message comes from the
        ' target form's own routine.
        s_z1x = Parser.preprocessa(s_z1x)
        If s_z1x = "" Then
            FrmIntegraleComplesso.MsgPreprocessore()
            TextBox_z1x.Focus()
            Exit Sub
        End If

        ' The evaluated value is discarded; only the shared Errore_Parser flag, read right after
        ' the call, decides whether the field passes.
        Call Parser.valuta(s_z1x, "1")
        If Parser.Errore_Parser > 0 Then
            MsgBox("Errore di sintassi (parser) o errore nei dati", CType(MsgBoxStyle.OkOnly + MsgBoxStyle.Exclamation, MsgBoxStyle))
            TextBox_z1x.Focus()
            Exit Sub
        End If

        Dim s_z1y As String = TextBox_z1y.Text

        If InStr(s_z1y, "x") > 0 Then
            MsgBox("Non è lecito utilizzare il simbolo x", MsgBoxStyle.Exclamation)
            TextBox_z1y.Focus()
            Exit Sub
        End If

        s_z1y = Parser.preprocessa(s_z1y)
        If s_z1y = "" Then
            FrmIntegraleComplesso.MsgPreprocessore()
            TextBox_z1y.Focus()
            Exit Sub
        End If

        Call Parser.valuta(s_z1y, "1")
        If Parser.Errore_Parser > 0 Then
            MsgBox("Errore di sintassi (parser) o errore nei dati", CType(MsgBoxStyle.OkOnly + MsgBoxStyle.Exclamation, MsgBoxStyle))
            TextBox_z1y.Focus()
            Exit Sub
        End If

        ' The same checks repeat for z2, in field order.
        Dim s_z2x As String = TextBox_z2x.Text

        If InStr(s_z2x, "x") > 0 Then
            MsgBox("Non è lecito utilizzare il simbolo x", MsgBoxStyle.Exclamation)
            TextBox_z2x.Focus()
            Exit Sub
        End If

        s_z2x = Parser.preprocessa(s_z2x)
        If s_z2x = "" Then
            FrmIntegraleComplesso.MsgPreprocessore()
            TextBox_z2x.Focus()
            Exit Sub
        End If

        Call Parser.valuta(s_z2x, "1")
        If Parser.Errore_Parser > 0 Then
            MsgBox("Errore di sintassi (parser) o errore nei dati", CType(MsgBoxStyle.OkOnly + MsgBoxStyle.Exclamation, MsgBoxStyle))
            TextBox_z2x.Focus()
            Exit Sub
        End If
        Dim s_z2y As String = TextBox_z2y.Text

        If InStr(s_z2y, "x") > 0 Then
            MsgBox("Non è lecito utilizzare il simbolo x", MsgBoxStyle.Exclamation)
            TextBox_z2y.Focus()
            Exit Sub
        End If

        s_z2y = Parser.preprocessa(s_z2y)
        If s_z2y = "" Then
            FrmIntegraleComplesso.MsgPreprocessore()
            TextBox_z2y.Focus()
            Exit Sub
        End If

        Call Parser.valuta(s_z2y, "1")
        If Parser.Errore_Parser > 0 Then
            MsgBox("Errore di sintassi (parser) o errore nei dati", CType(MsgBoxStyle.OkOnly + MsgBoxStyle.Exclamation, MsgBoxStyle))
            TextBox_z2y.Focus()
            Exit Sub
        End If

        With FrmIntegraleComplesso
            ' With t running from 0 to 1, t=0 gives z1 and t=1 gives z2.
            .TextBox_a.Text = "0"
            .TextBox_b.Text = "1"
            ' With z1x "1+2" and z2x "5", this gives "1+2+t(5-(1+2))"; the parentheses make z1
            ' subtract as a whole.
            .TextBox1.Text = s_z1x & "+t(" & s_z2x & "-(" & s_z1x & "))"
            .TextBox2.Text = s_z1y & "+t(" & s_z2y & "-(" & s_z1y & "))"
        End With

        ' The form closes only after all four fields pass and the target form is filled.
        Me.Close()
    End Sub
End Class
