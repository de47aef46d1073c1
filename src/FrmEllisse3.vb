''' <summary>
''' Builds a rotated ellipse from a centre, two semi-axes and an angle typed by the user, and hands
''' it to the graphing form as a parametric curve. The OK handler sends every field through the same
''' steps: refuse the letter x, preprocess, evaluate with the shared parser, check its error flag,
''' then convert to Double. The numbers feed CoefficientiEllisse, whose result TM turns into the
''' implicit equation text, while T and U join the signed parts of the x(t) and y(t) strings. Those
''' strings are appended to the graph list, the data grid and the history list, which rely on the
''' counters cont_grafici and num_oggetti.
''' </summary>
Public Class FrmEllisse3
    Private Sub PulsOK_Click(sender As Object, ee As EventArgs) Handles PulsOK.Click

        Dim S As String
        Dim x As Double, y As Double, a As Double, b As Double, teta As Double

        ' Each of the five fields passes the same four checks. The first failure shows a message,
        ' puts focus back on that field and exits, so nothing reaches the graph unless all five
        ' succeed.
        S = TextBoxCX.Text
        If InStr(S, "x") > 0 Then
            MsgBox("Non utilizzare la lettera x", MsgBoxStyle.Exclamation)
            TextBoxCX.Focus()
            Exit Sub
        End If
        ' An empty result from preprocessa means failure, and the reason code is left in
        ' Errore_Preprocessore for MsgPreprocessore to report.
        S = preprocessa(S)
        If S = "" Then
            MsgPreprocessore()
            TextBoxCX.Focus()
            Exit Sub
        End If
        ' valuta returns the value as text and reports failure only through the global
        ' Errore_Parser, so that flag must be checked before the string is used.
        S = valuta(S, "1")
        If Errore_Parser > 0 Then
            MsgBox("Errore di sintassi (parser) o errore nei dati", MsgBoxStyle.Exclamation)
            TextBoxCX.Focus()
            Exit Sub
        End If
        ' The evaluated string is converted to Double implicitly here.
        x = S

        S = TextBoxCY.Text
        If InStr(S, "x") > 0 Then
            MsgBox("Non utilizzare la lettera x", MsgBoxStyle.Exclamation)
            TextBoxCY.Focus()
            Exit Sub
        End If
        S = preprocessa(S)
        If S = "" Then
            MsgPreprocessore()
            TextBoxCY.Focus()
            Exit Sub
        End If
        S = valuta(S, "1")
        If Errore_Parser > 0 Then
            MsgBox("Errore di sintassi (parser) o errore nei dati", MsgBoxStyle.Exclamation)
            TextBoxCY.Focus()
            Exit Sub
        End If
        y = S

        S = TextBox_a.Text
        If InStr(S, "x") > 0 Then
            MsgBox("Non utilizzare la lettera x", MsgBoxStyle.Exclamation)
            TextBox_a.Focus()
            Exit Sub
        End If
        S = preprocessa(S)
        If S = "" Then
            MsgPreprocessore()
            TextBox_a.Focus()
            Exit Sub
        End If
        S = valuta(S, "1")
        If Errore_Parser > 0 Then
            MsgBox("Errore di sintassi (parser) o errore nei dati", MsgBoxStyle.Exclamation)
            TextBox_a.Focus()
            Exit Sub
        End If
        a = S

        S = TextBox_b.Text
        If InStr(S, "x") > 0 Then
            MsgBox("Non utilizzare la lettera x", MsgBoxStyle.Exclamation)
            TextBox_b.Focus()
            Exit Sub
        End If
        S = preprocessa(S)
        If S = "" Then
            MsgPreprocessore()
            TextBox_b.Focus()
            Exit Sub
        End If
        S = valuta(S, "1")
        If Errore_Parser > 0 Then
            MsgBox("Errore di sintassi (parser) o errore nei dati", MsgBoxStyle.Exclamation)
            TextBox_b.Focus()
            Exit Sub
        End If
        b = S

        S = TextBoxTeta.Text
        If InStr(S, "x") > 0 Then
            MsgBox("Non utilizzare la lettera x", MsgBoxStyle.Exclamation)
            TextBoxTeta.Focus()
            Exit Sub
        End If
        S = preprocessa(S)
        If S = "" Then
            MsgPreprocessore()
            TextBoxTeta.Focus()
            Exit Sub
        End If
        S = valuta(S, "1")
        If Errore_Parser > 0 Then
            MsgBox("Errore di sintassi (parser) o errore nei dati", MsgBoxStyle.Exclamation)
            TextBoxTeta.Focus()
            Exit Sub
        End If
        teta = S
        ' teta is taken in radians, and the tooltip shows it in degrees, e.g. 1.5708 is shown as
        ' 90°.
        ToolTip1.SetToolTip(TextBoxTeta, Format(teta * 180 / Math.PI, "0.##") & "°")

        CoefficientiEllisse(x, y, a, b, teta)

        Dim coeffs As EllipseCoefficients = CoefficientiEllisse(x, y, a, b, teta)
        Dim Interr As String
        ' Coefficients are formatted to at most twelve decimals. TM then compares the text against
        ' "0", "1" and "-1" to decide how each term is written.
        Dim A2 = Format(coeffs.A, "0.############")
        Dim B2 = Format(coeffs.B, "0.############")
        Dim C2 = Format(coeffs.C, "0.############")
        Dim D2 = Format(coeffs.D, "0.############")
        Dim E2 = Format(coeffs.E, "0.############")
        Dim F2 = Format(coeffs.F, "0.############")

        TextBoxEqImplicita.Text = TM("x^2", A2, True) & TM("xy", B2, False) & TM("y^2", C2, False) & TM("x", D2, False) & TM("y", E2, False) & TM("", F2, False) & "=0"


        Dim xa = Format(x, "0.############")
        Dim ya = Format(y, "0.############")
        Dim aa = Format(a, "0.############")
        Dim ba = Format(b, "0.############")
        Dim teta1 = Format(teta, "0.############")

        ' Encodes x(t)=a·cos t·cosθ − b·sin t·sinθ + x0 and y(t)=a·cos t·sinθ + b·sin t·cosθ + y0
        ' in the plotter's COS/SIN syntax, with the numeric angle written straight after the
        ' function name.
        TextBoxXT.Text = aa & "*COSt*COS" & teta1 & U(ba) & "*SINt*SIN" & teta1 & T(xa)

        TextBoxYT.Text = aa & "*COSt*SIN" & teta1 & T(ba) & "*SINt*COS" & teta1 & T(ya)


        With FrmGrafico
            Interr = "CURVA DI EQUAZIONI x(t)=" & TextBoxXT.Text & "; y(t)=" & TextBoxYT.Text & " CON 0 ≤ t ≤ 2*PI"

            .ListBoxOggetti.Items.Add(Interr)
            ' cont_grafici is used as the index before it is incremented, so it has to equal the
            ' number of entries already in ListBoxOggetti.
            .ListBoxOggetti.SelectedIndex = cont_grafici
            ' The row carries the parametric strings and the parameter range 0 to 2*PI, matching
            ' the text added to the list.
            .DataGridOggetti.Rows.Add(BackColor, 0, 1, 0, 100, 0, 0, "CURVA", TextBoxXT.Text, TextBoxYT.Text, 0, "0", "2*PI")
        End With

        cont_grafici = cont_grafici + 1
        FrmCronologia.ListBoxCronologia.Items.Add(Interr)
        FrmCronologia.num_oggetti += 1
        ' num_oggetti is incremented first, so num_oggetti - 1 selects the entry just added.
        FrmCronologia.ListBoxCronologia.SelectedIndex = FrmCronologia.num_oggetti - 1

        FrmImpostazioni.CheckBoxContinuità.Checked = False

        FrmGrafico.Focus()

    End Sub
    Public Structure EllipseCoefficients
        Public A As Double
        Public B As Double
        Public C As Double
        Public D As Double
        Public E As Double
        Public F As Double
    End Structure
    ''' <summary>
    ''' Expands ((x−x0)cosθ+(y−y0)sinθ)²/h² + (−(x−x0)sinθ+(y−y0)cosθ)²/k² = 1 into
    ''' Ax²+Bxy+Cy²+Dx+Ey+F=0. For x0=y0=0, h=2, k=1, theta=0 it gives A=0.25, C=1, F=-1 and B, D, E
    ''' zero. Because these are Doubles, h or k equal to zero yields infinities or NaN rather than
    ''' an exception.
    ''' </summary>
    Public Function CoefficientiEllisse(x0 As Double, y0 As Double, h As Double, k As Double, theta As Double) As EllipseCoefficients
        ' Calcolo dei coefficienti della forma generale di un'ellisse
        Dim cosTheta As Double = Math.Cos(theta)
        Dim sinTheta As Double = Math.Sin(theta)

        Dim A As Double = (cosTheta * cosTheta) / (h * h) + (sinTheta * sinTheta) / (k * k)
        Dim B As Double = 2 * cosTheta * sinTheta * (1 / (h * h) - 1 / (k * k))
        Dim C As Double = (sinTheta * sinTheta) / (h * h) + (cosTheta * cosTheta) / (k * k)
        ' D, E and F reuse A, B and C because moving the centre only shifts the quadratic form.
        Dim D As Double = -2 * A * x0 - B * y0
        Dim E As Double = -B * x0 - 2 * C * y0
        Dim F As Double = A * x0 * x0 + B * x0 * y0 + C * y0 * y0 - 1

        Return New EllipseCoefficients With {
            .A = A,
            .B = B,
            .C = C,
            .D = D,
            .E = E,
            .F = F
        }
    End Function
    ''' <summary>
    ''' Renders one term c·s of the implicit equation from already formatted text. A coefficient of
    ''' "0" drops the term, "1" and "-1" keep only the sign, and the first term gets no "+". E.g.
    ''' TM("x^2","0.25",True) gives "0.25x^2" and TM("xy","-0.5",False) gives "-0.5xy".
    ''' </summary>
    Function TM(ByVal s As String, ByVal c As String, ByVal PrimoTermine As Boolean) As String
        Dim S1 As String

        If PrimoTermine Then
            If c = "0" Then
                S1 = ""
            ElseIf s = "" And c = "1" Then
                S1 = "1"
            ElseIf s = "" And c = "-1" Then
                S1 = "-1"
            ElseIf s <> "" And c = "1" Then
                S1 = s
            ElseIf s <> "" And c = "-1" Then
                S1 = "-" & s
            Else
                S1 = c & s
            End If
        Else
            If c = "0" Then
                S1 = ""
            ElseIf s = "" And c = "1" Then
                S1 = "+1"
            ElseIf s = "" And c = "-1" Then
                S1 = "-1"
            ElseIf s <> "" And c = "1" Then
                S1 = "+" & s
            ElseIf s <> "" And c = "-1" Then
                S1 = "-" & s
            ElseIf Mid(c, 1, 1) = "-" Then
                S1 = c & s
            Else
                S1 = "+" & c & s
            End If
        End If
        TM = S1
    End Function
    Private Sub MsgPreprocessore()
        ' Codes outside 1 to 4 show no message, while the caller still refocuses the field and
        ' exits.
        Select Case Errore_Preprocessore
            Case 1
                MsgBox("Valore non definito", MsgBoxStyle.Exclamation)
            Case 2
                MsgBox("Simboli non consentiti. Non utilizzare parametri", MsgBoxStyle.Exclamation)
            Case 3
                MsgBox("Parentesi non bilanciate", MsgBoxStyle.Exclamation)
            Case 4
                MsgBox("Errore di sintassi (preprocessore)", MsgBoxStyle.Exclamation)
        End Select
    End Sub

    ''' <summary>
    ''' Joins b and y0 onto the parametric strings so that a negative value is not preceded by a
    ''' second sign.
    ''' </summary>
    Function T(ByVal s As String) As String
        'aggiunge il segno + davanti a s se s non è negativa

        If Mid(s, 1, 1) = "-" Then
            T = s
        Else
            T = "+" & s
        End If
    End Function

    Function U(ByVal s As String) As String
        'aggiunge il segno - davanti a s se s non è negativa

        If Mid(s, 1, 1) = "-" Then
            U = s
        Else
            U = "-" & s
        End If
    End Function

    Private Sub PulsCopia2_Click(sender As Object, e As EventArgs) Handles PulsCopia2.Click
        Dim Testo As String
        Testo = TextBoxEqImplicita.Text
        If Testo <> "" Then
            ' The cut assumes the text still ends with the two characters appended by
            ' PulsOK_Click.
            Clipboard.SetText(Mid(Testo, 1, Len(Testo) - 2)) 'tolgo "=0"
        End If
    End Sub

    Private Sub PulsCopia_Click(sender As Object, e As EventArgs) Handles PulsCopia.Click
        If TextBoxXT.Text <> "" Then Clipboard.SetText(TextBoxXT.Text)
    End Sub

    Private Sub PulsCopia1_Click(sender As Object, e As EventArgs) Handles PulsCopia1.Click
        If TextBoxYT.Text <> "" Then Clipboard.SetText(TextBoxYT.Text)
    End Sub
End Class
