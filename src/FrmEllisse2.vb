' Reads the six coefficients of a general conic Ax²+Bxy+Cy²+Dx+Ey+F=0 and, when they describe an
' ellipse, turns it into a parametric curve. PulsOK_Click checks each box through Parser and finds
' the centre, the semi-axes and the tilt angle from the eigenvalues of the quadratic form. It then
' builds the x(t) and y(t) strings, using T and U to supply the joining signs. The result is shown
' on the form and added to FrmGrafico's list and grid and to FrmCronologia, and the shared
' counters cont_grafici and num_oggetti are advanced with it.
Imports System.Math

Public Class FrmEllisse2
    ''' <summary>
    ''' Any failing step shows a message, focuses the offending box and exits before any output is
    ''' written, so a rejected input leaves the form and the graph lists untouched.
    ''' </summary>
    Private Sub PulsOK_Click(ByVal sender As System.Object, ee As EventArgs) Handles PulsOK.Click

        Dim a As Double
        Dim b As Double
        Dim c As Double
        Dim d As Double
        Dim e As Double
        Dim f As Double

        Dim coordX, coordY As Double
        Dim k0 As Double
        Dim aa As Double
        Dim bb As Double
        Dim cc As Double
        Dim alfa As Double
        Dim beta As Double
        Dim teta As Double
        Dim stringax As String
        Dim xx As String

        ' Controlli

        'A

        Dim s As String = TextBoxA.Text
        ' The same three checks repeat for B to F. A lowercase x is refused, preprocessa returns
        ' an empty string on error and leaves its code in Errore_Preprocessore, and valuta's
        ' result is used only when Errore_Parser is zero.
        If InStr(s, "x") > 0 Then
            MsgBox("Non utilizzare la lettera x", MsgBoxStyle.Exclamation)
            TextBoxA.Focus()
            Exit Sub
        End If
        s = Parser.preprocessa(s)

        If s = "" Then
            MsgPreprocessore()
            TextBoxA.Focus()
            Exit Sub
        End If
        s = Parser.valuta(s, "1")
        If Parser.Errore_Parser > 0 Then MsgBox("Errore di sintassi (parser) o errore nei dati", MsgBoxStyle.Exclamation) : TextBoxA.Focus() : Exit Sub

        a = CDbl(s)

        'B
        s = TextBoxB.Text
        If InStr(s, "x") > 0 Then
            MsgBox("Non utilizzare la lettera x", MsgBoxStyle.Exclamation)
            TextBoxB.Focus()
            Exit Sub
        End If
        s = Parser.preprocessa(s)

        If s = "" Then
            MsgPreprocessore()
            TextBoxB.Focus()
            Exit Sub
        End If
        s = Parser.valuta(s, "1")
        If Parser.Errore_Parser > 0 Then MsgBox("Errore di sintassi (parser) o errore nei dati", MsgBoxStyle.Exclamation) : TextBoxB.Focus() : Exit Sub

        b = CDbl(s)

        'C

        s = TextBoxC.Text
        If InStr(s, "x") > 0 Then
            MsgBox("Non utilizzare la lettera x", MsgBoxStyle.Exclamation)
            TextBoxC.Focus()
            Exit Sub
        End If
        s = Parser.preprocessa(s)

        If s = "" Then
            MsgPreprocessore()
            TextBoxC.Focus()
            Exit Sub
        End If
        s = Parser.valuta(s, "1")
        If Parser.Errore_Parser > 0 Then MsgBox("Errore di sintassi (parser) o errore nei dati", MsgBoxStyle.Exclamation) : TextBoxC.Focus() : Exit Sub

        c = CDbl(s)

        'D

        s = TextBoxD.Text
        If InStr(s, "x") > 0 Then
            MsgBox("Non utilizzare la lettera x", MsgBoxStyle.Exclamation)
            TextBoxD.Focus()
            Exit Sub
        End If
        s = Parser.preprocessa(s)

        If s = "" Then
            MsgPreprocessore()
            TextBoxD.Focus()
            Exit Sub
        End If
        s = Parser.valuta(s, "1")
        If Parser.Errore_Parser > 0 Then MsgBox("Errore di sintassi (parser) o errore nei dati", MsgBoxStyle.Exclamation) : TextBoxD.Focus() : Exit Sub

        d = CDbl(s)

        'E

        s = TextBoxE.Text
        If InStr(s, "x") > 0 Then
            MsgBox("Non utilizzare la lettera x", MsgBoxStyle.Exclamation)
            TextBoxE.Focus()
            Exit Sub
        End If
        s = Parser.preprocessa(s)

        If s = "" Then
            MsgPreprocessore()
            TextBoxE.Focus()
            Exit Sub
        End If
        s = Parser.valuta(s, "1")
        If Parser.Errore_Parser > 0 Then MsgBox("Errore di sintassi (parser) o errore nei dati", MsgBoxStyle.Exclamation) : TextBoxE.Focus() : Exit Sub

        e = CDbl(s)


        'F

        s = TextBoxF.Text
        If InStr(s, "x") > 0 Then
            MsgBox("Non utilizzare la lettera x", MsgBoxStyle.Exclamation)
            TextBoxF.Focus()
            Exit Sub
        End If
        s = Parser.preprocessa(s)

        If s = "" Then
            MsgPreprocessore()
            TextBoxF.Focus()
            Exit Sub
        End If
        s = Parser.valuta(s, "1")
        If Parser.Errore_Parser > 0 Then MsgBox("Errore di sintassi (parser) o errore nei dati", MsgBoxStyle.Exclamation) : TextBoxF.Focus() : Exit Sub

        f = CDbl(s)

        ' B²-4AC<0 is the ellipse test. It also makes atg strictly positive, so the centre
        ' division below cannot be by zero, and it gives both eigenvalues the same sign.
        If b ^ 2 - 4 * a * c >= 0 Then
            MsgBox("Non è un'ellisse, deve essere B^2-4AC<0", MsgBoxStyle.Exclamation)
            TextBoxA.Focus()
            Exit Sub
        End If

        Dim atg As Double = 4 * a * c - b * b

        ' The centre solves the zero-gradient system 2Ax+By+D=0, Bx+2Cy+E=0 by Cramer's rule.
        coordX = (b * e - 2 * c * d) / atg
        coordY = (b * d - 2 * a * e) / atg

        ' Trace and determinant of the symmetric matrix [[A,B/2],[B/2,C]].
        Dim r1 As Double = a + c
        Dim r2 As Double = a * c - (b / 2) * (b / 2)

        ' hh equals (A-C)²+B², so it is never negative and both square roots are real.
        Dim hh As Double = r1 * r1 - 4 * r2
        Dim autovalore1 = (r1 + Math.Sqrt(hh)) / 2
        Dim autovalore2 = (r1 - Math.Sqrt(hh)) / 2

        Dim d1 As Double = autovalore1
        Dim d2 As Double = autovalore2

        ' k0 is the conic evaluated at the centre; in centred, rotated coordinates the equation
        ' becomes λ1·u²+λ2·v²+k0=0.
        k0 = a * coordX * coordX + b * coordX * coordY + c * coordY * coordY + d * coordX + e * coordY + f

        Dim xq_min_1 As Double = Math.Min(d1, d2)
        Dim xq_max_1 As Double = Math.Max(d1, d2)

        ' The smaller eigenvalue gives the longer semi-axis. If k0 has the same sign as the
        ' eigenvalues, Sqrt yields NaN, which is caught further down; k0=0 gives zero semi-axes.
        ' Example: A=1, B=0, C=4, D=E=0, F=-4 gives centre (0,0), eigenvalues 4 and 1, k0=-4 and
        ' semi-axes 2 and 1.
        Dim v_alfa As Double = Math.Sqrt(-k0 / xq_min_1)
        Dim v_aB As Double = Math.Sqrt(-k0 / xq_max_1)

        ' aa, bb / cc, dd are the rows of the matrix minus the smaller eigenvalue. That matrix is
        ' singular, so a nonzero solution of either row is the direction of the longer axis.
        aa = (a - xq_min_1)
        bb = (b / 2)
        cc = (b / 2)
        Dim dd As Double = (c - xq_min_1)

        ' Angolo teta


        If Abs(dd) >= Abs(aa) Then
            ' This uses the row entry of larger size as divisor, to avoid dividing by a near-zero
            ' value: since aa·dd = bb², dd >= aa is the same as |bb| >= |aa|, and it still holds
            ' when B = 0 and rounding leaves aa a tiny nonzero value.
            beta = 1
            ' With B=0 the axes are already aligned; in the example aa=0 and bb=0, so alfa=0 and
            ' teta comes out as 0.
            If bb <> 0 Then
                alfa = -aa / bb
            Else
                alfa = 0
            End If
        Else
            alfa = 1
            If cc <> 0 Then
                beta = -dd / cc
            Else
                beta = 0
            End If
        End If

        ' Atan2 takes (beta, alfa) as the direction vector (x, y). The angle lies in (-π/2, π/2)
        ' when beta=1 and in (0, π) when alfa=1.
        teta = Atan2(alfa, beta)

        ' Values are written with up to twelve decimals; these strings become the text of the
        ' equations, so this precision is what the graph receives.
        Dim stringaxb As String = CStr(Format(coordX, "0.############"))
        Dim stringayb As String = CStr(Format(coordY, "0.############"))

        Dim stringaalfa As String = CStr(Format(v_alfa, "0.############"))
        Dim stringaB As String = CStr(Format(v_aB, "0.############"))
        Dim stringateta As String = CStr(Format(teta, "0.############"))

        ' x(t)=a·cos t·cosθ - b·sin t·sinθ + xc and y(t)=a·cos t·sinθ + b·sin t·cosθ + yc. U and T
        ' add the joining sign without doubling a leading minus, so the example gives
        ' 2*COSt*COS0-1*SINt*SIN0+0.
        xx = stringaalfa & "*COSt*COS" & stringateta & U(stringaB) & "*SINt*SIN" & stringateta & T(stringaxb)

        ' calcolo della funzione y(t)
        stringax = stringaalfa & "*COSt*SIN" & stringateta & T(stringaB) & "*SINt*COS" & stringateta & T(stringayb)

        ' This relies on a NaN semi-axis appearing as NaN in the formatted text; it is the only
        ' check for an empty solution set.
        If InStr(xx, "NaN") > 0 Or InStr(stringax, "NaN") > 0 Then
            MsgBox("Dati incompatibili: l'insieme delle soluzioni è vuoto", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        'Teta
        ToolTip1.SetToolTip(TextBoxTeta, Format(teta * 180 / PI, "0.##") & "°")


        ' Misura semiasse


        'Spostamento del centro
        TextBoxCX.Text = Format(coordX, "0.############")
        TextBoxCY.Text = Format(coordY, "0.############")
        'semiasse a
        TextBox_a.Text = Format(v_alfa, "0.############")
        TextBox_b.Text = Format(v_aB, "0.############")
        TextBoxTeta.Text = Format(teta, "0.############")


' Equazioni parametriche finali
TextBoxXT.Text = xx
TextBoxYT.Text = stringax

With FrmGrafico

' Aggiunta al listbox
s = "CURVA DI EQUAZIONI x(t)=" & xx & "; y(t)=" & stringax & " CON 0 ≤ t ≤ 2*PI"
.ListBoxOggetti.Items.Add(s)
' cont_grafici serves as the new item's index and is only incremented after the grid row is added,
' so it must stay equal to the list's item count.
.ListBoxOggetti.SelectedIndex = cont_grafici

'Aggiunta al data gridview
.DataGridOggetti.Rows.Add(BackColor, 0, 1, 0, 100, 0, 0, "CURVA", xx, stringax, 0, "0", "2*PI")

End With

cont_grafici += 1

' Aggiunta alla cronologia
FrmCronologia.ListBoxCronologia.Items.Add(s)
' The counter is raised first, so num_oggetti - 1 selects the entry just added.
FrmCronologia.num_oggetti += 1
FrmCronologia.ListBoxCronologia.SelectedIndex = FrmCronologia.num_oggetti - 1


FrmImpostazioni.CheckBoxContinuità.Checked = False
FrmGrafico.Focus()

End Sub

''' <summary>
''' Prefixes + unless the text already starts with -, so a negative term reads -n rather than +-n.
''' </summary>
Function T(ByVal s As String) As String 'segno più
If (Mid(s, 1, 1) = "-") Then
T = s
Else
T = "+" & s
End If
End Function
''' <summary>
''' Prefixes - unless the text already starts with -; it joins the minor-axis term that is
''' subtracted in x(t).
''' </summary>
Function U(ByVal s As String) As String 'segno meno
If (Mid(s, 1, 1) = "-") Then
U = s
Else
U = "-" & s
End If
End Function

''' <summary>
''' Maps the code that preprocessa leaves in Errore_Preprocessore to a message; codes other than 1
''' to 4 show nothing.
''' </summary>
Private Sub MsgPreprocessore()
Select Case (Parser.Errore_Preprocessore)

Case Is = 1
MsgBox("Valore non definito", MsgBoxStyle.Exclamation)

Case Is = 2
MsgBox("Simboli non consentiti. Non utilizzare parametri", MsgBoxStyle.Exclamation)

Case Is = 3
MsgBox("Parentesi non bilanciate", MsgBoxStyle.Exclamation)

Case Is = 4
MsgBox("Errore di sintassi (preprocessore)", MsgBoxStyle.Exclamation)

End Select
End Sub

''' <summary>
''' Both copy buttons do nothing while their box is empty, which is the case until a curve has been
''' computed.
''' </summary>
Private Sub PulsCopia_Click(sender As Object, e As EventArgs) Handles PulsCopia.Click
If TextBoxXT.Text = "" Then Exit Sub
Clipboard.SetText(TextBoxXT.Text)
End Sub

Private Sub PulsCopia1_Click(sender As Object, e As EventArgs) Handles PulsCopia1.Click
If TextBoxYT.Text = "" Then Exit Sub
Clipboard.SetText(TextBoxYT.Text)
End Sub
End Class
