' Estimates the 2x2 Jacobian matrix of two functions f(x,y) and g(x,y) at a point (x0, y0), all
' entered as text. The OK handler first checks each input with Parser.preprocessa and then
' Parser.valuta. It reads the shared error codes Parser.Errore_Preprocessore and
' Parser.Errore_Parser, which reflect only the latest call, so each check must come right after
' its call. Each partial derivative is then a central difference evaluated by the parser, and the
' results fill TextBox_a to TextBox_d. Other labels pass those four values to FrmAutospazi or open
' an accompanying PDF.
Option Explicit On
Imports VB = Microsoft.VisualBasic

Partial Public Class FrmJacobiana
    Private Sub PulsOk_Click(ByVal sender As Object, ByVal e As EventArgs) Handles PulsOk.Click

        Dim w As String
        Dim s1 As String
        Dim x0 As String
        Dim y0 As String
        Dim c1, c2 As Object
        Dim f As String

        w = TextBox_f.Text
        w = Parser.Da_minuscolo_a_maiuscolo(w)


        ' The check is done on a copy in which every x and y is replaced by (1), so the parser can
        ' evaluate an expression with no free variables.
        f = w
        f = Replace(f, "x", "(1)")
        f = Replace(f, "y", "(1)")
        f = Parser.preprocessa(f)
        If f = "" Then
            MsgPreprocessore()
            TextBox_f.Focus()
            Exit Sub
        End If
        Parser.valuta(f, "1")
        If Parser.Errore_Parser = 1 Then
            MsgBox("Errore di sintassi (parser)", MsgBoxStyle.Exclamation)
            TextBox_f.Focus()
            Exit Sub
        End If


        ' From here the expression w returned by InseriscePer1 is the text used for every
        ' substitution below, not the copy that was just checked.
        w = Parser.InseriscePer1(w)



        s1 = TextBox_g.Text
        s1 = Parser.Da_minuscolo_a_maiuscolo(s1)

        f = s1
        f = Replace(f, "x", "(1)")
        f = Replace(f, "y", "(1)")
        f = Parser.preprocessa(f)
        If f = "" Then
            MsgPreprocessore()
            TextBox_g.Focus()
            Exit Sub
        End If
        Parser.valuta(f, "1")
        If Parser.Errore_Parser = 1 Then
            MsgBox("Errore di sintassi (parser)", MsgBoxStyle.Exclamation)
            TextBox_g.Focus()
            Exit Sub
        End If

        s1 = Parser.InseriscePer1(s1)



        x0 = TextBox_x0.Text
        ' A point containing x is refused because y is substituted before x, so any x inside y0
        ' would itself be replaced by x0.
        If InStr(x0, "x") > 0 Then
            MsgBox("Non utilizzare la lettera x", MsgBoxStyle.Exclamation)
            TextBox_x0.Focus()
            Exit Sub
        End If
        x0 = Parser.preprocessa(x0)
        If x0 = "" Then
            MsgPreprocessore()
            TextBox_x0.Focus()
            Exit Sub
        End If
        f = x0
        Parser.valuta(f, "1")
        ' Unlike the function checks, any nonzero parser error code counts as a failure here.
        If Parser.Errore_Parser > 0 Then
            MsgBox("Errore di sintassi (parser) o errore nei dati", MsgBoxStyle.Exclamation)
            TextBox_x0.Focus()
            Exit Sub
        End If


        y0 = TextBox_y0.Text
        If InStr(y0, "x") > 0 Then
            MsgBox("Non utilizzare la lettera x", MsgBoxStyle.Exclamation)
            TextBox_y0.Focus()
            Exit Sub
        End If
        y0 = Parser.preprocessa(y0)
        If y0 = "" Then
            MsgPreprocessore()
            TextBox_y0.Focus()
            Exit Sub
        End If
        f = y0
        Parser.valuta(f, "1")
        If Parser.Errore_Parser > 0 Then
            MsgBox("Errore di sintassi (parser) o errore nei dati", MsgBoxStyle.Exclamation)
            TextBox_y0.Focus()
            Exit Sub
        End If


        ' Central difference df/dx = (f(x0+h) - f(x0-h)) / 2h with h = 0,0000001, where y is first
        ' fixed at y0. The literals use a comma as the decimal separator. For example, f = x*x at
        ' x0 = 3 gives (9,0000006 - 8,9999994) / 0,0000002 = 6.
        f = Replace(w, "y", "(" & y0 & ")")
        c1 = Replace(f, "x", "(" & x0 & "+0,0000001)")
        c2 = Replace(f, "x", "(" & x0 & "-0,0000001)")
        ' The second copy is wrapped as -( ... ) so that the minus applies to the whole expression
        ' and not only to its first term.
        c1 = "(" + c1 + "-(" + c2 + "))/0,0000002"
        c1 = Parser.valuta(c1, "1")
        If Parser.Errore_Parser > 0 Then
            MsgBox("La funzione f(x,y) non è derivabile nel punto (x0, y0)", MsgBoxStyle.Exclamation)
            utilità.MsgParser()
            TextBox_f.Focus()
            Exit Sub
        End If

        ' valuta returns into an Object, and this line converts it to Double implicitly before
        ' formatting.
        Dim X As Double = c1
        TextBox_a.Text = Format(X, formato(X))


        ' df/dy: x is fixed at x0 first, and then y is shifted by plus and minus h.
        f = Replace(w, "x", "(" & x0 & ")")
        c1 = Replace(f, "y", "(" & y0 & "+0,0000001)")
        c2 = Replace(f, "y", "(" & y0 & "-0,0000001)")
        c1 = "(" + c1 + "-(" + c2 + "))/0,0000002"
        c1 = Parser.valuta(c1, "1")
        If Parser.Errore_Parser > 0 Then
            MsgBox("La funzione f(x,y) non è derivabile nel punto (x0, y0)", MsgBoxStyle.Exclamation)
            utilità.MsgParser()
            TextBox_f.Focus()
            Exit Sub
        End If


        X = c1
        TextBox_b.Text = Format(X, formato(X))




        ' Same scheme for g, giving dg/dx in TextBox_c and then dg/dy in TextBox_d.
        f = Replace(s1, "y", "(" & y0 & ")")
        c1 = Replace(f, "x", "(" & x0 & "+0,0000001)")
        c2 = Replace(f, "x", "(" & x0 & "-0,0000001)")
        c1 = "(" + c1 + "-(" + c2 + "))/0,0000002"
        c1 = Parser.valuta(c1, "1")
        If Parser.Errore_Parser > 0 Then
            MsgBox("La funzione g(x,y) non è derivabile nel punto (x0, y0)", MsgBoxStyle.Exclamation)
            utilità.MsgParser()
            TextBox_g.Focus()
            Exit Sub
        End If


        X = c1
        TextBox_c.Text = Format(X, formato(X))




        f = Replace(s1, "x", "(" & x0 & ")")
        c1 = Replace(f, "y", "(" & y0 & "+0,0000001)")
        c2 = Replace(f, "y", "(" & y0 & "-0,0000001)")
        c1 = "(" + c1 + "-(" + c2 + "))/0,0000002"
        c1 = Parser.valuta(c1, "1")
        If Parser.Errore_Parser > 0 Then
            MsgBox("La funzione g(x,y) non è derivabile nel punto (x0, y0)", MsgBoxStyle.Exclamation)
            utilità.MsgParser()
            TextBox_g.Focus()
            Exit Sub
        End If
        X = c1
        TextBox_d.Text = Format(X, formato(X))

    End Sub
    ''' <summary>
    ''' Shows the message for preprocessor error codes 1 to 4. Any other code shows no message, yet
    ''' the caller still stops.
    ''' </summary>
    Private Sub MsgPreprocessore()
        Select Case Parser.Errore_Preprocessore
            Case 1
                MsgBox("Valore non definito", MsgBoxStyle.Exclamation)
            Case 2
                MsgBox("Simboli non consentiti", MsgBoxStyle.Exclamation)
            Case 3
                MsgBox("Parentesi non bilanciate", MsgBoxStyle.Exclamation)
            Case 4
                MsgBox("Errore di sintassi (preprocessore)", MsgBoxStyle.Exclamation)
        End Select

    End Sub


    ''' <summary>
    ''' Chooses fewer decimals for larger magnitudes. For example, 1234,56789 is above 1000, so it
    ''' uses "0.###" and shows 1234,568. The bounds are strict, so exactly 1000 still gets "0.####",
    ''' and values above 1000000 show no decimals.
    ''' </summary>
    Private Function formato(ByVal x As Double) As String
        Dim s As String
        s = "0.######"
        If Math.Abs(x) > 1000000 Then
            s = "0"
        ElseIf Math.Abs(x) > 100000 Then
            s = "0.#"
        ElseIf Math.Abs(x) > 10000 Then
            s = "0.##"
        ElseIf Math.Abs(x) > 1000 Then
            s = "0.###"
        ElseIf Math.Abs(x) > 100 Then
            s = "0.####"
        ElseIf Math.Abs(x) > 10 Then
            s = "0.#####"
        End If
        formato = s
    End Function

    Private Sub Label9_MouseLeave(ByVal sender As Object, ByVal e As EventArgs) Handles Label9.MouseLeave
        Label9.ForeColor = Color.DarkBlue
    End Sub


    Private Sub Label9_MouseEnter(ByVal sender As Object, ByVal e As EventArgs) Handles Label9.MouseEnter
        Label9.ForeColor = Color.DodgerBlue
    End Sub

    ''' <summary>
    ''' Copies the four entries as they currently stand, even if OK has not run or failed, into the
    ''' default instance of FrmAutospazi.
    ''' </summary>
    Private Sub Label9_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Label9.Click
        FrmAutospazi.TextBox_a.Text = TextBox_a.Text
        FrmAutospazi.TextBox_b.Text = TextBox_b.Text
        FrmAutospazi.TextBox_c.Text = TextBox_c.Text
        FrmAutospazi.TextBox_d.Text = TextBox_d.Text
        FrmAutospazi.Show()
        FrmAutospazi.TextBox_a.Focus()
    End Sub

    Private Sub Label11_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Label11.Click
        Dim dirguida As String
        dirguida = My.Application.Info.DirectoryPath

        ' A failure of Process.Start, such as a missing file or no associated viewer, jumps to the
        ' message below instead of raising an exception.
        On Error GoTo Errore_
        System.Diagnostics.Process.Start(dirguida & "\Info_matrice_jacobiana.pdf")

        Exit Sub
Errore_:
        MsgBox("File non accessibile." & vbCrLf & vbCrLf & "Possibili cause:" & vbCrLf & "    - Adobe Reader non installato" & vbCrLf & "    - File non trovato", vbOKOnly)
    End Sub


    Private Sub Label11_MouseEnter(ByVal sender As Object, ByVal e As EventArgs) Handles Label11.MouseEnter
        Label11.ForeColor = Color.DodgerBlue
    End Sub

    Private Sub Label11_MouseLeave(ByVal sender As Object, ByVal e As EventArgs) Handles Label11.MouseLeave
        Label11.ForeColor = Color.DarkBlue
    End Sub
End Class
