Imports System.Configuration

''' <summary>
''' Dados da sessão (HSIS) e início do módulo a partir da linha de comando do Menu Principal.
''' </summary>
Module CR77LibLogin

    Public Class TD_HSIS
        Public VERSAO As String = ""
        Public UsrNome As String = ""
        Public UsrNivel As Short
        Public UsrNomeNivel As String = ""
        Public UsrPrivilegioNivel As String = ""
        Public NroEstacao As Short
        Public NroModulo As Short = 76
        Public CodEmpresa As String = ""
        Public CustomID As String = ""
        Public DiretorioTemp As String = ""
        Public Drive As String = ""
        Public HelpFile As String = ""
        Public BDClasse As String = "ADODB"
        Public BDCnxString As String = ""
        Public BDConexao As ADODB.Connection
    End Class

    Public HSIS As New TD_HSIS
    Public oLogin As New CRLgnMgr80.CRLogin

    ''' <summary>
    ''' Abre a sessão: a linha de comando traz usuário, estação e empresa ("ADMIN 1 000"); as
    ''' configurações do programa trazem o banco e os limites de bloqueio. Devolve False, depois
    ''' de dizer o motivo, para uma segunda cópia do módulo, uma linha de comando incompleta ou
    ''' uma conexão que falha.
    ''' </summary>
    Public Function CR_f77Inicializa(ByVal pPrevInstance As Boolean, ByVal pComando As String, ByVal pNroModulo As Short) As Boolean
        Dim vArgs() As String = Split(Trim(pComando), " ")

        If pPrevInstance Then
            oErr.CR_Msg(82, vbExclamation, "Inicialização")
            Exit Function
        End If
        If UBound(vArgs) <> 2 OrElse Not IsNumeric(vArgs(1)) Then
            oErr.CR_Msg(76, vbCritical, "Inicialização")
            Exit Function
        End If

        With HSIS
            .NroModulo = pNroModulo
            .UsrNome = UCase(vArgs(0))
            .NroEstacao = CShort(vArgs(1))
            .CodEmpresa = vArgs(2)
            .VERSAO = LeConfig("Versao", "777")
            .CustomID = LeConfig("CustomID", "")
            .DiretorioTemp = System.IO.Path.GetTempPath()
            .Drive = Left(My.Application.Info.DirectoryPath, 2)
            .BDCnxString = ConfigurationManager.ConnectionStrings("LDR").ConnectionString
            On Error GoTo SemConexao
            .BDConexao = New ADODB.Connection
            .BDConexao.Open(.BDCnxString)
            On Error GoTo 0

            Dim rs As ADODB.Recordset = .BDConexao.Execute("SELECT susNivel, susNomeNivel, susPrivilegioNivel FROM SEG_USUARIO WHERE susCodUsuario = @p0", .UsrNome)
            If Not rs.EOF Then
                .UsrNivel = rs.Fields("susNivel").Value
                .UsrNomeNivel = "" & rs.Fields("susNomeNivel").Value
                .UsrPrivilegioNivel = "" & rs.Fields("susPrivilegioNivel").Value
            End If
        End With

        oAudit.CR_aUserID = HSIS.UsrNome
        oAudit.CR_aCodEmpresa = HSIS.CodEmpresa
        I_TempoMaxInatividade = CShort(LeConfig("TempoMaxInatividade", "0"))
        I_RestricaoHorario = CShort(LeConfig("RestricaoHorario", "0"))
        CR_f77Inicializa = True
        Exit Function

SemConexao:
        oErr.CR_ExibeErros(77, oErr.CR_Texto(77) & vbCrLf & Err.Description, vbCritical, "Inicialização", 0)
    End Function

    ''' <summary>
    ''' Verificação de atualização do módulo: 0 = em dia, 1 = há atualização opcional, outros
    ''' valores impedem o início. Não há servidor de atualizações aqui, então o módulo está em dia.
    ''' </summary>
    Public Function CR_f77VerificaAtualizacao() As Short
        CR_f77VerificaAtualizacao = 0
    End Function

End Module
