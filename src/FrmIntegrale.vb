''' <summary>
''' Reads a function of x and two bounds from the form, checks them, and shows a numeric estimate of
''' the definite integral from a to b in TextBoxIntegrale. PulsOk_Click runs the checks in a fixed
''' order: it preprocesses the function, substitutes parameter definitions taken from FrmDefFunz,
''' and test-evaluates the result once. It then preprocesses and evaluates each bound, and finally
''' passes the function text and the two Double bounds to Simpson, Trapezi or GaussLegendre
''' according to the radio buttons. Every evaluation goes through valuta with x given as text, and
''' the shared Errore_Parser flag is read right after each valuta call. The two link labels copy the
''' same inputs into other forms.
''' </summary>
Public Class FrmIntegrale

    ''' <summary>
    ''' Each failed check shows a message, puts focus on the offending text box and returns without
    ''' running any integration.
    ''' </summary>
    Private Sub PulsOk_Click(sender As System.Object, e As System.EventArgs) Handles PulsOk.Click

        ' X ends up holding the upper bound b, and a holds the lower bound once its text has been
        ' evaluated.
        Dim X, a As Double

        'Legge il testo della funzione da integrare

        Dim StrF As String = TextBoxFunzione.Text

        'Preprocessore

        StrF = preprocessa(StrF)

        'Messaggio di errore in caso di errore di sintassi

        If StrF = "" Then
            ' An empty result from preprocessa signals a preprocessor error, and MsgPreprocessore
            ' turns the code in Errore_Preprocessore into a message.
            MsgPreprocessore()
            TextBoxFunzione.Focus()
            Exit Sub
        End If

        'In StrF sostituisce tutte le occorrenze dei parametri con le proprie definizioni (poste tra parentesi)

        Dim Dgv As DataGridView = FrmDefFunz.DataGridParametri
        ' Column 0 of each parameter row holds the name and column 4 its definition. Wrapping the
        ' definition in parentheses keeps precedence: a parameter k defined as 2+1 turns k*x into
        ' (2+1)*x. Rows are read only up to MotoreGrafico.NumeroParametri.
        For i As Integer = 0 To MotoreGrafico.NumeroParametri - 1
            StrF = Replace(StrF, Dgv.Item(0, i).Value, "(" & Dgv.Item(4, i).Value.ToString & ")")
        Next
        Dgv = Nothing

        'è necessario effettuare un test del parser prima di entrare nella classica analisi con Simpson

        valuta(StrF, "1")

        ' The function is evaluated once at x = 1 only to catch syntax errors before any
        ' integration loop starts. Only code 1 counts as a failure here, while the bound checks
        ' below reject any nonzero code.
        If Errore_Parser = 1 Then
            MsgBox("Errore di sintassi (parser)", MsgBoxStyle.Exclamation, Nothing)
            TextBoxFunzione.Focus()
            Exit Sub
        End If

        Dim a1, b1 As String

        'Legge e valuta gli estremi a e b di integrazione

        a1 = TextBox_a.Text
        ' Bounds must be constant expressions, so any lowercase x is rejected before
        ' preprocessing.
        If InStr(a1, "x") > 0 Then
            MsgBox("Non è lecito utilizzare il simbolo x", MsgBoxStyle.Exclamation, Nothing)
            TextBox_a.Focus()
            Exit Sub
        End If
        a1 = preprocessa(a1)
        If a1 = "" Then
            ' Msg1Preprocessore uses messages worded for bounds rather than for the function.
            Msg1Preprocessore()
            TextBox_a.Focus()
            Exit Sub
        End If
        ' The bound is evaluated with x set to 1, and its text result converts implicitly to
        ' Double when assigned.
        a1 = valuta(a1, "1")
        If Errore_Parser > 0 Then
            MsgBox("Errore di sintassi (parser) o errore nei dati", MsgBoxStyle.Exclamation, Nothing)
            TextBox_a.Focus()
            Exit Sub
        End If
        a = a1
        b1 = TextBox_b.Text
        If InStr(b1, "x") > 0 Then
            MsgBox("Non è lecito utilizzare il simbolo x", MsgBoxStyle.Exclamation, Nothing)
            TextBox_b.Focus()
            Exit Sub
        End If
        b1 = preprocessa(b1)
        If b1 = "" Then
            Msg1Preprocessore()
            TextBox_b.Focus()
            Exit Sub
        End If
        b1 = valuta(b1, "1")
        If Errore_Parser > 0 Then
            MsgBox("Errore di sintassi (parser) o errore nei dati", MsgBoxStyle.Exclamation, Nothing)
            TextBox_b.Focus()
            Exit Sub
        End If
        X = b1
        ' Equal bounds pass this check; every method then gets a zero step or half-width and shows
        ' 0.
        If a > X Then
            MsgBox("Deve essere a ≤ b", MsgBoxStyle.Exclamation, Nothing)
            TextBox_b.Focus()
            Exit Sub
        End If

        'Simpson
        If RadioButton1.Checked Then
            ' RadioButton1 selects Simpson, RadioButton2 the trapezoid rule, and any other state
            ' Gauss-Legendre.
            Simpson(StrF, a, X)
        ElseIf RadioButton2.Checked Then
            Trapezi(StrF, a, X)
        Else
            GaussLegendre(StrF, a, X)
        End If

    End Sub

    ''' <summary>
    ''' Composite Simpson rule over 2N equal subintervals. The endpoints weigh 1, odd inner points 4
    ''' and even inner points 2, and the weighted sum times step/3 gives the integral.
    ''' </summary>
    Private Sub Simpson(ByVal strFunz As String, ByVal a As Double, ByVal b As Double)

        Dim f0, somma, f1 As Double
        Dim stepp As Double
        Dim N, i As Integer

        N = 5000

        ' N stays 5000 unless b - a exceeds 500; N then becomes (b - a)/0.1, which keeps the step
        ' near 0.05. For example a = 0, b = 1000 gives N = 10000 and step = 1000/20000 = 0.05,
        ' while a = 0, b = 1 gives step 1/10000.
        If (b - a) / 0.1 > N Then
            N = CInt((b - a) / 0.1)
        End If

        Cursor.Current = Cursors.WaitCursor
        stepp = (b - a) / (N * 2)
        Dim test As String
        ' Each x is formatted with at most 12 decimals before being passed to valuta, so the
        ' parser never sees more precision than that.
        test = valuta(strFunz, Format(a, "0.############"))
        If Errore_Parser = 0 Then
            f0 = test
        Else
            MsgBox("Impossibile procedere", MsgBoxStyle.Exclamation, Nothing)
            MsgParser()
            TextBoxIntegrale.Text = ""
            TextBox_a.Focus()
            Exit Sub
        End If
        ' The loop covers the 2N - 1 inner points. f0, which started as f(a), accumulates the
        ' weighted values, and any failing point aborts with the result box cleared.
        For i = 1 To 2 * N - 1
            test = valuta(strFunz, Format(a + i * stepp, "0.############"))
            If Errore_Parser = 0 Then
                f1 = test
            Else
                MsgBox("Impossibile procedere: funzione non definita o illimitata nell'intervallo di integrazione",
                       MsgBoxStyle.Exclamation, Nothing)
                MsgParser()
                TextBoxIntegrale.Text = ""
                TextBoxFunzione.Focus()
                Exit Sub
            End If
            ' Odd i are subinterval midpoints: i = 1 at a + step takes weight 4, and i = 2 at a +
            ' 2*step takes weight 2.
            If i Mod 2 = 1 Then 'i è dispari
                f0 += 4 * f1
            Else
                f0 += 2 * f1
            End If
        Next i
        test = valuta(strFunz, Format(b, "0.############"))
        If Errore_Parser = 0 Then
            f0 += test
        Else
            MsgBox("Impossibile procedere", MsgBoxStyle.Exclamation, Nothing)
            MsgParser()
            TextBoxIntegrale.Text = ""
            TextBox_b.Focus()
            Exit Sub
        End If
        somma = f0 * stepp / 3 'Var. somma: risultato dell'integrazione

        'RISULTATO

        Dim formato As String, Valore As Double

        ' Fewer decimals are shown as the magnitude grows: 1234.5678 shows as 1234.57, 12.345678
        ' as 12.3457, and 0.1234567 as 0.12346.
        Valore = Math.Abs(somma)
        If Valore > 999 Then
            formato = "0.##"
        ElseIf Valore > 99 Then
            formato = "0.###"
        ElseIf Valore > 9 Then
            formato = "0.####"
        Else
            formato = "0.#####"
        End If
        TextBoxIntegrale.Text = Format(somma, formato)

    End Sub

    ''' <summary>
    ''' Composite trapezoid rule with N equal steps. f0 starts at the mean of f(a) and f(b), adds
    ''' the N - 1 inner values, and is multiplied by the step.
    ''' </summary>
    Private Sub Trapezi(ByVal strFunz As String, ByVal a As Double, ByVal b As Double)

        Dim fa As Double
        Dim fb As Double
        Dim f0, somma, f1, step1 As Double
        Dim N, i As Integer

        N = 20000

        ' N stays 20000 unless b - a exceeds 2000; N then becomes (b - a)/0.1, which keeps the
        ' step near 0.1. For a = 0, b = 1 the step is 0.00005.
        If (b - a) / 0.1 > N Then
            N = CInt((b - a) / 0.1)
        End If
        Cursor.Current = Cursors.WaitCursor

        step1 = (b - a) / N

        Dim test As String
        test = valuta(strFunz, Format(a, "0.############"))
        If Errore_Parser = 0 Then
            fa = test
        Else
            MsgBox("Impossibile procedere", MsgBoxStyle.Exclamation, Nothing)
            MsgParser()
            TextBoxIntegrale.Text = ""
            TextBox_a.Focus()
            Exit Sub
        End If

        Dim test0 As String
        test0 = valuta(strFunz, Format(b, "0.############"))
        If Errore_Parser = 0 Then
            fb = test0
            ' Both endpoint values are needed before the loop because f0 starts from their
            ' average.
            f0 = (fa + fb) / 2
        Else
            MsgBox("Impossibile procedere", MsgBoxStyle.Exclamation, Nothing)
            MsgParser()
            TextBoxIntegrale.Text = ""
            TextBox_b.Focus()
            Exit Sub
        End If

        ' Inner points i = 1 to N-1 each weigh 1, since the endpoints already count half each
        ' through f0.
        For i = 1 To N - 1
            test = valuta(strFunz, Format(a + i * step1, "0.############"))
            If Errore_Parser = 0 Then
                f1 = test
            Else
                MsgBox("Impossibile procedere: funzione non definita o illimitata nell'intervallo di integrazione",
                       MsgBoxStyle.Exclamation, Nothing)
                MsgParser()
                TextBoxIntegrale.Text = ""
                TextBoxFunzione.Focus()
                Exit Sub
            End If
            f0 += f1
        Next i
        somma = f0 * step1

        'RISULTATO

        Dim formato As String, Valore As Double

        Valore = Math.Abs(somma)
        If Valore > 999 Then
            formato = "0.##"
        ElseIf Valore > 99 Then
            formato = "0.###"
        ElseIf Valore > 9 Then
            formato = "0.####"
        Else
            formato = "0.#####"
        End If
        TextBoxIntegrale.Text = Format(somma, formato)

    End Sub

    'Quadratura di Gauss-Legendre con 100 nodi

    Private Sub GaussLegendre(ByVal f_str As String, ByVal a As Double, ByVal b As Double)

        ' c is the midpoint and d the half-width, which map each node z in [-1, 1] to x = c + d*z.
        ' For example a = 0, b = 2 gives c = 1, d = 1 and x = 1 + z.
        Dim c As Double = 0.5 * (b + a)
        Dim d As Double = 0.5 * (b - a)
        Dim somma As Double
        Dim SommatorIa As Double

        ' Z holds the 100 nodes in increasing order, symmetric about 0, and W holds the matching
        ' weights at the same index, so Z(i) and W(i) must stay paired.
        Dim Z() As Double =
            {
                -0.9997137267734413, -0.9984919506395958, -0.9962951347331253,
                -0.9931249370374433, -0.9889843952429916, -0.9838775407060572,
                -0.9778093584869182, -0.9707857757637064, -0.9628136542558156,
                -0.9539007829254916, -0.944055870136256, -0.9332885350430795,
                -0.9216092981453339, -0.9090295709825296, -0.895561644970727,
                -0.8812186793850184, -0.8660146884971647, -0.8499645278795913,
                -0.8330838798884008, -0.8153892383391763, -0.7968978923903146,
                -0.7776279096494956, -0.7575981185197072, -0.7368280898020207,
                -0.7153381175730564, -0.693149199355802, -0.6702830156031411,
                -0.6467619085141293, -0.6226088602037078, -0.5978474702471787,
                -0.5725019326213812, -0.5465970120650943, -0.520158019881763,
                -0.4932107892081909, -0.465781649773358, -0.43789740217203144,
                -0.4095852916783016, -0.3808729816246299, -0.35178852637242175,
                -0.32236034390052914, -0.292617188038472, -0.2625881203715034,
                -0.232302481844974, -0.20178986409573607, -0.17108008053860319,
                -0.14020313723611397, -0.10918920358006112, -0.07806858281343662,
                -0.04687168242159159, -0.01562898442154312, 0.01562898442154312,
                0.04687168242159159, 0.07806858281343662, 0.10918920358006112,
                0.14020313723611397, 0.17108008053860319, 0.20178986409573607,
                0.232302481844974, 0.2625881203715034, 0.292617188038472,
                0.32236034390052914, 0.35178852637242175, 0.3808729816246299,
                0.4095852916783016, 0.43789740217203144, 0.465781649773358,
                0.4932107892081909, 0.520158019881763, 0.5465970120650943,
                0.5725019326213812, 0.5978474702471787, 0.6226088602037078,
                0.6467619085141293, 0.6702830156031411, 0.693149199355802,
                0.7153381175730564, 0.7368280898020207, 0.7575981185197072,
                0.7776279096494956, 0.7968978923903146, 0.8153892383391763,
                0.8330838798884008, 0.8499645278795913, 0.8660146884971647,
                0.8812186793850184, 0.895561644970727, 0.9090295709825296,
                0.9216092981453339, 0.9332885350430795, 0.944055870136256,
                0.9539007829254916, 0.9628136542558156, 0.9707857757637064,
                0.9778093584869182, 0.9838775407060572, 0.9889843952429916,
                0.9931249370374433, 0.9962951347331253, 0.9984919506395958,
                0.9997137267734413
            }
        Dim W() As Double =
            {
                0.00073463449049804, 0.00170939265351414, 0.00268392537155141,
                0.00365596120132589, 0.00462445006342428, 0.00558842800386599,
                0.00654694845084666, 0.00749907325546476, 0.00844387146966918,
                0.00938041965369452, 0.01030780257486863, 0.01122511402318728,
                0.01213145766297958, 0.0130259478929722, 0.01390771070371851,
                0.01477588452744115, 0.01562962107754647, 0.01646808617614516,
                0.01729046056832368, 0.01809594072212822, 0.018883739613375,
                0.01965308749443528, 0.02040323264620975, 0.02113344211252775,
                0.02184300241624769, 0.02253122025633628, 0.02319742318525434,
                0.0238409602659682, 0.02446120270795719, 0.02505754448157997,
                0.02562940291020866, 0.0261762192395458, 0.0266974591835715,
                0.02719261344657732, 0.02766119822079276, 0.02810275565910157,
                0.0285168543223953, 0.02890308960112556, 0.02926108411063862,
                0.02959048805991296, 0.02989097959333304, 0.03016226510516948,
                0.03040407952645511, 0.03061618658398068, 0.03079837903115288,
                0.03095047885049128, 0.03107233742756686, 0.03116383569621024,
                0.03122488425484965, 0.03125542345386364, 0.03125542345386364,
                0.03122488425484965, 0.03116383569621024, 0.03107233742756686,
                0.03095047885049128, 0.03079837903115288, 0.03061618658398068,
                0.03040407952645511, 0.03016226510516948, 0.02989097959333304,
                0.02959048805991296, 0.02926108411063862, 0.02890308960112556,
                0.0285168543223953, 0.02810275565910157, 0.02766119822079276,
                0.02719261344657732, 0.0266974591835715, 0.0261762192395458,
                0.02562940291020866, 0.02505754448157997, 0.02446120270795719,
                0.0238409602659682, 0.02319742318525434, 0.02253122025633628,
                0.02184300241624769, 0.02113344211252775, 0.02040323264620975,
                0.01965308749443528, 0.018883739613375, 0.01809594072212822,
                0.01729046056832368, 0.01646808617614516, 0.01562962107754647,
                0.01477588452744115, 0.01390771070371851, 0.0130259478929722,
                0.01213145766297958, 0.01122511402318728, 0.01030780257486863,
                0.00938041965369452, 0.00844387146966918, 0.00749907325546476,
                0.00654694845084666, 0.00558842800386599, 0.00462445006342428,
                0.00365596120132589, 0.00268392537155141, 0.00170939265351414,
                0.00073463449049804
            }
        Dim comando As String, F As Double, Valore As Double

        ' Each node value is weighted by W(i), and the multiplication by d after the loop scales
        ' the [-1, 1] sum to the length of [a, b].
        For i As Integer = 0 To 99
            SommatorIa = d * Z(i)
            comando = valuta(f_str, Format(c + SommatorIa, "0.############"))
            If Errore_Parser = 0 Then
                F = comando
                somma += W(i) * F
            Else
                MsgBox("Impossibile procedere", MsgBoxStyle.Exclamation, Nothing)
                MsgParser()
                TextBoxIntegrale.Text = ""
                TextBox_b.Focus()
                Exit Sub
            End If
        Next
        somma = somma * d

        'RISULTATO

        Dim formato As String

        Valore = Math.Abs(somma)
        ' Results up to 999 get 8 decimals, or only 5 when TestRadice finds x inside a square
        ' root.
        If Valore > 9999 Then
            formato = "0.##"
        ElseIf Valore > 999 Then
            formato = "0.####"
        Else
            If TestRadice(f_str) Then
                formato = "0.#####"
            Else
                formato = "0.########"
            End If
        End If
        TextBoxIntegrale.Text = Format(somma, formato)

    End Sub

    ''' <summary>
    ''' Returns True when the function contains SQRTx or when x appears between the first SQRT( and
    ''' the next closing bracket. For 2*SQRT(x+1), j = 3 and K = 11, so Mid takes 5 characters from
    ''' position 7 and the text inspected is (x+1). Only the first SQRT( is examined.
    ''' </summary>
    Public Function TestRadice(ByVal f As String)
        ' InStr returns a position, and any nonzero position counts as True.
        If InStr(f, "SQRTx") Then
            Return True
        Else
            Dim j As Integer = InStr(f, "SQRT(")
            If j > 0 Then
                Dim K As Integer = InStr(j + 4, f, ")")
                Dim un As String = Mid(f, j + 4, K - j - 3)
                If InStr(un, "x") Then
                    Return True
                End If
            End If
            Return False
        End If
    End Function


    ''' <summary>
    ''' Messages for errors in a bound, selected by Errore_Preprocessore; codes other than 1 to 4
    ''' show nothing. Code 2 tells the user that parameters are not allowed in bounds.
    ''' </summary>
    Private Sub Msg1Preprocessore()
        Select Case Errore_Preprocessore
            Case 1
                MsgBox("Valore non definito", MsgBoxStyle.Exclamation, Nothing)
            Case 2
                MsgBox("Simboli non consentiti. Non utilizzare parametri", MsgBoxStyle.Exclamation, Nothing)
            Case 3
                MsgBox("Parentesi non bilanciate", MsgBoxStyle.Exclamation, Nothing)
            Case 4
                MsgBox("Errore di sintassi (preprocessore)", MsgBoxStyle.Exclamation, Nothing)
        End Select
    End Sub

    ''' <summary>
    ''' Uses the same codes as Msg1Preprocessore but is worded for the function, where the code 2
    ''' message also mentions an undeclared parameter.
    ''' </summary>
    Private Sub MsgPreprocessore()
        Select Case Errore_Preprocessore
            Case 1
                MsgBox("Dato non definito", MsgBoxStyle.Exclamation, Nothing)
            Case 2
                MsgBox("Simboli non consentiti o parametro non dichiarato", MsgBoxStyle.Exclamation, Nothing)
            Case 3
                MsgBox("Parentesi non bilanciate", MsgBoxStyle.Exclamation, Nothing)
            Case 4
                MsgBox("Errore di sintassi (preprocessore)", MsgBoxStyle.Exclamation, Nothing)
        End Select
    End Sub



    ''' <summary>
    ''' Opens FrmPlurirettangolo with the current bounds and function text and leaves the caret
    ''' after the last character of the function.
    ''' </summary>
    Private Sub Label5_Click(sender As System.Object, e As System.EventArgs) Handles Label5.Click
        With FrmPlurirettangolo
            .TextBoxMin.Text = TextBox_a.Text
            .TextBoxMax.Text = TextBox_b.Text
            .TextBox_a.Text = TextBoxFunzione.Text
            .TextBox_a.SelectionStart = Len(.TextBox_a.Text)
            .Show()
            .TextBox_a.Focus()
        End With
    End Sub


    ''' <summary>
    ''' Together with MouseEnter, gives the hover effect: the label is DodgerBlue while the pointer
    ''' is over it and DarkBlue after it leaves.
    ''' </summary>
    Private Sub Label5_MouseLeave(sender As System.Object, e As System.EventArgs) Handles Label5.MouseLeave
        Label5.ForeColor = Color.DarkBlue
    End Sub

    Private Sub Label5_MouseEnter(sender As System.Object, e As System.EventArgs) Handles Label5.MouseEnter
        Label5.ForeColor = Color.DodgerBlue
    End Sub

    ''' <summary>
    ''' Works like Label5_Click but opens FrmTabellaSommeRiemann, and also clears CheckBox1 and
    ''' selects the fifth ComboBox1 entry.
    ''' </summary>
    Private Sub Label6_Click(sender As System.Object, e As System.EventArgs) Handles Label6.Click
        With FrmTabellaSommeRiemann
            .TextBoxMin.Text = TextBox_a.Text
            .TextBoxMax.Text = TextBox_b.Text
            .TextBox_a.Text = TextBoxFunzione.Text
            .CheckBox1.Checked = False
            .ComboBox1.SelectedIndex = 4
            .TextBox_a.SelectionStart = Len(.TextBox_a.Text)
            .Show()
            .TextBox_a.Focus()
        End With
    End Sub

    Private Sub Label6_MouseLeave(sender As System.Object, e As System.EventArgs) Handles Label6.MouseLeave
        Label6.ForeColor = Color.DarkBlue
    End Sub

    ''' <summary>
    ''' Same hover effect as Label5.
    ''' </summary>
    Private Sub Label6_MouseEnter(sender As System.Object, e As System.EventArgs) Handles Label6.MouseEnter
        Label6.ForeColor = Color.DodgerBlue
    End Sub

End Class
