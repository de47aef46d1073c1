''' <summary>
''' Computes the angle between two plane vectors typed as expressions, v1 = (a, b) and v2 = (c, d).
''' The OK handler checks the four boxes in order, and each box goes through the same steps: reject
''' the letter x, run Parser.preprocessa, then run Parser.valuta. At the first box that fails, it
''' shows a message, puts focus on that box and stops. Only when all four pass are the values
''' converted to Double and the angle written in radians, with degrees shown as a tooltip.
''' MsgPreprocessore turns the shared Parser.Errore_Preprocessore code into a message.
''' </summary>
Public Class FrmAngolo

    Private Sub PulsOk_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PulsOk.Click

        'inizio controllo dati

        'a vettore v1

        Dim valore_a As String = TextBox_a.Text

        If InStr(valore_a, "x") > 0 Then
            MsgBox("Non utilizzare la lettera x", MsgBoxStyle.Exclamation)
            TextBox_a.Focus()
            Exit Sub
        End If

        valore_a = Parser.preprocessa(valore_a)

        ' An empty result from preprocessa means the preprocessing failed, and MsgPreprocessore
        ' reads the reason from Parser.Errore_Preprocessore.
        If valore_a = "" Then
            MsgPreprocessore()
            TextBox_a.Focus()
            Exit Sub
        End If

        valore_a = Parser.valuta(valore_a, "1")


        ' This check comes straight after valuta and before the next box is read, so a parser
        ' error is reported against the box that caused it.
        If Parser.Errore_Parser > 0 Then
            MsgBox("Errore di sintassi (parser) o errore nei dati", MsgBoxStyle.Exclamation)
            TextBox_a.Focus()
            Exit Sub
        End If

        'b vettore v1

        Dim valore_b As String = TextBox_b.Text

        If InStr(valore_b, "x") > 0 Then
            MsgBox("Non utilizzare la lettera x", MsgBoxStyle.Exclamation)
            TextBox_b.Focus()
            Exit Sub
        End If

        valore_b = Parser.preprocessa(valore_b)

        If valore_b = "" Then
            MsgPreprocessore()
            TextBox_b.Focus()
            Exit Sub
        End If

        valore_b = Parser.valuta(valore_b, "1")

        If Parser.Errore_Parser > 0 Then
            MsgBox("Errore di sintassi (parser) o errore nei dati", MsgBoxStyle.Exclamation)
            TextBox_b.Focus()
            Exit Sub
        End If

        'c vettore v2

        Dim valore_c As String = TextBox_c.Text

        If InStr(valore_c, "x") > 0 Then
            MsgBox("Non utilizzare la lettera x", MsgBoxStyle.Exclamation)
            TextBox_c.Focus()
            Exit Sub
        End If

        valore_c = Parser.preprocessa(valore_c)

        If valore_c = "" Then
            MsgPreprocessore()
            TextBox_c.Focus()
            Exit Sub
        End If

        valore_c = Parser.valuta(valore_c, "1")

        If Parser.Errore_Parser > 0 Then
            MsgBox("Errore di sintassi (parser) o errore nei dati", MsgBoxStyle.Exclamation)
            TextBox_c.Focus()
            Exit Sub
        End If

        'd vettore v2

        Dim valore_d As String = TextBox_d.Text

        If InStr(valore_d, "x") > 0 Then
            MsgBox("Non utilizzare la lettera x", MsgBoxStyle.Exclamation)
            TextBox_d.Focus()
            Exit Sub
        End If

        valore_d = Parser.preprocessa(valore_d)

        If valore_d = "" Then
            MsgPreprocessore()
            TextBox_d.Focus()
            Exit Sub
        End If

        valore_d = Parser.valuta(valore_d, "1")

        If Parser.Errore_Parser > 0 Then
            MsgBox("Errore di sintassi (parser) o errore nei dati", MsgBoxStyle.Exclamation)
            TextBox_d.Focus()
            Exit Sub
        End If


        'alla fine se non lo sono già li rendo double

        Dim dblTextBox_a As Double = CDbl(valore_a)
        Dim dblTextBox_b As Double = CDbl(valore_b)
        Dim dblTextBox_c As Double = CDbl(valore_c)
        Dim dblTextBox_d As Double = CDbl(valore_d)

        ' The first argument is the absolute cross product and the second is the dot product, so
        ' theta is the unsigned angle from 0 to π. Example: a=1, b=0, c=0, d=1 gives Atan2(1, 0) =
        ' π/2.
        Dim teta As Double = Math.Atan2(Math.Abs(dblTextBox_a * dblTextBox_d - dblTextBox_b * dblTextBox_c), dblTextBox_a * dblTextBox_c + dblTextBox_b * dblTextBox_d)

        ' Writes the radians with up to eight decimals and drops trailing zeros, so π/2 shows as
        ' 1.57079633.
        Me.TextBoxTeta.Text = Format(teta, "0.########")

        ' The degree value rounds to two decimals, so π/2 becomes 90°.
        Me.ToolTip1.SetToolTip(Me.TextBoxTeta, Format(teta * 180.0 / System.Math.PI, "0.##") + "°")

    End Sub

    Private Sub MsgPreprocessore()

        ' Codes 1 to 4 each show a message. Any other code shows nothing, but the caller still
        ' moves focus and leaves.
        Select Case Parser.Errore_Preprocessore
            Case 1
                MsgBox("Dato non definito", MsgBoxStyle.Exclamation)
            Case 2
                MsgBox("Simboli non consentiti", MsgBoxStyle.Exclamation)
            Case 3
                MsgBox("Parentesi non bilanciate", MsgBoxStyle.Exclamation)
            Case 4
                MsgBox("Errore di sintassi (preprocessore)", MsgBoxStyle.Exclamation)
            Case Else
                Exit Sub
        End Select

    End Sub
End Class
