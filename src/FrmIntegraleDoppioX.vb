#Disable Warning BC42016 ' Conversione implicita da 'Double?' a 'Double'.
Public Class FrmIntegraleDoppioX
    ''' <summary>
    ''' After controllo() this holds the preprocessed expression, not the raw text of TextBox1.
    ''' </summary>
    Dim cond1 As String     ' condizione 1 (a sinistra) sull'ordinata y
    Dim cond2 As String     ' condizione 2 (a destra) sull'ordinata y
    Dim xx1_str, xx2_str, funz_h As String  ' ascissa iniziale e finale del dominio di integrazione e funzione da integrare 
    ''' <summary>
    ''' f, g and h only ever set it; Calcola is the only place that clears it.
    ''' </summary>
    Dim flag_errore As Boolean              ' serve ad interrompere il ciclo del metodo GaussLegendre in caso di errore numerico (funzione non definita)

    ''' <summary>
    ''' Adds the domain as a "DOMINIOX" row. Columns 8, 9, 11 and 12 hold x1, x2, cond1 and cond2,
    ''' the same positions ImpostaValoriDefault reads back, so the two must change together.
    ''' </summary>
    Private Sub Label6_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Label6.Click
        ' grafico del dominio
        If controllo() Then
            Dim xx1 As Double = xx1_str
            Dim xx2 As Double = xx2_str
            Dim name_ogg, stringa_x1_preprocessata, stringa_x2_preprocessata As String
            stringa_x1_preprocessata = Parser.preprocessa(TextBox_x1.Text)
            stringa_x2_preprocessata = Parser.preprocessa(TextBox_x2.Text)

            With FrmGrafico
                name_ogg = "DOMINIO NORMALE RISPETTO A x CON " & stringa_x1_preprocessata & " ≤ x ≤ " & _
                        stringa_x2_preprocessata & "  AND  " & cond1 & " ≤ y ≤ " & cond2

                .ListBoxOggetti.Items.Add(name_ogg)         ' aggiunge l'oggetto appena creato alla ListBox
                ' cont_grafici is the index of the item just added only while it equals the item
                ' count before Add. It is incremented only after the selection.
                .ListBoxOggetti.SelectedIndex = cont_grafici ' fa diventare l'oggetto creato come oggetto selezionato

                ' vedi commento nel file FrmVuota_SaveAsH in cartella SALVATAGGIO  con riga equivalente
                .DataGridOggetti.Rows.Add(Me.BackColor, 0, 1, 0, 0, 0, 0, "DOMINIOX", _
                                          stringa_x1_preprocessata, _
                                          stringa_x2_preprocessata, 3, cond1, cond2)

            End With
            cont_grafici += 1               ' incrementa il contatore dei grafici
            FrmGrafico.Focus()              ' attiva la form (altrimenti il focus rimane sul MsgBox)
        End If
    End Sub

    Private Sub Label6_MouseEnter(ByVal sender As Object, ByVal e As EventArgs) Handles Label6.MouseEnter
        ' cambia il colore del Label (scritture) di invio in inserimento (nella Listabox) quando i cursors del mouse entra grazie alla proprieta' MouseEnter del Label
        Label6.ForeColor = Color.DodgerBlue
    End Sub

    Private Sub Label6_MouseLeave(ByVal sender As Object, ByVal e As EventArgs) Handles Label6.MouseLeave
        ' ripristina il colore del Label (scritture) di invio in inserimento (nella Listabox) quando i cursors del mouse esce grazie alla proprieta' MouseLeave del Label
        Label6.ForeColor = Color.DarkBlue
    End Sub

    ''' <summary>
    ''' Requires controllo() to succeed first, since it fills xx1_str, xx2_str, cond1 and cond2,
    ''' which g, h and TestCompatibilità read. flag_errore is reset before TestCompatibilità because
    ''' it stays True after a failed run and every loop tests it. The result box is cleared first,
    ''' so an empty box means there is no valid result.
    ''' </summary>
    Private Sub Calcola()
        '----------------------------------------------------------------------------------------
        ' calcolo dell'integrale doppio della funzione h(x,y)
        '----------------------------------------------------------------------------------------
        TextBoxIntegrale.Text = ""
        If controllo() Then
            Dim xx1, xx2 As Double
            xx1 = xx1_str                           ' converte la stringa in Double
            xx2 = xx2_str                           ' converte la stringa in Double 
            funz_h = Parser.Da_minuscolo_a_maiuscolo(TextBoxFunz.Text)
            funz_h = Parser.InseriscePer1(funz_h)
            Dim risultato As Double                 ' valore dell'integrale

            ' test sulla funzione h(x,y)
            ' sostituisce la x e la y in funz con 1; se il parser trova un errore allora la funzione non è valutabile 
            Dim funz_test As String = funz_h
            ' Putting 1 in for both variables only checks that the expression parses. A function
            ' undefined elsewhere in D is caught later, when f evaluates it.
            funz_test = Replace(funz_test, "x", "(1)")          ' inserisce 1 al posto della x
            funz_test = Replace(funz_test, "y", "(1)")          ' inserisce 1 al posto della y
            funz_test = Parser.preprocessa(funz_test)           ' pre-processore (gestore variabili e simboli matematici)
            If funz_test = "" Then      ' espressione vuota
                MsgPreprocessore()      ' gestione messaggi
                TextBoxFunz.Focus()
                Exit Sub
            End If
            Call Parser.valuta(funz_test, "1")       ' parser che valuta la funzione (realizzato in modo ricorsivo)
            If Parser.Errore_Parser = 1 Then
                MsgBox("Errore di sintassi (parser)", MsgBoxStyle.Exclamation)
                TextBoxFunz.Focus()
                Exit Sub
            End If
            ' -----------------------------------------------------------------------------

            flag_errore = False

            ' verifica che la funzione f(x) <= g(x) per ogni x compreso nell'intervallo [x1, x2]
            If TestCompatibilità() Then
                ProgressBar1.Visible = True
                ProgressBar1.Value = 0
                ProgressBar1.Maximum = 100
                ' n is 100 whether or not CheckBox1 is ticked.
                Dim ris As Double? = GaussLegendreIntegration(xx1, xx2, 100, AddressOf IntegrandX)
                ProgressBar1.Visible = False
                ' When flag_errore is set, ris may hold Nothing or a partial sum, so it is not
                ' read.
                If Not flag_errore Then
                    risultato = ris.Value
                Else
                    TextBoxIntegrale.Text = ""
                    Exit Sub
                End If

                Dim stringaFormato As String
                If CheckBox1.Checked Then ' si vuole una maggiore accuratezza
                    ' CheckBox1 changes only the number of decimals shown, and larger results get
                    ' fewer decimals. Example: 12345.67891 shows as 12345.6789 with the box ticked
                    ' and as 12345.68 without it.
                    Select Case Math.Abs(risultato)
                        Case Is > 99999
                            stringaFormato = "0.##"
                        Case Is > 9999
                            stringaFormato = "0.####"
                        Case Is > 999
                            stringaFormato = "0.######"
                        Case Else
                            stringaFormato = "0.########"
                    End Select
                Else ' basta una approssimazione molto grossolana
                    ' all'interno della funziona Format si regola l'approssimazione del numero (max, cioè le cifre decimali da mostrare)
                    If Math.Abs(risultato) > 9999 Then stringaFormato = "0.##" Else stringaFormato = "0.####"
                End If

                TextBoxIntegrale.Text = Format(risultato, stringaFormato)
            End If
        End If
    End Sub
    ''' <summary>
    ''' Evaluates the integrand h(x,y) held in funz_h, not a boundary. Each variable is replaced by
    ''' its value in parentheses with up to 14 decimals, so at x=-0.5 the term x^2 becomes (-0.5)^2.
    ''' Replace is case-sensitive, so only lowercase x and y are substituted. On a parser error it
    ''' sets flag_errore and returns Nothing.
    ''' </summary>
    Public Function f(x As Double, y As Double) As Double?
        ' valuta funzione integranda
        Dim funz As String = Parser.valuta(Replace(Replace(funz_h, "x", "(" & Format(x, "0.##############") & ")"), "y", "(" & Format(y, "0.##############") & ")"), "1")
        If Parser.Errore_Parser > 0 Then
            MsgBox("Nel dominio impostato sono presenti punti in cui la funzione h(x,y) non è definita. Il calcolo non può procedere.", MsgBoxStyle.Exclamation)
            MsgParser()               ' gestione messaggi di errore del parser
            TextBoxFunz.Focus()
            flag_errore = True        ' evita il ciclo di integrazione
            ProgressBar1.Visible = False
            Return Nothing            ' esce dalla funzione

        End If
        Return CDbl(funz)
    End Function
    ''' <summary>
    ''' Evaluates cond1, the lower boundary typed as f(x). It needs controllo() to have filled
    ''' cond1. On error it sets flag_errore and returns 0, so the inner integral collapses while the
    ''' outer loop stops.
    ''' </summary>
    Public Function g(x As Double) As Double
        ' valuta il bordo inferiore f(x)
        Dim funz As String = Parser.valuta(Replace(cond1, "x", "(" & Format(x, "0.##############") & ")"), "1")
        If Parser.Errore_Parser > 0 Then
            MsgBox("Nel dominio impostato sono presenti punti in cui la funzione f(x) non è definita. Il calcolo non può procedere.", MsgBoxStyle.Exclamation)
            MsgParser()               ' gestione messaggi di errore del parser
            flag_errore = True        ' evita il ciclo di integrazione
            ProgressBar1.Visible = False
            Return 0                  ' esce dalla funzione

        End If
        Return CDbl(funz)
    End Function
    ''' <summary>
    ''' Evaluates cond2, the upper boundary typed as g(x). Its requirements and error handling are
    ''' the same as g.
    ''' </summary>
    Public Function h(x As Double) As Double
        ' valuta il bordo superiore g(x)
        Dim funz As String = Parser.valuta(Replace(cond2, "x", "(" & Format(x, "0.##############") & ")"), "1")
        If Parser.Errore_Parser > 0 Then
            MsgBox("Nel dominio impostato sono presenti punti in cui la funzione g(x) non è definita. Il calcolo non può procedere.", MsgBoxStyle.Exclamation)
            MsgParser()               ' gestione messaggi di errore del parser
            flag_errore = True        ' evita il ciclo di integrazione
            ProgressBar1.Visible = False
            Return 0                  ' esce dalla funzione

        End If
        Return CDbl(funz)
    End Function
    ''' <summary>
    ''' Samples 201 equally spaced points, both ends included. Example: x1=0, x2=2 gives
    ''' delta_x=0.01 and x = 0, 0.01, …, 2. With x1 = x2 every sample falls on the same point. The
    ''' 0.000005 tolerance lets touching boundaries pass despite rounding, such as f(x)=x^2 and
    ''' g(x)=x, which meet at 0 and 1. Returns False at the first failing sample.
    ''' </summary>
    Public Function TestCompatibilità()
        '=====================================================================================================
        ' verifica che la funzione f(x) <= g(x) per ogni x compreso nell'intervallo [x1, x2]
        '=====================================================================================================

        ' estremi integrale sull'ascissa x
        Dim xx1 As Double = xx1_str
        Dim xx2 As Double = xx2_str

        Dim delta_x As Double
        delta_x = (xx2 - xx1) / 200

        For i As Integer = 0 To 200
            Dim G_x As Double? = g(xx1 + i * delta_x)     ' funzione g(x)
            ' flag_errore is checked after each boundary separately, so focus goes to the textbox
            ' whose expression failed.
            If flag_errore Then TextBox1.Focus() : Return False  ' errore nella valutazione del Parser
            Dim H_x As Double? = h(xx1 + i * delta_x)     ' funzione h(x)
            If flag_errore Then TextBox2.Focus() : Return False   ' errore nella valutazione del Parser
            If g(xx1 + i * delta_x) > h(xx1 + i * delta_x) + 0.000005 Then  ' condizione che determina se il dominio è invertito
                If Not flag_errore Then MsgBox("Deve essere f(x) ≤ g(x) per ogni x compreso" & vbCrLf & "nell'intervallo [x1, x2]", MsgBoxStyle.Exclamation)
                TextBox1.Focus() : Return False
            End If
        Next
        Return True
    End Function
    ''' <summary>
    ''' Gauss-Legendre quadrature on [a,b] using the fixed 100-node table below. n must not exceed
    ''' 100, the table length, and every caller passes 100. The nodes are symmetric about 0, and the
    ''' weights sum to 2, the length of [-1,1]. With a = b the result is 0; with a &gt; b its sign
    ''' flips.
    ''' </summary>
    Public Function GaussLegendreIntegration(a As Double, b As Double, n As Integer, integrand As Func(Of Double, Double)) As Double
        '======================================================================================
        ' CALCOLO INTEGRALE mediante FORMULE APPROSSIMATE ALLE QUADRATURE DI GAUSS LEGENDRE
        '======================================================================================
        Dim sum As Double = 0
        Dim abscissas As Double()          ' Punti a partire da -1 a 1
        Dim weights As Double()            ' Pesi relativi a ciascun punto della funzione

        abscissas = New Double() {-0.9997137267734413, -0.9984919506395958, -0.9962951347331253, -0.9931249370374433, _
            -0.9889843952429916, -0.9838775407060572, -0.9778093584869182, -0.9707857757637064, _
            -0.9628136542558156, -0.9539007829254916, -0.944055870136256, -0.9332885350430795, _
            -0.9216092981453339, -0.9090295709825296, -0.895561644970727, -0.8812186793850184, _
            -0.8660146884971647, -0.8499645278795913, -0.8330838798884008, -0.8153892383391763, _
            -0.7968978923903146, -0.7776279096494956, -0.7575981185197072, -0.7368280898020207, _
            -0.7153381175730564, -0.693149199355802, -0.6702830156031411, -0.6467619085141293, _
            -0.6226088602037078, -0.5978474702471787, -0.5725019326213812, -0.5465970120650943, _
            -0.520158019881763, -0.4932107892081909, -0.465781649773358, -0.43789740217203144, _
            -0.4095852916783016, -0.3808729816246299, -0.35178852637242175, -0.32236034390052914, _
            -0.292617188038472, -0.2625881203715034, -0.232302481844974, -0.20178986409573607, _
            -0.17108008053860319, -0.14020313723611397, -0.10918920358006112, -0.07806858281343662, _
            -0.04687168242159159, -0.01562898442154312, 0.01562898442154312, 0.04687168242159159, _
            0.07806858281343662, 0.10918920358006112, 0.14020313723611397, 0.17108008053860319, _
            0.20178986409573607, 0.232302481844974, 0.2625881203715034, 0.292617188038472, _
            0.32236034390052914, 0.35178852637242175, 0.3808729816246299, 0.4095852916783016, _
            0.43789740217203144, 0.465781649773358, 0.4932107892081909, 0.520158019881763, _
            0.5465970120650943, 0.5725019326213812, 0.5978474702471787, 0.6226088602037078, _
            0.6467619085141293, 0.6702830156031411, 0.693149199355802, 0.7153381175730564, _
            0.7368280898020207, 0.7575981185197072, 0.7776279096494956, 0.7968978923903146, _
            0.8153892383391763, 0.8330838798884008, 0.8499645278795913, 0.8660146884971647, _
            0.8812186793850184, 0.895561644970727, 0.9090295709825296, 0.9216092981453339, _
            0.9332885350430795, 0.944055870136256, 0.9539007829254916, 0.9628136542558156, _
            0.9707857757637064, 0.9778093584869182, 0.9838775407060572, 0.9889843952429916, _
            0.9931249370374433, 0.9962951347331253, 0.9984919506395958, 0.9997137267734413}
        weights = New Double() {0.00073463449049804, 0.00170939265351414, 0.00268392537155141, 0.00365596120132589, _
            0.00462445006342428, 0.00558842800386599, 0.00654694845084666, 0.00749907325546476, _
            0.00844387146966918, 0.00938041965369452, 0.01030780257486863, 0.01122511402318728, _
            0.01213145766297958, 0.0130259478929722, 0.01390771070371851, 0.01477588452744115, _
            0.01562962107754647, 0.01646808617614516, 0.01729046056832368, 0.01809594072212822, _
            0.018883739613375, 0.01965308749443528, 0.02040323264620975, 0.02113344211252775, _
            0.02184300241624769, 0.02253122025633628, 0.02319742318525434, 0.0238409602659682, _
            0.02446120270795719, 0.02505754448157997, 0.02562940291020866, 0.0261762192395458, _
            0.0266974591835715, 0.02719261344657732, 0.02766119822079276, 0.02810275565910157, _
            0.0285168543223953, 0.02890308960112556, 0.02926108411063862, 0.02959048805991296, _
            0.02989097959333304, 0.03016226510516948, 0.03040407952645511, 0.03061618658398068, _
            0.03079837903115288, 0.03095047885049128, 0.03107233742756686, 0.03116383569621024, _
            0.03122488425484965, 0.03125542345386364, 0.03125542345386364, 0.03122488425484965, _
            0.03116383569621024, 0.03107233742756686, 0.03095047885049128, 0.03079837903115288, _
            0.03061618658398068, 0.03040407952645511, 0.03016226510516948, 0.02989097959333304, _
            0.02959048805991296, 0.02926108411063862, 0.02890308960112556, 0.0285168543223953, _
            0.02810275565910157, 0.02766119822079276, 0.02719261344657732, 0.0266974591835715, _
            0.0261762192395458, 0.02562940291020866, 0.02505754448157997, 0.02446120270795719, _
            0.0238409602659682, 0.02319742318525434, 0.02253122025633628, 0.02184300241624769, _
            0.02113344211252775, 0.02040323264620975, 0.01965308749443528, 0.018883739613375, _
            0.01809594072212822, 0.01729046056832368, 0.01646808617614516, 0.01562962107754647, _
            0.01477588452744115, 0.01390771070371851, 0.0130259478929722, 0.01213145766297958, _
            0.01122511402318728, 0.01030780257486863, 0.00938041965369452, 0.00844387146966918, _
            0.00749907325546476, 0.00654694845084666, 0.00558842800386599, 0.00462445006342428, _
            0.00365596120132589, 0.00268392537155141, 0.00170939265351414, 0.00073463449049804}

        ' conversione (linear transformation) to adapt the interval from [-1, 1] to [a,b] (b > a) interval (I_range > 0)
        ' l'integrale non è calcolato in [-1, 1] ma a partire da [a, b] e quindi bisogna compensare mediante
        ' l'aggiunta della lunghezza dell'intervallo (I_range) e il valore medio dell'intervallo [(b+a)/2]
        Dim y As Double             ' converte i punti espressi nel range [-1,1] al range [a,b]
        Try
            ' conversione dell'integrale da [-1, 1] a [f,b] e calcolo dell'integrale con la formula approssimata
            For i As Integer = 0 To n - 1
                ' flag_errore is set by f, g or h when the parser fails. The loop then stops at
                ' the next node instead of evaluating the remaining ones, and Calcola discards
                ' whatever was summed so far.
                If flag_errore Then Exit For
                ' Maps the node t in [-1,1] onto [a,b]. Example: a=0, b=2 gives y = 1*t + 1, so
                ' t=-1 maps to 0, t=0 to 1 and t=1 to 2.
                y = (b - a) / 2 * abscissas(i) + ((b + a) / 2)                      ' formula magica del professore americano
                ' questa formula può essere vista anche così:
                ' ( (b - a) / 2 ) rappreenta il cambio di variabile che riesce a calcolare l'integrale in [a,b]
                ' (b + a) / 2 ) rappresenta il punto medio dell'intervallo: serve ad aggiungere quanto sottratto dal cambio di variabile!
                sum += weights(i) * integrand(y)                                    ' calcolo dell'integrale (secondo Gauss Legendre) in [a,b]
            Next

            ' (b-a)/2 is the derivative of the mapping above and rescales the sum to the length of
            ' [a,b]. With a=0, b=4 the factor is 2.
            Return (b - a) / 2 * sum                 ' ultima formula magica del professore (calcolo del risultato)
            ' l'ultimo termine rappresenta l'altra metà del cambio di variabile cioè la lunghezza dell'intervallo
        Catch
            ' Any exception raised inside the loop makes the result 0.
            Return 0
        End Try
    End Function
   
    ''' <summary>
    ''' The (y, x) parameter order lets the lambda in IntegrandX fix x while the inner quadrature
    ''' varies y.
    ''' </summary>
    Public Function IntegrandY(ByVal y As Double, ByVal x As Double) As Double?
        Try
            Dim integrand As Double = f(x, y)
            Return integrand
        Catch ex As Exception
            Return Nothing
        End Try
    End Function

    Public Function IntegrandX(ByVal x As Double) As Double?
        Try
            ' One step per outer node. Calcola sets Maximum to 100 to match n.
            ProgressBar1.Value += 1
            Pausa(0.01)
            ' Inner integral over y at this x, from the lower boundary cond1 (via g) to the upper
            ' boundary cond2 (via h). With 100 outer nodes this makes 100 inner integrals, or
            ' 10,000 evaluations of the integrand in all.
            Dim integralY As Double = GaussLegendreIntegration(g(x), h(x), 100, Function(y) IntegrandY(y, x))
            Return integralY
        Catch ex As Exception
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' Validates and evaluates the inputs in order. It stores numeric strings in xx1_str and
    ''' xx2_str and preprocessed expressions in cond1 and cond2. At the first failure it shows a
    ''' message, focuses that textbox and returns False; fields after that point keep their values
    ''' from the previous call.
    ''' </summary>
    Private Function controllo() As Boolean
        '------------------------------------------------------------------------
        ' controllo firme delle variabili inserite 
        '------------------------------------------------------------------------
        ' controlla le stringhe in input e restituisce un messaggio di errore
        ' in caso di parser ("Errore_Parser") maggiore di zero
        '------------------------------------------------------------------------

        ' test sull'ascissa iniziale di integrazione x1
        xx1_str = TextBox_x1.Text
        ' The bounds must be constants, so the raw text is rejected if it contains x, before any
        ' preprocessing.
        If InStr(xx1_str, "x") > 0 Then
            ' se c'è una o più occorrenze della x nella espressione di xx1 allora segnala errore:
            ' non è lecito utilizzare il simbolo x
            MsgBox("Non è lecito utilizzare il simbolo x", MsgBoxStyle.Exclamation)
            TextBox_x1.Focus()
            Return False
        End If
        xx1_str = Parser.preprocessa(xx1_str)         ' in xx1_str è memorizzato l'estremo di integrazione in forma stringa
        If xx1_str = "" Then
            MsgPreprocessore()
            TextBox_x1.Focus()
            Return False
        End If

        xx1_str = Parser.valuta(xx1_str, "1")      ' nel caso in cui ci sia una funzione, il parser la valuta e restituisce un valore(dopo conversione)
        If Parser.Errore_Parser > 0 Then
            ' errore nella sintassi dell'estremo x1
            MsgBox("Errore di sintassi (parser) o errore nei dati", MsgBoxStyle.Exclamation)
            TextBox_x1.Focus()
            Return False
        End If

        ' test sull'ascissa finale di integrazione x2
        xx2_str = TextBox_x2.Text
        If InStr(xx2_str, "x") > 0 Then
            ' se c'è una o più occorrenze della x nella espressione di xx2 allora segnala errore:
            ' non è lecito utilizzare il simbolo x
            MsgBox("Non è lecito utilizzare il simbolo x", MsgBoxStyle.Exclamation)
            TextBox_x2.Focus()
            Return False
        End If
        xx2_str = Parser.preprocessa(TextBox_x2.Text)      ' in x2_str è memorizzato l'estremo di integrazione in forma stringa

        If xx2_str = "" Then
            MsgPreprocessore()
            TextBox_x2.Focus()
            Return False
        End If
        xx2_str = Parser.valuta(xx2_str, "1")      ' nel caso in cui ci sia una funzione, il parser la valuta e restituisce un valore(dopo conversione)
        If Parser.Errore_Parser > 0 Then
            ' errore nella sintassi dell'estremo x2
            MsgBox("Errore di sintassi (parser) o errore nei dati", MsgBoxStyle.Exclamation)
            TextBox_x2.Focus()
            Return False
        End If
        ' test per verificare che x1 ≤ x2
        If CDbl(xx1_str) > CDbl(xx2_str) Then
            MsgBox("Deve essere x1 ≤ x2", MsgBoxStyle.Exclamation)
            TextBox_x1.Focus()
            Return False
        End If

        '-------------------------------------------------------------------------------------

        ' test sulla condizione inferiore f(x) sull'ordinata y
        cond1 = TextBox1.Text    ' condizione 1 (a sinistra) sull'ordinata y
        cond1 = Parser.preprocessa(cond1)
        If cond1 = "" Then      ' espressione vuota
            MsgPreprocessore()      ' gestione messaggi
            TextBox1.Focus()
            Return False
        End If
        Call Parser.valuta(cond1, "1")       ' parser che valuta la funzione (realizzato in modo ricorsivo)
        ' For the boundaries only Errore_Parser = 1 stops validation, whereas the bounds are
        ' rejected for any value above 0.
        If Parser.Errore_Parser = 1 Then
            MsgBox("Errore di sintassi (parser)", MsgBoxStyle.Exclamation)
            TextBox1.Focus()
            Return False
        End If

        '-------------------------------------------------------------------------------------
        ' test sulla condizione superiore g(x) sull'ordinata y
        cond2 = TextBox2.Text    ' condizione 2 (a destra) sull'ordinata y
        cond2 = Parser.preprocessa(cond2)
        If cond2 = "" Then      ' espressione vuota
            MsgPreprocessore()      ' gestione messaggi
            TextBox2.Focus()
            Return False
        End If
        Call Parser.valuta(cond2, "1")       ' parser che valuta la funzione (realizzato in modo ricorsivo)

        If Parser.Errore_Parser = 1 Then
            MsgBox("Errore di sintassi (parser)", MsgBoxStyle.Exclamation)
            TextBox2.Focus()
            Return False
        End If

        Return True
    End Function

    ''' <summary>
    ''' The controls that start a computation or a plot stay disabled while Calcola runs and are
    ''' re-enabled afterwards, whatever the outcome.
    ''' </summary>
    Private Sub PulsOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PulsOk.Click
        PulsOk.Enabled = False
        Label6.Enabled = False
        Label9.Enabled = False
        Label10.Enabled = False
        CheckBox1.Enabled = False

        Calcola()

        PulsOk.Enabled = True
        Label6.Enabled = True
        Label9.Enabled = True
        Label10.Enabled = True
        CheckBox1.Enabled = True
        ' se il calcolo dell'integrale va bene, sposta il focus sul bottone OK dopo aver scritto il risultato
        ' in caso contrario (per es. errore nella condizione x1 ≤ x2) il focus rimane sulla textbox errata 
        If TextBoxIntegrale.Text <> "" Then PulsOk.Focus()
    End Sub


    ''' <summary>
    ''' Code 0 and any code not listed show no message.
    ''' </summary>
    Private Sub MsgPreprocessore()
        ' visualizza il messaggio di errore del preprocessore
        Select Case Parser.Errore_Preprocessore
            Case 0
                ' nessun errore non faccio nulla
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
    ''' <summary>
    ''' Expects a DOMINIOX row. CURVA rows from Label9 and Label10 store t, the expression and the
    ''' bounds in columns 8 to 12 in a different layout.
    ''' </summary>
    Public Sub ImpostaValoriDefault(ByVal i As Integer)
        TextBox_x1.Text = FrmGrafico.DataGridOggetti.Item(8, i).Value  ' estremo sx intervallo [dominio]
        TextBox_x2.Text = FrmGrafico.DataGridOggetti.Item(9, i).Value  ' estremo dx intervallo [dominio]
        TextBox1.Text = FrmGrafico.DataGridOggetti.Item(11, i).Value   ' espressione condizione da memorizzarein  "cond1"
        TextBox2.Text = FrmGrafico.DataGridOggetti.Item(12, i).Value   ' espressione condizione da memorizzarein  "cond2"
    End Sub

    ''' <summary>
    ''' Plots the lower boundary as the parametric curve x(t)=t, y(t)=f(t) with t running from x1 to
    ''' x2. Every lowercase x becomes t, so x^2+1 becomes t^2+1. The row holds t, y(t), 0, x1 and x2
    ''' in columns 8 to 12.
    ''' </summary>
    Private Sub Label9_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Label9.Click
        ' grafico del bordo inferiore f(x)
        If controllo() Then
            Dim name_ogg, stringa_x1_preprocessata, stringa_x2_preprocessata, stringa_gx_preprocessata As String
            Dim gx, t As String
            stringa_x1_preprocessata = Parser.preprocessa(TextBox_x1.Text)
            stringa_x2_preprocessata = Parser.preprocessa(TextBox_x2.Text)
            stringa_gx_preprocessata = Parser.preprocessa(TextBox1.Text)

            t = "t"
            gx = Replace(stringa_gx_preprocessata, "x", "t")

            With FrmGrafico
                name_ogg = "CURVA DI EQUAZIONI x(t)=" & t & "; y(t)=" & gx & " CON " & stringa_x1_preprocessata & " ≤ t ≤ " & stringa_x2_preprocessata
                .ListBoxOggetti.Items.Add(name_ogg)         ' aggiunge l'oggetto appena creato alla ListBox
                .ListBoxOggetti.SelectedIndex = cont_grafici ' fa diventare l'oggetto creato come oggetto selezionato

                ' vedi commento nel file FrmVuota_SaveAsH in cartella SALVATAGGIO  con riga equivalente
                .DataGridOggetti.Rows.Add(Me.BackColor, 0, 1, 0, 100, 0, 0, "CURVA", t, gx, 0, _
                stringa_x1_preprocessata, stringa_x2_preprocessata)

            End With
            cont_grafici += 1               ' incrementa il contatore dei grafici
            ' -------------------------------------------------------------
            ' aggiunta ciclo per scrittura nella cronologias
            FrmCronologia.ListBoxCronologia.Items.Add(name_ogg)
            FrmCronologia.num_oggetti += 1                                               ' incrementa il numero di oggetti da ripetere
            ' The new history item sits at num_oggetti - 1 only after the increment above.
            FrmCronologia.ListBoxCronologia.SelectedIndex = FrmCronologia.num_oggetti - 1

            FrmImpostazioni.CheckBoxContinuità.Checked = False
            ' -------------------------------------------------------------
            FrmGrafico.Focus()              ' attiva la form (altrimenti il focus rimane sul MsgBox)
        End If
    End Sub

    Private Sub Label9_MouseEnter(ByVal sender As Object, ByVal e As EventArgs) Handles Label9.MouseEnter
        ' cambia il colore del Label (scritture) di invio in inserimento (nella Listabox) quando i cursors del mouse entra grazie alla proprieta' MouseEnter del Label
        Label9.ForeColor = Color.DodgerBlue
    End Sub

    Private Sub Label9_MouseLeave(ByVal sender As Object, ByVal e As EventArgs) Handles Label9.MouseLeave
        ' ripristina il colore del Label (scritture) di invio in inserimento (nella Listabox) quando i cursors del mouse esce grazie alla proprieta' MouseLeave del Label
        Label9.ForeColor = Color.DarkBlue
    End Sub
    Private Sub Label10_MouseEnter(ByVal sender As Object, ByVal e As EventArgs) Handles Label10.MouseEnter
        ' cambia il colore del Label (scritture) di invio in inserimento (nella Listabox) quando i cursors del mouse entra grazie alla proprieta' MouseEnter del Label
        Label10.ForeColor = Color.DodgerBlue
    End Sub

    Private Sub Label10_MouseLeave(ByVal sender As Object, ByVal e As EventArgs) Handles Label10.MouseLeave
        ' ripristina il colore del Label (scritture) di invio in inserimento (nella Listabox) quando i cursors del mouse esce grazie alla proprieta' MouseLeave del Label
        Label10.ForeColor = Color.DarkBlue
    End Sub
    ''' <summary>
    ''' Same as Label9_Click but for the upper boundary in TextBox2.
    ''' </summary>
    Private Sub Label10_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Label10.Click
        ' grafico del bordo superiore g(x)
        If controllo() Then

            Dim name_ogg, stringa_x1_preprocessata, stringa_x2_preprocessata As String
            Dim gx, t As String
            stringa_x1_preprocessata = Parser.preprocessa(TextBox_x1.Text)
            stringa_x2_preprocessata = Parser.preprocessa(TextBox_x2.Text)

            gx = Parser.preprocessa(TextBox2.Text)

            t = "t"
            gx = Replace(gx, "x", "t")

            With FrmGrafico
                name_ogg = "CURVA DI EQUAZIONI x(t)=" & t & "; y(t)=" & gx & " CON " & stringa_x1_preprocessata & " ≤ t ≤ " & stringa_x2_preprocessata

                .ListBoxOggetti.Items.Add(name_ogg)         ' aggiunge l'oggetto appena creato alla ListBox
                .ListBoxOggetti.SelectedIndex = cont_grafici ' fa diventare l'oggetto creato come oggetto selezionato

                ' vedi commento nel file FrmVuota_SaveAsH in cartella SALVATAGGIO  con riga equivalente
                .DataGridOggetti.Rows.Add(Me.BackColor, 0, 1, 0, 100, 0, 0, "CURVA", t, gx, 0, _
                stringa_x1_preprocessata, stringa_x2_preprocessata)
            End With
            cont_grafici += 1               ' incrementa il contatore dei grafici
            ' -------------------------------------------------------------
            ' aggiunta ciclo per scrittura nella cronologia
            FrmCronologia.ListBoxCronologia.Items.Add(name_ogg)
            FrmCronologia.num_oggetti += 1                                               ' incrementa il numero di oggetti da ripetere
            FrmCronologia.ListBoxCronologia.SelectedIndex = FrmCronologia.num_oggetti - 1

            FrmImpostazioni.CheckBoxContinuità.Checked = False
            FrmGrafico.Focus()              ' attiva la form (altrimenti il focus rimane sul MsgBox)
        End If


    End Sub

    Private Sub Label11_Click(sender As Object, e As EventArgs) Handles Label11.Click
        Dim percorso As String = My.Application.Info.DirectoryPath
        ' Any failure of Process.Start, whether the file is missing or no viewer is associated
        ' with it, jumps to L0.
        On Error GoTo L0
        Process.Start(percorso & "\Info_integrali_doppi.pdf")
        Exit Sub
L0:
        MsgBox("File non accessibile." & Chr(13) & vbLf & vbLf & "Possibili cause:" & Chr(13) & vbLf & _
               "    - Adobe Reader non installato" & Chr(13) & vbLf & _
               "    - File non trovato")
        Exit Sub
    End Sub

    Private Sub Label11_MouseEnter(sender As Object, e As EventArgs) Handles Label11.MouseEnter
        ' cambia il colore del Label (scritture) che apre la guida quando i cursors del mouse
        ' entra  nella Label grazie alla proprieta' MouseEnter del Label
        Label11.ForeColor = Color.DodgerBlue
    End Sub

    Private Sub Label11_MouseLeave(sender As Object, e As EventArgs) Handles Label11.MouseLeave
        ' ripristina il colore del Label (scritture) che apre la guida quando i cursors del mouse
        ' esce dalla Label grazie alla proprieta' MouseLeave del Label
        Label11.ForeColor = Color.DarkBlue
    End Sub
End Class
