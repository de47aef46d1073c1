''' <summary>
''' Evaluates an expression typed into the text box and appends the expression and its formatted
''' result to a grid that serves as a running history. Validation happens in stages: a literal "x"
''' is rejected, then preprocessa must return a non-empty string, then valuta must leave
''' Errore_Parser at zero. Errors are passed back through the shared flags Errore_Preprocessore and
''' Errore_Parser, which are read right after the call that sets them. If the checkbox is ticked,
''' Fraz also shows the result as a reduced fraction. The copy and delete buttons then act on the
''' grid's current row.
''' </summary>
Public Class FrmCalcolatrice

    ''' <summary>
    ''' valuta is called twice: the first call only sets Errore_Parser for the syntax check, and the
    ''' second call produces the value string.
    ''' </summary>
    Private Sub PulsOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PulsOk.Click
        Dim strTmp As String
        strTmp = TextBoxFunzione.Text
        If InStr(strTmp, "x") > 0 Then
            MsgBox("Non è lecito utilizzare il simbolo x", MsgBoxStyle.Exclamation)
            TextBoxFunzione.Focus()
            Exit Sub
        End If
        ' An empty return means preprocessa rejected the input, and Msg1Preprocessore reports the
        ' reason stored in Errore_Preprocessore.
        strTmp = preprocessa(strTmp)
        If strTmp = "" Then
            Msg1Preprocessore()
            TextBoxFunzione.Focus()
            Exit Sub
        End If
        valuta(strTmp, "1")
        If Errore_Parser = 1 Then
            MsgBox("Errore di sintassi (parser)", MsgBoxStyle.Exclamation)
            TextBoxFunzione.Focus()
            Exit Sub
        End If
        Dim risValStr As String = valuta(strTmp, "1")
        Dim formato As String
        Dim n As Integer = CInt(ComboBox1.Text)
        ' With "3" in ComboBox1 the pattern is "0.###", so 1/3 shows as 0.333 and 2.5 shows as
        ' 2.5, because "#" drops trailing zeros.
        formato = "0." & StrDup(n, "#")

        ' The expression row gets a trailing " =", which both copy handlers remove again.
        DataGridView1.Rows.Add(strTmp & " =")
        If Not Errore_Parser > 0 Then
            TextBoxFunzione.Text = strTmp
            DataGridView1.Rows.Add(Format(CDbl(risValStr), formato))
            ' The range guard keeps the value within what CLng in Fraz can convert without
            ' overflow.
            If CheckBox1.Checked AndAlso Math.Abs(CDbl(risValStr)) < Long.MaxValue Then
                Dim Frazione = Fraz(CDbl(risValStr), 1000000, 0.000001)
                DataGridView1.Rows.Add(Frazione.Item1.ToString + "/" + Frazione.Item2.ToString)
            End If
        Else
            MsgParser()
            DataGridView1.Rows.Add("Non definito")
        End If
        Dim lastIndex As Integer = DataGridView1.Rows.Count - 1
        ' Selecting and scrolling to the last row keeps the newest entry visible.
        If lastIndex >= 0 Then
            DataGridView1.CurrentCell = DataGridView1.Rows(lastIndex).Cells(0)
            DataGridView1.FirstDisplayedScrollingRowIndex = lastIndex
        End If

    End Sub

    Private Sub Msg1Preprocessore()
        ' Only codes 1 to 4 produce a message, and any other value shows nothing.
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

    Private Sub PulsCopia_Click(sender As Object, e As EventArgs) Handles PulsCopia.Click
        Dim riga As DataGridViewRow = DataGridView1.CurrentRow
        If riga IsNot Nothing Then
            Dim stringa As String = CStr(riga.Cells(0).Value)
            ' Expression rows end in " =", so removing two characters leaves only the expression.
            If stringa(stringa.Length - 1) = "=" Then
                stringa = stringa.Substring(0, stringa.Length - 2)
            End If
            Clipboard.SetText(stringa)
        End If
    End Sub

    Private Sub PulsCancella_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PulsCancella.Click
        TextBoxFunzione.Text = ""
        TextBoxFunzione.Focus()
    End Sub

    Private Sub PulsCancellaRisultati_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PulsCancellaRisultati.Click
        DataGridView1.Rows.Clear()
    End Sub

    Private Sub PulsCancellaRiga_Click(sender As Object, e As EventArgs) Handles PulsCancellaRiga.Click
        If DataGridView1.CurrentRow IsNot Nothing Then
            DataGridView1.Rows.Remove(DataGridView1.CurrentRow)
        End If
    End Sub

    ''' <summary>
    ''' Context-menu copy that behaves the same way as PulsCopia_Click.
    ''' </summary>
    Private Sub CopiaToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles CopiaToolStripMenuItem.Click
        Dim riga As DataGridViewRow = DataGridView1.CurrentRow
        If riga IsNot Nothing Then
            Dim stringa As String = CStr(riga.Cells(0).Value)
            If stringa(stringa.Length - 1) = "=" Then
                stringa = stringa.Substring(0, stringa.Length - 2)
            End If
            Clipboard.SetText(stringa)
        End If
    End Sub

    ''' <summary>
    ''' Builds the continued-fraction expansion of x, then keeps the convergent with the smallest
    ''' error whose denominator is at most maxDen. For example, 0.5 gives terms [0,2] and
    ''' convergents 0/1 and then 1/2 with error 0, so the result is 1/2.
    ''' </summary>
    Public Function Fraz(ByVal x As Double,
                     Optional ByVal maxDen As Integer = 1000000,
                     Optional ByVal epsilon As Double = 0.000001) As (Num As Long, Den As Long)

        Dim cf As New List(Of Long)
        Dim val As Double = x

        ' The expansion takes at most 50 terms and stops early once the fractional part is exactly
        ' zero.
        While cf.Count < 50
            Dim a = CLng(Math.Floor(val))
            cf.Add(a)
            Dim frac = val - a
            If frac = 0 Then Exit While
            val = 1 / frac
        End While

        ' Convergenti precedenti
        Dim num2 As Long = 1, num1 As Long = cf(0)
        Dim den2 As Long = 0, den1 As Long = 1

        ' The zeroth convergent is cf(0)/1, and it is the starting best in case no later
        ' convergent fits.
        Dim bestNum As Long = num1
        Dim bestDen As Long = den1
        Dim bestErr As Double = Math.Abs(x - CDbl(bestNum) / bestDen)

        For i As Integer = 1 To cf.Count - 1
            ' This is the standard recurrence: h(i) = a(i)·h(i-1) + h(i-2), and the same applies
            ' to the denominator.
            Dim num = cf(i) * num1 + num2
            Dim den = cf(i) * den1 + den2

            ' Denominators only grow, so the loop can stop at the first one over maxDen.
            If den > maxDen Then Exit For

            Dim err = Math.Abs(x - CDbl(num) / den)
            If err < bestErr Then
                bestErr = err
                bestNum = num
                bestDen = den
            End If

            ' prepariamo il prossimo ciclo
            num2 = num1
            num1 = num
            den2 = den1
            den1 = den

        Next

        ' Either branch returns the best convergent divided by its MCD.
        If bestErr < epsilon Then
            ' valore “buono”: semplifichiamo con MCD
            Dim g = MCD(bestNum, bestDen)
            Return (bestNum \ g, bestDen \ g)
        Else
            Dim k = MCD(bestNum, bestDen)
            Return (bestNum \ k, bestDen \ k)
        End If

    End Function


    ''' <summary>
    ''' Euclid's algorithm. For example, (12,18) steps through (18,12), (12,6) and (6,0) and returns
    ''' 6. Math.Abs keeps the result non-negative, and MCD(a,0) returns |a|.
    ''' </summary>
    Private Function MCD(ByVal a As Long, ByVal b As Long) As Long
        Do While b <> 0
            Dim tmp = b
            b = a Mod b
            a = tmp
        Loop
        Return Math.Abs(a)
    End Function


End Class
