''' <summary>
''' Shared helpers for the program's forms. The number validators check typed text, and when they
''' reject it they show a warning box and return False. TermineMonomiale, EstraeNomeFile and formato
''' build display text. CreaParametro_t gives parameter "t" a slider bar. It reuses a bar already
''' marked with "*" in LabelRiservata, or else claims the first free bar among FrmSliderBar1 to
''' FrmSliderBar4. It keeps FrmDefFunz.DataGridParametri and NumeroParametri in step with the bars.
''' MsgParser turns the shared Errore_Parser code into a message.
''' </summary>
Module utilità

    ''' <summary>
    ''' Switches all four slider-bar forms to stay on top together; SliderTopMostFalse undoes it for
    ''' the same four forms.
    ''' </summary>
    Public Sub SliderTopMostTrue()
        FrmSliderBar1.TopMost = True
        FrmSliderBar2.TopMost = True
        FrmSliderBar3.TopMost = True
        FrmSliderBar4.TopMost = True
    End Sub

    Public Sub SliderTopMostFalse()
        FrmSliderBar1.TopMost = False
        FrmSliderBar2.TopMost = False
        FrmSliderBar3.TopMost = False
        FrmSliderBar4.TopMost = False
    End Sub


    ''' <summary>
    ''' Accepts only text made entirely of the digits 0-9, so "0" and "007" pass while "", "  ",
    ''' "-1", "1,5" and "1 2" fail.
    ''' </summary>
    Public Function ValidaNumeroInteroNonNegativo(ByVal s As String) As Boolean
        Dim errore As Boolean = True
        Dim i As Integer

        ' The digit loop never runs on an empty string, so without this check "" would be
        ' accepted.
        If Trim(s) = "" Then
            errore = False
        End If

        For i = 1 To Len(s)
            ' Like with a bracketed list tests one character against the ten digits; the first
            ' non-digit ends the scan.
            If Not Mid(s, i, 1) Like "[0123456789]" Then
                errore = False
                Exit For
            End If
        Next

        If errore = False Then
            MsgBox("Immettere un numero intero non negativo", vbExclamation)
            ValidaNumeroInteroNonNegativo = False
        Else
            ValidaNumeroInteroNonNegativo = True
        End If

    End Function

    ''' <summary>
    ''' Same digit-only rule as ValidaNumeroInteroNonNegativo, with a leading zero also rejected, so
    ''' "10" passes but "0" and "05" fail.
    ''' </summary>
    Public Function ValidaNumeroInteroPositivo(ByVal s As String) As Boolean
        Dim errore As Boolean = True
        Dim i As Integer

        If Trim(s) = "" Then
            errore = False
        End If

        For i = 1 To Len(s)
            If Not Mid(s, i, 1) Like "[0123456789]" Then
                errore = False
                Exit For
            End If
        Next

        ' Rejecting a leading "0" is what excludes zero itself; it also rejects padded forms such
        ' as "007".
        If Mid(s, 1, 1) = "0" Then
            errore = False
        End If

        If errore = False Then
            MsgBox("Immettere un numero intero positivo", vbExclamation)
            ValidaNumeroInteroPositivo = False
        Else
            ValidaNumeroInteroPositivo = True
        End If
    End Function


    ''' <summary>
    ''' Accepts a decimal written with a comma: digits, at most one comma, an optional minus only in
    ''' first place followed by a digit, and at least one digit. So "-1", "0,5", ",5" and "5," pass,
    ''' while "1-2", "-,5", "--1", "-" and "1,2,3" fail.
    ''' </summary>
    Public Function ValidaNumeroDecimale(ByVal s As String) As Boolean
        Dim errore As Boolean = True
        Dim i As Integer
        Dim k As Integer
        Dim j As Integer

        If Trim(s) = "" Then
            errore = False
        End If
        For i = 1 To Len(s)
            If Not Mid(s, i, 1) Like "[0123456789,-]" Then
                errore = False
                Exit For
            End If
        Next
        k = 0
        ' After this loop k holds the position of the last minus, so a minus anywhere after the
        ' first character, or a second minus, gives k > 1.
        For i = 1 To Len(s)
            If Mid(s, i, 1) = "-" Then k = i
        Next
        If k > 1 Then
            errore = False
        ElseIf k = 1 And Not Mid(s, k + 1, 1) Like "#" Then
            errore = False
        End If

        ' Counts commas; more than one comma cannot form a number.
        j = 0
        For i = 1 To Len(s)
            If Mid(s, i, 1) = "," Then
                j = j + 1
            End If
        Next
        If j > 1 Then errore = False
        ' At least one digit is required, so "," alone is rejected.
        If Not s Like "*#*" Then errore = False

        If errore = False Then
            MsgBox("Sono stati immessi caratteri non consentiti. Immettere un numero decimale." & vbCrLf & vbCrLf & "Ad esempio immettere -1 oppure 0,5", vbExclamation)
            ValidaNumeroDecimale = False
        Else
            ValidaNumeroDecimale = True
        End If
    End Function

    ''' <summary>
    ''' Renders coefficient c times the literal part s as polynomial text. Only the first term omits
    ''' the "+". A coefficient of "0" yields "", so the term vanishes, and "1" or "-1" is hidden
    ''' unless s is empty. For example, ("x^2","3",True) gives "3x^2", ("x","-1",False) gives "-x",
    ''' ("","5",False) gives "+5" and ("x","-2",False) gives "-2x". Only the exact strings "0", "1"
    ''' and "-1" get special handling.
    ''' </summary>
    Public Function TermineMonomiale(ByVal s As String, ByVal c As String, ByVal PrimoTermine As Boolean) As String
        If PrimoTermine Then
            If c = "0" Then
                TermineMonomiale = ""
            ElseIf s = "" And c = "1" Then
                TermineMonomiale = "1"
            ElseIf s = "" And c = "-1" Then
                TermineMonomiale = "-1"
            ElseIf s <> "" And c = "1" Then
                TermineMonomiale = s
            ElseIf s <> "" And c = "-1" Then
                TermineMonomiale = "-" & s
            Else
                ' Any other coefficient is written directly in front of s; a negative one brings
                ' its own minus.
                TermineMonomiale = c & s
            End If
        Else
            If c = "0" Then
                TermineMonomiale = ""
            ElseIf s = "" And c = "1" Then
                TermineMonomiale = "+1"
            ElseIf s = "" And c = "-1" Then
                TermineMonomiale = "-1"
            ElseIf s <> "" And c = "1" Then
                TermineMonomiale = "+" & s
            ElseIf s <> "" And c = "-1" Then
                TermineMonomiale = "-" & s
            ElseIf Mid(c, 1, 1) = "-" Then
                TermineMonomiale = c & s
            Else
                TermineMonomiale = "+" & c & s
            End If
        End If
    End Function

    ''' <summary>
    ''' Returns the text after the last backslash, for example "C:\dati\f.txt" gives "f.txt". With
    ''' no backslash InStrRev gives 0, so the whole string is returned.
    ''' </summary>
    Public Function EstraeNomeFile(ByVal nomefile As String) As String
        Dim k As Integer
        k = InStrRev(nomefile, "\")
        EstraeNomeFile = Mid(nomefile, k + 1)
    End Function

    ''' <summary>
    ''' Shows fewer decimals as the magnitude grows: up to six decimals when |x| ≤ 10, one fewer per
    ''' tenfold step, and none above 1000000. For example, 1234.56789 falls in the &gt;1000 band and
    ''' gives "1234.568". The "#" places drop trailing zeros, and a boundary value such as exactly
    ''' 1000 takes the lower band's format.
    ''' </summary>
    Public Function formato(x As Double) As String

        Dim fmt As String = "0.######"


        If Math.Abs(x) > 1000000 Then
            fmt = "0"
        ElseIf Math.Abs(x) > 100000 Then
            fmt = "0.#"
        ElseIf Math.Abs(x) > 10000 Then
            fmt = "0.##"
        ElseIf Math.Abs(x) > 1000 Then
            fmt = "0.###"
        ElseIf Math.Abs(x) > 100 Then
            fmt = "0.####"
        ElseIf Math.Abs(x) > 10 Then
            fmt = "0.#####"
        End If

        Return Format(x, fmt)

    End Function


    ''' <summary>
    ''' Returns True once a slider bar is set up for parameter "t", with its grid row holding min,
    ''' max and the symbolic bounds. It returns False, after a message, when a parameter named "t"
    ''' exists without the reserved mark, or when all four bars are taken. In the reuse branches,
    ''' min and max go through CDbl in riassegna, so they must be numeric text.
    ''' </summary>
    Public Function CreaParametro_t(ByVal min As String, ByVal max As String, min_simbolico As String, max_simbolico As String) As Boolean
        Dim MaxDiscretizzazione As Integer = 100
        'Verifica che non esista un parametro. Se esiste viene usato quello esistente
        If FrmSliderBar1.LabelRiservata.Text = "*" Then
            CreaParametro_t = True
            riassegna(CDbl(min), CDbl(max), min_simbolico, max_simbolico)
            With FrmSliderBar1
                .min = min
                .max = max
                .n = 100
                .TrackBar1.Minimum = 0
                .TrackBar1.Maximum = 100
                .TrackBar1.TickFrequency = 5
                .TrackBar1.Value = 0
                ' Tag holds the parameter name, so the label reads "t= " followed by the new min.
                .Label1.Text = .Tag + "= " + min
            End With
        ElseIf FrmSliderBar2.LabelRiservata.Text = "*" Then
            CreaParametro_t = True
            riassegna(CDbl(min), CDbl(max), min_simbolico, max_simbolico)
            With FrmSliderBar2
                .min = min
                .max = max
                .n = 100
                .TrackBar1.Minimum = 0
                .TrackBar1.Maximum = 100
                .TrackBar1.TickFrequency = 5
                .TrackBar1.Value = 0
                .Label1.Text = .Tag + "= " + min
            End With
        ElseIf FrmSliderBar3.LabelRiservata.Text = "*" Then
            CreaParametro_t = True
            riassegna(CDbl(min), CDbl(max), min_simbolico, max_simbolico)
            With FrmSliderBar3
                .min = min
                .max = max
                .n = 100
                .TrackBar1.Minimum = 0
                .TrackBar1.Maximum = 100
                .TrackBar1.TickFrequency = 5
                .TrackBar1.Value = 0
                .Label1.Text = .Tag + "= " + min
            End With
        ElseIf FrmSliderBar4.LabelRiservata.Text = "*" Then
            CreaParametro_t = True
            riassegna(CDbl(min), CDbl(max), min_simbolico, max_simbolico)
            With FrmSliderBar4
                .min = min
                .max = max
                .n = 100
                .TrackBar1.Minimum = 0
                .TrackBar1.Maximum = 100
                .TrackBar1.TickFrequency = 5
                .TrackBar1.Value = 0
                .Label1.Text = .Tag + "= " + min
            End With
        Else
            'Non esiste un parametro chiamato t. 
            'Verifica che non sia in uso un parametro denominato t. Se lo è esce con un messaggio. 
            Dim i As Integer
            ' Scans the first column of grid rows 0 to NumeroParametri-1, so it depends on
            ' NumeroParametri matching the rows actually added to DataGridParametri.
            For i = 0 To NumeroParametri - 1
                If "t" = FrmDefFunz.DataGridParametri.Item(0, i).Value Then
                    MsgBox("E' in uso un parametro t. Per proseguire è necessario chiudere la slider bar relativa a tale parametro. La slider bar per il parametro t sarà ridefinita.", vbInformation)
                    CreaParametro_t = False
                    Exit Function
                End If
            Next
            'Trova una slider bar libera
            If FrmSliderBar1.Tag = "" Then
                FrmSliderBar1.RadioButton2.Checked = True
                FrmDefFunz.DataGridParametri.Rows.Add("t", min, max, "100", min, min_simbolico, max_simbolico)
                NumeroParametri += 1
                With FrmSliderBar1
                    .Text = "Parametro: t"
                    .LabelRiservata.Text = "*"
                    .Tag = "t"
                    .TrackBar1.SmallChange = 1
                    .TrackBar1.LargeChange = 1
                    .TrackBar1.Minimum = 0
                    .TrackBar1.Maximum = MaxDiscretizzazione
                    ' With MaxDiscretizzazione at 100, the tick frequency is 100/20 = 5, giving 20
                    ' tick intervals, the same spacing the reuse branches set directly.
                    If MaxDiscretizzazione > 40 Then
                        .TrackBar1.TickFrequency = MaxDiscretizzazione / 20
                    Else
                        .TrackBar1.TickFrequency = 1
                    End If
                    .TrackBar1.Value = 0
                    .Show()
                End With
                CreaParametro_t = True
            ElseIf FrmSliderBar2.Tag = "" Then
                FrmSliderBar2.RadioButton2.Checked = True
                FrmDefFunz.DataGridParametri.Rows.Add("t", min, max, "100", min, min_simbolico, max_simbolico)
                NumeroParametri += 1
                With FrmSliderBar2
                    .Text = "Parametro: t"
                    .LabelRiservata.Text = "*"
                    .Tag = "t"
                    .TrackBar1.SmallChange = 1
                    .TrackBar1.LargeChange = 1
                    .TrackBar1.Minimum = 0
                    .TrackBar1.Maximum = MaxDiscretizzazione
                    If MaxDiscretizzazione > 40 Then
                        .TrackBar1.TickFrequency = MaxDiscretizzazione / 20
                    Else
                        .TrackBar1.TickFrequency = 1
                    End If
                    .TrackBar1.Value = 0
                    .Show()
                End With
                CreaParametro_t = True
            ElseIf FrmSliderBar3.Tag = "" Then
                FrmSliderBar3.RadioButton2.Checked = True
                FrmDefFunz.DataGridParametri.Rows.Add("t", min, max, "100", min, min_simbolico, max_simbolico)
                NumeroParametri += 1
                With FrmSliderBar3
                    .Text = "Parametro: t"
                    .LabelRiservata.Text = "*"
                    .Tag = "t"
                    .TrackBar1.SmallChange = 1
                    .TrackBar1.LargeChange = 1
                    .TrackBar1.Minimum = 0
                    .TrackBar1.Maximum = MaxDiscretizzazione
                    If MaxDiscretizzazione > 40 Then
                        .TrackBar1.TickFrequency = MaxDiscretizzazione / 20
                    Else
                        .TrackBar1.TickFrequency = 1
                    End If
                    .TrackBar1.Value = 0
                    .Show()
                End With
                CreaParametro_t = True
            ElseIf FrmSliderBar4.Tag = "" Then
                FrmSliderBar4.RadioButton2.Checked = True
                FrmDefFunz.DataGridParametri.Rows.Add("t", min, max, "100", min, min_simbolico, max_simbolico)
                NumeroParametri += 1
                With FrmSliderBar4
                    .Text = "Parametro: t"
                    .LabelRiservata.Text = "*"
                    .Tag = "t"
                    .TrackBar1.SmallChange = 1
                    .TrackBar1.LargeChange = 1
                    .TrackBar1.Minimum = 0
                    .TrackBar1.Maximum = MaxDiscretizzazione
                    If MaxDiscretizzazione > 40 Then
                        .TrackBar1.TickFrequency = MaxDiscretizzazione / 20
                    Else
                        .TrackBar1.TickFrequency = 1
                    End If
                    .TrackBar1.Value = 0
                    .Show()
                End With
                CreaParametro_t = True
            Else
                MsgBox("Sono già definiti 4 parametri, per proseguire chiudere una slider bar per consentire la creazione automatica di un nuovo parametro", vbInformation)
                CreaParametro_t = False
            End If
        End If
    End Function

    ''' <summary>
    ''' Finds the row of "t" through DialogModificaParametro.LeggeIndiceParametro and overwrites
    ''' columns 1-6 in the layout CreaParametro_t uses when adding a row. The steps column goes back
    ''' to 100 and the current value back to min.
    ''' </summary>
    Private Function riassegna(ByVal min As Double, ByVal max As Double, min_simbolico As String, max_simbolico As String) As Boolean
        Dim indice_t As Integer = DialogModificaParametro.LeggeIndiceParametro("t")
        With FrmDefFunz.DataGridParametri
            .Item(1, indice_t).Value = min
            .Item(2, indice_t).Value = max
            .Item(3, indice_t).Value = 100
            .Item(4, indice_t).Value = min
            .Item(5, indice_t).Value = min_simbolico
            .Item(6, indice_t).Value = max_simbolico
        End With
    End Function

    ''' <summary>
    ''' Shows the shared Errore_Parser code with a short description in a box titled "Parser".
    ''' Select Case matches by value, so the listed order of codes has no effect, and any unlisted
    ''' code is shown as its bare number.
    ''' </summary>
    Public Sub MsgParser()
        Select Case Errore_Parser
            Case 1
                Dim msg As String = "[Sintassi] oppure [∞]"
                MsgBox("Errore parser: 1 " & msg, vbOKOnly, "Parser")
            Case 7
                Dim msg As String = "[Infinito]"
                MsgBox("Errore parser: 7 " & msg, vbOKOnly, "Parser")
            Case 2
                Dim msg As String = "[± infinito o divisione per zero]"
                MsgBox("Errore parser: 2 " & msg, vbOKOnly, "Parser")
            Case 3
                Dim msg As String = "[Dominio radice]"
                MsgBox("Errore parser: 3 " & msg, vbOKOnly, "Parser")
            Case 4
                Dim msg As String = "[Dominio logaritmo]"
                MsgBox("Errore parser: 4 " & msg, vbOKOnly, "Parser")
            Case 5
                Dim msg As String = "[Dominio ASIN]"
                MsgBox("Errore parser: 5 " & msg, vbOKOnly, "Parser")
            Case 6
                Dim msg As String = "[Dominio potenza]"
                MsgBox("Errore parser: 6 " & msg, vbOKOnly, "Parser")
            Case 8
                Dim msg As String = "[Dominio TAN]"
                MsgBox("Errore parser: 8 " & msg, vbOKOnly, "Parser")
            Case 9
                Dim msg As String = "[Dominio ACOS]"
                MsgBox("Errore parser: 9 " & msg, vbOKOnly, "Parser")
            Case 12
                Dim msg As String = "[NAN]"
                MsgBox("Errore parser: 12 " & msg, vbOKOnly, "Parser")
            Case Else
                MsgBox("Errore parser: " & Errore_Parser.ToString, vbOKOnly, "Parser")
        End Select
    End Sub
End Module
