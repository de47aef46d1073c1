''' <summary>
''' Validates and evaluates a one-line math expression purely by rewriting its text until a single
''' number remains. preprocessa normalises the input, rejects bad characters, unbalanced brackets
''' and forbidden operator pairs, and inserts the implied '*' signs, reporting through
''' Errore_Preprocessore. valuta substitutes x, has EliminaParentesi reduce the innermost bracket
''' pairs through Calcola, then runs Calcola on what is left. Calcola applies constants, named
''' functions, powers, products and sums in that order, each step replacing an operator and its
''' operands with the formatted result. Every step shares Errore_Parser and does nothing once it is
''' non-zero; parameter names come from FrmDefFunz.DataGridParametri.
''' </summary>
Module Parser
    ''' <summary>
    ''' Shared by all evaluation steps: each one returns its input unchanged while this is non-zero,
    ''' so the first code set is the one valuta reports. EseguiX also sets 10 when the expression
    ''' contains x but no value was given.
    ''' </summary>
    Public Errore_Parser As Integer 'Codice: 0 Nessun errore 1 impossibile calcolare 2 non si può dividere per zero 3 argomento della radice negativo 4 argomento logaritmo non strettamente positivo 
    '5 argomento arcoseno non compreso tra -1 e 1 6 base della potenza negativa ed esponente non intero 7 risultato: infinito per grandezze troppo grandi o piccole 8 TAN(x) definita a tratti in (-Inf;+Inf) 9 - acos(x) definita
    '                     a tratti in (-Inf;+Inf) / 11 fattoriale di numeri reali non interi o negativi 12 Operazione portata in valore complesso
    Public Errore_Preprocessore As Integer 'Codice: 0 Nessun errore 1 stringa vuota 2 simboli non consentiti 3 parentesi non bilanciate 4 sequenza di simboli non consentita
    ''' <summary>
    ''' Counts opening and closing brackets from left to right. The result is True if closes ever
    ''' outnumber opens at some point, or if the totals differ at the end, so ')(' is rejected even
    ''' though it has one of each.
    ''' </summary>
    Private Function ParentesiNonBilanciate(s As String) As Boolean
        Dim i As Integer
        Dim ap As Integer = 0
        Dim cp As Integer = 0
        ParentesiNonBilanciate = False
        For i = 1 To Len(s)
            Select Case Mid(s, i, 1)
                Case "("
                    ap = ap + 1
                Case ")"
                    cp = cp + 1
                    If cp > ap Then ParentesiNonBilanciate = True
            End Select
        Next
        If ap <> cp Then ParentesiNonBilanciate = True
    End Function

    ''' <summary>
    ''' Deletes every known function name, constant, x and parameter name, then reports True if any
    ''' character left is not a digit, a comma, a bracket or one of ^ * / + -. It expects the
    ''' upper-case names that Da_minuscolo_a_maiuscolo produces; x stays lower case.
    ''' </summary>
    Private Function SimboliNonConsentiti(s As String) As Boolean
        Dim i As Integer
        ' Longer names are removed before the shorter names they contain (SINH and ASIN before
        ' SIN, ACOS and COSH before COS, ATAN and TANH before TAN). Removing SIN first would turn
        ' SINH into a stray H and reject valid input.
        s = Replace(s, "ROUND", "")
        s = Replace(s, "TRUNC", "")
        s = Replace(s, "INT", "")
        s = Replace(s, "LOG", "")
        s = Replace(s, "CBRT", "")
        s = Replace(s, "SIGN", "")
        s = Replace(s, "ACOS", "")
        s = Replace(s, "ASIN", "")
        s = Replace(s, "ATAN", "")
        s = Replace(s, "SINH", "")
        s = Replace(s, "COSH", "")
        s = Replace(s, "TANH", "")
        s = Replace(s, "SIN", "")
        s = Replace(s, "COS", "")
        s = Replace(s, "TAN", "")
        s = Replace(s, "LN", "")
        s = Replace(s, "SQRT", "")
        s = Replace(s, "ABS", "")
        s = Replace(s, "PI", "")
        s = Replace(s, "E", "")
        s = Replace(s, "x", "")
        s = Replace(s, "FACT", "")
        ' Each parameter name listed in the first NumeroParametri rows of the grid is allowed too,
        ' so it is deleted before the character check.
        For i = 0 To MotoreGrafico.NumeroParametri - 1
            s = Replace(s, FrmDefFunz.DataGridParametri.Rows(i).Cells(0).Value, "")
        Next
        Dim l As Integer = Len(s)
        For i = 1 To l
            ' The '-' sits last inside the brackets so that Like reads it as a literal character,
            ' not as a range.
            If Not (Mid(s, i, 1) Like "[0123456789,^()*/+-]") Then
                SimboliNonConsentiti = True
                Exit Function
            End If
        Next
        SimboliNonConsentiti = False
    End Function

    ''' <summary>
    ''' Inserts the multiplication signs the user left implicit, as in '2x', '3SIN(x)', 'PI2' or
    ''' ')('. It marks the start of every token with '@' and the end of each constant with '$'.
    ''' Markers next to an operand are turned into '*', the rest are stripped, and a final loop adds
    ''' '*' between adjacent operands such as 'x(' or ')2'.
    ''' </summary>
    Private Function InseriscePer(s As String) As String
        Dim CarCorr, Pattern As String
        Dim Parametri As String = ""
        Dim PrimiDue As String

        '' Inserisce i simboli della moltiplicazione dove si suppone che ci siano
        s = Replace(s, "ROUND", "@ROUND")
        s = Replace(s, "TRUNC", "@TRUNC")
        s = Replace(s, "INT", "@INT")
        s = Replace(s, "LOG", "@LOG")
        s = Replace(s, "CBRT", "@CBRT")
        s = Replace(s, "SIGN", "@SIGN")
        s = Replace(s, "ASIN", "@ASIN")
        s = Replace(s, "ACOS", "@ACOS")
        s = Replace(s, "ATAN", "@ATAN")
        s = Replace(s, "SINH", "@SINH")
        s = Replace(s, "COSH", "@COSH")
        s = Replace(s, "TANH", "@TANH")
        ' Replacing SIN also hits the SIN inside an already marked '@ASIN' or '@SINH', giving
        ' '@A@SIN' or '@@SINH'. The extra marker follows a letter of the function name and is
        ' stripped with the others afterwards.
        s = Replace(s, "SIN", "@SIN")
        s = Replace(s, "COS", "@COS")
        s = Replace(s, "TAN", "@TAN")
        s = Replace(s, "LN", "@LN")
        s = Replace(s, "SQRT", "@SQRT")
        s = Replace(s, "ABS", "@ABS")
        ' Constants also get a closing '$' so that a product can be detected on their right side
        ' as well: 'PI2' becomes '@PI$2' and then 'PI*2'.
        s = Replace(s, "PI", "@PI$")
        s = Replace(s, "E", "@E$")
        s = Replace(s, "x", "@x")
        s = Replace(s, "FACT", "@FACT")

        ' Each parameter name is marked like a function and is added to Parametri. Every character
        ' of Parametri then joins the operand classes in the Like patterns below.
        For i = 0 To MotoreGrafico.NumeroParametri - 1
            s = Replace(s, FrmDefFunz.DataGridParametri.Rows(i).Cells(0).Value, "@" + FrmDefFunz.DataGridParametri.Rows(i).Cells(0).Value)
            Parametri = Parametri + FrmDefFunz.DataGridParametri.Rows(i).Cells(0).Value
        Next
        Dim l As Integer = Len(s)
        ' A digit, ')', x or parameter character directly before a token start means a product, so
        ' '2@SIN' becomes '2*SIN'.
        Pattern = "[0123456789)x" & Parametri & "][@]"
        ' Mid used as a statement overwrites one character in place. The length of s therefore
        ' never changes in this loop, and the bound l stays valid.
        For g = 1 To l - 1
            CarCorr = Mid(s, g, 2)
            If CarCorr Like Pattern Then Mid(s, g + 1, 1) = "*" '' Così funziona! Smanettare con Mid(s,g+1,1) dove s è preceduto da Mid
            ' A '$' followed by a bracket, another token, a digit or a comma closes a constant
            ' that has an operand after it, so it becomes '*'. For example, 'E(x)' becomes
            ' '@E$(@x)' and ends up as 'E*(x)'.
            If CarCorr Like "[$][(@0123456789,]" Then Mid(s, g, 1) = "*"
        Next
        ' Any marker that was not turned into '*' has no further meaning, so it is removed.
        s = Replace(s, "@", "")
        s = Replace(s, "$", "")
        '' Loop finale di pulitura da casi limite

        Pattern = "[0123456789)x" & Parametri & "][" & Parametri & "x(]"
        ' These patterns cover what the markers cannot see. The first matches an operand followed
        ' by x, a parameter or '(', as in 'xx', '2(' or ')('. The second matches ')', x or a
        ' parameter followed by a digit or comma, as in ')3'.
        Dim Pattern1 As String = "[)x" & Parametri & "][0123456789,]"

        Dim Cambio As Boolean
        ' Each insertion lengthens s, so the scan stops at the first match and starts again from
        ' the beginning until a full pass changes nothing. Example: '2x(1)3' reaches this loop as
        ' '2*x(1)3', then becomes '2*x*(1)3' and finally '2*x*(1)*3'.
        Do
            Cambio = False
            For j = 1 To Len(s) - 1
                PrimiDue = Mid(s, j, 2)
                If PrimiDue Like Pattern Or PrimiDue Like Pattern1 Then
                    s = Left(s, j) & "*" & Mid(s, j + 1)
                    Cambio = True
                    Exit For
                End If
            Next
        Loop While (Cambio)

        InseriscePer = s
    End Function

    ''' <summary>
    ''' Does the same marking and insertion as InseriscePer, but also removes spaces and newlines
    ''' and turns '.' into ',' itself. It treats y as one more operand and y' as a closed,
    ''' constant-like token, so "y'2" becomes "y'*2".
    ''' </summary>
    Public Function InseriscePer1(s As String) As String
        Dim CarCorr, Pattern As String
        Dim Parametri As String = ""
        Dim PrimiDue As String
        ''Smonta spazi
        s = Replace(s, " ", "")
        s = Replace(s, vbCrLf, "")
        s = Replace(s, ".", ",")
        ' Inserisce i simboli della moltiplicazione dove si suppone che ci siano
        s = Replace(s, "ROUND", "@ROUND")
        s = Replace(s, "TRUNC", "@TRUNC")
        s = Replace(s, "INT", "@INT")
        s = Replace(s, "LOG", "@LOG")
        s = Replace(s, "CBRT", "@CBRT")
        s = Replace(s, "SIGN", "@SIGN")
        s = Replace(s, "ASIN", "@ASIN")
        s = Replace(s, "ACOS", "@ACOS")
        s = Replace(s, "ATAN", "@ATAN")
        s = Replace(s, "SINH", "@SINH")
        s = Replace(s, "COSH", "@COSH")
        s = Replace(s, "TANH", "@TANH")
        s = Replace(s, "SIN", "@SIN")
        s = Replace(s, "COS", "@COS")
        s = Replace(s, "TAN", "@TAN")
        s = Replace(s, "LN", "@LN")
        s = Replace(s, "SQRT", "@SQRT")
        s = Replace(s, "ABS", "@ABS")
        s = Replace(s, "PI", "@PI$")
        s = Replace(s, "E", "@E$")
        ' y' is replaced before y so that the prime stays attached. The later y replacement then
        ' adds a second '@' in front of it, which is stripped with the others.
        s = Replace(s, "y'", "@y'$")
        s = Replace(s, "x", "@x")
        s = Replace(s, "y", "@y")
        s = Replace(s, "FACT", "@FACT")

        For i = 0 To MotoreGrafico.NumeroParametri - 1
            s = Replace(s, FrmDefFunz.DataGridParametri.Rows(i).Cells(0).Value, "@" + FrmDefFunz.DataGridParametri.Rows(i).Cells(0).Value)
            Parametri = Parametri + FrmDefFunz.DataGridParametri.Rows(i).Cells(0).Value
        Next

        Dim l As Integer = Len(s)
        ' With y in the operand class, '2y' and 'xy' also get a '*', because the '@' in front of y
        ' follows a digit or an x.
        Pattern = "[0123456789)xy" & Parametri & "][@]"
        For g = 1 To l - 1
            CarCorr = Mid(s, g, 2)
            If CarCorr Like Pattern Then Mid(s, g + 1, 1) = "*" '' Così funziona! Smanettare con Mid(s,g+1,1) dove s è preceduto da Mid
            If CarCorr Like "[$][(@0123456789,]" Then Mid(s, g, 1) = "*"
        Next
        s = Replace(s, "@", "")
        s = Replace(s, "$", "")
        '' Loop finale di pulitura da casi limite

        Pattern = "[0123456789)xy" & Parametri & "][" & Parametri & "xy(]"
        Dim Pattern1 As String = "[)xy" & Parametri & "][0123456789,]"

        Dim Cambio As Boolean
        Do
            Cambio = False
            For j = 1 To Len(s) - 1
                PrimiDue = Mid(s, j, 2)
                If PrimiDue Like Pattern Or PrimiDue Like Pattern1 Then
                    s = Left(s, j) & "*" & Mid(s, j + 1)
                    Cambio = True
                    Exit For
                End If
            Next
        Loop While (Cambio)

        InseriscePer1 = s
    End Function

    ''' <summary>
    ''' Variant of InseriscePer1 for expressions in x, y and t. Here t is one more operand, and y'
    ''' gets no closing '$', so nothing is inserted after a prime.
    ''' </summary>
    Public Function InseriscePer2(s As String) As String
        Dim CarCorr, Pattern As String
        Dim Parametri As String = ""
        Dim PrimiDue As String
        ''Smonta spazi
        s = Replace(s, " ", "")
        s = Replace(s, vbCrLf, "")
        s = Replace(s, ".", ",")
        ' Inserisce i simboli della moltiplicazione dove si suppone che ci siano
        s = Replace(s, "ROUND", "@ROUND")
        s = Replace(s, "TRUNC", "@TRUNC")
        s = Replace(s, "INT", "@INT")
        s = Replace(s, "LOG", "@LOG")
        s = Replace(s, "CBRT", "@CBRT")
        s = Replace(s, "SIGN", "@SIGN")
        s = Replace(s, "ASIN", "@ASIN")
        s = Replace(s, "ACOS", "@ACOS")
        s = Replace(s, "ATAN", "@ATAN")
        s = Replace(s, "SINH", "@SINH")
        s = Replace(s, "COSH", "@COSH")
        s = Replace(s, "TANH", "@TANH")
        s = Replace(s, "SIN", "@SIN")
        s = Replace(s, "COS", "@COS")
        s = Replace(s, "TAN", "@TAN")
        s = Replace(s, "LN", "@LN")
        s = Replace(s, "SQRT", "@SQRT")
        s = Replace(s, "ABS", "@ABS")
        s = Replace(s, "PI", "@PI$")
        s = Replace(s, "E", "@E$")
        s = Replace(s, "x", "@x")
        s = Replace(s, "y", "@y")
        s = Replace(s, "t", "@t")
        s = Replace(s, "FACT", "@FACT")

        For i = 0 To MotoreGrafico.NumeroParametri - 1
            s = Replace(s, FrmDefFunz.DataGridParametri.Rows(i).Cells(0).Value, "@" + FrmDefFunz.DataGridParametri.Rows(i).Cells(0).Value)
            Parametri = Parametri + FrmDefFunz.DataGridParametri.Rows(i).Cells(0).Value
        Next

        Dim l As Integer = Len(s)
        ' t joins both operand classes, so '2t', 'tx' and 't(' get a '*' just like x and y.
        Pattern = "[0123456789)xyt" & Parametri & "][@]"
        For g = 1 To l - 1
            CarCorr = Mid(s, g, 2)
            If CarCorr Like Pattern Then Mid(s, g + 1, 1) = "*" '' Così funziona! Smanettare con Mid(s,g+1,1) dove s è preceduto da Mid
            If CarCorr Like "[$][(@0123456789,]" Then Mid(s, g, 1) = "*"
        Next
        s = Replace(s, "@", "")
        s = Replace(s, "$", "")
        '' Loop finale di pulitura da casi limite

        Pattern = "[0123456789)xyt" & Parametri & "][" & Parametri & "xyt(]"
        Dim Pattern1 As String = "[)xyt" & Parametri & "][0123456789,]"

        Dim Cambio As Boolean
        Do
            Cambio = False
            For j = 1 To Len(s) - 1
                PrimiDue = Mid(s, j, 2)
                If PrimiDue Like Pattern Or PrimiDue Like Pattern1 Then
                    s = Left(s, j) & "*" & Mid(s, j + 1)
                    Cambio = True
                    Exit For
                End If
            Next
        Loop While (Cambio)

        InseriscePer2 = s
    End Function

    ''' <summary>
    ''' Collapses every function name to 'f' and every constant, x and parameter to 'c', then scans
    ''' adjacent pairs for forbidden combinations. It runs after InseriscePer, so an implied product
    ''' such as '2x' is already explicit and is not mistaken for a bad pair.
    ''' </summary>
    Private Function SequenzeNonConsentite(s As String) As Boolean
        Dim i As Integer
        Dim CarCorr As String

        s = Replace(s, "ROUND", "f")
        s = Replace(s, "TRUNC", "f")
        s = Replace(s, "INT", "f")
        s = Replace(s, "LOG", "f")
        s = Replace(s, "CBRT", "f")
        s = Replace(s, "SIGN", "f")
        s = Replace(s, "ASIN", "f")
        s = Replace(s, "ACOS", "f")
        s = Replace(s, "ATAN", "f")
        s = Replace(s, "SINH", "f")
        s = Replace(s, "COSH", "f")
        s = Replace(s, "TANH", "f")
        s = Replace(s, "SIN", "f")
        s = Replace(s, "COS", "f")
        s = Replace(s, "TAN", "f")
        s = Replace(s, "LN", "f")
        s = Replace(s, "SQRT", "f")
        s = Replace(s, "ABS", "f")
        s = Replace(s, "PI", "c")
        s = Replace(s, "E", "c")
        s = Replace(s, "x", "c")
        s = Replace(s, "FACT", "f")

        For i = 0 To MotoreGrafico.NumeroParametri - 1
            s = Replace(s, FrmDefFunz.DataGridParametri.Rows(i).Cells(0).Value, "c")
        Next

        Dim l As Integer = Len(s)
        Dim lm1 As Integer = l - 1
        For i = 1 To lm1
            CarCorr = Mid(s, i, 2)
            '' ad ogni giro controlla gli ultimi due caratteri
            ' è superfluo, servirebbe al massimo per il funzionamento a ritroso (con il cursore)
            If CarCorr Like "[,][(]" Or CarCorr Like "[*/+-][*/+)-]" Or CarCorr Like "[*/+^-][^]" Or CarCorr Like "[,][fc]" Or CarCorr Like "[f][*/^)]" Then
                SequenzeNonConsentite = True
                Exit Function
            End If
        Next i
        SequenzeNonConsentite = False

        'congelamento:
        'funzione = f
        'costante = c
    End Function

    ''' <summary>
    ''' Upper-cases the lower-case spellings of the function names and of pi. x stays lower case and
    ''' E is not touched, which matches the forms the rest of the module searches for. sinh, cosh
    ''' and tanh come before sin, cos and tan, so the longer names are converted whole.
    ''' </summary>
    Public Function Da_minuscolo_a_maiuscolo(s As String) As String
        s = Replace(s, "round", "ROUND")
        s = Replace(s, "trunc", "TRUNC")
        s = Replace(s, "log", "LOG")
        s = Replace(s, "cbrt", "CBRT")
        s = Replace(s, "sign", "SIGN")
        s = Replace(s, "acos", "ACOS")
        s = Replace(s, "asin", "ASIN")
        s = Replace(s, "atan", "ATAN")
        s = Replace(s, "sinh", "SINH")
        s = Replace(s, "cosh", "COSH")
        s = Replace(s, "tanh", "TANH")
        s = Replace(s, "sin", "SIN")
        s = Replace(s, "cos", "COS")
        s = Replace(s, "tan", "TAN")
        s = Replace(s, "ln", "LN")
        s = Replace(s, "sqrt", "SQRT")
        s = Replace(s, "abs", "ABS")
        s = Replace(s, "pi", "PI")
        s = Replace(s, "int", "INT")
        s = Replace(s, "fact", "FACT")

        Da_minuscolo_a_maiuscolo = s
    End Function

    ''' <summary>
    ''' Runs the checks in a fixed order and stops at the first failure, returning Nothing and
    ''' putting the failing code in Errore_Preprocessore. On success it returns the upper-cased
    ''' expression with every product sign explicit, ready for valuta.
    ''' </summary>
    Public Function preprocessa(s As String) As String
        Errore_Preprocessore = 0

        ' Toglie gli spazi senza colpo ferire
        s = Replace(s, " ", "")
        s = Replace(s, vbCrLf, "")
        s = Replace(s, ".", ",")

        ' A String compared with Nothing in VB equals the empty string. Because the normalisation
        ' above runs first, input made only of spaces and newlines also gets code 1.
        If s = Nothing Then
            Errore_Preprocessore = 1
            preprocessa = Nothing
            Exit Function
        End If
        ' Trasforma s in maiuscolo
        s = Da_minuscolo_a_maiuscolo(s)
        'Controlla che non ci siano simboli non consentiti
        If SimboliNonConsentiti(s) Then
            Errore_Preprocessore = 2
            preprocessa = Nothing
            Exit Function
        End If

        'Controlla che le parentesi siano bilanciate
        If ParentesiNonBilanciate(s) Then
            Errore_Preprocessore = 3
            preprocessa = Nothing
            Exit Function
        End If

        'Inserisce i segni di moltiplicazione
        s = InseriscePer(s)

        'Controlla che non ci siano sequenze non ammesse di simboli
        If SequenzeNonConsentite(s) Then
            Errore_Preprocessore = 4
            preprocessa = Nothing
            Exit Function
        End If

        ' A trailing operator has no right operand, as in '2+' or 'x^'. The pair scan only looks
        ' at pairs inside the string, so this case needs its own test.
        If Right(s, 1) Like "[-^/+*]" Then
            Errore_Preprocessore = 4
            preprocessa = Nothing
            Exit Function
        End If

        preprocessa = s
    End Function

    ''' <summary>
    ''' Tests for characters that can belong to an unsigned number in the working string: digits and
    ''' the decimal comma.
    ''' </summary>
    Private Function Num(car As String) As Boolean
        If car Like "[0-9,]" Then Num = True Else Num = False
    End Function

    Private Function PiùMeno(car As String) As Boolean
        PiùMeno = car Like "[+-]"
    End Function

    Private Function MolDiv(car As String) As Boolean
        MolDiv = car Like "[*/]"
    End Function

    ''' <summary>
    ''' '^' is a power typed by the user. '@' is the power that EliminaParentesi writes after a
    ''' bracketed base, whose left end it marks with '|'.
    ''' </summary>
    Private Function Potenza(car As String) As Boolean
        Potenza = car Like "[^@]"
    End Function

    ''' <summary>
    ''' Returns the position of the first '+' or '-' that acts as a binary operator, or 0 if there
    ''' is none. It skips a sign in front of the first number and stops at the first non-numeric
    ''' character, so only numbers and +/- can be left when EseguiAddAlg calls it. Example: '-3+4'
    ''' gives 3; '-3' gives 0.
    ''' </summary>
    Private Function PrimoSegnoPiùMeno(s As String) As Integer
        Dim l As Integer
        If Errore_Parser > 0 Then Exit Function ' 03/08/2023
        ' Il +/- si deve trattare a parte se è all'inizio
        Dim i As Integer
        Dim car As String
        l = Len(s)
        If l = 0 Then
            PrimoSegnoPiùMeno = 0 ' Non ci sono altri segni +/-
            Exit Function
        End If
        car = Left(s, 1)
        ' A lone sign has no number to belong to, so it counts as a calculation error with code 1.
        If PiùMeno(car) And l = 1 Then
            PrimoSegnoPiùMeno = 0 ' è + ed è l'unico carattere
            Errore_Parser = 1
            Exit Function
        End If
        If PiùMeno(car) Then
            i = 2 ' Sta facendo sottrazioni e la prima è un quiddài negativo
        Else
            i = 1 ' Sta facendo somme
        End If
        Do While Num(Mid(s, i, 1))
            i = i + 1
            ' Running past the end means the string is one signed number, so returning 0 tells the
            ' caller that no addition is left.
            If i = l + 1 Then
                i = 0
                Exit Do
            End If
        Loop
        PrimoSegnoPiùMeno = i
    End Function

    ''' <summary>
    ''' Returns the position of the first '*' or '/', or 0. EseguiMoltDiv always works on the
    ''' leftmost one, so '8/2*2' gives 8, not 2.
    ''' </summary>
    Private Function PrimoSegnoMolDiv(s As String) As Integer
        Dim l As Integer
        If Errore_Parser > 0 Then Exit Function ' 03/08/2023
        ' Il */ si devono trattare a parte
        Dim i As Integer
        l = Len(s)
        If l = 0 Then
            PrimoSegnoMolDiv = 0
            Exit Function
        End If
        i = 1
        Do Until MolDiv(Mid(s, i, 1))
            i = i + 1
            If i = l + 1 Then
                i = 0
                Exit Do
            End If
        Loop
        PrimoSegnoMolDiv = i
    End Function

    ''' <summary>
    ''' Returns the position of the first '^' or '@', or 0. Taking the leftmost makes powers
    ''' left-associative: '2^3^2' becomes '8^2' and then 64.
    ''' </summary>
    Private Function PrimaPotenza(s As String) As Integer
        Dim l As Integer
        If Errore_Parser > 0 Then Exit Function ' 03/08/2023
        Dim i As Integer
        l = Len(s)
        If l = 0 Then
            PrimaPotenza = 0
            Exit Function
        End If
        i = 1
        Do Until Potenza(Mid(s, i, 1))
            i = i + 1
            If i = l + 1 Then
                i = 0
                Exit Do
            End If
        Loop
        PrimaPotenza = i
    End Function

    ''' <summary>
    ''' Each Primo* finder returns the 1-based InStr position of a name, or 0. InStr matches
    ''' substrings, so PrimoSin also finds the SIN inside ASIN or SINH. For that reason Calcola
    ''' evaluates the longer names first.
    ''' </summary>
    Private Function PrimoLn(s As String) As Integer
        PrimoLn = InStr(s, "LN")
    End Function

    Private Function PrimoLog(s As String) As Integer
        PrimoLog = InStr(s, "LOG")
    End Function

    Private Function PrimoSqrt(s As String) As Integer
        PrimoSqrt = InStr(s, "SQRT")
    End Function

    Private Function PrimoSin(s As String) As Integer
        PrimoSin = InStr(s, "SIN")
    End Function

    Private Function PrimoFact(s As String) As Integer
        PrimoFact = InStr(s, "FACT")
    End Function

    Private Function PrimoSinh(s As String) As Integer
        PrimoSinh = InStr(s, "SINH")
    End Function

    Private Function PrimoCosh(s As String) As Integer
        PrimoCosh = InStr(s, "COSH")
    End Function

    Private Function PrimoTanh(s As String) As Integer
        PrimoTanh = InStr(s, "TANH")
    End Function

    Private Function PrimoCos(s As String) As Integer
        PrimoCos = InStr(s, "COS")
    End Function

    Private Function PrimoTan(s As String) As Integer
        PrimoTan = InStr(s, "TAN")
    End Function

    Private Function PrimoPi(s As String) As Integer
        PrimoPi = InStr(s, "PI")
    End Function

    ''' <summary>
    ''' Finds any upper-case E. The result format has no exponent section, so numbers written back
    ''' into the string never bring an E back.
    ''' </summary>
    Private Function PrimoE(s As String) As Integer
        PrimoE = InStr(s, "E")
    End Function

    ''' <summary>
    ''' Only lower-case x is searched for, matching what preprocessing leaves.
    ''' </summary>
    Private Function PrimoX(s As String) As Integer
        PrimoX = InStr(s, "x")
    End Function

    Private Function PrimoASin(s As String) As Integer
        PrimoASin = InStr(s, "ASIN")
    End Function

    Private Function PrimoACos(s As String) As Integer
        PrimoACos = InStr(s, "ACOS")
    End Function

    Private Function PrimoTrunc(s As String) As Integer
        PrimoTrunc = InStr(s, "TRUNC")
    End Function

    Private Function PrimoRound(s As String) As Integer
        PrimoRound = InStr(s, "ROUND")
    End Function

    Private Function PrimoSign(s As String) As Integer
        PrimoSign = InStr(s, "SIGN")
    End Function

    Private Function PrimoATan(s As String) As Integer
        PrimoATan = InStr(s, "ATAN")
    End Function

    Private Function PrimoCbrt(s As String) As Integer
        PrimoCbrt = InStr(s, "CBRT")
    End Function

    Private Function PrimoAbs(s As String) As Integer
        PrimoAbs = InStr(s, "ABS")
    End Function

    Private Function PrimoInt(s As String) As Integer
        PrimoInt = InStr(s, "INT")
    End Function

    ''' <summary>
    ''' Collapses the doubled signs that appear when a negative value lands after an operator: '+-'
    ''' and '-+' become '-', while '++' and '--' become '+'. It repeats until none remain, so
    ''' '3---2' goes to '3+-2' and then to '3-2'.
    ''' </summary>
    Private Function EliminaSegniInutili(s As String) As String
        If Errore_Parser > 0 Then
            EliminaSegniInutili = s
            Exit Function
        End If
        Dim i As Integer
        Dim Cambio As Boolean
        Do
            Cambio = False
            i = InStr(s, "+-")
            If i > 0 Then
                s = Left(s, i - 1) & "-" & Mid(s, i + 2)
                Cambio = True
            End If
            i = InStr(s, "-+")
            If i > 0 Then
                s = Left(s, i - 1) & "-" & Mid(s, i + 2)
                Cambio = True
            End If
            i = InStr(s, "++")
            If i > 0 Then
                s = Left(s, i - 1) & "+" & Mid(s, i + 2)
                Cambio = True
            End If
            i = InStr(s, "--")
            If i > 0 Then
                s = Left(s, i - 1) & "+" & Mid(s, i + 2)
                Cambio = True
            End If
        Loop While Cambio = True
        EliminaSegniInutili = s
    End Function

    ''' <summary>
    ''' Walks left starting at n-2, taking the character at n-1 as part of the operand and passing
    ''' over digits and commas. It returns the position just before the left operand, and the caller
    ''' adds 1. A sign at position 1 joins the operand, so in '-2*3' the left operand is '-2', while
    ''' in '5-2*3' it is '2'.
    ''' </summary>
    Private Function PosNoNumSx(s As String, n As Integer) As Integer
        Dim i As Integer
        If Errore_Parser > 0 Then Exit Function ' 03/08/2023
        On Error GoTo L
        i = n - 1
        If s = "" Then PosNoNumSx = 0 : Exit Function
L1:     i = i - 1
        If i = 0 Then GoTo L2
        If Num(Mid(s, i, 1)) Then GoTo L1
' Stopping at position 1 means that position holds a leading sign, so it is included by returning
' 0.
L2:     If i = 1 Then i = 0
        PosNoNumSx = i
        Exit Function
L:
        PosNoNumSx = 0 'Segnala un errore
        Errore_Parser = 1
    End Function

    ''' <summary>
    ''' Does the same walk as PosNoNumSx but does not take in a sign at position 1, so a leading
    ''' minus applies to the power, not to its base: '-2^2' evaluates as -(2^2) = -4. A bracketed
    ''' negative base reaches EseguiPotenze as '|...@' and is read through PosSeparatore instead.
    ''' </summary>
    Private Function PosNoNumSxPerPotenze(s As String, n As Integer) As Integer
        Dim i As Integer
        If Errore_Parser > 0 Then Exit Function ' 03/08/2023
        On Error GoTo L
        i = n - 1
        If s = "" Then PosNoNumSxPerPotenze = 0 : Exit Function
L1:     i = i - 1
        If i = 0 Then GoTo L2
        If Num(Mid(s, i, 1)) Then GoTo L1
L2:     PosNoNumSxPerPotenze = i
        Exit Function
L:
        PosNoNumSxPerPotenze = 0 'Segnala un errore
        Errore_Parser = 1
    End Function

    ''' <summary>
    ''' Scans left from n-1 for the '|' that EliminaParentesi placed at the start of a bracketed
    ''' base. It returns that position, or 0 if there is none.
    ''' </summary>
    Private Function PosSeparatore(s As String, n As Integer) As Integer
        Dim i As Integer
        If Errore_Parser > 0 Then Exit Function ' 03/08/2023
        On Error GoTo L
        i = n - 1
        Do Until Mid(s, i, 1) = "|"
            i = i - 1
            If i = 0 Then Exit Do
        Loop
        PosSeparatore = i
        Exit Function
L:
        PosSeparatore = 0 'Segnala un errore
        Errore_Parser = 1
    End Function

    ''' <summary>
    ''' Scans right from n+1 over digits and commas and returns the first position after them, which
    ''' is Len(s)+1 at the end of the string. The character at n is never tested, so callers pass
    ''' the position of an operator, or of a sign they want included in the number.
    ''' </summary>
    Private Function PosNoNumDx(s As String, n As Integer) As Integer
        Dim i, l As Integer
        If Errore_Parser > 0 Then Exit Function ' 03/08/2023
        On Error GoTo L
        l = Len(s)
        i = n + 1
        Do While Num(Mid(s, i, 1)) And i <= l
            i = i + 1
        Loop
        PosNoNumDx = i
        Exit Function
L:
        PosNoNumDx = 0 'Segnala un errore
        Errore_Parser = 1
    End Function

    ''' <summary>
    ''' Performs the remaining additions and subtractions from left to right. Only signed numbers
    ''' joined by + and - are left at this stage, so the left operand always starts at position 1,
    ''' and the result replaces everything up to the end of the right operand. Example: '-3+4-1'
    ''' gives '1-1', then '0'.
    ''' </summary>
    Private Function EseguiAddAlg(s As String) As String
        If Errore_Parser > 0 Then
            EseguiAddAlg = s
            Exit Function
        End If
        Dim i, j, p, am, bn As Integer
        Dim CifraDx, CifraSx, SegnoPiùMeno As String
        Dim a, r, b As Double
        p = PrimoSegnoPiùMeno(s)
        ' A conversion failure, such as an operand that is not a number, ends the loop with code 1
        ' and returns the string as it stood.
        On Error GoTo L
        Do While p > 0
            ' Sign pairs are collapsed first, so that the character after the operator is a digit
            ' when the right operand is read.
            s = EliminaSegniInutili(s)
            j = PosNoNumSx(s, p) + 1
            i = PosNoNumDx(s, p) - 1
            am = p - j
            bn = i - p
            CifraSx = Mid(s, j, am)
            CifraDx = Mid(s, p + 1, bn)
            a = CDbl(CifraSx)
            b = CDbl(CifraDx)
            SegnoPiùMeno = Mid(s, p, 1)
            If SegnoPiùMeno = "+" Then
                r = a + b
                ' Results are written back in fixed notation with up to 16 decimals and the
                ' culture's decimal mark, and CDbl reads them on the next pass. Both therefore
                ' have to agree on the comma that preprocessa puts in place of '.'.
                s = r.ToString("0.################") & Mid(s, i + 1)
            Else
                r = a - b
                s = r.ToString("0.################") & Mid(s, i + 1)
            End If
            p = PrimoSegnoPiùMeno(s)
        Loop
        EseguiAddAlg = s
        Exit Function
L:
        EseguiAddAlg = s
        Errore_Parser = 1
    End Function

    ''' <summary>
    ''' Performs products and quotients from left to right once the powers are done. The left
    ''' operand may carry a sign only at position 1, as PosNoNumSx allows, while the right operand
    ''' may start with its own sign.
    ''' </summary>
    Private Function EseguiMoltDiv(s As String) As String
        If Errore_Parser > 0 Then
            EseguiMoltDiv = s
            Exit Function
        End If
        Dim i, j, p, am, bn As Integer
        Dim CifraDx, CifraSx, SegnoMolDiv, Risultato As String
        Dim a, r, b As Double
        p = PrimoSegnoMolDiv(s)
        On Error GoTo L
        Do While p > 0
            j = PosNoNumSx(s, p) + 1
            ' A sign right after the operator belongs to the right operand, so '6/-2' reads -2 as
            ' the divisor and leaves '-3'.
            If PiùMeno(Mid(s, p + 1, 1)) Then
                i = PosNoNumDx(s, p + 1) - 1
            Else
                i = PosNoNumDx(s, p) - 1
            End If
            am = p - j
            bn = i - p
            CifraSx = Mid(s, j, am)
            CifraDx = Mid(s, p + 1, bn)
            a = CDbl(CifraSx)
            b = CDbl(CifraDx)
            SegnoMolDiv = Mid(s, p, 1)
            If SegnoMolDiv = "*" Then
                r = a * b
                Risultato = r.ToString("0.################")
            Else
                ' Division by zero sets code 2 and returns the string as it was before this
                ' quotient.
                If b = 0 Then
                    EseguiMoltDiv = s
                    Errore_Parser = 2
                    Exit Function
                End If
                r = a / b
                Risultato = r.ToString("0.################")
            End If
            ' Unlike a sum, a product can sit in the middle of the string, so the text on both
            ' sides is kept: '1+2*3' becomes '1+6'.
            s = Left(s, j - 1) & Risultato & Mid(s, i + 1)
            p = PrimoSegnoMolDiv(s)
        Loop
        EseguiMoltDiv = s
        Exit Function
L:
        EseguiMoltDiv = s
        Errore_Parser = 1
    End Function

    ''' <summary>
    ''' Every function step follows this pattern: find the first name, read the signed number right
    ''' after it, and replace the name and number with the result. When the argument was marked as a
    ''' power base ('LN|x@y'), the '|' is skipped and the result is written back as '|result@', so
    ''' the power applies to the function's value. Non-positive arguments set code 4.
    ''' </summary>
    Private Function EseguiLn(s As String) As String
        If Errore_Parser > 0 Then
            EseguiLn = s
            Exit Function
        End If
        Dim i, p As Integer
        Dim Cifra, Risultato As String
        Dim arg As Double
        p = PrimoLn(s)
        Dim yirX As Integer 'Potrebbe essere 3 con th intervenire
        Dim Scalatura As Boolean
        Do While p > 0
            Scalatura = False
            Dim lenY As Integer
            ' Example of the marked case: 'LN(1)^2' arrives as 'LN|1@2'. The number then starts
            ' one character later, and the text becomes '|0@2', which EseguiPotenze turns into 0.
            If Mid(s, p + 2, 1) = "|" Then
                'Sono scalatura
                yirX = 3
                Scalatura = True
            Else
                'Non son scalatura ...
                yirX = 2
            End If
            ' PosNoNumDx never tests the first character of the argument, so a sign left by an
            ' inner bracket is read with it: 'LN-1' yields -1 and fails the domain test.
            i = PosNoNumDx(s, p + yirX) - 1
            lenY = i - p - yirX + 1
            Cifra = Mid(s, p + yirX, lenY)
            arg = CDbl(Cifra)
            If arg <= 0 Then
                EseguiLn = s
                Errore_Parser = 4
                Exit Function
            End If
            Risultato = Math.Log(arg).ToString("0.################")
            ' In the marked case, Mid(s, i + 2) skips the old '@' that followed the argument,
            ' because a new one is written after the result.
            If Scalatura Then s = Left(s, p - 1) & "|" & Risultato & "@" & Mid(s, i + 2) Else s = Left(s, p - 1) & Risultato & Mid(s, i + 1)

            p = PrimoLn(s)
        Loop
        EseguiLn = s
    End Function

    ''' <summary>
    ''' Rounds to the nearest whole number with Math.Round, whose default sends halves to the even
    ''' neighbour: 'ROUND2,5' gives 2 and 'ROUND3,5' gives 4. The name is five letters long, so the
    ''' argument starts at p+5, or at p+6 after a '|'.
    ''' </summary>
    Private Function EseguiRound(s As String) As String
        If Errore_Parser > 0 Then
            EseguiRound = s
            Exit Function
        End If
        Dim i, p As Integer
        Dim Cifra, Risultato As String
        Dim arg As Double
        p = PrimoRound(s)
        Dim yirX As Integer 'Potrebbe essere 3 con th intervenire
        Dim Scalatura As Boolean
        Do While p > 0
            Scalatura = False
            Dim lenY As Integer
            If Mid(s, p + 5, 1) = "|" Then
                'Sono scalatura
                yirX = 6
                Scalatura = True
            Else
                'Non son scalatura ...
                yirX = 5
            End If
            i = PosNoNumDx(s, p + yirX) - 1
            lenY = i - p - yirX + 1
            Cifra = Mid(s, p + yirX, lenY)
            arg = Math.Round(CDbl(Cifra))
            Risultato = arg.ToString("0.################")

            If Scalatura Then s = Left(s, p - 1) & "|" & Risultato & "@" & Mid(s, i + 2) Else s = Left(s, p - 1) & Risultato & Mid(s, i + 1)

            p = PrimoRound(s)
        Loop
        EseguiRound = s
    End Function

    ''' <summary>
    ''' Fix drops the fractional part toward zero, so 'TRUNC-2,7' gives -2, where INT gives -3.
    ''' </summary>
    Private Function EseguiTrunc(s As String) As String
        If Errore_Parser > 0 Then
            EseguiTrunc = s
            Exit Function
        End If
        Dim i, p As Integer
        Dim Cifra, Risultato As String
        Dim arg As Double
        p = PrimoTrunc(s)
        Dim yirX As Integer 'Potrebbe essere 3 con th intervenire
        Dim Scalatura As Boolean
        Do While p > 0
            Scalatura = False
            Dim lenY As Integer
            If Mid(s, p + 5, 1) = "|" Then
                'Sono scalatura
                yirX = 6
                Scalatura = True
            Else
                'Non son scalatura ...
                yirX = 5
            End If
            i = PosNoNumDx(s, p + yirX) - 1
            lenY = i - p - yirX + 1
            Cifra = Mid(s, p + yirX, lenY)
            arg = Fix(CDbl(Cifra))
            Risultato = arg.ToString("0.################")

            If Scalatura Then s = Left(s, p - 1) & "|" & Risultato & "@" & Mid(s, i + 2) Else s = Left(s, p - 1) & Risultato & Mid(s, i + 1)

            p = PrimoTrunc(s)
        Loop
        EseguiTrunc = s
    End Function

    ''' <summary>
    ''' Negative arguments set code 3. The root is taken as the 0.5 power of the argument.
    ''' </summary>
    Private Function EseguiSqrt(s As String) As String
        If Errore_Parser > 0 Then
            EseguiSqrt = s
            Exit Function
        End If
        Dim i, p As Integer
        Dim Cifra, Risultato As String
        Dim arg As Double
        p = PrimoSqrt(s)
        Dim yirX As Integer 'Potrebbe essere 3 con th intervenire
        Dim Scalatura As Boolean
        Do While p > 0
            Scalatura = False
            Dim lenY As Integer
            If Mid(s, p + 4, 1) = "|" Then
                'Sono scalatura
                yirX = 5
                Scalatura = True
            Else
                'Non son scalatura ...
                yirX = 4
            End If
            i = PosNoNumDx(s, p + yirX) - 1
            lenY = i - p - yirX + 1
            Cifra = Mid(s, p + yirX, lenY)
            arg = CDbl(Cifra)
            If arg < 0 Then
                EseguiSqrt = s
                Errore_Parser = 3
                Exit Function
            End If
            Risultato = Math.Pow(arg, 0.5).ToString("0.################")

            If Scalatura Then s = Left(s, p - 1) & "|" & Risultato & "@" & Mid(s, i + 2) Else s = Left(s, p - 1) & Risultato & Mid(s, i + 1)

            p = PrimoSqrt(s)
        Loop
        EseguiSqrt = s
    End Function

    ''' <summary>
    ''' Computes arcsine as atan(x/sqrt(1-x^2)). At x = ±1 the denominator is 0 and Double division
    ''' gives ±infinity, whose arctangent is ±π/2, so the endpoints still work. Arguments outside
    ''' [-1, 1] set code 5.
    ''' </summary>
    Private Function EseguiASin(s As String) As String
        If Errore_Parser > 0 Then
            EseguiASin = s
            Exit Function
        End If
        Dim i, p As Integer
        Dim Cifra As Double
        Dim Risultato As String
        Dim arg As Double
        p = PrimoASin(s)
        Dim yirX As Integer 'Potrebbe essere 3 con th intervenire
        Dim Scalatura As Boolean
        Do While p > 0
            Scalatura = False
            Dim lenY As Integer
            If Mid(s, p + 4, 1) = "|" Then
                'Sono scalatura
                yirX = 5
                Scalatura = True
            Else
                'Non son scalatura ...
                yirX = 4
            End If
            i = PosNoNumDx(s, p + yirX) - 1
            lenY = i - p - yirX + 1
            Cifra = CDbl(Mid(s, p + yirX, lenY))
            arg = Cifra
            If arg > 1 Or arg < -1 Then
                EseguiASin = s
                Errore_Parser = 5
                Exit Function
            End If
            Risultato = Math.Atan(arg / Math.Sqrt(-arg * arg + 1)).ToString("0.################")

            If Scalatura Then s = Left(s, p - 1) & "|" & Risultato & "@" & Mid(s, i + 2) Else s = Left(s, p - 1) & Risultato & Mid(s, i + 1)

            p = PrimoASin(s)
        Loop
        EseguiASin = s
    End Function

    ''' <summary>
    ''' Computes arccosine as π/2 minus the arcsine, with π/2 written as 2*atan(1). For example,
    ''' 'ACOS1' gives atan(-infinity) + π/2 = 0. Arguments outside [-1, 1] set code 9.
    ''' </summary>
    Private Function EseguiACos(s As String) As String
        If Errore_Parser > 0 Then
            EseguiACos = s
            Exit Function
        End If
        Dim i, p As Integer
        Dim Cifra As Double
        Dim Risultato As String
        Dim arg As Double
        p = PrimoACos(s)
        Dim yirX As Integer 'Potrebbe essere 3 con th intervenire
        Dim Scalatura As Boolean
        Do While p > 0
            Scalatura = False
            Dim lenY As Integer
            If Mid(s, p + 4, 1) = "|" Then
                'Sono scalatura
                yirX = 5
                Scalatura = True
            Else
                'Non son scalatura ...
                yirX = 4
            End If
            i = PosNoNumDx(s, p + yirX) - 1
            lenY = i - p - yirX + 1
            Cifra = Mid(s, p + yirX, lenY)
            arg = CDbl(Cifra)
            If arg > 1 Or arg < -1 Then
                EseguiACos = s
                Errore_Parser = 9
                Exit Function
            End If
            Risultato = (Math.Atan(-arg / Math.Sqrt(-arg * arg + 1)) + 2 * Math.Atan(1)).ToString("0.################")

            If Scalatura Then s = Left(s, p - 1) & "|" & Risultato & "@" & Mid(s, i + 2) Else s = Left(s, p - 1) & Risultato & Mid(s, i + 1)

            p = PrimoACos(s)
        Loop
        EseguiACos = s
    End Function

    ''' <summary>
    ''' Arctangent accepts any real number, so this step sets no domain code.
    ''' </summary>
    Private Function EseguiATan(s As String) As String
        Dim i, p As Integer
        Dim Cifra, Risultato As String
        Dim arg As Double
        p = PrimoATan(s)
        Dim yirX As Integer 'Potrebbe essere 3 con th intervenire
        Dim Scalatura As Boolean
        If Errore_Parser > 0 Then
            EseguiATan = s
            Exit Function
        End If
        Do While p > 0
            Scalatura = False
            Dim lenY As Integer
            If Mid(s, p + 4, 1) = "|" Then
                'Sono scalatura
                yirX = 5
                Scalatura = True
            Else
                'Non son scalatura ...
                yirX = 4
            End If
            i = PosNoNumDx(s, p + yirX) - 1
            lenY = i - p - yirX + 1
            Cifra = Mid(s, p + yirX, lenY)
            arg = CDbl(Cifra)
            Risultato = Math.Atan(arg).ToString("0.################")

            If Scalatura Then s = Left(s, p - 1) & "|" & Risultato & "@" & Mid(s, i + 2) Else s = Left(s, p - 1) & Risultato & Mid(s, i + 1)

            p = PrimoATan(s)
        Loop
        EseguiATan = s
    End Function

    ''' <summary>
    ''' Replaces the argument with 1, 0 or -1 according to its sign.
    ''' </summary>
    Private Function EseguiSign(s As String) As String
        If Errore_Parser > 0 Then
            EseguiSign = s
            Exit Function
        End If
        Dim i, p As Integer
        Dim Cifra As Double
        Dim Risultato As String
        Dim arg As Double
        p = PrimoSign(s)
        Dim yirX As Integer 'Potrebbe essere 3 con th intervenire
        Dim Scalatura As Boolean
        Do While p > 0
            Scalatura = False
            Dim lenY As Integer
            If Mid(s, p + 4, 1) = "|" Then
                'Sono scalatura
                yirX = 5
                Scalatura = True
            Else
                'Non son scalatura ...
                yirX = 4
            End If
            i = PosNoNumDx(s, p + yirX) - 1
            lenY = i - p - yirX + 1
            Cifra = CDbl(Mid(s, p + yirX, lenY))
            arg = Cifra
            If arg > 0 Then
                Risultato = "1"
            ElseIf arg = 0 Then
                Risultato = "0"
            Else
                Risultato = "-1"
            End If


            ' A negative result placed after an operator, as in '2*SIGN-5' becoming '2*-1', is
            ' handled later by the sign-aware reading in EseguiMoltDiv or by EliminaSegniInutili.
            If Scalatura Then s = Left(s, p - 1) & "|" & Risultato & "@" & Mid(s, i + 2) Else s = Left(s, p - 1) & Risultato & Mid(s, i + 1)

            p = PrimoSign(s)
        Loop
        EseguiSign = s
    End Function

    ''' <summary>
    ''' Takes the real cube root. Math.Pow returns NaN for a negative base with the exponent 1/3, so
    ''' negative arguments use -(|x|^(1/3)) instead, and 'CBRT-8' is computed as -(8^(1/3)).
    ''' </summary>
    Private Function EseguiCbrt(s As String) As String
        If Errore_Parser > 0 Then
            EseguiCbrt = s
            Exit Function
        End If
        Dim i, p As Integer
        Dim Cifra As Double
        Dim Risultato As String
        Dim arg As Double
        p = PrimoCbrt(s)
        Dim yirX As Integer 'Potrebbe essere 3 con th intervenire
        Dim Scalatura As Boolean
        Do While p > 0
            Scalatura = False
            Dim lenY As Integer
            If Mid(s, p + 4, 1) = "|" Then
                'Sono scalatura
                yirX = 5
                Scalatura = True
            Else
                'Non son scalatura ...
                yirX = 4
            End If
            i = PosNoNumDx(s, p + yirX) - 1
            lenY = i - p - yirX + 1
            Cifra = CDbl(Mid(s, p + yirX, lenY))
            arg = Cifra
            If arg >= 0 Then Risultato = Math.Pow(arg, 1 / 3).ToString("0.################") Else Risultato = (-Math.Pow(Math.Abs(arg), 1 / 3)).ToString("0.################")

            If Scalatura Then s = Left(s, p - 1) & "|" & Risultato & "@" & Mid(s, i + 2) Else s = Left(s, p - 1) & Risultato & Mid(s, i + 1)

            p = PrimoCbrt(s)
        Loop
        EseguiCbrt = s
    End Function

    ''' <summary>
    ''' Sine in radians. It runs only after ASIN and SINH have been evaluated, because otherwise
    ''' PrimoSin would land inside those names.
    ''' </summary>
    Private Function EseguiSin(s As String) As String
        If Errore_Parser > 0 Then
            EseguiSin = s
            Exit Function
        End If
        Dim i, p As Integer
        Dim Cifra, Risultato As String
        Dim arg As Double
        p = PrimoSin(s)
        Dim yirX As Integer 'Potrebbe essere 3 con th intervenire
        Dim Scalatura As Boolean
        Do While p > 0
            Scalatura = False
            Dim lenY As Integer
            If Mid(s, p + 3, 1) = "|" Then
                'Sono scalatura
                yirX = 4
                Scalatura = True
            Else
                'Non son scalatura ...
                yirX = 3
            End If
            i = PosNoNumDx(s, p + yirX) - 1
            lenY = i - p - yirX + 1
            Cifra = Mid(s, p + yirX, lenY)
            arg = CDbl(Cifra)
            Risultato = Math.Sin(arg).ToString("0.################")

            If Scalatura Then s = Left(s, p - 1) & "|" & Risultato & "@" & Mid(s, i + 2) Else s = Left(s, p - 1) & Risultato & Mid(s, i + 1)

            p = PrimoSin(s)
        Loop
        EseguiSin = s
    End Function

    ''' <summary>
    ''' Hyperbolic sine. It runs before EseguiSin, so no SINH is left for PrimoSin to split.
    ''' </summary>
    Private Function EseguiSinh(s As String) As String
        If Errore_Parser > 0 Then
            EseguiSinh = s
            Exit Function
        End If
        Dim i, p As Integer
        Dim Cifra, Risultato As String
        Dim arg As Double
        p = PrimoSinh(s)
        Dim yirX As Integer 'Potrebbe essere 3 con th intervenire
        Dim Scalatura As Boolean
        Do While p > 0
            Scalatura = False
            Dim lenY As Integer
            If Mid(s, p + 4, 1) = "|" Then
                'Sono scalatura
                yirX = 5
                Scalatura = True
            Else
                'Non son scalatura ...
                yirX = 4
            End If
            i = PosNoNumDx(s, p + yirX) - 1
            lenY = i - p - yirX + 1
            Cifra = Mid(s, p + yirX, lenY)
            arg = CDbl(Cifra)
            Risultato = Math.Sinh(arg).ToString("0.################")

            If Scalatura Then s = Left(s, p - 1) & "|" & Risultato & "@" & Mid(s, i + 2) Else s = Left(s, p - 1) & Risultato & Mid(s, i + 1)

            p = PrimoSinh(s)
        Loop
        EseguiSinh = s
    End Function

    ''' <summary>
    ''' Replaces FACT and its argument with the factorial. The error test sits inside the loop, so
    ''' once fattoriale sets a code, the next pass returns the string as it has been rewritten so
    ''' far.
    ''' </summary>
    Private Function EseguiFact(s As String) As String
        Dim i, p As Integer
        Dim Cifra, Risultato As String
        Dim arg As Double
        p = PrimoFact(s)
        Dim yirX As Integer 'Potrebbe essere 3 con th intervenire
        Dim Scalatura As Boolean
        Do While p > 0
            If Errore_Parser > 0 Then
                EseguiFact = s
                Exit Function
            End If
            Scalatura = False
            Dim lenY As Integer
            If Mid(s, p + 4, 1) = "|" Then
                'Sono scalatura
                yirX = 5
                Scalatura = True
            Else
                'Non son scalatura ...
                yirX = 4
            End If
            i = PosNoNumDx(s, p + yirX) - 1
            lenY = i - p - yirX + 1
            Cifra = Mid(s, p + yirX, lenY)
            arg = CDbl(Cifra)
            ' The '0.' format writes the whole number with no fractional digits.
            Risultato = fattoriale(arg).ToString("0.")

            If Scalatura Then s = Left(s, p - 1) & "|" & Risultato & "@" & Mid(s, i + 2) Else s = Left(s, p - 1) & Risultato & Mid(s, i + 1)

            p = PrimoFact(s)
        Loop
        EseguiFact = s
    End Function

    ''' <summary>
    ''' Computes n! recursively in Double. Non-integers and negatives set code 11, and arguments
    ''' above 1000 set code 7 without recursing. A product that overflows to infinity, which happens
    ''' from 171! on, also sets code 7 and yields 0.
    ''' </summary>
    Private Function fattoriale(x) As Double
        If Int(x) <> x Then
            fattoriale = 0
            Errore_Parser = 11
        ElseIf x < 0 Then
            fattoriale = 0
            Errore_Parser = 11
        ElseIf x > 1000 Then
            fattoriale = 0
            Errore_Parser = 7
        ElseIf x = 0 Or x = 1 Then
            fattoriale = 1
        Else
            ' For n above 171 the inner call has already returned 0 with code 7 set, so this
            ' product stays 0 instead of becoming infinite, and the code is kept.
            fattoriale = x * fattoriale(x - 1)
            If Double.IsInfinity(fattoriale) Then
                fattoriale = 0
                Errore_Parser = 7
            End If
        End If
    End Function

    ''' <summary>
    ''' Hyperbolic cosine. It runs before EseguiCos so that PrimoCos does not find the COS inside
    ''' COSH.
    ''' </summary>
    Private Function EseguiCosh(s As String) As String
        If Errore_Parser > 0 Then
            EseguiCosh = s
            Exit Function
        End If
        Dim i, p As Integer
        Dim Cifra, Risultato As String
        Dim arg As Double
        p = PrimoCosh(s)
        Dim yirX As Integer 'Potrebbe essere 3 con th intervenire
        Dim Scalatura As Boolean
        Do While p > 0
            Scalatura = False
            Dim lenY As Integer
            If Mid(s, p + 4, 1) = "|" Then
                'Sono scalatura
                yirX = 5
                Scalatura = True
            Else
                'Non son scalatura ...
                yirX = 4
            End If
            i = PosNoNumDx(s, p + yirX) - 1
            lenY = i - p - yirX + 1
            Cifra = Mid(s, p + yirX, lenY)
            arg = CDbl(Cifra)
            Risultato = Math.Cosh(arg).ToString("0.################")

            If Scalatura Then s = Left(s, p - 1) & "|" & Risultato & "@" & Mid(s, i + 2) Else s = Left(s, p - 1) & Risultato & Mid(s, i + 1)

            p = PrimoCosh(s)
        Loop
        EseguiCosh = s
    End Function

    ''' <summary>
    ''' Hyperbolic tangent. It runs before EseguiTan so that no TANH is left when PrimoTan searches.
    ''' </summary>
    Private Function EseguiTanh(s As String) As String
        If Errore_Parser > 0 Then
            EseguiTanh = s
            Exit Function
        End If
        Dim i, p As Integer
        Dim Cifra, Risultato As String
        Dim arg As Double
        p = PrimoTanh(s)
        Dim yirX As Integer 'Potrebbe essere 3 con th intervenire
        Dim Scalatura As Boolean
        Do While p > 0
            Scalatura = False
            Dim lenY As Integer
            If Mid(s, p + 4, 1) = "|" Then
                'Sono scalatura
                yirX = 5
                Scalatura = True
            Else
                'Non son scalatura ...
                yirX = 4
            End If
            i = PosNoNumDx(s, p + yirX) - 1
            lenY = i - p - yirX + 1
            Cifra = Mid(s, p + yirX, lenY)

            arg = CDbl(Cifra)
            Risultato = Math.Tanh(arg).ToString("0.################")

            If Scalatura Then s = Left(s, p - 1) & "|" & Risultato & "@" & Mid(s, i + 2) Else s = Left(s, p - 1) & Risultato & Mid(s, i + 1)

            p = PrimoTanh(s)
        Loop
        EseguiTanh = s
    End Function

    ''' <summary>
    ''' Int rounds down toward negative infinity, so 'INT-2,7' gives -3.
    ''' </summary>
    Private Function EseguiInt(s As String) As String
        If Errore_Parser > 0 Then
            EseguiInt = s
            Exit Function
        End If
        Dim i, p As Integer
        Dim Cifra, Risultato As String
        Dim arg As Double
        p = PrimoInt(s)
        Dim yirX As Integer 'Potrebbe essere 3 con th intervenire
        Dim Scalatura As Boolean
        Do While p > 0
            Scalatura = False
            Dim lenY As Integer
            If Mid(s, p + 3, 1) = "|" Then
                'Sono scalatura
                yirX = 4
                Scalatura = True
            Else
                'Non son scalatura ...
                yirX = 3
            End If
            i = PosNoNumDx(s, p + yirX) - 1
            lenY = i - p - yirX + 1
            Cifra = Mid(s, p + yirX, lenY)
            arg = CDbl(Cifra)
            Risultato = Int(arg).ToString("0.################")

            If Scalatura Then s = Left(s, p - 1) & "|" & Risultato & "@" & Mid(s, i + 2) Else s = Left(s, p - 1) & Risultato & Mid(s, i + 1)

            p = PrimoInt(s)
        Loop
        EseguiInt = s
    End Function

    ''' <summary>
    ''' Cosine in radians. ACOS and COSH have already been evaluated, so PrimoCos finds only COS
    ''' itself.
    ''' </summary>
    Private Function EseguiCos(s As String) As String
        If Errore_Parser > 0 Then
            EseguiCos = s
            Exit Function
        End If
        Dim i, p As Integer
        Dim Cifra, Risultato As String
        Dim arg As Double
        p = PrimoCos(s)
        Dim yirX As Integer 'Potrebbe essere 3 con th intervenire
        Dim Scalatura As Boolean
        Do While p > 0
            Scalatura = False
            Dim lenY As Integer
            If Mid(s, p + 3, 1) = "|" Then
                'Sono scalatura
                yirX = 4
                Scalatura = True
            Else
                'Non son scalatura ...
                yirX = 3
            End If
            i = PosNoNumDx(s, p + yirX) - 1
            lenY = i - p - yirX + 1
            Cifra = Mid(s, p + yirX, lenY)
            arg = CDbl(Cifra)
            Risultato = Math.Cos(arg).ToString("0.################")

            If Scalatura Then s = Left(s, p - 1) & "|" & Risultato & "@" & Mid(s, i + 2) Else s = Left(s, p - 1) & Risultato & Mid(s, i + 1)

            p = PrimoCos(s)
        Loop
        EseguiCos = s
    End Function

    ''' <summary>
    ''' Base-10 logarithm. Non-positive arguments set code 4, as for LN.
    ''' </summary>
    Private Function EseguiLog(s As String) As String
        If Errore_Parser > 0 Then
            EseguiLog = s
            Exit Function
        End If
        Dim i, p As Integer
        Dim Cifra, Risultato As String
        Dim arg As Double
        p = PrimoLog(s)
        Dim yirX As Integer 'Potrebbe essere 3 con th intervenire
        Dim Scalatura As Boolean
        Do While p > 0
            Scalatura = False
            Dim lenY As Integer
            If Mid(s, p + 3, 1) = "|" Then
                'Sono scalatura
                yirX = 4
                Scalatura = True
            Else
                'Non son scalatura ...
                yirX = 3
            End If
            i = PosNoNumDx(s, p + yirX) - 1
            lenY = i - p - yirX + 1
            Cifra = Mid(s, p + yirX, lenY)
            arg = CDbl(Cifra)
            If arg <= 0 Then
                EseguiLog = s
                Errore_Parser = 4
                Exit Function
            End If

            Risultato = Math.Log10(arg).ToString("0.################")

            If Scalatura Then s = Left(s, p - 1) & "|" & Risultato & "@" & Mid(s, i + 2) Else s = Left(s, p - 1) & Risultato & Mid(s, i + 1)

            p = PrimoLog(s)
        Loop
        EseguiLog = s
    End Function

    ''' <summary>
    ''' Tangent in radians. A magnitude above 1e11 is treated as an argument lying on an asymptote
    ''' and sets code 8.
    ''' </summary>
    Private Function EseguiTan(s As String) As String
        If Errore_Parser > 0 Then
            EseguiTan = s
            Exit Function
        End If
        Dim i, p As Integer
        Dim Cifra, Risultato As String
        Dim arg As Double
        Dim tg As Double
        p = PrimoTan(s)
        Dim yirX As Integer 'Potrebbe essere 3 con th intervenire
        Dim Scalatura As Boolean
        Do While p > 0
            Scalatura = False
            Dim lenY As Integer
            If Mid(s, p + 3, 1) = "|" Then
                'Sono scalatura
                yirX = 4
                Scalatura = True
            Else
                'Non son scalatura ...
                yirX = 3
            End If
            i = PosNoNumDx(s, p + yirX) - 1
            lenY = i - p - yirX + 1
            Cifra = Mid(s, p + yirX, lenY)
            arg = CDbl(Cifra)

            tg = Math.Tan(arg)
            Risultato = tg.ToString("0.################")

            ' For example, 'TAN(PI/2)' reaches this step as 'TAN1,5707963267948966'. Its tangent
            ' is about 1.6e16, which is past the limit, so it fails here.
            If Math.Abs(tg) > 100000000000.0 Then
                EseguiTan = s
                Errore_Parser = 8
                Exit Function
            End If
            If Scalatura Then s = Left(s, p - 1) & "|" & Risultato & "@" & Mid(s, i + 2) Else s = Left(s, p - 1) & Risultato & Mid(s, i + 1)

            p = PrimoTan(s)
        Loop
        EseguiTan = s
    End Function

    ''' <summary>
    ''' Absolute value of the signed argument, with the same '|' handling as the other function
    ''' steps.
    ''' </summary>
    Private Function EseguiAbs(s As String) As String
        Dim i, p As Integer
        Dim Cifra, Risultato As String
        Dim arg As Double
        p = PrimoAbs(s)
        Dim yirX As Integer 'Potrebbe essere 3 con th intervenire
        Dim Scalatura As Boolean
        If Errore_Parser > 0 Then
            EseguiAbs = s
            Exit Function
        End If
        Do While p > 0
            Scalatura = False
            Dim lenY As Integer
            If Mid(s, p + 3, 1) = "|" Then
                'Sono scalatura
                yirX = 4
                Scalatura = True
            Else
                'Non son scalatura ...
                yirX = 3
            End If
            i = PosNoNumDx(s, p + yirX) - 1
            lenY = i - p - yirX + 1
            Cifra = Mid(s, p + yirX, lenY)
            arg = CDbl(Cifra)

            Risultato = Math.Abs(arg).ToString("0.################")

            If Scalatura Then s = Left(s, p - 1) & "|" & Risultato & "@" & Mid(s, i + 2) Else s = Left(s, p - 1) & Risultato & Mid(s, i + 1)

            p = PrimoAbs(s)
        Loop
        EseguiAbs = s
    End Function

    ''' <summary>
    ''' Replaces each PI with π to 16 decimals, using the comma as decimal mark. It runs before
    ''' every function step, so arguments are already numbers when they are read. Products are
    ''' already explicit, so '2*PI' becomes '2*3,14...'.
    ''' </summary>
    Private Function EseguiPi(s As String) As String
        If Errore_Parser > 0 Then
            EseguiPi = s
            Exit Function
        End If
        Dim p As Integer
        p = PrimoPi(s)
        Do While p > 0
            s = Left(s, p - 1) & "3,1415926535897932" & Mid(s, p + 2)
            p = PrimoPi(s)
        Loop
        EseguiPi = s
    End Function

    ''' <summary>
    ''' Replaces each upper-case E with Euler's number. Only the single letter is removed for each
    ''' match.
    ''' </summary>
    Private Function EseguiE(s As String) As String
        If Errore_Parser > 0 Then
            EseguiE = s
            Exit Function
        End If
        Dim p As Integer
        p = PrimoE(s)
        Do While p > 0
            s = Left(s, p - 1) & "2,7182818284590452" & Mid(s, p + 1)
            p = PrimoE(s)
        Loop
        EseguiE = s
    End Function

    ''' <summary>
    ''' Replaces each x with the given value in brackets, so that a negative value acts as one
    ''' operand: with x = -2, 'x^2' becomes '(-2)^2' and gives 4, not -4. An empty value with an x
    ''' present sets code 10. The value must not itself contain an x, because each pass searches
    ''' again from the start.
    ''' </summary>
    Private Function EseguiX(s As String, x As String) As String
        Dim p As Integer
        If Errore_Parser > 0 Then
            EseguiX = s
            Exit Function
        End If

        p = PrimoX(s)
        If x = "" And p > 0 Then
            EseguiX = s
            Errore_Parser = 10
            Exit Function
        End If
        Do While p > 0
            s = Left(s, p - 1) & "(" & x & ")" & Mid(s, p + 1)
            p = PrimoX(s)
        Loop
        EseguiX = s
    End Function

    ''' <summary>
    ''' Evaluates powers from left to right, after the functions and before the products. For '^'
    ''' the base is the run of digits directly to the left; for '@' it is everything back to the '|'
    ''' marker, so a bracketed negative base keeps its sign. Example: '3-(-2)^3' arrives as
    ''' '3-|-2@3', the base -2 gives -8, and '3--8' becomes '3+8'.
    ''' </summary>
    Private Function EseguiPotenze(s As String) As String
        If Errore_Parser > 0 Then
            EseguiPotenze = s
            Exit Function
        End If
        Dim i, j, p, am, bn As Integer
        Dim CifraDx, CifraSx, Risultato As String
        Dim a, b As Double
        p = PrimaPotenza(s)
        On Error GoTo L
        Do While p > 0
            ' A '|' right after the operator means the exponent came from brackets. The reading
            ' starts past the marker, and the marker is then removed from the exponent's text.
            If Mid(s, p + 1, 1) = "|" Then
                i = PosNoNumDx(s, p + 2) - 1
            ElseIf PiùMeno(Mid(s, p + 1, 1)) Then
                i = PosNoNumDx(s, p + 1) - 1
            Else
                i = PosNoNumDx(s, p) - 1
            End If
            bn = i - p
            CifraDx = Replace(Mid(s, p + 1, bn), "|", "")
            b = CDbl(CifraDx)
            If Mid(s, p, 1) = "^" Then
                'di Excel
                j = PosNoNumSxPerPotenze(s, p) + 1
                am = p - j
                CifraSx = Mid(s, j, am)
            Else
                j = PosSeparatore(s, p)
                am = p - j - 1
                CifraSx = Mid(s, j + 1, am)
            End If

            a = CDbl(CifraSx)
            ' A negative base with a fractional exponent has no real value, so it sets code 6
            ' instead of passing the pair to Math.Pow.
            If CDbl(CifraSx) < 0 And (Int(CifraDx) <> CifraDx) Then
                EseguiPotenze = s
                Errore_Parser = 6
                Exit Function
            End If
            Risultato = (Math.Pow(a, b)).ToString("0.################")
            ' A bracketed exponent is followed by its own @, so the result becomes the next base.
            If Mid(s, p + 1, 1) = "|" Then Risultato = "|" & Risultato

            s = Left(s, j - 1) & Risultato & Mid(s, i + 1)

            ' The result may place a minus next to a preceding sign, as in '3--8', so the sign
            ' pairs are collapsed before the next search.
            s = EliminaSegniInutili(s)

            p = PrimaPotenza(s)
        Loop
        EseguiPotenze = s
        Exit Function
L:
        EseguiPotenze = s
        Errore_Parser = 1
    End Function

    ''' <summary>
    ''' The fixed order matters in two ways. Names that contain shorter ones (ASIN, SINH, ACOS,
    ''' COSH, ATAN, TANH) are evaluated before SIN, COS and TAN. Every function is applied before
    ''' powers, so 'SIN2^2' means (sin 2)^2. Constants come first so that arguments are numbers, and
    ''' then powers, products and sums give the usual precedence.
    ''' </summary>
    Private Function Calcola(s As String) As String 'Dà priorità algebrica alle operazioni
        s = EseguiPi(s)
        s = EseguiE(s)
        s = EseguiInt(s)
        s = EseguiRound(s)
        s = EseguiTrunc(s)

        s = EseguiLog(s)
        s = EseguiLn(s)
        s = EseguiSign(s)
        s = EseguiCbrt(s)

        s = EseguiSinh(s)
        s = EseguiCosh(s)
        s = EseguiTanh(s)

        s = EseguiASin(s)
        s = EseguiACos(s)
        s = EseguiATan(s)

        s = EseguiSin(s)
        s = EseguiCos(s)
        s = EseguiTan(s)

        s = EseguiSqrt(s)

        s = EseguiAbs(s)

        s = EseguiFact(s)

        ' Function results may have left sign pairs such as '3--1', which the power and product
        ' readers cannot parse.
        s = EliminaSegniInutili(s)

        s = EseguiPotenze(s)

        s = EseguiMoltDiv(s)

        s = EseguiAddAlg(s)

        Calcola = s
    End Function

    ''' <summary>
    ''' Reduces brackets from the inside out: the first ')' and the nearest '(' before it always
    ''' enclose a pair with no brackets inside, and Calcola turns its contents into a number. The
    ''' loop repeats until no ')' is left.
    ''' </summary>
    Private Function EliminaParentesi(s As String) As String
        If Errore_Parser > 0 Then
            EliminaParentesi = s
            Exit Function
        End If
        On Error GoTo L
        Dim a, p As Integer
        Dim SubStringa As String
        Dim Risultato As String
        p = InStr(s, ")")
        Do While p > 0
            a = InStrRev(s, "(", p)
            SubStringa = Calcola(Mid(s, a + 1, p - a - 1)) '' Calcolo sviluppo interno a parentesi
            ' A bracket followed by '^' becomes a marked base: '(-2)^2' is rewritten to '|-2@2',
            ' so EseguiPotenze takes the whole bracket value, sign included, as the base.
            If Mid(s, p + 1, 1) = "^" Then
                SubStringa = "|" & SubStringa
                s = Left(s, p) & "@" & Mid(s, p + 2)
            End If
            ' An empty result, as from '()', stops the reduction and returns the text as it
            ' stands.
            If SubStringa = "" Then
                EliminaParentesi = s
                Exit Function
            End If
            ' Removing the brackets can put two signs side by side: '2-(-3)' becomes '2--3' and
            ' then '2+3'.
            Risultato = EliminaSegniInutili(Left(s, a - 1) & SubStringa & Mid(s, p + 1))
            s = Risultato
            p = InStr(s, ")")
        Loop
        EliminaParentesi = s
        Exit Function
L:
        EliminaParentesi = s
        Errore_Parser = 1
    End Function

    ''' <summary>
    ''' Evaluates a preprocessed expression for one value of x and returns the result as text. On
    ''' any error it returns the partly rewritten string instead and leaves the code in
    ''' Errore_Parser, so callers need to test that code before using the result.
    ''' </summary>
    Public Function valuta(s As String, x As String) As String
        On Error GoTo L
        Dim Risultato As Double

        Errore_Parser = 0
        s = EseguiX(s, x)                 ' Sostituisce x con (x)
        s = EliminaParentesi(s)           ' Risolve tutti i calcoli tra parentesi
        s = Calcola(s)
        ' NaN and infinity reach the string as the texts Double.ToString writes for them. These
        ' tests map those texts to codes 12 and 7.
        If InStr(s, "Non un numero reale") > 0 Then
            Errore_Parser = 12
        End If
        If InStr(s, "Infinito") > 0 Or InStr(s, "∞") > 0 Then
            Errore_Parser = 7
        End If

        If Errore_Parser > 0 Then
            valuta = s
            Exit Function
        End If


        ' Reading the final text back and formatting it again normalises the result. It ends in
        ' code 1 through the error handler if anything other than a single number is left.
        Risultato = CDbl(s)

        valuta = Risultato.ToString("0.################")
        Exit Function

L:
        valuta = s
        Errore_Parser = 1 ' Sconosciuto'
    End Function

    ''' <summary>
    ''' Counts the expression as valid unless evaluating it with x = 1 ends in code 1. Value errors
    ''' still pass: '1/(x-1)' stops with code 2 and is accepted.
    ''' </summary>
    Public Function PassaTestSintassi(s As String) As Boolean
        Call valuta(s, 1)
        If Errore_Parser = 1 Then PassaTestSintassi = False Else PassaTestSintassi = True
    End Function

End Module
