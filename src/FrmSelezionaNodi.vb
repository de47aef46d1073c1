Public Class FrmSelezionaNodi
    ''' <summary>
    ''' Picks the grid to work on. 1 is FrmTabellaEDOPrimoOrd, 2 is FrmTabellaEdoSecondoOrd, and any
    ''' other value is FrmGraficoDispersione. It must be set before OK is pressed.
    ''' </summary>
    Public tabella As Integer

    Private Sub FrmSelezionaNodi_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        TextBox_a.Focus()
    End Sub

    ''' <summary>The table's step as a number, or Nothing once a message has said why it is not one.</summary>
    Private Function PassoTabella(testo As String) As Double?
        Dim s As String = Preprocessa(testo)
        If s = "" Then
            Msg1Preprocessore()
            Return Nothing
        End If
        s = Valuta(s, "1")
        If Errore_Parser > 0 Then
            MsgBox("Errore di sintassi (parser) o errore nei dati", MsgBoxStyle.Exclamation)
            Return Nothing
        End If
        Return CDbl(s)
    End Function

    Private Sub PulsOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PulsOK.Click
        Dim s As String
        Dim a, b, c As Integer
        Dim x, y, y1, tx, a2, b2, inc, ast As Double
        Dim stringaIntervallo As String

        If tabella = 1 Then
            ' The step read from TextBox_e sets the matching tolerance. A row matches a node when
            ' it lies within half of |inc| of it.
            b = FrmTabellaEDOPrimoOrd.DataGridView1.Rows.Count
            Dim passo As Double? = PassoTabella(FrmTabellaEDOPrimoOrd.TextBox_e.Text)
            If passo Is Nothing Then Exit Sub
            inc = passo.Value
        ElseIf tabella = 2 Then
            b = FrmTabellaEdoSecondoOrd.DataGridView1.Rows.Count
            Dim passo As Double? = PassoTabella(FrmTabellaEdoSecondoOrd.TextBox_e.Text)
            If passo Is Nothing Then Exit Sub
            inc = passo.Value
        Else
            b = FrmGraficoDispersione.DataGridView1.Rows.Count
            inc = 0.01
        End If

        ' a holds n-1, so a+2 below is n+1, the divisor of the node angle.
        a = CInt(ComboBox_n.Text) - 1
        s = Me.TextBox_a.Text
        ' The endpoints must be constants, so any expression that uses the variable x is rejected.
        If InStr(s, "x") > 0 Then
            MsgBox("Simboli non consentiti", MsgBoxStyle.Exclamation)
            Me.TextBox_a.Focus()
            Exit Sub
        End If

        s = Preprocessa(s)

        If s = "" Then
            Msg1Preprocessore()
            Me.TextBox_a.Focus()
            Exit Sub
        End If
        s = Valuta(s, "1")
        If Errore_Parser > 0 Then
            MsgBox("Errore di sintassi (parser) o errore nei dati", MsgBoxStyle.Exclamation)
            Me.TextBox_a.Focus()
            Exit Sub
        End If
        a2 = CDbl(s)
        s = Me.TextBox_b.Text

        If InStr(s, "x") > 0 Then
            MsgBox("Simboli non consentiti", MsgBoxStyle.Exclamation)
            Me.TextBox_b.Focus()
            Exit Sub
        End If

        s = Preprocessa(s)

        If s = "" Then
            Msg1Preprocessore()
            Me.TextBox_b.Focus()
            Exit Sub
        End If
        s = Valuta(s, "1")
        If Errore_Parser > 0 Then
            MsgBox("Errore di sintassi (parser) o errore nei dati", MsgBoxStyle.Exclamation)
            Me.TextBox_b.Focus()
            Exit Sub
        End If
        b2 = CDbl(s)

        ' An empty grid closes the dialog with no message, but only after both endpoints have been
        ' validated.
        If b = 0 Then
            Me.Close()
            Exit Sub
        End If

        ' Column 2 holds the selection flags. It is cleared first, so marks from an earlier run
        ' don't survive.
        If tabella = 1 Then
            For k = 0 To b - 1
                FrmTabellaEDOPrimoOrd.DataGridView1.Item(2, k).Value = False
            Next
        ElseIf tabella = 2 Then
            For k = 0 To b - 1
                FrmTabellaEdoSecondoOrd.DataGridView1.Item(2, k).Value = False
            Next
        Else
            For k = 0 To b - 1
                FrmGraficoDispersione.DataGridView1.Item(2, k).Value = False
            Next
        End If

        stringaIntervallo = "Punti selezionati (suddivisione di" & _
        Chr(13) & Chr(10) & _
        "Chebyshev dell'intervallo [a, b]):" & _
        Chr(13) & Chr(10) & Chr(13) & Chr(10)

        If tabella = 1 Then

            For i = 0 To b - 1
                x = CDbl(FrmTabellaEDOPrimoOrd.DataGridView1.Item(0, i).Value)
                y = CDbl(FrmTabellaEDOPrimoOrd.DataGridView1.Item(1, i).Value)
                For j = a + 1 To 1 Step -1
                    ' Nodes are cos(j*pi/(n+1)) for j = n..1, mapped onto [a, b], so they come out
                    ' in increasing order when a < b and never touch the endpoints. For example,
                    ' n=2 on [0, 4] gives j=2 -> 2 + 2*cos(2pi/3) = 1, then j=1 -> 3.
                    y1 = (a2 + b2) / 2.0 + (b2 - a2) / 2.0 * Math.Cos(j * Math.PI / (a + 2))
                    'i punti devono essere estratti da un insieme di dati di ampiezza finita, quindi la suddivisione
                    'non cade esattamente su un dato, ma solo nelle ascisse più vicine. Per stabilire che un punto è
                    'quello che cercavano, è sufficiente vedere se dista meno di inc/2 dall'ascissa richiesta
                    'Il criterio utilizzato, minimizzare la distanza, non è stato applicato perchè non stabilibile
                    'a priori come nel caso della scelta dei dati equispaziati (dove ciascun punto intermedio deve
                    'stare a metà dell'intervallo generato fra ogni coppia di punti adiacenti scelti
                    If Math.Abs(y1 - x) < Math.Abs(inc) / 2.0 Then
                        FrmTabellaEDOPrimoOrd.DataGridView1.Item(2, i).Value = True
                        stringaIntervallo = stringaIntervallo & "(" & Format(x, "0.##########") & "; " & Format(y, "0.##########") & ")" & Chr(13) & Chr(10)
                    End If
                Next
            Next

        ElseIf tabella = 2 Then

            For i = 0 To b - 1
                x = CDbl(FrmTabellaEdoSecondoOrd.DataGridView1.Item(0, i).Value)
                y = CDbl(FrmTabellaEdoSecondoOrd.DataGridView1.Item(1, i).Value)
                For j = a + 1 To 1 Step -1
                    y1 = (a2 + b2) / 2.0 + (b2 - a2) / 2.0 * Math.Cos(j * Math.PI / (a + 2))
                    'i punti devono essere estratti da un insieme di dati di ampiezza finita, quindi la suddivisione
                    'non cade esattamente su un dato, ma solo nelle ascisse più vicine. Per stabilire che un punto è
                    'quello che cercavano, è sufficiente vedere se dista meno di inc/2 dall'ascissa richiesta
                    'Il criterio utilizzato, minimizzare la distanza, non è stato applicato perchè non stabilibile
                    'a priori come nel caso della scelta dei dati equispaziati (dove ciascun punto intermedio deve
                    'stare a metà dell'intervallo generato fra ogni coppia di punti adiacenti scelti
                    If ((Math.Abs(y1 - x) < Math.Abs(inc) / 2.0) = True) Then
                        FrmTabellaEdoSecondoOrd.DataGridView1.Item(2, i).Value = True
                        stringaIntervallo = stringaIntervallo & "(" & Format(x, "0.##########") & "; " & Format(y, "0.##########") & ")" & Chr(13) & Chr(10)
                    End If
                Next
            Next

        Else

            ' Each node takes the nearest row. On a tie the earliest row wins, because the test is
            ' strict. Two nodes can pick the same row, and then it is listed twice.
            For j = a + 1 To 1 Step -1
                y1 = (a2 + b2) / 2.0 + (b2 - a2) / 2.0 * Math.Cos(j * Math.PI / (a + 2))
                ' Distances start from row 0, so c defaults to 0.
                ast = Math.Abs(y1 - FrmGraficoDispersione.DataGridView1.Item(0, 0).Value)
                c = 0
                For i = 0 To b - 1
                    x = CDbl(FrmGraficoDispersione.DataGridView1.Item(0, i).Value)
                    tx = Math.Abs(y1 - x)
                    If tx < ast Then
                        ast = tx
                        c = i
                    End If
                Next
                If FrmGraficoDispersione.DataGridView1.Item(0, c).Value Is Nothing Then Continue For
                FrmGraficoDispersione.DataGridView1.Item(2, c).Value = True
                x = CDbl(FrmGraficoDispersione.DataGridView1.Item(0, c).Value)
                Try
                    'se la cella non contiene valori numerici genera eccezione convalida input
                    'recuperando il valore di y corrispondente
                    y = CDbl(FrmGraficoDispersione.DataGridView1.Item(1, c).Value)
                Catch ex As Exception
                    MsgBox("Nell'intervallo sono presenti caratteri non numerici", MsgBoxStyle.Exclamation)
                    ' Rows flagged before this point stay flagged, and the dialog stays open.
                    Exit Sub
                End Try
                stringaIntervallo = stringaIntervallo & "(" & Format(x, "0.##########") & "; " & Format(y, "0.##########") & ")" & Chr(13) & Chr(10)
            Next

        End If

        MsgBox(stringaIntervallo, MsgBoxStyle.Information)
        Me.Close()

    End Sub

    Private Sub PulsAnnulla_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PulsAnnulla.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Turns the Errore_Preprocessore code into a message. Codes outside 1 to 4 show nothing.
    ''' </summary>
    Private Sub Msg1Preprocessore()
        ' messaggio preprocessore

        'definisce i messaggi di errore preprocessore
        Select Case Errore_Preprocessore

            'errore di definizione della valore
            Case 1
                MsgBox("Valore non definito", MsgBoxStyle.Exclamation)

                'errore di definizione parametro
            Case 2
                MsgBox("Simboli non consentiti. Non utilizzare parametri", MsgBoxStyle.Exclamation)

                'errore di parentesi sbilanciate
            Case 3
                MsgBox("Parentesi non bilanciate", MsgBoxStyle.Exclamation)

                ' generico errore di sintassi 
            Case 4
                MsgBox("Errore di sintassi (preprocessore)", MsgBoxStyle.Exclamation)
        End Select
    End Sub
End Class
