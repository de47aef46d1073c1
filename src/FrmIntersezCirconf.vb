Public Class FrmIntersezCirconf

    Private istrF As String     'f(x) con i parametri sostituiti dai loro valori
    Private xc, yc, r2 As Double 'centro e quadrato del raggio della circonferenza

    Private Sub PulsOK_Click(sender As Object, e As EventArgs) Handles PulsOK.Click

        Dim caselle() As TextBox = {TextBox1, TextBox2, TextBox3}
        Dim coeff(2) As Double
        Dim s As String
        Dim i As Integer

        'Controlla i coefficienti a, b, c di x^2 + y^2 + ax + by + c = 0
        For i = 0 To 2
            s = caselle(i).Text
            If InStr(s, "x") > 0 Then
                MsgBox("Non utilizzare la lettera x (utilizzare, se necessario, un parametro)", 48)
                caselle(i).Focus()
                Exit Sub
            End If
            s = preprocessa(s)
            If s = "" Then
                MsgPreprocessore()
                caselle(i).Focus()
                Exit Sub
            End If
            s = valuta(ValoriParametri(s), "1")
            If Errore_Parser > 0 Then
                MsgBox("Errore di sintassi (parser) o errore nei dati", 48)
                caselle(i).Focus()
                Exit Sub
            End If
            coeff(i) = CDbl(s)
        Next

        'Controlla funzione f(x)
        istrF = preprocessa(TextBoxF.Text)
        If istrF = "" Then
            MsgPreprocessore()
            TextBoxF.Focus()
            Exit Sub
        End If
        istrF = ValoriParametri(istrF)
        If PassaTestSintassi(istrF) = False Then
            MsgBox("Errore di sintassi (parser)", 48)
            TextBoxF.Focus()
            Exit Sub
        End If

        'Centro (-a/2; -b/2) e raggio SQRT(a^2/4 + b^2/4 - c)
        xc = -coeff(0) / 2
        yc = -coeff(1) / 2
        r2 = coeff(0) ^ 2 / 4 + coeff(1) ^ 2 / 4 - coeff(2)
        If r2 <= 0 Then
            MsgBox("Circonferenza degenere o non reale", 48)
            TextBox3.Focus()
            Exit Sub
        End If

        'Zeri di h(x) = (x-xc)^2 + (f(x)-yc)^2 - r^2, cercati su N intervalli appena più ampi del diametro
        Const N As Integer = 2000
        Dim xs(N), hs(N), x As Double
        Dim ok(N) As Boolean
        Dim radici As New List(Of Double)
        For i = 0 To N
            xs(i) = xc + (i * 2.2 / N - 1.1) * Math.Sqrt(r2)
            ok(i) = h(xs(i), hs(i))
        Next

        For i = 0 To N
            If Not ok(i) Then Continue For
            x = Double.NaN
            If hs(i) = 0 Then
                x = xs(i)
            ElseIf i > 0 AndAlso ok(i - 1) AndAlso hs(i - 1) <> 0 Then
                If Math.Sign(hs(i - 1)) <> Math.Sign(hs(i)) Then
                    'Cambio di segno: bisezione
                    If Not Bisezione(xs(i - 1), xs(i), hs(i - 1), x) Then x = Double.NaN
                ElseIf i < N AndAlso ok(i + 1) AndAlso Math.Sign(hs(i + 1)) = Math.Sign(hs(i)) AndAlso
                       Math.Abs(hs(i)) < Math.Abs(hs(i - 1)) AndAlso Math.Abs(hs(i)) <= Math.Abs(hs(i + 1)) Then
                    'Minimo di |h| senza cambio di segno: possibile punto di tangenza
                    If Not MinimoH(xs(i - 1), xs(i + 1), x) Then x = Double.NaN
                End If
            End If
            If Not Double.IsNaN(x) Then
                If radici.Count = 0 OrElse Math.Abs(x - radici(radici.Count - 1)) > 0.000001 Then radici.Add(x)
            End If
        Next

        If radici.Count = 0 Then
            MsgBox("Nessun punto di intersezione", 48)
            TextBoxF.Focus()
            Exit Sub
        End If

        Dim istr_x, fx_p, etic, eticTesto As String

        For Each x In radici

            'Ordinata del punto: valore di f(x)
            fx_p = valuta(istrF, Format(x, "0.################"))
            istr_x = formato(x)
            fx_p = formato(CDbl(fx_p))

            etic = "PUNTO (" & istr_x & "; " & fx_p & ")"

            With FrmGrafico
                .ListBoxOggetti.Items.Add(etic)
                .DataGridOggetti.Rows.Add(BackColor, 0, 1, 0, 100, 1, 0, "PUNTO", istr_x, fx_p, 0)

                If CheckBox1.Checked Then

                    eticTesto = "TESTO (" & istr_x & "; " & fx_p & "); COORDINATE; " & "NORMALE; " & ""

                    .ListBoxOggetti.Items.Add(eticTesto)
                    .DataGridOggetti.Rows.Add(BackColor, 0, 1, 0, 100, 1, 0, "TESTO", istr_x, fx_p, 0, "", "NORMALE", "COORDINATE")

                    cont_grafici += 1
                    FrmCronologia.ListBoxCronologia.Items.Add(eticTesto)
                    FrmCronologia.num_oggetti += 1
                End If

                .ListBoxOggetti.SelectedIndex = cont_grafici
                cont_grafici += 1
                ControllaPuntoForzato()
            End With 'FrmGrafico

            FrmCronologia.ListBoxCronologia.Items.Add(etic)
            FrmCronologia.num_oggetti += 1
            FrmCronologia.ListBoxCronologia.SelectedIndex = FrmCronologia.num_oggetti - 1
        Next

        FrmGrafico.Focus()

    End Sub

    ''' <summary>Sostituisce ogni parametro dichiarato con il suo valore attuale, tra parentesi.</summary>
    Private Function ValoriParametri(s As String) As String
        With FrmDefFunz.DataGridParametri
            For p As Integer = 0 To NumeroParametri - 1
                s = Replace(s, .Item(0, p).Value, "(" & .Item(4, p).Value.ToString & ")")
            Next p
        End With
        Return s
    End Function

    ''' <summary>Calcola in hx il valore di h(x); False se f non è definita in x.</summary>
    Private Function h(x As Double, ByRef hx As Double) As Boolean
        Dim fx As String = valuta(istrF, Format(x, "0.################"))
        If Errore_Parser > 0 Then Return False
        hx = (x - xc) ^ 2 + (CDbl(fx) - yc) ^ 2 - r2
        Return True
    End Function

    ''' <summary>Zero di h in (a, b), dove h cambia segno e h(a) = ha.</summary>
    Private Function Bisezione(a As Double, b As Double, ha As Double, ByRef x As Double) As Boolean
        Dim hx As Double
        For conta As Integer = 1 To 200
            x = (a + b) / 2
            If Not h(x, hx) Then Return False
            If b - a < 0.0000001 Then Return True
            If Math.Sign(hx) = Math.Sign(ha) Then a = x Else b = x
        Next
        Return True
    End Function

    ''' <summary>Minimo di |h| in (a, b); è un punto di intersezione solo se |h| vi è trascurabile.</summary>
    Private Function MinimoH(a As Double, b As Double, ByRef x As Double) As Boolean
        Dim h1, h2 As Double
        For conta As Integer = 1 To 60
            If Not h(b - 0.618 * (b - a), h1) OrElse Not h(a + 0.618 * (b - a), h2) Then Return False
            If Math.Abs(h1) < Math.Abs(h2) Then b = a + 0.618 * (b - a) Else a = b - 0.618 * (b - a)
        Next
        x = (a + b) / 2
        Return h(x, h1) AndAlso Math.Abs(h1) < 0.000000001 * r2
    End Function

    ''' <summary>Emette un msg sulla base delle diverse tipologie di errore codificate in Errore_Preprocessore.</summary>
    Private Sub MsgPreprocessore()
        Select Case Errore_Preprocessore
            Case 1
                MsgBox("Dato non definito", 48)
            Case 2
                MsgBox("Simboli non consentiti o parametro non dichiarato", 48)
            Case 3
                MsgBox("Parentesi non bilanciate", 48)
            Case 4
                MsgBox("Errore di sintassi (preprocessore)", 48)
        End Select
    End Sub

End Class
