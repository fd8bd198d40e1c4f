' Stand-in for CRLDR80.CREditorLDR (the maker's LDR rule store and translator, COM): keeps rules in REM_REGRA /
' REM_REGRA_FONTE through the program's ADODB connection. The translator is a plain one that checks the blocks
' (Se / Caso / Exec ... Fim) and builds a numbered listing as object text; it is not the LDR compiler.
Namespace CRLDR80

    Public Enum crEnumModoMontaSet
        crNormal = 0
        CR_PESQ_EDIT = 1
        CR_PESQ_INI_SEQ = 2
    End Enum

    Public Class CREditorLDR
        Public CR_aCodRegra As String = ""
        Public CR_aDescricao As String = ""
        Public CR_aHeader As String = ""
        Public CR_aFonte As String = ""
        Public CR_aTipo As Short
        ''' <summary>0 = ok.</summary>
        Public CR_oRetorno As Short
        Public CR_iRSDLigado As Boolean
        ''' <summary>Line of the source where CR_Traduz found the first error (0 = none), and its text.</summary>
        Public CR_iNroLinErro As Short
        Public CR_aMsgErro As String = ""

        Private ReadOnly cn As ADODB.Connection
        Private codSeq As String            ' the rule the sequence (CR_PESQ_INI_SEQ, CR_LeProximo) stands on
        Private ReadOnly achados As New List(Of String)
        Private Const SelRegra = "SELECT r.regCodRegra, r.regDenominacao, r.regTipo, f.regHeader, f.regFonte " &
            "FROM REM_REGRA r LEFT JOIN REM_REGRA_FONTE f ON f.regCodRegra = r.regCodRegra "
        Private Shared ReadOnly Blocos As String() = {"Se", "Caso", "Exec"}

        Public Sub New(conexao As ADODB.Connection)
            cn = conexao
        End Sub

        ''' <summary>crNormal: CR_oRetorno 1 when REM_REGRA is empty and REGRAS has rows (to convert).
        ''' CR_PESQ_EDIT: loads CR_aCodRegra. CR_PESQ_INI_SEQ: loads the first rule by code. 1 = none.</summary>
        Public Sub CR_MontaSet(modo As crEnumModoMontaSet)
            Select Case modo
                Case crEnumModoMontaSet.crNormal
                    CR_oRetorno = If(Conta("REM_REGRA") = 0 AndAlso Conta("REGRAS") > 0, 1S, 0S)
                Case crEnumModoMontaSet.CR_PESQ_EDIT
                    Carrega(cn.Execute(SelRegra & "WHERE r.regCodRegra = @p0", CR_aCodRegra))
                Case crEnumModoMontaSet.CR_PESQ_INI_SEQ
                    Carrega(cn.Execute(SelRegra & "ORDER BY r.regCodRegra LIMIT 1"))
                    codSeq = If(CR_oRetorno = 0, CR_aCodRegra, Nothing)
            End Select
        End Sub

        ''' <summary>Loads the rule after the sequence's current one; CR_oRetorno 1 past the last.</summary>
        Public Sub CR_LeProximo()
            Carrega(cn.Execute(SelRegra & "WHERE r.regCodRegra > @p0 ORDER BY r.regCodRegra LIMIT 1", codSeq))
            codSeq = If(CR_oRetorno = 0, CR_aCodRegra, Nothing)
        End Sub

        Public Sub CR_FechaSet()
            codSeq = Nothing
        End Sub

        Private Sub Carrega(rs As ADODB.Recordset)
            CR_oRetorno = 1
            If rs.EOF Then Return
            CR_aCodRegra = Trim("" & rs.Fields("regCodRegra").Value)
            CR_aDescricao = "" & rs.Fields("regDenominacao").Value
            CR_aTipo = CShort(rs.Fields("regTipo").Value)
            CR_aHeader = "" & rs.Fields("regHeader").Value
            CR_aFonte = "" & rs.Fields("regFonte").Value
            CR_oRetorno = 0
        End Sub

        Private Function Conta(tabela As String) As Integer
            Return CInt(cn.Execute("SELECT COUNT(*) AS n FROM " & tabela).Fields("n").Value)
        End Function

        ''' <summary>Stores the current fields: a new code inserts the rule, a known one is replaced (its object
        ''' text stays until the next translation).</summary>
        Public Sub CR_Salva(modo As Short)
            CR_oRetorno = 1
            cn.Execute("INSERT INTO REM_REGRA (regCodRegra, regDenominacao, regTipo) VALUES (@p0, @p1, @p2) " &
                       "ON CONFLICT (regCodRegra) DO UPDATE SET regDenominacao = EXCLUDED.regDenominacao, regTipo = EXCLUDED.regTipo; " &
                       "INSERT INTO REM_REGRA_FONTE (regCodRegra, regHeader, regFonte) VALUES (@p0, @p3, @p4) " &
                       "ON CONFLICT (regCodRegra) DO UPDATE SET regHeader = EXCLUDED.regHeader, regFonte = EXCLUDED.regFonte",
                       CR_aCodRegra, CR_aDescricao, CR_aTipo, CR_aHeader, CR_aFonte)
            CR_oRetorno = 0
        End Sub

        ''' <summary>Deletes rule CR_aCodRegra and its source; CR_oRetorno 1 when not found.</summary>
        Public Sub CR_Exclui()
            CR_oRetorno = 1
            If cn.Execute("WITH f AS (DELETE FROM REM_REGRA_FONTE WHERE regCodRegra = @p0) " &
                          "DELETE FROM REM_REGRA WHERE regCodRegra = @p0 RETURNING regCodRegra", CR_aCodRegra).EOF Then Return
            CR_oRetorno = 0
        End Sub

        ''' <summary>Translates the current fields: every Se / Caso / Exec block (first word of a line) must be closed by
        ''' a line starting with Fim. On success CR_oRetorno 0 and the object text is stored when the rule exists;
        ''' on error CR_oRetorno 1, CR_iNroLinErro and CR_aMsgErro.</summary>
        Public Sub CR_Traduz()
            CR_oRetorno = 1 : CR_iNroLinErro = 0 : CR_aMsgErro = ""
            If String.IsNullOrWhiteSpace(CR_aFonte) Then Falha(1, "Regra sem texto fonte") : Return
            Dim obj As New Text.StringBuilder("; Regra " & CR_aCodRegra & " - " & CR_aDescricao & vbCrLf)
            Dim n = 0
            For Each linha In Linhas(CR_aHeader)
                If linha.Trim() <> "" Then n += 1 : obj.AppendLine("H" & n.ToString("000") & "   " & linha.Trim())
            Next
            Dim abertos As New List(Of KeyValuePair(Of String, Integer))   ' open blocks: keyword, line
            Dim fonte = Linhas(CR_aFonte)
            For i = 1 To fonte.Length
                Dim texto = fonte(i - 1).Trim()
                If texto = "" Then Continue For
                Dim palavra = texto.Split(" "c, ControlChars.Tab, "("c)(0)
                If String.Equals(palavra, "Fim", StringComparison.OrdinalIgnoreCase) Then
                    If abertos.Count = 0 Then Falha(i, "'Fim' sem bloco aberto") : Return
                    abertos.RemoveAt(abertos.Count - 1)
                End If
                obj.AppendLine(i.ToString("0000") & " " & abertos.Count & " " & texto)
                Dim bloco = Array.Find(Blocos, Function(b) String.Equals(b, palavra, StringComparison.OrdinalIgnoreCase))
                If bloco IsNot Nothing Then abertos.Add(New KeyValuePair(Of String, Integer)(bloco, i))
            Next
            If abertos.Count > 0 Then Falha(abertos(0).Value, "Bloco '" & abertos(0).Key & "' sem 'Fim'") : Return
            cn.Execute("UPDATE REM_REGRA_FONTE SET regObjeto = @p1 WHERE regCodRegra = @p0", CR_aCodRegra, obj.ToString())
            CR_oRetorno = 0
        End Sub

        Private Sub Falha(linha As Integer, mensagem As String)
            CR_iNroLinErro = CShort(linha)
            CR_aMsgErro = mensagem
        End Sub

        Private Shared Function Linhas(texto As String) As String()
            Return Split(Replace("" & texto, vbCrLf, vbLf), vbLf)
        End Function

        Public Function CR_CalcNroRegs() As Integer
            Return Conta("REM_REGRA")
        End Function

        ''' <summary>Count of rules whose source holds texto (any case); the items are read by CR_GetItemPesquisa.</summary>
        Public Function CR_Pesquisa(texto As String) As Short
            achados.Clear()
            Dim rs = cn.Execute("SELECT r.regCodRegra, r.regDenominacao FROM REM_REGRA r JOIN REM_REGRA_FONTE f " &
                                "ON f.regCodRegra = r.regCodRegra WHERE strpos(lower(f.regFonte), lower(@p0)) > 0 ORDER BY r.regCodRegra", texto)
            Do Until rs.EOF
                achados.Add(Trim("" & rs.Fields("regCodRegra").Value) & " - " & rs.Fields("regDenominacao").Value)
                rs.MoveNext()
            Loop
            Return CShort(achados.Count)
        End Function

        ''' <summary>Item i (1-based) of the last CR_Pesquisa: "R012 - Desconto".</summary>
        Public Function CR_GetItemPesquisa(i As Short) As String
            Return achados(i - 1)
        End Function

        ''' <summary>Shows, in a modal window, the stored object text of rule codigo (codes are kept in upper case).</summary>
        Public Sub CR_ShowAssembly(codigo As String)
            Dim rs = cn.Execute("SELECT regObjeto FROM REM_REGRA_FONTE WHERE regCodRegra = @p0", UCase(codigo))
            Dim texto = If(rs.EOF, "", "" & rs.Fields("regObjeto").Value)
            If texto = "" Then
                MsgBox("A regra " & codigo & " ainda não foi traduzida.", MsgBoxStyle.Information, "Código Objeto")
                Return
            End If
            Using janela = CRResMgr80.JanelaTexto("Código Objeto - Regra " & codigo, texto)
                janela.ShowDialog()
            End Using
        End Sub
    End Class

End Namespace
