''' <summary>
''' Computes the Euclidean distance between two points, or the modulus of a vector, from four
''' expression fields. The OK handler sends each field through the same chain: reject the letter x,
''' call preprocessa, then call valuta. After those calls it reads the shared flags
''' Errore_Preprocessore and Errore_Parser to decide whether to stop. The radio button switches the
''' form between point-distance and vector mode. In vector mode the first point is held at 0,0, so
''' the same formula returns the vector's norm.
''' </summary>
Public Class FrmDistanza
    Private Sub PulsOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PulsOk.Click
        Dim a As String = TextBox_a.Text
        ' Fields are checked in order a, b, c, d. The first one that fails gets the focus and the
        ' handler exits, so any later fields are left unchecked.
        If InStr(a, "x") > 0 Then
            MsgBox("Non utilizzare la lettera x", MsgBoxStyle.Exclamation)
            TextBox_a.Focus()
            Exit Sub
        End If
        a = preprocessa(a)
        ' An empty string from preprocessa means failure. MsgPreprocessore reports the reason held
        ' in Errore_Preprocessore.
        If a = "" Then
            MsgPreprocessore()
            TextBox_a.Focus()
            Exit Sub
        End If
        a = valuta(a, "1")
        ' Errore_Parser is read straight after valuta, and any positive value aborts.
        If Errore_Parser > 0 Then
            MsgBox("Errore di sintassi (parser) o errore nei dati", MsgBoxStyle.Exclamation)
            TextBox_a.Focus()
            Exit Sub
        End If

        Dim b As String = TextBox_b.Text
        If InStr(b, "x") > 0 Then
            MsgBox("Non utilizzare la lettera x", MsgBoxStyle.Exclamation)
            TextBox_b.Focus()
            Exit Sub
        End If
        b = preprocessa(b)
        If b = "" Then
            MsgPreprocessore()
            TextBox_b.Focus()
            Exit Sub
        End If
        b = valuta(b, "1")
        If Errore_Parser > 0 Then
            MsgBox("Errore di sintassi (parser) o errore nei dati", MsgBoxStyle.Exclamation)
            TextBox_b.Focus()
            Exit Sub
        End If

        Dim c As String = TextBox_c.Text
        If InStr(c, "x") > 0 Then
            MsgBox("Non utilizzare la lettera x", MsgBoxStyle.Exclamation)
            TextBox_c.Focus()
            Exit Sub
        End If
        c = preprocessa(c)
        If c = "" Then
            MsgPreprocessore()
            TextBox_c.Focus()
            Exit Sub
        End If
        c = valuta(c, "1")
        If Errore_Parser > 0 Then
            MsgBox("Errore di sintassi (parser) o errore nei dati", MsgBoxStyle.Exclamation)
            TextBox_c.Focus()
            Exit Sub
        End If

        Dim d As String = TextBox_d.Text
        If InStr(d, "x") > 0 Then
            MsgBox("Non utilizzare la lettera x", MsgBoxStyle.Exclamation)
            TextBox_d.Focus()
            Exit Sub
        End If
        d = preprocessa(d)
        If d = "" Then
            MsgPreprocessore()
            TextBox_d.Focus()
            Exit Sub
        End If
        d = valuta(d, "1")
        If Errore_Parser > 0 Then
            MsgBox("Errore di sintassi (parser) o errore nei dati", MsgBoxStyle.Exclamation)
            TextBox_d.Focus()
            Exit Sub
        End If
        Dim x1 As Double = CDbl(a)
        Dim y1 As Double = CDbl(b)
        Dim x2 As Double = CDbl(c)
        Dim y2 As Double = CDbl(d)

        ' Example: (1,2) and (4,6) give Sqrt(3^2 + 4^2) = Sqrt(25) = 5.
        Dim Distance As Double = Math.Sqrt((x2 - x1) ^ 2 + (y2 - y1) ^ 2)
        ' Shows at most eight decimals and drops trailing zeros, so 5 shows as "5" and Sqrt(2) as
        ' "1.41421356".
        TextBoxDist.Text = Format(Distance, "0.########")


    End Sub
    Private Sub MsgPreprocessore()
        ' Codes outside 1 to 4, 0 included, show no message, yet the caller still moves the focus
        ' and exits.
        Select Case Errore_Preprocessore
            Case 1 : MsgBox("Dato non definito", MsgBoxStyle.Exclamation)
            Case 2 : MsgBox("Simboli non consentiti", MsgBoxStyle.Exclamation)
            Case 3 : MsgBox("Parentesi non bilanciate", MsgBoxStyle.Exclamation)
            Case 4 : MsgBox("Errore di sintassi (preprocessore)", MsgBoxStyle.Exclamation)
        End Select
    End Sub

    Private Sub RadioButton1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton1.CheckedChanged
        ' Unchecked means vector mode. The first point is set to 0 and locked, so the distance to
        ' (Vx, Vy) is the modulus: (3,4) gives 5.
        If RadioButton1.Checked = False Then
            PictureBox1.Image = My.Resources.Resources.modulo
            TextBox_a.Text = 0
            TextBox_a.Enabled = False
            TextBox_b.Text = 0
            TextBox_b.Enabled = False
            GroupBox1.Text = "Punto di applicazione"
            GroupBox2.Text = "Componenti del vettore"
            GroupBox3.Text = "Modulo (o norma) del vettore"
            Label5.Text = "Vx="
            Label4.Text = "Vy="
            TextBox_c.Focus()
        Else
            ' Checked restores distance mode and clears the first point so the user must enter it.
            PictureBox1.Image = My.Resources.Resources.dist1
            TextBox_a.Text = ""
            TextBox_a.Enabled = True
            TextBox_b.Text = ""
            TextBox_b.Enabled = True
            GroupBox1.Text = "Coordinate primo punto"
            GroupBox2.Text = "Coordinate secondo punto"
            GroupBox3.Text = "Distanza"
            Label5.Text = "x="
            Label4.Text = "y="
            TextBox_a.Focus()

        End If

    End Sub

End Class
