Imports System.Configuration

''' <summary>
''' Objetos e rotinas comuns dos módulos: mensagens, auditoria, progresso, privilégios e as
''' variáveis de bloqueio por inatividade ou horário restrito.
''' </summary>
Module CR77Lib

    Public oErr As New CRErros
    Public oAudit As New CRAuditoria
    Public oModObj As New CRModObj
    Public oProgresso As New CRProgresso
    Public oRegistry As New CRRegMgr80.CRRegistry

    Public gVersaoLicenca As String = ""

    ' Processos em andamento (editor aberto, geração) e cancelamento do processo corrente
    Public I_ProcGeracaoAtivo As Short
    Public I_iProcessoCancelado As Short

    ' Bloqueio do módulo por inatividade ou restrição de horário
    Public I_ModBloqInatRestAcesso As Boolean
    Public I_TempoAnterior As Integer
    Public I_RestricaoHorario As Short
    Public I_TempoMaxInatividade As Short

    ''' <summary>
    ''' F1 em qualquer ponto do formulário abre o tópico de ajuda do formulário.
    ''' </summary>
    Public Sub setaHelpContextID(ByVal pForm As VBLibrary.VB6Form)
        pForm.KeyPreview = True
        AddHandler pForm.KeyDown, AddressOf sTeclaAjuda
    End Sub

    Private Sub sTeclaAjuda(ByVal sender As Object, ByVal e As KeyEventArgs)
        If e.KeyCode = Keys.F1 Then
            HtmlHelp(sender.hWnd, HSIS.HelpFile, 15, sender.HelpContextID)
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Privilégios: um caractere por privilégio, na posição do seu valor, "S" = concedido.
    ''' No modo 0 o usuário é avisado da recusa.
    ''' </summary>
    Public Function CR_f76ChecaUsrPriv(ByVal pPrivilegios As String, ByVal pPrivilegio As CRSegMgr80.crEnumPrivilegios, ByVal pModo As Short) As Boolean
        CR_f76ChecaUsrPriv = (UCase(Mid(pPrivilegios, pPrivilegio, 1)) = "S")
        If Not CR_f76ChecaUsrPriv And pModo = 0 Then
            oErr.CR_Msg(81, vbExclamation, "Privilégio")
        End If
    End Function

    ''' <summary>
    ''' Versão do módulo: a geração (HSIS.VERSAO) seguida da versão do programa.
    ''' </summary>
    Public Sub VersaoAtualModulos()
        gVersaoLicenca = HSIS.VERSAO & "." & My.Application.Info.Version.ToString(2)
    End Sub

    Friend Function LeConfig(ByVal pChave As String, ByVal pPadrao As String) As String
        LeConfig = ConfigurationManager.AppSettings(pChave)
        If LeConfig Is Nothing Then LeConfig = pPadrao
    End Function

End Module

''' <summary>
''' Tabela de mensagens do módulo e exibição de erros.
''' </summary>
Public Class CRErros

    Public Function CR_Texto(ByVal pNro As Integer) As String
        Select Case pNro
            Case 67 : CR_Texto = "Regra não encontrada."
            Case 72 : CR_Texto = "O código da rubrica deve ser numérico."
            Case 74 : CR_Texto = "Limite de 32 variáveis por regra atingido."
            Case 76 : CR_Texto = "O módulo deve ser iniciado pelo Menu Principal (usuário, estação e empresa)."
            Case 77 : CR_Texto = "Não foi possível conectar ao banco de dados."
            Case 78 : CR_Texto = "Confirma o encerramento do Gerenciador de Regras?"
            Case 79 : CR_Texto = "Nome de variável inválido: deve começar com uma letra e conter apenas letras e dígitos."
            Case 80 : CR_Texto = "VAR é palavra reservada e não pode ser nome de variável."
            Case 81 : CR_Texto = "Usuário sem privilégio para esta operação."
            Case 82 : CR_Texto = "O Gerenciador de Regras já está em execução."
            Case 83 : CR_Texto = "Informe o código da regra."
            Case 84 : CR_Texto = "Informe a denominação da regra."
            Case 85 : CR_Texto = "Já existe uma regra com este código."
            Case 86 : CR_Texto = "Confirma a exclusão da regra?"
            Case 88 : CR_Texto = "Regra traduzida com sucesso."
            Case 89 : CR_Texto = "A regra já existe. Deseja substituí-la?"
            Case 90 : CR_Texto = "A regra foi alterada. Deseja salvá-la?"
            Case 91 : CR_Texto = "Confirma a exclusão da rubrica?"
            Case 92 : CR_Texto = "Confirma a exclusão da variável?"
            Case 93 : CR_Texto = "Rubrica não cadastrada."
            Case 94 : CR_Texto = "Não há regras a processar."
            Case 97 : CR_Texto = "A regra não foi traduzida. Deseja traduzi-la?"
            Case 448 : CR_Texto = "Variável já declarada."
            Case 708 : CR_Texto = "Registrador global já declarado."
            Case 709 : CR_Texto = "Selecione um registrador global."
            Case 710 : CR_Texto = "Selecione o tipo do registrador."
            Case 711 : CR_Texto = "Confirma a exclusão do registrador global?"
            Case Else : CR_Texto = "Mensagem " & pNro
        End Select
    End Function

    ''' <summary>
    ''' Exibe a mensagem pNro da tabela e devolve a resposta do usuário.
    ''' </summary>
    Public Function CR_Msg(ByVal pNro As Integer, ByVal pEstilo As Integer, ByVal pTitulo As String) As MsgBoxResult
        CR_Msg = MsgBox(CR_Texto(pNro), pEstilo, pTitulo)
    End Function

    ''' <summary>
    ''' Exibe um erro: a descrição dada ou, sem ela, o texto da tabela.
    ''' </summary>
    Public Function CR_ExibeErros(ByVal pNro As Integer, ByVal pDescricao As String, ByVal pEstilo As Integer, ByVal pTitulo As String, ByVal pModo As Short) As Short
        If pDescricao = "" Then pDescricao = CR_Texto(pNro)
        CR_ExibeErros = MsgBox(pDescricao, pEstilo, pTitulo)
    End Function

    ''' <summary>
    ''' Erro ocorrido num processo: registrado na auditoria e exibido com o seu número.
    ''' </summary>
    Public Sub CR_TrataErros(ByVal pNro As Integer, ByVal pDescricao As String, ByVal pModo As Integer, ByVal pTitulo As String)
        oAudit.CR_Registra("Erro " & pNro & " em " & pTitulo & ": " & pDescricao)
        MsgBox("Erro " & pNro & ": " & pDescricao, vbCritical, pTitulo)
    End Sub

End Class

''' <summary>
''' Trilha de auditoria (tabela AUDITORIA).
''' </summary>
Public Class CRAuditoria

    Public CR_aUserID As String = ""
    Public CR_aCodEmpresa As String = ""

    Public Function CR_Registra(ByVal pTexto As String) As Boolean
        On Error GoTo Falha
        HSIS.BDConexao.Execute("INSERT INTO AUDITORIA (audData, audUsuario, audCodEmpresa, audTexto) VALUES (@p0, @p1, @p2, @p3)", _
                               Now, CR_aUserID, CR_aCodEmpresa, Left(pTexto, 255))
        CR_Registra = True
Falha:
    End Function

End Class

''' <summary>
''' Objeto do módulo: estação e empresa correntes, cadastros e restrição de horário.
''' </summary>
Public Class CRModObj

    Public CR_NroWSAtual As Short
    Public CR_CodEmpresa As String = ""

    Public Function CR_fExisteRubrica(ByVal pCodEmpresa As String, ByVal pCodRubrica As String) As Boolean
        Dim rs As ADODB.Recordset
        rs = HSIS.BDConexao.Execute("SELECT rubCodigoRubrica FROM RUBRICA WHERE rubCodEmpresa = @p0 AND rubCodigoRubrica = @p1", pCodEmpresa, Trim(pCodRubrica))
        CR_fExisteRubrica = Not rs.EOF
    End Function

    ''' <summary>
    ''' True dentro do horário restrito das configurações ("22:00-06:00" atravessa a meia-noite).
    ''' </summary>
    Public Function CR_f77VerificaRestrHorario(ByVal pUsuario As String, ByVal pProcAtivo As Short) As Boolean
        Dim vFaixa() As String = Split(LeConfig("HorarioRestrito", ""), "-")
        If UBound(vFaixa) <> 1 Then Return False
        Dim tIni As TimeSpan = TimeSpan.Parse(vFaixa(0))
        Dim tFim As TimeSpan = TimeSpan.Parse(vFaixa(1))
        Dim tAgora As TimeSpan = Now.TimeOfDay
        If tIni <= tFim Then
            Return tAgora >= tIni And tAgora < tFim
        End If
        Return tAgora >= tIni Or tAgora < tFim
    End Function

End Class

''' <summary>
''' Janela de progresso de um processo longo, que o usuário pode interromper quando permitido.
''' </summary>
Public Class CRProgresso

    Public CR_iPermiteInterromper As Boolean
    Public CR_iTituloJanela As String = ""
    Public CR_iTituloProcesso As String = ""

    Private WithEvents frm As Form
    Private lblProcesso As Label
    Private lblTexto As Label
    Private barra As ProgressBar
    Private WithEvents cmdInterrompe As Button
    Private lfCancelado As Boolean

    ''' <summary>
    ''' Atualiza a janela (que se abre na primeira chamada) e devolve True quando o usuário
    ''' pediu a interrupção.
    ''' </summary>
    Public Function CR_SetProgresso(ByVal pTexto As String, ByVal pPercentual As Single) As Boolean
        If frm Is Nothing Then
            lfCancelado = False
            frm = New Form With {.Name = "frmProgresso", .FormBorderStyle = FormBorderStyle.FixedDialog, .ControlBox = False, _
                                 .ClientSize = New Size(360, 120), .StartPosition = FormStartPosition.CenterScreen, .TopMost = True}
            lblProcesso = New Label With {.Location = New Point(12, 10), .Size = New Size(336, 18)}
            lblTexto = New Label With {.Location = New Point(12, 32), .Size = New Size(336, 18)}
            barra = New ProgressBar With {.Location = New Point(12, 56), .Size = New Size(336, 20)}
            cmdInterrompe = New Button With {.Name = "cmdInterrompe", .Text = "&Interrompe", .Location = New Point(264, 86), .Size = New Size(84, 26)}
            frm.Controls.AddRange(New Control() {lblProcesso, lblTexto, barra, cmdInterrompe})
            frm.Show()
        End If
        frm.Text = CR_iTituloJanela
        cmdInterrompe.Visible = CR_iPermiteInterromper
        lblProcesso.Text = CR_iTituloProcesso
        lblTexto.Text = pTexto
        barra.Value = Math.Max(0, Math.Min(100, CInt(pPercentual)))
        Application.DoEvents()
        CR_SetProgresso = lfCancelado
    End Function

    Public Sub CR_Termina()
        If Not frm Is Nothing Then frm.Close()
        frm = Nothing
    End Sub

    Private Sub cmdInterrompe_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdInterrompe.Click
        lfCancelado = True
    End Sub

End Class
