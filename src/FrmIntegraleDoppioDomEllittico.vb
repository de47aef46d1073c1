' Computes numerically the double integral of a user function h(x,y) over an elliptic sector
' centred at (m,n) with semi-axes a and b between two polar angles, and can also add that domain
' or its boundary to the graph form. controllo reads and validates the six parameter boxes into
' the string fields, which every action then uses. Calcola converts the angles with teta, rewrites
' h as a function of the parametric angle (written x) and the radial fraction (written y),
' including the Jacobian, and integrates it with nested 100-point Gauss–Legendre sums. The outer
' sum over the angle goes through IntegrandX; the inner sum over the radial fraction in [0,1] goes
' through IntegrandY and f, which evaluates the rewritten string with the parser. flag_errore is
' the shared signal that stops both loops when the parser rejects a point.
Imports System.Math

Public Class FrmIntegraleDoppioDomEllittico

    ''' <summary>
    ''' Filled by controllo with the preprocessed text of each box, not with numbers: they are
    ''' spliced as text into the curve equations and into funz_h, so the parser re-evaluates them at
    ''' every point.
    ''' </summary>
    Dim a_str, b_str, m_str, n_str, t1_str, t2_str As String 'possono contenere anche delle variabili!
    ''' <summary>
    ''' After Calcola rewrites it, x stands for the parametric angle and y for the radial fraction
    ''' in [0,1], not for the plane coordinates typed by the user.
    ''' </summary>
    Dim funz_h As String 'funz_h può contenere variabili e x ed y
    ''' <summary>
    ''' Shared between f, which sets it on a parser failure, and the loop in
    ''' GaussLegendreIntegration, which stops as soon as it is True; Calcola clears it before
    ''' integrating.
    ''' </summary>
    Dim flag_errore As Boolean
    Dim cond1, cond2 As String
    Dim xx1_str, xx2_str As String 'funzioni di x

#Region "Routine chiamate da altre classi o create al caricamento"

    ''' <summary>
    ''' Adds only the boundary arc of the sector as a parametric curve: the polar limits t1 and t2
    ''' go through teta, so the curve's t range is the matching parametric angle range.
    ''' </summary>
    Private Sub Label9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label9.Click
        If controllo() = False Then Exit Sub
        Dim stringa_x, stringa_y, stringa_curva As String
        stringa_x = m_str & "+(" & a_str & ")*COSt"
        stringa_y = n_str & "+(" & b_str & ")*SINt"
        With FrmGrafico
            stringa_curva = "CURVA DI EQUAZIONI x(t)=" & stringa_x & "; y(t)=" & stringa_y & " CON " & teta(t1_str, a_str, b_str) & " ≤ t ≤ " & teta(t2_str, a_str, b_str)
            .ListBoxOggetti.Items.Add(stringa_curva)
            ' cont_grafici is used as the index of the item just added and only then incremented,
            ' so it has to stay equal to the number of items already in the list.
            .ListBoxOggetti.SelectedIndex = cont_grafici
            ' The domain object is not stored here, only the curve, whose limits are the teta
            ' expressions as text.
            .DataGridOggetti.Rows.Add(Me.BackColor, 0, 1, 0, 100, 0, 0, "CURVA", stringa_x, stringa_y, 0, teta(t1_str, a_str, b_str), teta(t2_str, a_str, b_str))
        End With
        cont_grafici += 1
        FrmCronologia.ListBoxCronologia.Items.Add(stringa_curva)
        FrmCronologia.num_oggetti += 1
        ' num_oggetti is incremented first and then used minus one, so it selects the entry just
        ' added to the history list.
        FrmCronologia.ListBoxCronologia.SelectedIndex = FrmCronologia.num_oggetti - 1
        FrmImpostazioni.CheckBoxContinuità.Checked = False
        FrmGrafico.Focus()
    End Sub

    Private Sub Label9_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label9.MouseEnter
        Label9.ForeColor = Color.DodgerBlue
    End Sub

    Private Sub Label9_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label9.MouseLeave
        Label9.ForeColor = Color.DarkBlue
    End Sub

    ''' <summary>
    ''' Stores the domain itself as a "DOMINIOELLITTICO" row: m and n go in columns 8 and 9, a and b
    ''' in 11 and 12, t1 in 13 and t2 in 16. These are the same columns ImpostaValoriDefault reads
    ''' back, so the two must change together.
    ''' </summary>
    Private Sub Label6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label6.Click
        If controllo() = False Then Exit Sub
        With FrmGrafico
            ' Unlike the curve actions, the raw polar angles t1 and t2 are stored here, not their
            ' teta conversions.
            .ListBoxOggetti.Items.Add("DOMINIO ELLITTICO CON m=" & m_str & "; n=" & n_str & "; a=" & a_str & "; b=" & b_str & "; t1=" & t1_str & "; t2=" & t2_str)
            .ListBoxOggetti.SelectedIndex = cont_grafici
            .DataGridOggetti.Rows.Add(Me.BackColor, 0, 1, 0, 0, 0, 0, "DOMINIOELLITTICO", m_str, n_str, 3, a_str, b_str, t1_str, 0, 0, t2_str)
        End With
        cont_grafici += 1
        FrmGrafico.Focus()
    End Sub

    Private Sub Label6_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label6.MouseEnter
        Label6.ForeColor = Color.DodgerBlue
    End Sub

    Private Sub Label6_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label6.MouseLeave
        Label6.ForeColor = Color.DarkBlue
    End Sub

    ''' <summary>
    ''' The action controls stay disabled while Calcola runs, so no other plot or computation can be
    ''' started from this form until the integral is done.
    ''' </summary>
    Private Sub PulsOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PulsOk.Click
        CheckBox1.Enabled = False
        PulsOk.Enabled = False
        Label6.Enabled = False
        Label9.Enabled = False
        Label13.Enabled = False
        Calcola()
        PulsOk.Enabled = True
        Label6.Enabled = True
        Label9.Enabled = True
        Label13.Enabled = True
        CheckBox1.Enabled = True
        ' Focus moves to the button only when Calcola produced a result; after a validation error
        ' it stays on the box that the failing check focused.
        If TextBoxIntegrale.Text <> "" Then PulsOk.Focus()
    End Sub

    ''' <summary>
    ''' Validates the six boxes in a fixed order (m, n, a, b, t1, t2) and stops at the first
    ''' failure, leaving the field strings partly updated. Each value must not contain x, must
    ''' survive preprocessa (empty text means a preprocessor error), and must be accepted by the
    ''' parser. Returns True only when all checks pass.
    ''' </summary>
    Private Function controllo() As Boolean

        Dim valore_ricevuto_da_parser As String

        m_str = TextBox_m.Text
        ' x is rejected because f later replaces every x in the assembled formula with the angle
        ' value, so an x inside m would silently become the angle.
        If InStr(m_str, "x") > 0 Then
            MsgBox("Non è lecito utilizzare il simbolo x", MsgBoxStyle.Exclamation)
            TextBox_m.Focus()
            Return False
        End If
        'PREPROCESSAMENTO delle stringhe da valutare
        m_str = preprocessa(m_str)
        If m_str = "" Then
            MsgPreprocessore()
            TextBox_m.Focus()
            Return False
        End If
        'Controllo parser
        valore_ricevuto_da_parser = m_str
        ' The parser result is used only to detect errors through Errore_Parser; the text kept for
        ' later use is m_str itself.
        valore_ricevuto_da_parser = valuta(valore_ricevuto_da_parser, "1")
        If Errore_Parser > 0 Then
            MsgBox("Errore di sintassi (parser) o errore nei dati", MsgBoxStyle.Exclamation)
            TextBox_m.Focus()
            Return False
        End If

        n_str = TextBox_n.Text
        If InStr(n_str, "x") > 0 Then
            MsgBox("Non è lecito utilizzare il simbolo x", MsgBoxStyle.Exclamation)
            TextBox_n.Focus()
            Return False
        End If
        n_str = preprocessa(n_str)
        If n_str = "" Then
            MsgPreprocessore()
            TextBox_n.Focus()
            Return False
        End If
        valore_ricevuto_da_parser = n_str
        valore_ricevuto_da_parser = valuta(valore_ricevuto_da_parser, "1")
        If Errore_Parser > 0 Then
            MsgBox("Errore di sintassi (parser) o errore nei dati", MsgBoxStyle.Exclamation)
            TextBox_n.Focus()
            Return False
        End If

        a_str = TextBox_a.Text
        If InStr(a_str, "x") > 0 Then
            MsgBox("Non è lecito utilizzare il simbolo x", MsgBoxStyle.Exclamation)
            TextBox_a.Focus()
            Return False
        End If
        a_str = preprocessa(a_str)
        If a_str = "" Then
            MsgPreprocessore()
            TextBox_a.Focus()
            Return False
        End If
        valore_ricevuto_da_parser = a_str
        valore_ricevuto_da_parser = valuta(valore_ricevuto_da_parser, "1")
        If Errore_Parser > 0 Then
            MsgBox("Errore di sintassi (parser) o errore nei dati", MsgBoxStyle.Exclamation)
            TextBox_a.Focus()
            Return False
        End If
        ''ulteriore controllo
        If CSng(valore_ricevuto_da_parser) < 0 Then
            MsgBox("Inserire un valore positivo", MsgBoxStyle.Exclamation)
            Return False
        End If

        b_str = TextBox_b.Text
        If InStr(b_str, "x") > 0 Then
            MsgBox("Non è lecito utilizzare il simbolo x", MsgBoxStyle.Exclamation)
            TextBox_b.Focus()
            Return False
        End If
        b_str = preprocessa(b_str)
        If b_str = "" Then
            MsgPreprocessore()
            TextBox_b.Focus()
            Return False
        End If
        valore_ricevuto_da_parser = b_str
        valore_ricevuto_da_parser = valuta(valore_ricevuto_da_parser, "1")
        If Errore_Parser > 0 Then
            MsgBox("Errore di sintassi (parser) o errore nei dati", MsgBoxStyle.Exclamation)
            TextBox_b.Focus()
            Return False
        End If
        ''ulteriore controllo
        If CSng(valore_ricevuto_da_parser) < 0 Then
            MsgBox("Inserire un valore positivo", MsgBoxStyle.Exclamation)
            Return False
        End If

        t1_str = TextBox_t1.Text
        If InStr(t1_str, "x") > 0 Then
            MsgBox("Non è lecito utilizzare il simbolo x", MsgBoxStyle.Exclamation)
            TextBox_t1.Focus()
            Return False
        End If
        t1_str = preprocessa(t1_str)
        If t1_str = "" Then
            MsgPreprocessore()
            TextBox_t1.Focus()
            Return False
        End If
        valore_ricevuto_da_parser = t1_str
        ' t1 and t2 keep their evaluated values in separate variables because both are needed
        ' together for the range checks below.
        Dim valore1 As String = valuta(valore_ricevuto_da_parser, "1")
        If Errore_Parser > 0 Then
            MsgBox("Errore di sintassi (parser) o errore nei dati", MsgBoxStyle.Exclamation)
            TextBox_t1.Focus()
            Return False
        End If

        t2_str = TextBox_t2.Text
        If InStr(t2_str, "x") > 0 Then
            MsgBox("Non è lecito utilizzare il simbolo x", MsgBoxStyle.Exclamation)
            TextBox_t2.Focus()
            Return False
        End If
        t2_str = preprocessa(t2_str)
        If t2_str = "" Then
            MsgPreprocessore()
            TextBox_t2.Focus()
            Return False
        End If
        valore_ricevuto_da_parser = t2_str
        Dim valore2 As String = valuta(valore_ricevuto_da_parser, "1")
        If Errore_Parser > 0 Then
            MsgBox("Errore di sintassi (parser) o errore nei dati", MsgBoxStyle.Exclamation)
            TextBox_t2.Focus()
            Return False
        End If

        ''ulteriore controllo
        Dim ta As Double = CDbl(valore1)
        Dim tb As Double = CDbl(valore2)

        If tb < ta Then
            MsgBox("Deve essere θ₁ ≤ θ₂", MsgBoxStyle.Exclamation)
            TextBox_t1.Focus()
            Return False
        End If
        ' The bound is compared with the absolute difference, although the previous check already
        ' guarantees tb ≥ ta.
        If Abs(tb - ta) > 6.283185307279586 Then
            MsgBox("Deve essere θ₂ - θ₁ ≤ 2π", MsgBoxStyle.Exclamation)
            TextBox_t1.Focus()
            Return False
        End If
        If Abs(ta) > 6.283185307279586 Then
            MsgBox("Deve essere abs(θ₁) ≤ 2π", MsgBoxStyle.Exclamation)
            TextBox_t1.Focus()
            Return False
        End If
        If Abs(tb) > 6.283185307279586 Then
            MsgBox("Deve essere abs(θ₂) ≤ 2π", MsgBoxStyle.Exclamation)
            TextBox_t2.Focus()
            Return False
        End If

        Return True
    End Function

    ''' <summary>
    ''' Adds the whole ellipse as a parametric curve over 0 ≤ t ≤ 2π, whatever t1 and t2 are; it
    ''' still runs controllo, so invalid angles block it too.
    ''' </summary>
    Private Sub Label13_Click(sender As Object, e As EventArgs) Handles Label13.Click
        If controllo() = False Then Exit Sub
        Dim stringa_x, stringa_y As String
        stringa_x = m_str & "+(" & a_str & ")*COSt"
        stringa_y = n_str & "+(" & b_str & ")*SINt"
        With FrmGrafico
            .ListBoxOggetti.Items.Add("CURVA DI EQUAZIONI x(t)=" & stringa_x & "; y(t)=" & stringa_y & " CON 0 ≤ t ≤ 2*PI")
            .ListBoxOggetti.SelectedIndex = cont_grafici
            .DataGridOggetti.Rows.Add(Me.BackColor, 0, 1, 0, 100, 0, 0, "CURVA", stringa_x, stringa_y, 0, "0", "2*PI")
        End With
        cont_grafici += 1
        FrmCronologia.ListBoxCronologia.Items.Add("CURVA DI EQUAZIONI x(t)=" & stringa_x & "; y(t)=" & stringa_y & " CON 0 ≤ t ≤ 2*PI")
        FrmCronologia.num_oggetti += 1
        FrmCronologia.ListBoxCronologia.SelectedIndex = FrmCronologia.num_oggetti - 1
        FrmImpostazioni.CheckBoxContinuità.Checked = False
        FrmGrafico.Focus()
    End Sub

    Private Sub Label13_MouseEnter(sender As Object, e As EventArgs) Handles Label13.MouseEnter
        Label13.ForeColor = Color.DodgerBlue
    End Sub

    Private Sub Label13_MouseLeave(sender As Object, e As EventArgs) Handles Label13.MouseLeave
        Label13.ForeColor = Color.DarkBlue
    End Sub

    ''' <summary>
    ''' Opens the help PDF in the program folder with the default viewer. Any failure of
    ''' Process.Start jumps to l0, which shows the same message whatever the cause.
    ''' </summary>
    Private Sub Label11_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Label11.Click
        Dim strpercorso As String = My.Application.Info.DirectoryPath
        On Error GoTo l0
        System.Diagnostics.Process.Start(strpercorso & "\Info_integrali_doppi_su_dominio_ellittico.pdf")
        Exit Sub
l0:     MsgBox("File non accessibile." & vbCrLf & vbLf &
               "Possibili cause:" & vbCrLf &
               "    - Adobe Reader non installato" & vbCrLf &
               "    - File non trovato", MsgBoxStyle.OkOnly)
    End Sub

    Private Sub Label11_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label11.MouseEnter
        Label11.ForeColor = Color.DodgerBlue
    End Sub

    Private Sub Label11_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label11.MouseLeave
        Label11.ForeColor = Color.DarkBlue
    End Sub

#End Region

#Region "Routine create 'in casa' chiamate dalle precedenti"

    ''' <summary>
    ''' Runs validation, builds the integrand string and performs the double integration, then
    ''' writes the formatted result. On any error the result box is left empty.
    ''' </summary>
    Private Sub Calcola()
        'Calcola valore integrale
        Dim valore_integrale As Double
        Dim valore_gauss As Double?
        TextBoxIntegrale.Text = ""
        If controllo() = False Then Exit Sub

        ' The integration limits are parametric angles: teta turns each polar limit into an
        ' expression, which is then evaluated. For example with a=2, b=1 and t1=PI/4, ATAN(2·1) ≈
        ' 1.107 is used.
        Dim ta As Double = CDbl(valuta(teta(t1_str, a_str, b_str), "1"))
        Dim tb As Double = CDbl(valuta(teta(t2_str, a_str, b_str), "1"))

        '___________PREPARAZIONE DELLA FUNZIONE DA INTEGRARE____________________
        funz_h = Da_minuscolo_a_maiuscolo(TextBoxFunz.Text) 'per avere e^x valuta da Parser

        '__preprocessa la funzione funz_h per controllare la correttezza della sintassi e definire il dominio
        Dim string_da_parserizzare As String
        ' The syntax check works on a copy in which every x and y is replaced by (1), so the
        ' parser can evaluate the expression as a constant. funz_h itself is not changed by this
        ' check.
        string_da_parserizzare = funz_h
        string_da_parserizzare = Replace(string_da_parserizzare, "x", "(1)")
        string_da_parserizzare = Replace(string_da_parserizzare, "y", "(1)")
        string_da_parserizzare = preprocessa(string_da_parserizzare)
        If string_da_parserizzare = "" Then
            MsgPreprocessore()
            TextBoxFunz.Focus()
            Exit Sub
        End If

        '__ uso Parser solo per verificare se ci sono errori
        Dim valore_ricevuto_da_parser As String
        valore_ricevuto_da_parser = string_da_parserizzare
        valore_ricevuto_da_parser = valuta(valore_ricevuto_da_parser, "1")
        ' Only code 1 is treated as a syntax error here, whereas controllo rejects any positive
        ' Errore_Parser.
        If Errore_Parser = 1 Then
            MsgBox("Errore di sintassi (parser)", MsgBoxStyle.Exclamation)
            TextBoxFunz.Focus()
            Exit Sub
        End If

        '____________costruisce la formula sostituendo le variabili
        funz_h = InseriscePer1(funz_h)
        '__sostituisce l'espressione di x
        funz_h = Replace(funz_h, "x", "(" & m_str & "+@*(" & a_str & ")*COSx)")
        '__sostituisce l'espressione di y
        funz_h = Replace(funz_h, "y", "(" & n_str & "+y*(" & b_str & ")*SINx)")
        '_Adesso che ho messo (COSx) ripristino la y
        funz_h = Replace(funz_h, "@", "y")
        '_Adesso che ho messo (SINx) considero la sostituzione sotto il simbolo di integrale doppio
        funz_h = "(" & funz_h & ")*(" & a_str & ")*(" & b_str & ")*y"

        'ora la stringa funz_h contiene una funzione tipo exp(COSx) cioè in x e/o nelle variabili con cui si è definito il dominio
        'Per poter valutare funz_h stando in x si deve modificare la funzione sostituendo le variabili e poi le eventuali x e y
        '_________________________________________________________________________________________________________

        'Faccio integrazione

        'procedura di integrazione doppia
        '__________introduco integrazione numerica________________

        flag_errore = False 'diventa True in caso di errore nella valutazione della funzione all'interno del dominio

        ' The maximum of 100 matches the 100 outer nodes, since IntegrandX advances the bar by one
        ' for each outer node.
        ProgressBar1.Visible = True
        ProgressBar1.Value = 0
        ProgressBar1.Maximum = 100

        valore_gauss = GaussLegendreIntegration(ta, tb, 100, AddressOf IntegrandX)

        ProgressBar1.Visible = False

        ' When f reported an error, the partial sum is discarded and nothing is shown.
        If flag_errore = False Then
            valore_integrale = valore_gauss            ' scrive il risultato
        Else
            TextBoxIntegrale.Text = ""
            Exit Sub
        End If

        'A seconda del valore dell'integrale sceglie una diversa rappresentazione
        Dim help_stringa As String
        ' The larger the magnitude, the fewer decimals are shown, and CheckBox1 asks for more of
        ' them. For example 6π with the box ticked uses "0.########" and shows 18.84955592;
        ' unticked, it uses "0.####" and shows 18.8496.
        If CheckBox1.Checked = True Then
            Select Case Abs(valore_integrale)
                Case Is > 99999
                    help_stringa = "0.##"
                Case Is > 9999
                    help_stringa = "0.####"
                Case Is > 999
                    help_stringa = "0.######"
                Case Else
                    help_stringa = "0.########"
            End Select
        Else
            If Abs(valore_integrale) > 9999 Then
                help_stringa = "0.##"
            Else
                help_stringa = "0.####"
            End If
        End If
        TextBoxIntegrale.Text = Format(valore_integrale, help_stringa)
    End Sub

    ''' <summary>
    ''' Evaluates the rewritten integrand at the angle x and the radial fraction y by putting both
    ''' numbers, in parentheses, into funz_h. The parentheses keep negative values grouped. Any
    ''' parser error shows the messages, sets flag_errore so the enclosing loops stop, and returns
    ''' Nothing.
    ''' </summary>
    Public Function f(ByVal x As Double, ByVal y As Double) As Double?
        Dim valore_string As String
        Dim valore_ricevuto_da_parser As String
        Dim valore_double As Double
        valore_string = Replace(Replace(funz_h, "x", "(" & Format(x, "0.##############") & ")"), "y", "(" & Format(y, "0.##############") & ")")
        valore_ricevuto_da_parser = valuta(valore_string, "1")
        'CONTROLLO PARSER
        If Errore_Parser > 0 Then
            MsgBox("Nel dominio impostato sono presenti punti in cui la funzione h(x,y) non è definita. Il calcolo non può procedere.", MsgBoxStyle.Exclamation)
            MsgParser()
            TextBoxFunz.Focus()
            flag_errore = True
            ProgressBar1.Visible = False
            Return Nothing
        End If
        valore_double = CDbl(valore_ricevuto_da_parser)
        Return valore_double
    End Function

    ''' <summary>
    ''' Lower limit of the inner integral over the radial fraction; it does not depend on the angle.
    ''' </summary>
    Public Function g(ByVal x As Double) As Double
        Return 0
    End Function

    ''' <summary>
    ''' Upper limit of the inner integral. The range 0 to 1 runs from the centre to the ellipse
    ''' boundary.
    ''' </summary>
    Public Function h(ByVal x As Double) As Double
        Return 1
    End Function

    ''' <summary>
    ''' Maps the 100 tabulated nodes on [-1,1] to [a,b] and returns (b-a)/2 times the weighted sum
    ''' of the integrand at the mapped points. For example, on [0,1] the node 0.0156 maps to
    ''' 0.5+0.5·0.0156 ≈ 0.5078. Only n=100 is passed here; a larger n would index past the arrays,
    ''' and the Catch would then return 0.
    ''' </summary>
    Public Function GaussLegendreIntegration(ByVal a As Double, ByVal b As Double,
                                         ByVal n As Integer,
                                         ByVal integrand As Func(Of Double, Double)) As Double
        ' The nodes are symmetric about zero, and each weight in w belongs to the node with the
        ' same index.
        Dim x() As Double = {-0.9997137267734413, -0.9984919506395958, -0.9962951347331253, -0.9931249370374433,
      -0.9889843952429916, -0.9838775407060572, -0.9778093584869182, -0.9707857757637064,
      -0.9628136542558156, -0.9539007829254916, -0.944055870136256, -0.9332885350430795,
      -0.9216092981453339, -0.9090295709825296, -0.895561644970727, -0.8812186793850184,
      -0.8660146884971647, -0.8499645278795913, -0.8330838798884008, -0.8153892383391763,
      -0.7968978923903146, -0.7776279096494956, -0.7575981185197072, -0.7368280898020207,
      -0.7153381175730564, -0.693149199355802, -0.6702830156031411, -0.6467619085141293,
      -0.6226088602037078, -0.5978474702471787, -0.5725019326213812, -0.5465970120650943,
      -0.520158019881763, -0.4932107892081909, -0.465781649773358, -0.43789740217203144,
      -0.4095852916783016, -0.3808729816246299, -0.35178852637242175, -0.32236034390052914,
      -0.292617188038472, -0.2625881203715034, -0.232302481844974, -0.20178986409573607,
      -0.17108008053860319, -0.14020313723611397, -0.10918920358006112, -0.07806858281343662,
      -0.04687168242159159, -0.01562898442154312, 0.01562898442154312, 0.04687168242159159,
      0.07806858281343662, 0.10918920358006112, 0.14020313723611397, 0.17108008053860319,
      0.20178986409573607, 0.232302481844974, 0.2625881203715034, 0.292617188038472,
      0.32236034390052914, 0.35178852637242175, 0.3808729816246299, 0.4095852916783016,
      0.43789740217203144, 0.465781649773358, 0.4932107892081909, 0.520158019881763,
      0.5465970120650943, 0.5725019326213812, 0.5978474702471787, 0.6226088602037078,
      0.6467619085141293, 0.6702830156031411, 0.693149199355802, 0.7153381175730564,
      0.7368280898020207, 0.7575981185197072, 0.7776279096494956, 0.7968978923903146,
      0.8153892383391763, 0.8330838798884008, 0.8499645278795913, 0.8660146884971647,
      0.8812186793850184, 0.895561644970727, 0.9090295709825296, 0.9216092981453339,
      0.9332885350430795, 0.944055870136256, 0.9539007829254916, 0.9628136542558156,
      0.9707857757637064, 0.9778093584869182, 0.9838775407060572, 0.9889843952429916,
      0.9931249370374433, 0.9962951347331253, 0.9984919506395958, 0.9997137267734413}

        Dim w() As Double = {0.00073463449049804, 0.00170939265351414, 0.00268392537155141,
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
        0.00073463449049804}

        Dim integral As Double

        Try
            Dim sum As Double = 0
            Dim xValue As Double
            For i As Integer = 0 To n - 1
                ' flag_errore is checked before each node, so after a failing point in the inner
                ' sum both the inner and the outer loop stop early, leaving a partial sum that
                ' Calcola discards.
                If flag_errore = True Then Exit For
                xValue = (b - a) / 2.0 * x(i) + (b + a) / 2.0
                sum = sum + w(i) * integrand(xValue)
            Next
            integral = (b - a) / 2.0 * sum
        Catch
            integral = 0
        End Try
        Return integral
    End Function

    ''' <summary>
    ''' The parameter order (y, x) lets the inner integration vary y while the lambda in IntegrandX
    ''' fixes the current angle x.
    ''' </summary>
    Public Function IntegrandY(ByVal y As Double, ByVal x As Double) As Double?
        Try
            Dim f_valore As Double = f(x, y)
            Return f_valore
        Catch
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' Computes the inner integral over the radial fraction for one angle and advances the progress
    ''' bar by one step, so one call happens per outer node.
    ''' </summary>
    Public Function IntegrandX(ByVal x As Double) As Double?
        Try
            ProgressBar1.Value = ProgressBar1.Value + 1 : Pausa(0.01)
            Dim valore_integrale = GaussLegendreIntegration(g(x), h(x), 100, Function(y) IntegrandY(y, x))
            Return valore_integrale
        Catch
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' Converts a polar angle, measured from the centre, into the parametric angle of the same
    ''' boundary point. Since tan(polar) = (b·sin t)/(a·cos t), it follows that tan t =
    ''' (a/b)·tan(polar). The result is returned as an expression string. Multiples of π/2 within
    ''' 1e-8 return the angle itself, because there the two angles coincide and TAN would be
    ''' unbounded. Other angles get ATAN plus a shift that puts the result in the same half-turn as
    ''' the input.
    ''' </summary>
    Public Function teta(ByVal angolo As String, ByVal a_str As String, ByVal b_str As String) As String

        Dim t As Double = CDbl(Parser.valuta(angolo, "1"))
        Dim pi_mezzi As Double = CDbl(Parser.valuta("PI/2", "1"))
        Dim pi_greco As Double = CDbl(Parser.valuta("PI", "1"))
        Dim tre_pi_mezzi As Double = CDbl(Parser.valuta("3*PI/2", "1"))
        Dim due_pi_greco As Double = CDbl(Parser.valuta("2*PI", "1"))

        If Abs(t - pi_mezzi) < 0.00000001 Then Return "PI/2"
        If Abs(t + pi_mezzi) < 0.00000001 Then Return "-PI/2"
        If Abs(t - pi_greco) < 0.00000001 Then Return "PI"
        If Abs(t + pi_greco) < 0.00000001 Then Return "-PI"
        If Abs(t - tre_pi_mezzi) < 0.00000001 Then Return "3*PI/2"
        If Abs(t + tre_pi_mezzi) < 0.00000001 Then Return "-3*PI/2"
        If Abs(t - due_pi_greco) < 0.00000001 Then Return "2*PI"

        ' For example with a=2, b=1 and an angle of PI/4, this gives ATAN(2) ≈ 1.107, and the
        ' point (2·cos 1.107, sin 1.107) ≈ (0.894, 0.894) lies on the 45° line.
        If -pi_mezzi <= t And t <= pi_mezzi Then Return "ATAN((" & a_str & ")/(" & b_str & ")*TAN(" & angolo & "))"
        If pi_mezzi <= t And t <= tre_pi_mezzi Then Return "ATAN((" & a_str & ")/(" & b_str & ")*TAN(" & angolo & "))+PI"
        If tre_pi_mezzi <= t And t <= due_pi_greco Then Return "ATAN((" & a_str & ")/(" & b_str & ")*TAN(" & angolo & "))+2*PI"
        If -tre_pi_mezzi <= t And t <= -pi_mezzi Then Return "ATAN((" & a_str & ")/(" & b_str & ")*TAN(" & angolo & "))-PI"
        ' Reached only for angles below -3π/2. Since controllo limits angles to at most 2π in
        ' absolute value, this branch covers down to -2π.
        Return "ATAN((" & a_str & ")/(" & b_str & ")*TAN(" & angolo & "))-2*PI"

    End Function

    ''' <summary>
    ''' Refills the boxes from row i of the graph grid, using the same column positions that
    ''' Label6_Click writes for a domain row.
    ''' </summary>
    Public Sub ImpostaValoriDefault(ByVal i As Integer)
        TextBox_m.Text = FrmGrafico.DataGridOggetti(8, i).Value
        TextBox_n.Text = FrmGrafico.DataGridOggetti(9, i).Value
        TextBox_a.Text = FrmGrafico.DataGridOggetti(11, i).Value
        TextBox_b.Text = FrmGrafico.DataGridOggetti(12, i).Value
        TextBox_t1.Text = FrmGrafico.DataGridOggetti(13, i).Value
        TextBox_t2.Text = FrmGrafico.DataGridOggetti(16, i).Value
    End Sub

    ''' <summary>
    ''' Shows the message for the code left in Errore_Preprocessore by preprocessa. A code outside
    ''' 1–4 shows nothing.
    ''' </summary>
    Private Sub MsgPreprocessore()
        Select Case Errore_Preprocessore
            Case 1
                MsgBox("Dato non definito", MsgBoxStyle.Exclamation)
            Case 2
                MsgBox("Simboli non consentiti", MsgBoxStyle.Exclamation)
            Case 3
                MsgBox("Parentesi non bilanciate", MsgBoxStyle.Exclamation)
            Case 4
                MsgBox("Errore di sintassi (preprocessore)", MsgBoxStyle.Exclamation)
        End Select

    End Sub

#End Region

End Class
