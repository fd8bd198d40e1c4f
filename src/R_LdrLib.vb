' Keeps module-wide state for working with rule source and builds the reference catalogue of rule
' commands, functions and data elements. R_fMontaSimbolos parses a rule's declaration header into
' the lstVar, lstRub and lstGbl lists of f76RegraEditor. The R_fExiste functions search those
' lists, and R_fMontaHeader writes them back in the same text format, so parsing must come before
' lookups and the two formats must stay in step. R_fConverteADO copies every row of REGRAS through
' the shared oLDR object, which must already be assigned. R_sMontaLDRComandos must run before the
' three catalogue arrays are read.
Imports VBLibrary.VB6Methods
Imports VBLibrary.VB6FileMethods

''' <summary>
''' Module members are implicitly Shared, so each public field here is a single application-wide
''' value that any routine can read or change, and it keeps its value between calls.
''' </summary>
Module R_LdrLib
    ''' <summary>
    ''' Declared without New, so it stays Nothing until code elsewhere assigns it. R_fConverteADO
    ''' uses it on every row, so an unassigned oLDR raises an error on the first row, and that error
    ''' takes the same path as any other failure: REM_REGRA and REM_REGRA_FONTE are emptied.
    ''' </summary>
    Public oLDR As CRLDR80.CREditorLDR
    Public oResumo As CRResMgr80.CRGerenciadorResumos
    ''' <summary>
    ''' These string fields start as empty strings rather than Nothing, so code that reads them
    ''' before any assignment gets "" and can concatenate or compare without a null check.
    ''' </summary>
    Public R_sTxtOpcao As String = ""
    Public R_sCodRegra As String = ""
    Public R_sNomeRegra As String = ""
    Public R_sFonte As String = ""
    Public R_sHeader As String = ""
    Public R_psqCdRegra As String = ""
    Public R_sBuffCopia As String = ""
    Public R_iTipo As Short
    Public R_psqRetorno As Short
    Public R_fClasseCmd As Short
    Public R_iNroLin As Short
    Public R_fModo As Short
    Public R_sArqExpImp As String = ""     'Arquivo destino/origem para a Exportação/Importação de Regras
    Public R_fExpImpRegra As Short     'Exportação/Importação de Regras (1-Exportar e 0-importar)
    Public R_sPrivAcesso As String = ""

    ' Variáveis de uso restrito
    Public R_sNomeFonte As String = "" 'Fonte da tabela
    Public R_NomeVar As String = ""
    Public R_TipoVar As Short
    Public R_TipoRub As String = ""
    Public R_NomeRub As String = ""
    Public RSD_Ligado As Boolean

    ''' <summary>
    ''' The three catalogue arrays stay Nothing until R_sMontaLDRComandos redimensions and fills
    ''' them; indexing one of them earlier raises a null reference error.
    ''' </summary>
    Public R_vLDRComando() As TD_LDRSintax
    Public R_vLDRFuncao() As TD_LDRSintax
    Public R_vLDRDados() As TD_LDRSintax

    ''' <summary>
    ''' An entry of the catalogue: name, description, syntax, help text and help topic.
    ''' </summary>
    Public Structure TD_LDRSintax
        Dim Nome As String
        Dim Descricao As String
        ''' <summary>
        ''' Can hold several lines joined with vbCrLf, as the block commands Caso..Seja, Exec..Se
        ''' and Se..Senão do, so consumers must not assume a single line.
        ''' </summary>
        Dim Sintaxe As String
        Dim Ajuda As String
        ''' <summary>
        ''' Integer help topic number; it is 0 wherever an entry has none, either set explicitly to
        ''' 0 or left at the structure default.
        ''' </summary>
        Dim HelpID As Integer
    End Structure

    ''' <summary>
    ''' Reads every rule in REGRAS in regCodRegra order and passes each one through oLDR. For each
    ''' row it sets the code, the description, an empty header and the source text, then calls
    ''' CR_Salva(1). Returns True only when the loop reaches EOF; any error goes to L1, which
    ''' reports it, deletes all rows of REM_REGRA and REM_REGRA_FONTE and returns False.
    ''' </summary>
    Public Function R_fConverteADO() As Boolean
        'Converte do DAO para ADO. Utilizado apenas uma vez
        On Error GoTo L1
        Dim sSQL As String = ""
        Dim RText As String = ""

        ' Reading uses this private connection rather than HSIS.BDConexao, so the cursor and
        ' timeout settings below affect only this connection, and it is closed at L0 on both
        ' outcomes.
        Dim Conexao As New ADODB.Connection
        Dim RR As ADODB.Recordset

        ' ConnectionTimeout can only be changed while the connection is closed, so both settings
        ' come before Open; the client-side cursor location then applies to the recordset that
        ' Execute returns.
        Conexao.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        Conexao.ConnectionTimeout = 300
        ' HSIS.BDCnxString supplies the connection string; a failure to open jumps to L1 just like
        ' an error inside the loop.
        Conexao.Open(HSIS.BDCnxString)

        ' Cria o objeto e instancia

        sSQL = "SELECT * FROM REGRAS ORDER BY regCodRegra"
        ' Execute returns a recordset already positioned on the first row. With no rows, EOF is
        ' True at once, the loop is skipped, and the function still returns True without saving
        ' anything.
        RR = Conexao.Execute(sSQL)
        Do While RR.EOF = False
            ' Concatenating with "" turns a Null regTextoFonte into an empty string before it is
            ' handed to CR_aFonte.
            RText = "" & RR.Fields("regTextoFonte").Value
            With oLDR
                .CR_aCodRegra = RR.Fields("regCodRegra").Value
                .CR_aDescricao = RR.Fields("regDenominacao").Value
                ' Each converted rule gets an empty header; no VAR, RUB or REG declarations are
                ' produced during conversion.
                .CR_aHeader = ""
                .CR_aFonte = RText
                ' Any error raised by the save, on this row or a later one, leaves the loop at
                ' once through L1, so no further rows are processed after the first failure.
                .CR_Salva(1)
            End With
            ' MoveNext must come before the next EOF test or the loop would keep saving the same
            ' row. DoEvents6 then runs once per converted row.
            RR.MoveNext()
            DoEvents6()
        Loop
        R_fConverteADO = True
' Shared exit for both outcomes: a normal finish falls through to it, and a failure reaches it
' through Resume L0 after the handler has run, so RR is released and Conexao closed either way.
L0:
        RR = Nothing
        Conexao.Close()
        Exit Function
L1:
        ' Reports the error with the value 0 and the caption text before anything is deleted. From
        ' this point the handler is active, so an error in either DELETE below is raised to the
        ' caller instead of coming back here.
        oErr.CR_TrataErros(Err.Number, Err.Description, 0, "Conversão das Regras(ADO)")
        sSQL = "DELETE FROM REM_REGRA "
        ' The DELETE statements run on HSIS.BDConexao, not on the local Conexao used for reading,
        ' and they have no WHERE clause: every row of both tables is removed, not just rows for
        ' the rule that failed.
        HSIS.BDConexao.Execute(sSQL)
        sSQL = "DELETE FROM REM_REGRA_FONTE "
        HSIS.BDConexao.Execute(sSQL)

        R_fConverteADO = False
        ' Resume L0 clears the error state, so the function releases RR, closes Conexao and returns
        ' False without raising to the caller.
        Resume L0

    End Function

    ''' <summary>
    ''' Scans the header text one character at a time, upper-casing each one, and fills lstVar,
    ''' lstRub and lstGbl from the comma-terminated words that follow the keywords VAR, RUB and REG.
    ''' lstVar and lstRub receive every word, duplicates included; lstGbl is not cleared and only
    ''' gets words it does not already hold. Example: "{ VAR #A,#B,; RUB #X,; REG G1,; }" gives
    ''' lstVar #A and #B, lstRub #X, and adds G1 to lstGbl if absent.
    ''' </summary>
    Public Sub R_fMontaSimbolos(ByVal pHeader As String)
        On Error Resume Next
        Dim iPos As Integer
        Dim iLen As Integer
        Dim sChar As String = ""
        Dim sPalavra As String
        ' Section selector: 0 before any keyword, so a word that ends in a comma there is dropped;
        ' 1 after VAR, 2 after RUB, 3 after REG.
        Dim iArraySimbolos As Short
        Dim bAchou As Boolean
        Dim iCont As Short

        ' Mid uses 1-based positions, so the scan starts at 1.
        iPos = 1
        iLen = Len(pHeader)
        iArraySimbolos = 0

        sPalavra = ""

        'Limpa as listas de copos com as declarações das variáveis
        f76RegraEditor.lstVar.Clear()
        f76RegraEditor.lstRub.Clear()

        ' The test is strictly less than iLen, so the last character is never examined. A header
        ' from R_fMontaHeader ends in a line feed, so nothing is lost there. An empty header skips
        ' the loop but still leaves lstVar and lstRub emptied.
        Do While iPos < iLen
            ' Every character is upper-cased here, so stored names are in upper case and
            ' lower-case keywords such as "var " are also recognised.
            sChar = UCase(Mid(pHeader, iPos, 1))
            Select Case sChar
                ' Spaces, semicolons and the opening brace are skipped without ending the current
                ' word, so "A B," is stored as "AB", and the semicolon after each list does
                ' nothing on its own.
                Case " ", ";", "{"
                    iPos = iPos + 1
                ' Line breaks are skipped like spaces, so a word with no comma before the line
                ' break continues on the next line and joins whatever comes next.
                Case vbCr, vbLf
                    iPos = iPos + 1
                ' A closing brace ends the scan by moving iPos to iLen, so anything after it is
                ' ignored, including further declarations.
                Case "}"
                    iPos = iLen
                Case "V"
                    ' The keyword needs its trailing space, so a word such as "VALOR," is read as
                    ' ordinary text. On a match, any partial word collected since the last comma
                    ' is discarded and section 1 starts.
                    If UCase(Mid(pHeader, iPos, 4)) = "VAR " Then
                        iPos = iPos + 4
                        sPalavra = ""
                        iArraySimbolos = 1

                    Else
                        sPalavra = sPalavra & sChar
                        iPos = iPos + 1
                    End If
                ' A comma closes the current word and files it under the active section. The word
                ' is cleared afterwards in every section, including 0, where nothing is stored. An
                ' empty word, as from ",,", is still added to lstVar or lstRub.
                Case ","
                    Select Case iArraySimbolos
                        Case 1
                            ' Words keep whatever leading character they carry, such as the first
                            ' character that R_fExisteVar later strips before comparing.
                            f76RegraEditor.lstVar.AddItem(sPalavra)
                        Case 2
                            f76RegraEditor.lstRub.AddItem(sPalavra)
                        Case 3
                            ' lstGbl is never cleared in this routine, so it is searched in full
                            ' to keep a name from being added twice, whether it came from this
                            ' header or an earlier one.
                            bAchou = False
                            For iCont = 0 To f76RegraEditor.lstGbl.ListCount - 1
                                If f76RegraEditor.lstGbl.List(iCont) = sPalavra Then
                                    bAchou = True
                                End If
                            Next
                            If bAchou = False Then f76RegraEditor.lstGbl.AddItem(sPalavra)
                        Case Else
                    End Select

                    sPalavra = ""
                    iPos = iPos + 1
                ' RUB and REG share the leading R, so both four-character keywords are tested here
                ' before the R is taken as part of a word.
                Case "R"
                    If UCase(Mid(pHeader, iPos, 4)) = "RUB " Then
                        iPos = iPos + 4
                        sPalavra = ""
                        iArraySimbolos = 2
                    ElseIf UCase(Mid(pHeader, iPos, 4)) = "REG " Then
                        iPos = iPos + 4
                        sPalavra = ""
                        iArraySimbolos = 3
                    Else
                        sPalavra = sPalavra & sChar
                        iPos = iPos + 1
                    End If
                ' Every other character, digits and symbols such as # and $ included, is appended
                ' to the word being built.
                Case Else
                    sPalavra = sPalavra & sChar
                    iPos = iPos + 1
            End Select
        Loop
    End Sub
    ''' <summary>
    ''' Returns the index of the first lstRub entry equal to "#" &amp; pNomeRub &amp; pTipo, or -1.
    ''' Example: pNomeRub "SAL" with pTipo "N" looks for "#SALN". The comparison is plain equality
    ''' on the whole entry, and entries filled by R_fMontaSimbolos are in upper case.
    ''' </summary>
    Public Function R_fExisteRub(ByVal pNomeRub As String, ByVal pTipo As String) As Short
        Dim iCont As Short

        'Verificamos pela existencia da rubrica no array
        For iCont = 0 To f76RegraEditor.lstRub.ListCount - 1
            If "#" & pNomeRub & pTipo = f76RegraEditor.lstRub.List(iCont) Then
                R_fExisteRub = iCont
                Exit For
            End If
        Next
        ' A loop that ends without Exit For leaves the counter at ListCount, one past the last
        ' index, and that is what marks not found. On an empty list the loop does not run and
        ' iCont stays 0, which exceeds -1, so -1 is returned.
        If iCont > f76RegraEditor.lstRub.ListCount - 1 Then
            R_fExisteRub = -1
        End If
    End Function
    ''' <summary>
    ''' Same search as R_fExisteRub, but over lstGbl and with no "#" prefix: the entry must equal
    ''' pNomeReg &amp; pTipo, so "G1" with an empty pTipo finds an entry "G1". Returns the first
    ''' matching index or -1.
    ''' </summary>
    Public Function R_fExisteRG(ByVal pNomeReg As String, ByVal pTipo As String) As Short
        Dim iCont As Short

        'Verificamos pela existencia da variável no array
        For iCont = 0 To f76RegraEditor.lstGbl.ListCount - 1
            If pNomeReg & pTipo = f76RegraEditor.lstGbl.List(iCont) Then
                R_fExisteRG = iCont
                Exit For
            End If
        Next
        ' Not-found detection relies on the loop counter passing the last index, exactly as in
        ' R_fExisteRub, including the empty-list case.
        If iCont > f76RegraEditor.lstGbl.ListCount - 1 Then
            R_fExisteRG = -1
        End If
    End Function
    ''' <summary>
    ''' Returns the index of the first lstVar entry whose text after its first character equals
    ''' pNomeVar, or -1, including for an empty list. Example: with entries "#A" and "$TOTAL",
    ''' pNomeVar "TOTAL" returns 1. Unlike the other two lookups, the caller passes the bare name
    ''' without the leading character.
    ''' </summary>
    Public Function R_fExisteVar(ByVal pNomeVar As String) As Short
        Dim iCont As Short

        'Verificamos pela existencia da variável no array

        With f76RegraEditor
            ' -1 is assigned first, so it stands whenever no entry matches or the list is empty.
            R_fExisteVar = -1
            If .lstVar.ListCount <> 0 Then
                For iCont = 0 To .lstVar.ListCount - 1
                    ' Mid from position 2 drops the first character; a one-character entry leaves
                    ' "" and so matches an empty pNomeVar.
                    If pNomeVar = Mid(.lstVar.List(iCont), 2) Then
                        R_fExisteVar = iCont
                        Exit For
                    End If
                Next
            End If
        End With

    End Function

    ''' <summary>
    ''' True only for a one-character string "0" to "9"; "", longer strings such as "12", and any
    ''' other character give False.
    ''' </summary>
    Public Function R_fDigito(ByVal pCar As String) As Boolean
        Select Case pCar
            Case "0", "1", "2", "3", "4", "5", "6", "7", "8", "9"
                R_fDigito = True
            Case Else
                R_fDigito = False
        End Select
    End Function

    ''' <summary>
    ''' Upper-cases the argument and compares it as a string against "A" and "Z", so a single
    ''' character from a to z or A to Z gives True. Longer text is compared as a whole: "AB" gives
    ''' True, "ZA" gives False, and "" gives False.
    ''' </summary>
    Public Function R_fLetra(ByVal pLetra As String) As Boolean

        If UCase(pLetra) >= "A" And UCase(pLetra) <= "Z" Then
            R_fLetra = True
        Else
            R_fLetra = False
        End If

    End Function

    ''' <summary>
    ''' Builds the header text that R_fMontaSimbolos parses: a "{" line, then VAR, RUB and REG lines
    ''' listing the entries of lstVar, lstRub and lstGbl, then a "}" line. Each entry is followed by
    ''' a comma because the parser stores a word only when it reaches one. Example: lstVar "#A",
    ''' empty lstRub and lstGbl "G1" give lines "{", "VAR #A,;", "RUB ;", "REG G1,;" and "}".
    ''' </summary>
    Public Function R_fMontaHeader() As String
        ' With On Error Resume Next, a failed list read skips only that concatenation, so the item
        ' is left out and the rest of the header is still built and returned.
        On Error Resume Next
        Dim header As String
        Dim iCont As Short

        'Header
        header = "{" & vbCrLf & "VAR "

        'Carga as Variáveis
        For iCont = 0 To f76RegraEditor.lstVar.ListCount - 1
            header = header & f76RegraEditor.lstVar.List(iCont) & ","
        Next

        ' The ";" after the last comma ends each list. An empty list still produces its keyword
        ' line, such as "RUB ;", which the parser reads without adding anything.
        header = header & ";" & vbCrLf & "RUB "
        'Carga as Rubricas
        For iCont = 0 To f76RegraEditor.lstRub.ListCount - 1
            header = header & f76RegraEditor.lstRub.List(iCont) & ","
        Next

        header = header & ";" & vbCrLf & "REG "
        'Carga os Registros Globais
        For iCont = 0 To f76RegraEditor.lstGbl.ListCount - 1
            header = header & f76RegraEditor.lstGbl.List(iCont) & ","
        Next
        ' The final CRLF after "}" keeps the closing brace from being the last character, which
        ' R_fMontaSimbolos never examines.
        header = header & ";" & vbCrLf & "}" & vbCrLf
        R_fMontaHeader = header

    End Function
    ''' <summary>
    ''' Writes pExtensao through FilePrintLine6 to file number pArq, as one line or, when it is
    ''' longer than 128 characters, as two: the first 128 characters, then everything after them.
    ''' Example: 300 characters give lines of 128 and 172; the second line is never split again.
    ''' pArq is only read, despite being ByRef.
    ''' </summary>
    Public Sub R_sWriteStatus(ByVal pExtensao As String, ByRef pArq As Short)
        'Captura de erros
        On Error Resume Next
        'Variáveis locais
        Dim ParteA As String = ""
        Dim ParteB As String = ""
        'FIM-Variáveis locais
        'Se o tamanho for menor então não tem nada a quebrar
        If Len(pExtensao) > 128 Then
            ParteA = Left(pExtensao, 128)
            ' Right with Len - 128 takes exactly the characters after position 128, so no
            ' character is lost or written twice.
            ParteB = Right(pExtensao, Len(pExtensao) - 128)
        Else
            ParteA = pExtensao
        End If
        'Imprime a ParteA
        FilePrintLine6(pArq, ParteA)
        'Entra no If apenas se existir pExtensao > 128 caracteres
        If ParteB <> "" Then
            FilePrintLine6(pArq, ParteB)
        End If
    End Sub
    ''' <summary>
    ''' Rebuilds the three catalogue arrays from scratch: commands, functions and data elements,
    ''' each entry with name, description, syntax, help text and help topic number. ReDim without
    ''' Preserve drops earlier contents, so a second call gives the same tables. At the end, unless
    ''' HSIS.CustomID is one of two codes, the names of command entries 21 to 33 are emptied.
    ''' </summary>
    Public Sub R_sMontaLDRComandos()
        ' Errors are skipped silently, so an index beyond an array's upper bound would leave that
        ' entry unset with no message; the bounds must cover the highest index used below.
        On Error Resume Next

        ' Tabela de Comandos
        Dim A As Short
        ' Bound 47 gives 48 slots: entries 0 to 46 are filled below, and slot 47 keeps default
        ' values, Nothing strings and HelpID 0.
        ReDim R_vLDRComando(47)
        ' Bound 49 gives 50 slots: entries 0 to 48 are filled below, and slot 49 keeps default
        ' values.
        ReDim R_vLDRFuncao(49)
        ' Three data entries, indices 0 to 2.
        ReDim R_vLDRDados(2)
        ' TD_LDRSintax is a Structure, so With on an array element writes into the element itself;
        ' copying an element to a local variable and editing that copy would leave the array
        ' unchanged.
        With R_vLDRComando(0)
            .Nome = "Atribuição"
            .Descricao = "Atribuição de dados"
            .Sintaxe = "<identificador> = <expressão>"
            .Ajuda = "<identificador> não pode ser constante. "
            ' Command entries 0 to 18 carry distinct non-zero HelpID values; from entry 19 onward
            ' the commands use 0.
            .HelpID = 110400026
        End With

        With R_vLDRComando(1)
            .Nome = "BuscaDados"
            .Descricao = "Retorna nas variáveis o status do cálculo para a folha dada"
            .Sintaxe = "BuscaDados (<compet>; <codFolha>; [<caracFol>]; <param>; <varNum>; <varData>; <varStr>  )"
            .Ajuda = "Retorna nas variáveis os dados do Colaborador para a competência e folha informadas"
            .HelpID = 110400043
        End With

        With R_vLDRComando(2)
            .Nome = "BuscaMovimento"
            .Descricao = "Busca rubrica no Movimento de uma Folha e retorna nas variáveis"
            .Sintaxe = "BuscaMovimento ( <Compet>; <idFolha>; <dtVigencia>; <idRub>; <modo>; <varRef>; <varVlr> )"
            .Ajuda = "Variáveis devem ser numéricas"
            .HelpID = 110400027
        End With
        ' No Ajuda is assigned, so this entry's help text stays Nothing; command entry 9 and
        ' several function entries also leave it unset.
        With R_vLDRComando(3)
            .Nome = "BuscaStatus"
            .Descricao = "Busca o registro de status número <nro>"
            .Sintaxe = "BuscaStatus(<nro>; <varNum>; <varData>; <varStr> )"
            .HelpID = 110400028
        End With
        With R_vLDRComando(4)
            .Nome = "CalcBeneficio"
            .Descricao = "Calcula os valores do Benefício e retorna nas variáveis"
            ' A doubled quote inside a literal yields one quote character, so the syntax displays
            ' <"codBenef">.
            .Sintaxe = "CalcBeneficio ( <""codBenef"">; <id_var>; <id_var> )"
            ' The help text is built by appending pieces with &=; nothing is inserted between
            ' them, so each piece carries its own trailing space.
            .Ajuda = "Em <codBenef> é informado o código do benefício a ser calculado, "
            .Ajuda &= "nos dois campos <id_var> devem ser informados as variáveis de retorno "
            .Ajuda &= "do comando, sendo o primeiro a parte do colaborador e o segundo a parte "
            .Ajuda &= "da empresa. Alternativamente podem ser efetuados cálculos especias "
            .Ajuda &= "através da alimentação diferenciada do campo <codBenef>, alimentando "
            .Ajuda &= "o campo com ""002#CodTabela"" indica um cálculo onde é enquadrado o salário "
            .Ajuda &= "do colaborador em tabelas de faixas de valores criadas para cada tipo "
            .Ajuda &= "de beneficiário, aplicando na sequência os percentuais da faixa de valores,  "
            .Ajuda &= "alimentando o campo com ""002%CodTabela"" indica um cálculo onde é enquadrado "
            .Ajuda &= "o tempo de empresa do colaborador, aplicando os percentuais da faixa de valores, "
            .Ajuda &= "por fim alimentando o campo com ""002&&CodTabela*Rubrica"" indica um cálculo onde é enquadrado "
            .Ajuda &= "na tabela de faixa de valores, a rubrica informada, este enquadramento retorna o número "
            .Ajuda &= "da faixa de valores, sendo então utizado o plano correspondente à faixa retornada, "
            .Ajuda &= "finalizando assim o cálculo do benefício."
            .HelpID = 110400029
        End With
        With R_vLDRComando(5)
            .Nome = "Caso..Seja"
            .Descricao = "Calcula os valores do Benefício e retorna nas variáveis"
            ' The syntax spans several lines joined with vbCrLf and the _ continuation, so it
            ' displays as a block that ends in Fim.
            .Sintaxe = "Caso <idCaso>" & vbCrLf & _
                        "Seja <exprSeja> :" & vbCrLf & _
                        "    <comandos> . . ." & vbCrLf & _
                        "Fim"
            .Ajuda = "<exprSeja>:: <opRel> <constante>" & vbCrLf
            .Ajuda &= "<opRel>:: = igual, > maior, < menor, >= maior ou igual, <= menor ou igual"
            .HelpID = 110400030
        End With
        With R_vLDRComando(6)
            .Nome = "Desvie"
            .Descricao = "Desvia execução da regra para o rótulo"
            .Sintaxe = "Desvie [para]  :<rotulo>[:]"
            .Ajuda = "Colchetes indicam elementos opcionais da sintaxe"
            .HelpID = 110400031
        End With
        With R_vLDRComando(7)
            .Nome = "Exec..Se"
            .Descricao = "Executa um bloco de comandos condicional"
            .Sintaxe = "Exec [Se] <idExec> Em [ <lista> ]" & vbCrLf & _
                        "    <comando>" & vbCrLf & _
                        "Fim "
            .Ajuda = "Os colchetes entorno de <lista> são obrigatórios"
            .HelpID = 110400032
        End With
        With R_vLDRComando(8)
            .Nome = "Execute"
            .Descricao = "Executa a regra e segue no próximo comando"
            .Sintaxe = "Execute @<nomeRegra> "
            .Ajuda = "Apenas regras independentes podem ser executadas"
            .HelpID = 110400045
        End With
        With R_vLDRComando(9)
            .Nome = "GravaStatus"
            .Descricao = "Grava um registro de status de número <nro>"
            .Sintaxe = "GravaStatus(<nro>; <idNum>; <idData>; <idStr> ) "
            .HelpID = 110400033
        End With
        With R_vLDRComando(10)
            .Nome = "Interrompe"
            .Descricao = "Interrompe o cálculo do Colaborador"
            .Sintaxe = "Interrompe"
            .Ajuda = "Diferente do comando PARE, que encerra somente a Regra em execução. Este encerra todo o Cálculo"
            .HelpID = 110400034
        End With
        With R_vLDRComando(11)
            .Nome = "Mensagem"
            .Descricao = "Envia mensagem <textoMsg> para o Operador"
            .Sintaxe = "Mensagem (<""textoMsg"">; <modo> )"
            .Ajuda = "<modo>:: 0 - não interrompe a execução, 1 - interrompe e fica aguardando o comando do Operador"
            .HelpID = 110400035
        End With
        With R_vLDRComando(12)
            .Nome = "Pare"
            .Descricao = "Interrompe a execução da regra"
            .Sintaxe = "Pare"
            .Ajuda = "Encerra a execução apenas da Regra. O cálculo continua na próxima Regra ou termina"
            .HelpID = 110400036
        End With
        With R_vLDRComando(13)
            .Nome = "Rótulo"
            .Descricao = "Nome para identificar uma posição no fonte da Regra"
            .Sintaxe = ":<letra>|<digito>[...8]:"
            .Ajuda = "Os ':' fazem parte da sintaxe. Deve começar com uma letra e ter nomáximo 8 caracteres"
            .HelpID = 110400037
        End With
        With R_vLDRComando(14)
            .Nome = "SalvaDados"
            .Descricao = "Salva status do cálculo para a folha atual"
            .Sintaxe = "SalvaDados (<compet>; <codFolha>; [<caracFol>]; <param>; <idNum>; <idData>; <idStr>  )"
            .Ajuda = "Salva dados do Colaborador para a competência e folha informadas"
            .HelpID = 110400044
        End With
        With R_vLDRComando(15)
            .Nome = "Se..Senão"
            .Descricao = "Execução condicional de comandos"
            .Sintaxe = "se <condição>" & vbCrLf & _
                        "    <comando>" & vbCrLf & _
                        "[senao" & vbCrLf & _
                        "    <comando>]" & vbCrLf & _
                        "Fim "
            .Ajuda = "<comando> pode ser outro <se..senao>, aninhando vários níveis"
            .HelpID = 110400038
        End With
        With R_vLDRComando(16)
            .Nome = "SetDecimais"
            .Descricao = "Fixa o número de casas decimais para a Rubrica"
            .Sintaxe = "SetDecimais (<idRub>; <campo>; <nroDec> )"
            .Ajuda = "<nroDec> pode estar entre 0 e 6" & vbCrLf & _
                      "<campo> é 0 - Referência, 1 -Valor"
            .HelpID = 110400039
        End With
        With R_vLDRComando(17)
            .Nome = "SetGrava"
            .Descricao = "Liga/desliga flag de gravação da Rubrica na Ficha Financeira"
            .Sintaxe = "SetGrava ( <rubrica>; <ligaDesliga> )"
            .Ajuda = "0 - Desliga, 1 - Liga"
            .HelpID = 110400040
        End With
        With R_vLDRComando(18)
            .Nome = "SetProcRFixa"
            .Descricao = "Ajusta Contador de Processamento da Rubrica Fixa"
            .Sintaxe = "SetProcRFixa ( <IdValor> )"
            .Ajuda = "Aplica-se somente a Regras associadas a Rubrica Fixa"
            .HelpID = 110400041
        End With
        With R_vLDRComando(19)
            .Nome = "BuscaGrade"
            .Descricao = "Busca informações do Grade"
            .Sintaxe = "BuscaGrade ( <dtInicio>; <dtFim>; <tipoAlteracao>; <condicao>; <dtUltimaAlteracao> )"
            .Ajuda = "A partir do intervalo de datas, retorna" & vbCrLf & _
                     "em <tipoAlteracao> o último tipo, " & vbCrLf & _
                     "em <condicao> a última condição, " & vbCrLf & _
                     "e em <dtUltimaAlteracao> a data da última alteração" & vbCrLf & _
                     "independente do intervalo informado."
            ' This and the following command entries up to 27 set HelpID to 0 instead of a topic
            ' number.
            .HelpID = 0
        End With
        With R_vLDRComando(20)
            .Nome = "EnquadraBenef"
            .Descricao = "Enquadra o vlrBase na Tabela <idTab>"
            .Sintaxe = "EnquadraBenef (""idTab""; <data>; <modoEnq>; <vlrEnq>; <vlrBase>; <vlrResult>; <nroDias> )"
            .Ajuda = "<modoEnq> pode ser 0 - Busca a última ( < ou = ) a data, 1 - Busca exatamente esta data"
            .Ajuda &= "O retorno é gerado em <vlrResult> e <nroDias>."
            .HelpID = 0
        End With
        With R_vLDRComando(21)
            .Nome = "EstServMilitar"
            .Descricao = "Apura direitos referentes à estabilidade resultante da prestação do serviço militar"
            ' Entries 21 to 27 fall inside the range whose names are emptied at the end for most
            ' HSIS.CustomID values; only Nome is affected, and the syntax built here with &=
            ' stays.
            .Sintaxe = "EstServMilitar (""<TipoAfast>""; <nroDiasEstab>; <nroAvosFérias>; <nroAvos13Salário>; "
            .Sintaxe &= "<sTipoAfastRet>; <dtFimEstabilidade>)"
            .Ajuda = "A partir da informação do <TipoAfast>, é retornado o número de " & vbCrLf & _
                     "dias de estabilidade, o número de avos de férias de estabilidade, " & vbCrLf & _
                     "o número de avos de 13.salário de estabilidade, o tipo do " & vbCrLf & _
                     "afastamento e a data do fim da estabilidade. "
            .HelpID = 0
        End With
        With R_vLDRComando(22)
            .Nome = "EstGestante"
            .Descricao = "Apura direitos referentes à estabilidade resultante da licença gestante"
            .Sintaxe = "EstGestante (""<TipoAfast>""; <nroDiasEstab>; <nroAvosFérias>;<nroAvos13Sal.>;"
            .Sintaxe &= " <sTipoAfastRet>;<dtFimEstab.>;<dtParto>; <sCreche>)"
            .Ajuda = "A partir da informação do <TipoAfast>, é retornado o número de " & vbCrLf & _
                     "dias de estabilidade, o número de avos de férias de estabilidade, " & vbCrLf & _
                     "o número de avos de 13.salário de estabilidade, o tipo do " & vbCrLf & _
                     "afastamento, a data do fim da estabilidade, a data do parto " & vbCrLf & _
                     "e o conteúdo do parâmetro de empresa 62-Creche/Convênio. "
            .HelpID = 0
        End With
        With R_vLDRComando(23)
            .Nome = "EstAcidTrabPrev"
            .Descricao = "Apura direitos referentes à estabilidade resultante de acid. trabalho ou afas. previdenciário"
            .Sintaxe = "EstAcidTrabPrev (""<TipoAfast>""; <TipoEstab>; <nroDiasEstab>; <nroAvosFérias>; <nroAvos13Sal.>; "
            .Sintaxe &= "<sTipoAfastRet>; <dtFimEstab.>)"
            .Ajuda = "A partir da informação do <TipoAfast> e <TipoEstabilidade>, é retornado o número de "
            .Ajuda &= "dias de estabilidade, o número de avos de férias de estabilidade, "
            .Ajuda &= "o número de avos de 13.salário de estabilidade, o tipo do "
            .Ajuda &= "afastamento e a data do fim da estabilidade. " & vbCrLf & _
                     "<TipoEstabilidade> pode ser 1-Acidente de trabalho ou 2-Afast. Previdenciário). "
            .HelpID = 0
        End With
        With R_vLDRComando(24)
            .Nome = "EstAposentadoria"
            .Descricao = "Apura direitos referentes à estabilidade referente à aposentadoria"
            .Sintaxe = "EstAposentadoria (<TipoEstab>; <nroDiasEstab>; <nroAvosFérias>; <nroAvos13Salário>; "
            .Sintaxe &= "<dtAposentadoria>; <sSitAtualEmpregado>)"
            .Ajuda = "A partir do argumento <TipoEstabilidade>, é retornado o número de "
            .Ajuda &= "dias de estabilidade, o número de avos de férias de estabilidade, "
            .Ajuda &= "o número de avos de 13.salário de estabilidade, a data da aposentadoria "
            .Ajuda &= "e a situação atual. " & vbCrLf & _
                      "<TipoEstabilidade> pode ser 1-18 meses ou 2-12 meses."
            .HelpID = 0
        End With
        With R_vLDRComando(25)
            .Nome = "EstEleicoesDiretoria"
            .Descricao = "Apura direitos referentes à estabilidade resultante de eleições de diretoria"
            .Sintaxe = "EstEleicoesDiretoria (<TipoEstab.>; <nroDiasEstab>; <nroAvosFérias>; <nroAvos13Sal.>; "
            .Sintaxe &= " <dtPosseDiretoria>)"
            .Ajuda = "A partir do argumento do <TipoEstab.>, é retornado o número de "
            .Ajuda &= "dias de estabilidade, o número de avos de férias de estabilidade, "
            .Ajuda &= "o número de avos de 13.salário de estabilidade, "
            .Ajuda &= "e a data de posse da diretoria. " & vbCrLf & _
                      "<TipoEstabilidade> pode ser 1-90 dias ou 2-120 dias."
            .HelpID = 0
        End With
        With R_vLDRComando(26)
            .Nome = "EstRetornoFerias"
            .Descricao = "Apura direitos referentes à estabilidade resultante do retorno de férias"
            .Sintaxe = "EstRetornoFerias (<TipoEstab.>; <nroDiasEstab>; <nroAvosFérias>; <nroAvos13Sal.>; "
            .Sintaxe &= " <dtUltDiaFerias>)"
            .Ajuda = "A partir do argumento do <TipoEstab.>, é retornado o número de "
            .Ajuda &= "dias de estabilidade, o número de avos de férias de estabilidade, "
            .Ajuda &= "o número de avos de 13.salário de estabilidade, "
            .Ajuda &= "e último dia de férias. " & vbCrLf & _
                      "<TipoEstabilidade> pode ser 1-45 dias ou 2-60 dias."
            .HelpID = 0
        End With
        With R_vLDRComando(27)
            .Nome = "EstLicCasamento"
            .Descricao = "Apura direitos referentes à estabilidade resultante de casamento"
            .Sintaxe = "EstLicCasamento (<nroDiasEstab>; <nroAvosFérias>; <nroAvos13Sal.>; <dtCasamento>)"
            .Ajuda = "É retornado o número de "
            .Ajuda &= "dias de estabilidade, o número de avos de férias de estabilidade, "
            .Ajuda &= "o número de avos de 13.salário de estabilidade, "
            .Ajuda &= "e a data do casamento."
            .HelpID = 0
        End With
        'Tipo do falecido
        With R_vLDRComando(28)
            ' Nome is empty here while Sintaxe starts with IndFalecimento; entries 29 and 30
            ' follow the same pattern, so their names are empty whatever the CustomID check
            ' decides.
            .Nome = ""
            .Descricao = "Retorna o tipo de morte ocorrida"
            .Sintaxe = "IndFalecimento (<nroTipoMorte>)"
            .Ajuda = "É retornado o código/número da morte ocorrida."
            .HelpID = 0
        End With
        'Verifica se o colaborador possui direito a mais um salário em função da aposentadoria 
        With R_vLDRComando(29)
            .Nome = ""
            .Descricao = "Verifica se o colaborador possui direito a mais um salário em função da aposentadoria"
            .Sintaxe = "AposentSalario (<sAposentado>; <sNaVigenciaContrato>; <nDireitoSalario>)"
            .Ajuda = "Retorna as informações quanto ao colaborador ser aposentado " & vbCrLf & _
                     "e se esta aposentadoria ocorreu na vigência do contrato, e " & vbCrLf & _
                     "também se o colaborador possuir o direito, o campo <nDireitoSalario> é alimentado com 1."
            .HelpID = 0
        End With
        'Verifica se o colaborador possui direito a mais um salário em função do período da rescisão
        With R_vLDRComando(30)
            .Nome = ""
            .Descricao = "Verifica se o colaborador possui direito a mais um salário em função do "
            .Descricao &= "período da rescisão (45 dias após 31/12)"
            .Sintaxe = "IndAdicSalario (<dDataUltDissidio>; <nDireitoSalario>)"
            .Ajuda = "Retorna a data do último dissídio e se o colaborador " & vbCrLf & _
                     "possuir o direito, o campo <nDireitoSalario> é alimentado com 1."
            .HelpID = 0
        End With
        'Estabilidade de motivo Cipa
        With R_vLDRComando(31)
            .Nome = "EstCipa"
            .Descricao = "Apura direitos referentes à estabilidade CIPA"
            .Sintaxe = "EstCipa (<nroDiasEstab>; <nroAvosFérias>; <nroAvos13Sal.>; <dtEstabilidade>)"
            .Ajuda = "É retornado o número de "
            .Ajuda &= "dias de estabilidade, o número de avos de férias de estabilidade, "
            .Ajuda &= "o número de avos de 13.salário de estabilidade, "
            .Ajuda &= "e a data da estabilidade."
            .HelpID = 0
        End With
        'Salário Maternidade de adoção
        With R_vLDRComando(32)
            .Nome = "SalMatAdocao"
            .Descricao = "Apura direitos referentes salário maternidade adoção"
            .Sintaxe = "SalMatAdocao (""<TipoAfastFGTS>""; <dtAfastamento>; <nDiasAfastFGTS>)"
            .Ajuda = "A partir da informação do <TipoAfastFGTS>, é retornado a data de "
            .Ajuda &= "afastamento e o número de dias de afastamento no mês. "
            .HelpID = 0
        End With
        'Dias Afastados Apenas para VT
        With R_vLDRComando(33)
            .Nome = "DiasAfastadosComVT"
            .Descricao = "Apura a quantidade de dias de afastamento considerados para o vale transporte"
            .Sintaxe = "DiasAfastadosComVT (""<sListaTipoAfast>""; <dtInicio>; <dtFinal>; <nroFerTrabPadrao>; "
            .Sintaxe &= "<nroFerTrabEfetivo>; <nroDiasAfastComVT>)"
            .Ajuda = "A partir da informação <sListaTipoAfast>, <dtInicio> e <dtFinal> "
            .Ajuda &= "é retornado o número de "
            .Ajuda &= "<nroFeriadosTrabPadrao>, <nroFeriadosTrabEfetivo> e <nroDiasAfastadosComVT>" & vbCrLf
            .Ajuda &= "No argumento de pesquisa ""<sListaTipoAfast>"" podem ser informados vários tipos "
            .Ajuda &= "de afastamento (Ex.: ""01,02,03,04"")."
            .HelpID = 0
        End With
        'Faltas Apenas para DSR
        With R_vLDRComando(34)
            .Nome = "FaltasDSR"
            .Descricao = "Apura a quantidade de faltas e atrasos em minutos ocorridos na semana anterior a cada domingo"
            .Descricao &= " do calendário civil, e também o número de feriados da semana seguinte."
            .Sintaxe = "FaltasDSR (""<sLista>""; <FS0>;<AS0>;<FrS0>; <FS1>;<AS1>;<FrS1>;"
            .Sintaxe &= " <FS2>;<AS2>;<FrS2>; <FS3>;<AS3>;<FrS3>;"
            .Sintaxe &= " <FS4>;<AS4>;<FrS4>; <FS5>;<AS5>;<FrS5>)"
            .Ajuda = "A partir da informação <sLista> "
            .Ajuda &= "é retornado a quantidade de faltas e atrasos em minutos ocorridos na semana anterior "
            .Ajuda &= "a cada Domingo do calendário civil, e também o número de feriados da semana seguinte."
            .Ajuda &= "No argumento de pesquisa ""<sLista>"" devem ser informados os tipos "
            .Ajuda &= "de ocorrências que se deseja buscar. (Ex.: ""3,6,24"") A ocorrência ""3"" corresponde aos "
            .Ajuda &= "atrasos, ""6"" corresponde às faltas e ""24"" corresponde às saídas antecipadas, podendo ser utilizado no argumento de busca "
            .Ajuda &= "os três, como no exemplo, ou somente um deles. O retorno é atribuído às variáveis "
            .Ajuda &= "FSn-Faltas Semana n, ASn-Atrasos Semana n e FrSn-Feriados Semana n,"
            .Ajuda &= "onde ""n"" é o número da semana dentro do mês."
            .Ajuda &= "O conjunto de variáveis <FS0>, <AS0> e <FrS0> é alimentado com faltas e atrasos "
            .Ajuda &= "ocorridos na situação em que a semana começou no mês anterior, ocasionando "
            .Ajuda &= "uma divisão da semana, esta situação ocorre quando o mês não começa no domingo."
            .Ajuda &= "Na variável ""FrS0"" são retornado os feriados ocorridos na parte da semana que "
            .Ajuda &= "compete ao mês corrente. "
            .HelpID = 0
        End With
        'Calcula Beneficio para Dependentes
        With R_vLDRComando(35)
            .Nome = "CalcBeneficioTitDep"
            .Descricao = "Calcula os valores do Benefício e retorna nas variáveis"
            ' The _ continuation with & joins the syntax across two source lines into one string
            ' with no line break.
            .Sintaxe = "CalcBeneficioTitDep ( <""codBenef"">; <vColDesc>; <vColEmp>; " _
                    & "<vDepDesc>; <vDepEmp>; <vNrCol>; <vNrDep> )"
            .Ajuda = "Este comando é semelhante ao comando CalcBeneficio, com a diferença de que o presente " _
                   & "comando separa os valores do colaborador dos valores dos dependentes, duas " _
                   & "variáveis para o colaborador 'vColDesc' e 'vColEmp' e " _
                   & "duas para os dependentes 'vDepDesc' e 'vDepEmp'," _
                   & "além de retornar nas variáveis '<vNrCol>' e '<vNrDep>', o número de beneficiários, " _
                   & "'<vNrCol>' é alimentada com 0 ou 1 conforme o titular seja beneficiário, " _
                   & " e '<vNrDep>' é alimentada com o número de beneficiários dependentes."
            .HelpID = 0
        End With
        'Calcula Número de Faltas e Atrasos Apenas para Dias
        With R_vLDRComando(36)
            .Nome = "NroDiasFaltas"
            .Descricao = "Apura a quantidade de dias de faltas e atrasos ocorridos na semana anterior a cada domingo"
            .Descricao &= " do calendário civil."
            .Sintaxe = "NroDiasFaltas (""<sLista>""; <NFS0>;<NFS1>;<NFS2>;<NFS3>;<NFS4>;<NFS5>)"
            .Ajuda = "A partir da informação <sLista> "
            .Ajuda &= "é retornado a quantidade de dias em que houve faltas e atrasos ocorridos na semana anterior "
            .Ajuda &= "a cada domingo do calendário civil."
            .Ajuda &= "No argumento de pesquisa ""<sLista>"" devem ser informados os tipos "
            .Ajuda &= "de ocorrências que se deseja buscar. (Ex.: ""3,6"") A ocorrência ""3"" corresponde aos "
            .Ajuda &= "atrasos e ""6"" corresponde às faltas, podendo ser utilizado no argumento de busca "
            .Ajuda &= "vários tipos de ocorrências, inclusive outros, ou somente um deles. O retorno é atribuído às variáveis "
            .Ajuda &= "NFSn-Faltas Semana n, onde ""n"" é o número da semana dentro do mês."
            .Ajuda &= "A variável <NFS0> é alimentado com a quantidade de dias de faltas e atrasos "
            .Ajuda &= "ocorridos na situação em que a semana começou no mês anterior, ocasionando "
            .Ajuda &= "uma divisão da semana, esta situação ocorre quando o mês não começa no domingo."
            .HelpID = 0
        End With
        'Busca Valor da Gratificação de Função Comissionada/Incorporada
        With R_vLDRComando(37)
            .Nome = "BuscaFuncaoConfianca"
            .Descricao = "Retorna o valor de gratificação da função de confiança."
            .Sintaxe = "BuscaFuncaoConfianca(<Titular>;<Substituto>;<Incorporada>)"
            .Ajuda = "Retorna o valor de gratificação da função de confiança e/ou incorporada da competência atual," _
                & " retornando o valor do <Titular>,<Substituto>,<Incorporada>."
            .HelpID = 0
        End With

        'Busca o número de parcelas a descontar de um Adiantamento Salarial para a competência atual
        With R_vLDRComando(38)
            .Nome = "BuscaDescontoAdtoFerias"
            .Descricao = "Retorna caso exista desconto proveniente de um adiantamento salarial das Férias."
            .Sintaxe = "BuscaDescontoAdtoFerias(<NroDias>)"
            .Ajuda = "Retorna o número de parcelas a descontar de um adiantamento salarial para a competência atual. " _
                    & "Caso não exista desconto neste filtro, então retorna zero (0)."
            .HelpID = 0
        End With

        'Busca o número de dias de Licença Prêmio para a competência atual
        With R_vLDRComando(39)
            .Nome = "BuscaLicencaPremio"
            .Descricao = "Retorna caso exista Licença Prêmio na competência atual."
            .Sintaxe = "BuscaLicencaPremio(<NroDias>)"
            .Ajuda = "Retorna o número de dias da Licença Prêmio para a competência atual. " _
                    & "Caso não exista uma programação neste filtro, então retorna zero (0)."
            .HelpID = 0
        End With

        'Apura a quantidade de dias em que houveram os tipos de ocorrências informadas. 
        With R_vLDRComando(40)
            .Nome = "BuscaOcorrenciasPonto"
            .Descricao = "Apura a quantidade de dias em que houveram os tipos de ocorrências informadas."
            .Sintaxe = "BuscaOcorrenciasPonto (""<sLista>""; <NOc>)"
            .Ajuda = "A partir da informação <sLista> "
            .Ajuda &= "é retornado a quantidade de dias dentro de período do ponto em que "
            .Ajuda &= "houveram os ocorrências informadas. "
            .Ajuda &= "No argumento de pesquisa ""<sLista>"" devem ser informados os tipos "
            .Ajuda &= "de ocorrências que se deseja buscar. (Ex.: ""3,6"") A ocorrência ""3"" corresponde aos "
            .Ajuda &= "atrasos e ""6"" corresponde às faltas, podendo ser utilizado no argumento de busca "
            .Ajuda &= "vários tipos de ocorrências, inclusive outros, ou somente um deles. O retorno é atribuído à variável "
            .Ajuda &= "NOc."
            .HelpID = 0
        End With
        'Apura o somatório em minutos das ocorrências informadas
        With R_vLDRComando(41)
            .Nome = "TotalizaOcorrenciasPonto"
            .Descricao = "Apura o somatório em minutos das ocorrências informadas."
            .Sintaxe = "TotalizaOcorrenciasPonto (""<sLista>""; <nTotOcr>)"
            .Ajuda = "A partir da informação <sLista> "
            .Ajuda &= "é retornado o somatório em minutos dentro de período do ponto em que "
            .Ajuda &= "houveram as ocorrências informadas. "
            .Ajuda &= "No argumento de pesquisa ""<sLista>"" devem ser informados os tipos "
            .Ajuda &= "de ocorrências que se deseja buscar. (Ex.: ""3,6"") A ocorrência ""3"" corresponde aos "
            .Ajuda &= "atrasos e ""6"" corresponde às faltas, podendo ser utilizado no argumento de busca "
            .Ajuda &= "vários tipos de ocorrências, inclusive outras, ou somente uma delas. O retorno é atribuído à variável "
            .Ajuda &= "nTotOcr."
            .HelpID = 0
        End With
        'Busca de quantidade de dias (avos) da Licença Prêmio disponíveis para a competência.
        With R_vLDRComando(42)
            .Nome = "BuscaAvosLicencaPremio"
            .Descricao = "Retorna quatro informações da Licença Prêmio na competência atual."
            .Sintaxe = "BuscaAvosLicencaPremio(<DataLP>;<AvosNaoApurados>;<AvosApurados>;<AvosIndenizados>)"
            .Ajuda = "DataLP - Retorna a data do cadastro." & vbCrLf _
                    & "AvosNaoApurados - Retorna o número de avos não apurados da Licença Prêmio para a competência atual. " & vbCrLf _
                    & "AvosApurados - Retorna o número de avos apurados da Licença Prêmio para a competência atual. " & vbCrLf _
                    & "AvosIndenizados - Retorna o número de avos de direito a partir da data do cadastro da Licença Prêmio, conforme aviso prévio. " & vbCrLf _
                    & "Caso não exista uma programação neste filtro, então retorna zero (0)."
            .HelpID = 0
        End With
        'Retorna o número de dias de Licença Prêmio tipo Pecúnia Caso Social na competência atual.
        With R_vLDRComando(43)
            .Nome = "BuscaLicencaPremioCaso11Mensal"
            .Descricao = "Retorna caso exista Licença Prêmio tipo Pecúnia Caso Social na competência atual da Folha Mensal."
            .Sintaxe = "BuscaLicencaPremioCaso11Mensal(<NroDias>)"
            .Ajuda = "Retorna o número de dias da Licença Prêmio tipo Pecúnia Caso Social na competência atual da Folha Mensal." _
                     & " Caso não exista uma programação neste filtro, então retorna zero (0)."
            .HelpID = 0
        End With
        'Rateia o benefício entre os beneficiários.
        With R_vLDRComando(44)
            .Nome = "CalcRatBenef"
            .Descricao = "Rateia o valor informado entre os beneficiários do benefício para fins de decomposição para DIRF/eSocial."
            .Sintaxe = "CalcRatBenef(<IdValor>)"
            .Ajuda = "Divide igualmente o valor informado entre os beneficiários do beneficio calculado pelo comando " _
                    & "CalcBeneficio para a geração do valor correspondente a cada beneficiário que são " _
                    & "informados na DIRF e eSocial. Este comando deve ser usado na mesma regra onde " _
                    & "está a CalcBenefício já que ajusta os valores gerados para decomposição originalmente" _
                    & "gerados pela CalcBeneficio."
            .HelpID = 0
        End With
        'Apura se teve hora extra em todos os dias ocorridos na semana anterior a cada domingo
        With R_vLDRComando(45)
            .Nome = "NroDiasExtras"
            .Descricao = "Apura se teve hora extra em todos os dias ocorridos na semana anterior a cada domingo"
            .Descricao &= " do calendário civil."
            .Sintaxe = "NroDiasExtras(""<sLista>""; <EXT0>;<EXT1>;<EXT2>;<EXT3>;<EXT4>;<EXT5>)"
            .Ajuda = "A partir da informação <sLista> "
            .Ajuda &= "é retornado 1 caso tenha extras em todos os dias ou 0 caso não, na semana anterior "
            .Ajuda &= "a cada domingo do calendário civil."
            .Ajuda &= "No argumento de pesquisa ""<sLista>"" devem ser informados os tipos "
            .Ajuda &= "de ocorrências que se deseja buscar. (Ex.: ""8,12"") A ocorrência ""8"" corresponde as "
            .Ajuda &= "extras diurnas e ""12"" corresponde às extras noturnas, podendo ser utilizado no argumento de busca "
            .Ajuda &= "vários tipos de ocorrências, inclusive outros, ou somente um deles. O retorno é atribuído às variáveis "
            .Ajuda &= "EXTn-Extras Semana n, onde ""n"" é o número da semana dentro do mês."
            .HelpID = 0
        End With

        'Busca o total das parcelas do empréstimo 28-ConsigaLinx pendente para o colaborador
        With R_vLDRComando(46)
            .Nome = "BuscaTotalParcelasConsigaLINX"
            .Descricao = "Retorna para o colaborador o total das parcelas existentes para os contratos de empréstimos consignados ConsigaLinx ainda pendentes,"
            .Descricao &= " a partir da competência calculada."
            .Sintaxe = "BuscaTotalParcelasConsigaLINX(<TotalParcelas>)"
            .Ajuda = "TotalParcelas - Retorna o somatório dos valores das parcelas de todos os contratos. " & vbCrLf _
                    & "Caso não exista um empréstimo neste filtro, então retorna zero (0)."
            .HelpID = 0
        End With

        ' For any CustomID other than the two listed, Nome of command entries 21 to 33 becomes
        ' empty, while description, syntax, help and HelpID stay as set above. For those two codes
        ' the names stay, except 28 to 30, which were already empty.
        If HSIS.CustomID <> "CST0080" And HSIS.CustomID <> "DMS0000" Then
            ' A is Short and the range is inclusive: 13 entries, 21 through 33.
            For A = 21 To 33
                R_vLDRComando(A).Nome = ""
            Next A

        End If

        ' Tabela de Funções
        With R_vLDRFuncao(0)
            .Nome = "Arredonda"
            .Descricao = "Arredonda valores conforme Modo"
            .Sintaxe = "Arredonda ( <modoArred*>; <valor>; [ <param> ] )"
            .Ajuda = "<modoArred>:: 1 - Próximo inteiro, 2 - Trunca decimais, 3 - Padrão, 4 - Arredond. de Líquido, 5 - Ajuste para n decimais"
            .HelpID = 110400001
        End With
        With R_vLDRFuncao(1)
            .Nome = "Busca"
            .Descricao = "Busca valor da Rubrica na Ficha Financeira"
            .Sintaxe = "Busca ( <compet>; tpFolha>; [<CaracFol>];" & vbCrLf & _
                                  "<VigFol>; <rubrica> ;<campo> )"
            ' Each """" inside the literal yields two quote characters, so the help text shows ""
            ' for an empty optional argument.
            .Ajuda = "CaracFol>:: 0 - Normal, 1 - Complementar, 3 - Férias Normais, 4 - Férias Coletivas ou """" - opcional" & vbCrLf & _
                     "<vigFol> deve ser uma data ou """" para buscar só na competência"
            .HelpID = 110400002
        End With
        With R_vLDRFuncao(2)
            .Nome = "BuscaAcm"
            .Descricao = "Busca o acumulado de uma rubrica na Ficha Financeira"
            .Sintaxe = "BuscaAcm ( <dtInicio>; <tpfolha>; [<CaracFol>];" & vbCrLf & _
                                  "<idRub>; <campo>; <nromeses> )"
            .Ajuda = "<CaracFol>:: 0 - Normal, 1 - Complementar, 3 - Férias Normais, 4 - Férias Coletivas ou """" para qualquer"
            .HelpID = 110400003
        End With
        With R_vLDRFuncao(3)
            .Nome = "BuscaUlt"
            .Descricao = "Busca última ocorrência de uma rubrica na Ficha Financeira"
            .Sintaxe = "BuscaUlt ( <idRub>; <campo> )"
            .Ajuda = "<campo>:: 0 - Referência, 1 - Valor"
            .HelpID = 110400004
        End With
        With R_vLDRFuncao(4)
            .Nome = "BuscaVT"
            .Descricao = "Retorna o valor de Vale Transporte do colaborador"
            .Sintaxe = "BuscaVT (<tpVale>; <idPass>; <dtInicio>; <dataFim>; <nroDias> )"
            .Ajuda = "<tpVale> pode ser 0 - ValeTransp. Normal, 1 - ValeTransp. Complementar." & vbCrLf & _
                        "<idPass> identifica o código da linha quando <tpVale> = 1." & vbCrLf & _
                        "<nroDias> pode ser 0 - assume Dias Trabalhados Padrão(RI0058), <nroDias> maior que 0 (zero) - usa este valor para calculo do valor de VT."
            .HelpID = 110400005
        End With
        With R_vLDRFuncao(5)
            .Nome = "CalcData"
            .Descricao = "Calcula uma data a partir de outra"
            .Sintaxe = "CalcData ( <idData>; <intervalo>; <parametro> )"
            .Ajuda = "<parametro> pode ser ""d""  - calcula em dias, ""m""  - calcula em meses ou ""a""  - calcula em anos"
            .HelpID = 110400006
        End With
        With R_vLDRFuncao(6)
            .Nome = "CalcMedia"
            .Descricao = "Calcula média de uma rubrica conforme parametros"
            .Sintaxe = "CalcMedia ( <idRub>; <campo>; [<idMoeda>];" & vbCrLf & _
                                  "<modoMed>; <DataMed>; <nroOcorr>;" & vbCrLf & _
                                  "<div>; <0 | 1>; <0 | 1>; <0 | 1>; <fixaDivisor> )"
            .Ajuda = "<modoMed>:: 0 - últimos n <nroOcorr>, 1 - a partir de <data>, 2 - fér. venc: no per. aquisitivo, 3 - fér. proporcionais, 4 - fér. venc: todos per. aquisitivo" & vbCrLf & _
                     "<fixaDivisor> pode ser 1, 2 ou 3, <fixaDivisor> igual a 3 utiliza o parâmetro 43 do Cadastro de Opções do módulo de Remuneração, " & _
                     "no restante funciona da mesma forma como o parâmetro <fixaDivisor> igual a 2. "

            .HelpID = 110400007
        End With
        With R_vLDRFuncao(7)
            .Nome = "CampoDeUsuario"
            .Descricao = "Retorna valor da Extensão do Cadastro <nrocampo>"
            .Sintaxe = "CampoDeUsuario ( <nrocampo> )"
            .HelpID = 110400008
        End With
        With R_vLDRFuncao(8)
            .Nome = "Data"
            .Descricao = "Converte uma constante em data"
            .Sintaxe = "Data ( [""dd/mm/aaaa""] )"
            .Ajuda = "Converte uma constante em data. Se argumento for omitido retorna a data do Sistema Operacional"
            .HelpID = 110400009
        End With
        With R_vLDRFuncao(9)
            .Nome = "DataTransferencia"
            .Descricao = "Retorna a Data do Movim. Ident p/ <tipoMovim>"
            .Sintaxe = "DataTransferencia ( <""tipoMovim""> )"
            .HelpID = 110400011
        End With
        With R_vLDRFuncao(10)
            .Nome = "DataUltimaAltSalarial()"
            .Descricao = "Busca a data da última alteração salarial"
            .Sintaxe = "DataUltimaAltSalarial( )"
            .HelpID = 110400048
        End With
        With R_vLDRFuncao(11)
            .Nome = "DataUltimoAfastamento"
            .Descricao = "Busca a data do último afastamento"
            .Sintaxe = "DataUltimoAfastamento( [ <""TipoAfast""> ] )"
            .Ajuda = "Se <TipoAfast>=""99"" devolve a data de retorno"
            .HelpID = 110400047
        End With
        With R_vLDRFuncao(12)
            .Nome = "DataUltimoDissidio"
            .Descricao = "Busca a data do último dissídio"
            .Sintaxe = "DataUltimoDissidio()"
            .HelpID = 110400010
        End With
        With R_vLDRFuncao(13)
            .Nome = "DiaDaSemana"
            .Descricao = "Retorna o mnemônico para o dia da semana"
            .Sintaxe = "DiaDaSemana ( <dtData> )"
            .Ajuda = "Retorna DOM, SEG, TER, etc."
            .HelpID = 110400013
        End With
        With R_vLDRFuncao(14)
            .Nome = "DiasAfastados"
            .Descricao = "Calcula o número de dias afastados no intervalo dado"
            .Sintaxe = "DiasAfastados ( <dtInicio>; <dtFim>; <modo> )"
            .Ajuda = "<modo> :: 0 - qualquer afastamento, 1 - apenas para os tipificados"
            .HelpID = 110400012
        End With
        With R_vLDRFuncao(15)
            .Nome = "DiasAfastadosEspeciais"
            .Descricao = "Calcula o número de dias afastados no intervalo dado a partir do histórico"
            .Sintaxe = "DiasAfastadosEspeciais ( <dtInicio>; <dtFim>; ""< TipoAfast >"" )"
            ' Ajuda is set to an empty string here, unlike entries that omit it and keep Nothing.
            .Ajuda = ""
            .HelpID = 110400049
        End With
        With R_vLDRFuncao(16)
            .Nome = "DiasCalendario"
            .Descricao = "Calcula nro. de dias do tipo <param> no calendário"
            .Sintaxe = "DiasCalendario(<idVarData>; <idVarData>; <param>)"
            .Ajuda = "0 - dias normais trabalhados" & vbCrLf & _
                        "1 - dias de Descanso Semanal Remunerado (DSR)" & vbCrLf & _
                        "2 - dias Feriados (FER)" & vbCrLf & _
                        "3 - dias de Jornada Compensada (JCP)"
            .HelpID = 110400014
        End With
        With R_vLDRFuncao(17)
            .Nome = "DiasLicMatAno"
            .Descricao = "Dias de Licença Maternidade no Ano"
            .Sintaxe = "DiasLicMatAno ( <idData> )"
            .HelpID = 110400015
        End With
        With R_vLDRFuncao(18)
            .Nome = "DifData"
            .Descricao = "Retorna a diferença entre duas datas"
            .Sintaxe = "DifData ( <idData>; <idData>; <parametro> )"
            .Ajuda = "<parametro> pode ser ""d""  - calcula em dias, ""m""  - calcula em meses ou ""a""  - calcula em anos"
            .HelpID = 110400016
        End With
        With R_vLDRFuncao(19)
            .Nome = "Divide"
            .Descricao = "Divide <operando1> por <operando2> "
            .Sintaxe = "Divide( <operando1> ; <operando2>)"
            .Ajuda = "Obsoleta. Use <expressão aritmética>"
            ' Divide, Multiplica, Soma and Subtrai all carry HelpID 0 and help text pointing to
            ' arithmetic expressions instead.
            .HelpID = 0
        End With
        With R_vLDRFuncao(20)
            .Nome = "Enquadra"
            .Descricao = "Enquadra o vlrBase na Tabela <idTab>"
            .Sintaxe = "Enquadra (""idTab""; <data>; <modoEnq>; <vlrEnq>; <vlrBase> )"
            .Ajuda = "<modoEnq> pode ser 0 - Busca a última ( < ou = ) a data, 1 - Busca exatamente esta data"
            .HelpID = 110400017
        End With
        With R_vLDRFuncao(21)
            .Nome = "IndEconomico"
            .Descricao = "Retorna o Indicador Economico da data"
            .Sintaxe = "IndEconomico(""Indicador""; <data_ref>; <0 | 1> )"
            .HelpID = 110400018
        End With
        With R_vLDRFuncao(22)
            .Nome = "MontaData"
            .Descricao = "Monta uma data apartir dos componentes"
            .Sintaxe = "MontaData ( <idDia>; <idMes>; <idAno> )"
            .HelpID = 110400019
        End With
        With R_vLDRFuncao(23)
            .Nome = "NroPontosBeneficio"
            .Descricao = "Retorna número de pontos do benefício"
            .Sintaxe = "NroPontosBeneficio(<""codBnf"">)"
            .HelpID = 110400046
        End With
        With R_vLDRFuncao(24)
            .Nome = "ParteData"
            .Descricao = "Retorna o D, M ou A conforme parametro"
            .Sintaxe = "ParteData(<idData>; <paramData>)"
            .HelpID = 110400020
        End With
        With R_vLDRFuncao(25)
            .Nome = "Multiplica"
            .Descricao = "Multiplica <operando1> por <operando2>"
            .Sintaxe = "mult( <operando1> ; <operando2>)"
            .Ajuda = "Obsoleta. Use <expressão aritmética>"
            .HelpID = 0
        End With
        With R_vLDRFuncao(26)
            .Nome = "Soma"
            .Descricao = "Soma <oprando1> e <operando2>"
            .Sintaxe = "Soma(<operando1> ; <operando2>)"
            .Ajuda = "Obsoleta. Use <expressão aritmética>"
            .HelpID = 0
        End With
        With R_vLDRFuncao(27)
            .Nome = "Subtrai"
            .Descricao = "Subtrai <oprando2> de <operando1>"
            .Sintaxe = "subtrai(<operando1> ; <operando2>)"
            .Ajuda = "Obsoleta. Use <expressão aritmética>"
            .HelpID = 0
        End With
        With R_vLDRFuncao(28)
            .Nome = "TemData"
            .Descricao = "Verifica se o dado contém uma data válida"
            .Sintaxe = "TemData ( <idData> )"
            .Ajuda = "Retorna 0 em caso positivo e 1 em caso contrário"
            .HelpID = 110400021
        End With
        With R_vLDRFuncao(29)
            .Nome = "TemMovimento"
            .Descricao = "Testa se a rubrica <idRub> tem lançamento"
            .Sintaxe = "TemMovimento ( <idRub> )"
            .Ajuda = "Retorna 0 - sem lançamentos, 1 - lancamento gerado e 2 - movimento informado"
            .HelpID = 110400022
        End With
        With R_vLDRFuncao(30)
            .Nome = "Totaliza"
            .Descricao = "Totaliza uma rubrica em certa data"
            .Sintaxe = "Totaliza (<idRub>; <data>; <regime>; <campo> [;<nroMltContr> ; <modoMlt>] )"
            .Ajuda = "<regime> pode ser 0 - Pela Competência, 1 - Pela Data Caixa" & vbCrLf & _
                      "<modoMlt> pode ser 1-outros contratos menos atual, 2-todos os contratos"
            .HelpID = 110400023
        End With
        With R_vLDRFuncao(31)
            .Nome = "UltDiaMes"
            .Descricao = "Retorna o último dia do mês da <idData>"
            .Sintaxe = "UltDiaMes ( <idData> )"
            .HelpID = 110400024
        End With
        With R_vLDRFuncao(32)
            .Nome = "ValorFolhaOrigem"
            .Descricao = "Busca valor na folha original (Complementar)"
            .Sintaxe = "ValorFolhaOrigem (<idRub>; <campo>)"
            .HelpID = 110400025
        End With

        'Motivo da última alteração salarial
        With R_vLDRFuncao(33)
            .Nome = "MotivoUltimaAltSalarial()"
            .Descricao = "Busca o motivo da última alteração salarial"
            .Sintaxe = "MotivoUltimaAltSalarial( )"
            ' Shares HelpID 110400048 with function entry 10.
            .HelpID = 110400048
        End With

        'Retorna os 'n' caracteres mais a esquerda
        With R_vLDRFuncao(34)
            .Nome = "ParteCampo"
            .Descricao = "Retorna os 'n' caracteres mais a esquerda"
            .Sintaxe = "ParteCampo(<idStr>; <idNum>)"
            .Ajuda = "Atribui a uma variável do tipo string os <idNum> caracteres mais a esquerda"
            .HelpID = 0
        End With

        'Retorna o conteúdo do parâmetro global,empresa ou filial informado
        With R_vLDRFuncao(35)
            .Nome = "BuscaParametro"
            .Descricao = "Retorna o conteúdo do parâmetro global,empresa ou filial informado"
            .Sintaxe = "BuscaParametro(<idTipoParametro>; <sCodEmpresa>; <nNroFilial>; <nNroParametro>)"
            .Ajuda = "Conforme o valor informado em <idTipoParametro> que pode ser 0-Global, 1-Empresa"
            .Ajuda &= " ou 2-Filial, é buscado o parâmetro global, empresa ou filial apontado pelo"
            .Ajuda &= " número informado em <nNroParametro>)"
            .HelpID = 0
        End With

        'Converte o texto para número
        With R_vLDRFuncao(36)
            .Nome = "ConverteTextoNumero"
            .Descricao = "Converte para valor numérico o valor da variável do tipo string"
            .Sintaxe = "ConverteTextoNumero(<idStr>)"
            .Ajuda = "Atribui a uma variável do tipo numérica o valor contido em <idStr>,"
            .Ajuda &= " caso o conteúdo não seja numérico o resultado da conversão será zero."
            .HelpID = 0
        End With

        'Retorna os 'n' caracteres definidos pelo início e comprimento
        With R_vLDRFuncao(37)
            .Nome = "ParteCampoDefinido"
            .Descricao = "Retorna os 'n' caracteres definidos pelo início e comprimento"
            .Sintaxe = "ParteCampoDefinido(<idStr>; <idInicio> ;<idCompr>)"
            .Ajuda = "Atribui a uma variável do tipo string os <idCompr> caracteres definidos"
            .Ajuda &= " a partir do <idInicio>."
            .HelpID = 0
        End With

        'Retorna o valor de Vale Transporte do fornecedor informado do colaborador
        With R_vLDRFuncao(38)
            .Nome = "BuscaVTFornecedor"
            .Descricao = "Retorna o valor de Vale Transporte do colaborador conforme o forncedor informado"
            .Sintaxe = "BuscaVTFornecedor (<tpVale>; <idPass>; <dtInicio>; <dataFim>; <nroDias>; <CodFornecedor> )"
            ' Each help piece except the last ends with vbCrLf, so the four pieces display on
            ' separate lines.
            .Ajuda = "<tpVale> pode ser 0 - ValeTransp. Normal, 1 - ValeTransp. Complementar." & vbCrLf
            .Ajuda &= "<idPass> identifica o código da linha quando <tpVale> = 1." & vbCrLf
            .Ajuda &= "<nroDias> pode ser 0 - assume Dias Trabalhados Padrão(RI0058), <nroDias> maior que 0 (zero) - usa este valor para calculo do valor de VT." & vbCrLf
            .Ajuda &= "Esta função é semelhante à BuscaVT, a diferença é a informação do código do fornecedor na chamada da função."
            .HelpID = 0
        End With

        'Busca quantidade de dias escalados para o colaborador.
        With R_vLDRFuncao(39)
            .Nome = "BuscaDiasEscala"
            .Descricao = "Retorna o número de dias escalados para o colaborador na competência informada."
            .Sintaxe = "BuscaDiasEscala(<Compet>; <idTipoParametro>)"
            .Ajuda = "<Compet> Informe a competência de Busca." & vbCrLf
            .Ajuda &= "<idTipoParametro> que pode ser 0-Mês cheio informado na competência, 1-Conforme competência do ponto."
            .HelpID = 0
        End With

        'Testa se existe Adiantamento de Salário na Folha de Férias informada.
        With R_vLDRFuncao(40)
            .Nome = "TemAdtoFerias"
            .Descricao = "Testa se existe adiantamento de salário na Folha de Férias informada."
            .Sintaxe = "TemAdtoFerias(<compet>)"
            .Ajuda = "Retorna 0 - não possui adiantamento, 1 - possui adiantamento"
            .HelpID = 0
        End With

        'Testa se existe Desconto Adiantamento de Salário na Folha de Férias informada.
        With R_vLDRFuncao(41)
            .Nome = "TemDescontoAdtoFerias"
            .Descricao = "Testa se existe adiantamento de salário na Folha de Férias informada."
            .Sintaxe = "TemDescontoAdtoFerias(<compet>)"
            .Ajuda = "Retorna 0 - não possui desc. adiantamento, 1 - possui desc. adiantamento"
            .HelpID = 0
        End With

        'BuscaParametroSindicato(<sCodSindicato>; <nNroParametro>) --> String
        With R_vLDRFuncao(42)
            .Nome = "BuscaParametroSindicato"
            .Descricao = "Retorna o conteúdo do parâmetro do sindicato e parâmetro informado."
            .Sintaxe = "BuscaParametroSindicato(<sCodSindicato>; <nNroParametro>)"
            .Ajuda = "Conforme o código do sindicato informado em <sCodSindicato> e número do "
            .Ajuda &= " parâmetro em <nNroParametro>, é buscado o conteúdo do parâmetro."
            .HelpID = 0
        End With

        'EnquadraPerc (<modoEnq>; <data>; <vlrEnq>; <nomeTab>; <vlrBase>)
        With R_vLDRFuncao(43)
            .Nome = "EnquadraPerc"
            .Descricao = "Enquadra o vlrBase na Tabela <idTab>"
            .Sintaxe = "EnquadraPerc (""idTab""; <data>; <modoEnq>; <vlrEnq>; <vlrBase> )"
            .Ajuda = "<modoEnq> pode ser 0 - Busca a última ( < ou = ) a data, 1 - Busca exatamente esta data."
            .Ajuda &= " Semelhante à função Enquadra, diferença é o retorno que na função"
            .Ajuda &= " EnquadraPerc é o percentual do enquadramento."
            .HelpID = 0
        End With

        'TotalizaPequenasAusencias ( <dtInicio>; <dtFim>; "<ListaTipoAfast>")
        With R_vLDRFuncao(44)
            .Nome = "TotalizaPequenasAusencias"
            .Descricao = "Totaliza em horas a partir do histórico de afastamentos, os pequenos afastamentos/ausências informados na lista de afastamentos."
            .Sintaxe = "TotalizaPequenasAusencias ( <dtInicio>; <dtFim>; ""<ListaTipoAfast>"")"
            .Ajuda = "Nos parâmetros <dtInicio> e <dtFim> deve ser informado o intervalo de pesquisa,"
            .Ajuda &= " e no parâmetro ""<ListaTipoAfast>"" deve ser informado, a lista de tipos de afastamentos"
            .Ajuda &= " que serão alvo da pesquisa devendo ser isolada por aspas."
            ' Doubled quotes around 50,51,52 produce a quoted list in the displayed example.
            .Ajuda &= " Ex.: TotalizaPequenasAusencias ( RI0040; RI0049; ""50,51,52"")."
            .Ajuda &= " A lista não tem limite de tipos de afastamentos e como se trata de uma função,"
            .Ajuda &= " esta deve ser atribuída a uma variável numérica."
            .HelpID = 0
        End With

        'BuscaNotaAvaliacao(<Edição>; <Tipo da avaliação>) --> Numérica
        With R_vLDRFuncao(45)
            .Nome = "BuscaNotaAvaliacao"
            .Descricao = "Busca nota da avaliação do colaborador, a partir dos parâmetros informados."
            .Sintaxe = "BuscaNotaAvaliacao ( <Edicao>; <TipoAvaliacao>;)"
            .Ajuda = "No parâmetro <Edicao> deve ser informada a edição correspondente a avaliação,"
            .Ajuda &= " e no parâmetro <TipoAvaliacao> deve ser informado o tipo de avaliação, "
            .Ajuda &= " sendo 1-Competências ou 2-Metas."
            .Ajuda &= " Ex.: BuscaNotaAvaliacao ( ""2018""; 2; )."
            .HelpID = 0
        End With

        'AtualizaStatusParcelasConsigaLinx(<Status>; <StatusNotif>; <PercentDesconto>)
        With R_vLDRFuncao(46)
            .Nome = "AtualizaStatusParcelasConsigaLinx"
            .Descricao = "Atualiza o status das parcelas do empréstimo ConsigaLinx de acordo com os parâmetros."
            .Sintaxe = "AtualizaStatusParcelasConsigaLinx (<Status>;<StatusNotif>;<PercentDesconto>)"
            ' vbCrLf & vbCrLf pairs put a blank line between the descriptions of the three
            ' parameters, and single vbCrLf separators put each status option on its own line.
            .Ajuda = "No parâmetro <Status> deve ser informado o tipo correspondente à inclusão ou não inclusão das parcelas na folha. " & vbCrLf _
                    & " 1-Descontado" & vbCrLf _
                    & " 2-Descontado Parcialmente" & vbCrLf _
                    & " 3-Não Descontado." & vbCrLf & vbCrLf _
                    & "No parâmetro <StatusNotif> deve ser informado o tipo correspondente à notificação quando NÃO houver desconto na folha." & vbCrLf _
                    & " Obs.: O ConsigaLinx apenas será notificado em caso de parcela NÃO descontada ou descontada parcialmente, conforme o parametro <Status>. Nestas condições, o colaborador será cobrado por outros meios. " & vbCrLf & vbCrLf _
                    & " 0-Não notifica" & vbCrLf _
                    & " 2-Não pagou salário" & vbCrLf _
                    & " 3-Desligado" & vbCrLf _
                    & " 4-Margem Excedida" & vbCrLf _
                    & " 5-Outros motivos" & vbCrLf _
                    & " 6-Afastado" & vbCrLf _
                    & " 7-Falecido" & vbCrLf & vbCrLf _
                    & "No parâmetro <PercentDesconto> deve ser informado o percentual de desconto (0 a 100)."
            .HelpID = 0
        End With

        'DataUltimoFinalFerias()
        With R_vLDRFuncao(47)
            .Nome = "DataUltimoFinalFerias"
            .Descricao = "Busca a data de final de gozo das últimas férias."
            .Sintaxe = "DataUltimoFinalFerias()"
            .HelpID = 0
        End With

        'DataRetornoUltimoAfastamento
        With R_vLDRFuncao(48)
            .Nome = "DataRetornoUltimoAfastamento"
            .Descricao = "Busca a data de retorno do último afastamento"
            .Sintaxe = "DataRetornoUltimoAfastamento( [ <""TipoAfast""> ] )"
            .HelpID = 0
        End With

        ' Tabela de Dados
        With R_vLDRDados(0)
            .Nome = "expressão"
            .Descricao = "Expressão aritmética"
            .Sintaxe = "{ <operando1> <opArit> <operando2> [ [ <opArit*> <oper3> ] ...] }"
            .Ajuda = "As chaves {} são parte da sintaxe da expressão" & vbCrLf & _
                        "A expressão é avaliada da esquerda para a direita"
            .HelpID = 110400042
        End With
        ' The syntax string lists the four operators separated by spaces, with a space at each
        ' end; neither this entry nor entry 2 assigns a HelpID, so both keep 0.
        With R_vLDRDados(1)
            .Nome = "OperadorAritmetico"
            .Descricao = "Operadores aritméticos"
            .Sintaxe = " + - * \ "
            .Ajuda = "Todos os operadores tem a mesma precedência"
        End With
        With R_vLDRDados(2)
            .Nome = "Identificador"
            .Descricao = "Identificadores"
            .Sintaxe = "Variável, Reg. Interno, Reg. Global, Rubrica, Constante"
            .Ajuda = "Rubrica é sempre numérico"
        End With
    End Sub

End Module
