Partial Class f76RegraEditor
    'Descrição: Editor de regras

    'posicao do cursor no texto onde serah inserido
    'o conteudo da area de transferencia
    Private lwtextPos As Integer
    Private lfEdicao As Boolean
    Private lfTraduzido As Boolean
    Private lfInclui As Boolean
    Private lfLoading As Boolean
    Private lfOperOk As Short
    Private lfNegrito As Short
    Private Largura As Single
    Private Altura As Single

    Public Sub setFonte()
        lfEdicao = True
        Call pTbSetEdit(lfEdicao)
        Call pTBSetSalva(lfEdicao)
        lfTraduzido = False
    End Sub

    Private Sub sTamTelaEditor(ByVal pModo As Short)

        On Error Resume Next

        Dim lwValor As String
        lwValor = ""

        With CR77Lib.oRegistry
            .CR_HKEY = CRRegMgr80.crEnumTipoHKEY.CR_HKCU
            .CR_PermanentKey = "SOFTWARE"
            .CR_SubKey = "Mitadex\" & CR77LibLogin.HSIS.VERSAO
            If pModo = 0 Then 'atualiza as variaveis e grava
                'posicao e tamanho
                Largura = Me.Width
                Altura = Me.Height
                lfOperOk = -.CR_GravaValor("Editor", "Largura", Largura)
                lfOperOk = -.CR_GravaValor("Editor", "Altura", Altura)
            Else
                lwValor = .CR_LeValor("Editor", "Largura")
                If lwValor <> "" Then
                    Largura = lwValor
                    If Largura < 8595 Then Largura = 8595
                Else
                    Largura = 8595
                End If
                lwValor = .CR_LeValor("Editor", "Altura")
                If lwValor <> "" Then
                    Altura = lwValor
                    If Altura < 6240 Then Altura = 6240
                Else
                    Altura = 6240
                End If
            End If
        End With
    End Sub

    Private Function fChkStatus() As Boolean
        VBLibrary.VB6Methods.DoEvents6()
        fChkStatus = True
        If Not lfTraduzido Then
            If CR77Lib.oErr.CR_Msg(97, 36, "Aviso") = vbYes Then
                Toolbar_ButtonClick(Toolbar.Buttons.Item("TRADUZ"))
                If oLDR.CR_oRetorno Then
                    fChkStatus = False
                    Exit Function
                End If
            Else
                lfTraduzido = True
            End If
        End If
        If lfEdicao Then
            If CR77Lib.oErr.CR_Msg(90, 36, "Aviso") = vbYes Then
                Call mnuArqsalvar_click()
                If oLDR.CR_oRetorno Then
                    fChkStatus = False
                    Exit Function
                End If
            End If
            lfEdicao = False
            lfInclui = False
        End If
    End Function

    Private Sub sLimpaTela()
        lfLoading = True
        Call pTBSetArq(False)
        Call pTbSetEdit(False)
        lstVar.Clear()
        lstRub.Clear()
        lstGbl.Clear()
        txtCodRegra.Text = ""
        txtNomeRegra.Text = ""
        txtFonte.Text = ""
        R_sNomeRegra = ""
        R_iTipo = 0
        R_fModo = 0
        lblTipo.Caption = ""
        Me.txtFonte.Enabled = False
        lfLoading = False
    End Sub

    Private Sub cmdBusca_click() Handles cmdBusca.Click
        Dim liRetorno As Short

        On Error GoTo TrataErro

        If txtCodRegra.Text = "" Then
            CR77Lib.oErr.CR_Msg(83, vbCritical, "Crítica")
            Exit Sub
        End If
        lfLoading = True
        Me.MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbHourglass
        With oLDR
            .CR_aCodRegra = UCase(txtCodRegra.Text)
            .CR_MontaSet(CRLDR80.crEnumModoMontaSet.CR_PESQ_EDIT)
            liRetorno = .CR_oRetorno
            Select Case liRetorno
                Case 1
                    CR77Lib.oErr.CR_Msg(67, vbCritical, "Abertura")
                Case 0
                    R_sCodRegra = txtCodRegra.Text
                    txtNomeRegra.Text = .CR_aDescricao
                    txtFonte.Text = .CR_aFonte
                    R_iTipo = .CR_aTipo
                    lblTipo.Caption = IIf((.CR_aTipo = 0), "Vinculado", "Independente")
                    Call R_fMontaSimbolos(.CR_aHeader)
                    txtFonte.Enabled = True
                    txtNomeRegra.Enabled = True
                    Call pTBSetArq(True)
                    If txtFonte.Text <> "<vazio>" Or Trim(txtFonte.Text) <> "" Then
                        Call pTbSetEdit(True)
                    End If
                    Me.cmdBusca.Enabled = False
            End Select
        End With
Fim:
        lfLoading = False
        Me.MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbDefault
        Exit Sub

TrataErro:
        liRetorno = CR77Lib.oErr.CR_ExibeErros(Err.Number, Err.Description, vbCritical, "Busca Regra", 0)
        Resume Fim

    End Sub

    Private Sub Form_Load() Handles MyBase.Load
        Dim lwValor As String
        CR77Lib.setaHelpContextID(Me)
        lwValor = "" : lfLoading = True
        With CR77Lib.oRegistry
            .CR_HKEY = CRRegMgr80.crEnumTipoHKEY.CR_HKLM
            .CR_PermanentKey = "SOFTWARE"
            .CR_SubKey = "Mitadex" & CR77LibLogin.HSIS.VERSAO
            lwValor = .CR_LeValor(CR77LibLogin.HSIS.VERSAO, "RSD")
            If Trim(lwValor) = "ON" Then
                RSD_Ligado = True
            Else
                RSD_Ligado = False
            End If
        End With

        Call sTamTelaEditor(1)
        lblTipo.Caption = ""

        Me.Top = 0
        Me.Left = 0
        Me.Height = Altura
        Me.Width = Largura
        VBLibrary.VB6Methods.DoEvents6()

        'esta rotina passa a informação de qual é a conexao
        'utilizada para carregar as informações usadas no PL  -
        'o valor eh obtido dos dados da conexao aberta ao
        'iniciar o Menu-Principal.
        PL1.DBClasse = CR77LibLogin.HSIS.BDClasse
        PL1.DBConexao = CR77LibLogin.HSIS.BDConexao

        'liga ou desliga a opcao de acesso ao codigo objeto
        If RSD_Ligado Then
            mnuVisObjeto.Visible = True
        Else
            mnuVisObjeto.Visible = False
        End If

        R_sNomeFonte = "System"
        lfNegrito = -1

        With CR77Lib.oRegistry
            .CR_HKEY = CRRegMgr80.crEnumTipoHKEY.CR_HKCU
            .CR_PermanentKey = "SOFTWARE"
            .CR_SubKey = "Mitadex\" & CR77LibLogin.HSIS.VERSAO

            lwValor = .CR_LeValor("Editor", "NomeFonte")
            If lwValor <> "" Then R_sNomeFonte = lwValor
            txtFonte.FontName = R_sNomeFonte

            lwValor = .CR_LeValor("Editor", "Negrito")
            If UCase(lwValor) = "SIM" Then
                txtFonte.FontBold = True
            Else
                txtFonte.FontBold = False
            End If

            lwValor = .CR_LeValor("Editor", "TamFonte")
            If lwValor <> "" Then txtFonte.FontSize = lwValor


            lwValor = .CR_LeValor("Editor", "Video")
            'aparencia da tela eh resultado de escolhas em opcoes da tela
            If lwValor <> "" Then
                If lwValor = "Normal" Then
                    mnuOpcVideoN.Checked = False
                    Call mnuOpcVideoN_Click()
                Else
                    mnuOpcVideoR.Checked = False
                    Call mnuOpcVideoR_Click()
                End If
            End If
        End With

        lfEdicao = False
        Call pTBSetArq(lfEdicao)
        Call pTbSetEdit(lfEdicao)
        Call pTBSetSalva(lfEdicao)
        lfTraduzido = True
        lfInclui = False
        lfLoading = False
        CR77Lib.I_ProcGeracaoAtivo = CR77Lib.I_ProcGeracaoAtivo + 1
        Me.Show(0, Nothing)

    End Sub

    Private Sub Form_QueryUnload(ByRef Cancel As Short, ByRef UnloadMode As Short) Handles MyBase.QueryUnload
        If lfEdicao Then
            If CR77Lib.oErr.CR_Msg(90, 36, "Aviso") = vbYes Then
                Call mnuArqsalvar_click()
                If oLDR.CR_oRetorno Then
                    Cancel = -1
                    Exit Sub
                End If
            End If
        End If
        If Not lfTraduzido Then
            If CR77Lib.oErr.CR_Msg(97, 36, "Regras: saída") = vbYes Then
                Toolbar_ButtonClick(Toolbar.Buttons.Item("TRADUZ"))
                If Not lfTraduzido Then
                    Cancel = -1
                    Exit Sub
                End If
            End If
        End If
    End Sub

    Private Sub Form_Unload(ByRef Cancel As Short) Handles MyBase.Unload
        On Error Resume Next

        Me.MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbHourglass
        With CR77Lib.oRegistry
            .CR_HKEY = CRRegMgr80.crEnumTipoHKEY.CR_HKCU
            .CR_PermanentKey = "SOFTWARE"
            .CR_SubKey = "Mitadex\" & CR77LibLogin.HSIS.VERSAO
            lfOperOk = -.CR_GravaValor("Editor", "NomeFonte", Me.txtFonte.FontName)
            lfOperOk = -.CR_GravaValor("Editor", "Negrito", IIf(Me.txtFonte.FontBold, "Sim", "Não"))
            lfOperOk = -.CR_GravaValor("Editor", "TamFonte", Me.txtFonte.FontSize)
            lfOperOk = -.CR_GravaValor("Editor", "Video", IIf(mnuOpcVideoN.Checked, "Normal", "Reverso"))
        End With
        Me.MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbDefault
        CR77Lib.I_ProcGeracaoAtivo = CR77Lib.I_ProcGeracaoAtivo - 1
        'habilita menu do MDI
        MDIRegras.mnuArquivo.Visible = True
        MDIRegras.mnuRegras.Visible = True

    End Sub

    Private Sub lstGbl_DblClick() Handles lstGbl.DblClick
        Me.txtFonte.SelText = lstGbl.Text
        Me.txtFonte.SetFocus()
    End Sub

    Private Sub lstGbl_KeyDown(ByRef KeyCode As Short, ByRef Shift As Short) Handles lstGbl.KeyDown
        Dim lwAux As Short
        Dim lwItem As Short

        On Error Resume Next

        lwAux = 0
        If KeyCode = Keys.Delete Then
            lwItem = CR77Lib.oErr.CR_Msg(711, 292, "Exclusão")
            If lwItem = vbYes Then
                lwAux = lstGbl.ListIndex
                Call lstGbl.RemoveItem(lstGbl.ListIndex)
                Me.lstGbl.Refresh()
                If lwAux > 0 Then
                    lstGbl.ListIndex = lwAux - 1
                Else
                    If lstGbl.ListCount > 0 Then lstGbl.ListIndex = 0
                End If
                lfEdicao = True
                lfTraduzido = False
            End If
        End If

    End Sub

    Private Sub lstRub_DblClick() Handles lstRub.DblClick
        Me.txtFonte.SelText = lstRub.Text
        Me.txtFonte.SetFocus()
    End Sub
    Private Sub lstRub_KeyDown(ByRef KeyCode As Short, ByRef Shift As Short) Handles lstRub.KeyDown
        Dim lwAux As Short
        Dim lwItem As Short

        On Error Resume Next

        If KeyCode = Keys.Delete Then
            lwItem = CR77Lib.oErr.CR_Msg(91, 292, "Exclusão")
            If lwItem = vbYes Then
                lwAux = lstRub.ListIndex
                Call lstRub.RemoveItem(lstRub.ListIndex)
                Me.lstRub.Refresh()
                If lwAux > 0 Then
                    lstRub.ListIndex = lwAux - 1
                Else
                    If lstRub.ListCount > 0 Then lstRub.ListIndex = 0
                End If
                lfEdicao = True
                lfTraduzido = False
            End If
        End If
    End Sub

    Private Sub lstVar_DblClick() Handles lstVar.DblClick
        Me.txtFonte.SelText = Mid(lstVar.Text, 2)
        Me.txtFonte.SetFocus()
    End Sub

    Private Sub lstVar_KeyDown(ByRef KeyCode As Short, ByRef Shift As Short) Handles lstVar.KeyDown
        Dim lwAux As Short
        Dim lwItem As Short

        On Error Resume Next

        lwAux = 0
        If KeyCode = Keys.Delete Then
            lwItem = CR77Lib.oErr.CR_Msg(92, 292, "Exclusão")
            If lwItem = vbYes Then
                lwAux = lstVar.ListIndex
                Call lstVar.RemoveItem(lstVar.ListIndex)
                Me.lstVar.Refresh()
                If lwAux > 0 Then
                    lstVar.ListIndex = lwAux - 1
                Else
                    If lstVar.ListCount > 0 Then lstVar.ListIndex = 0
                End If
                lfEdicao = True
                lfTraduzido = False
            End If
        End If
    End Sub

    Private Sub mnuAjudaObtem_Click() Handles mnuAjudaObtem.Click
        ' Chama a ajuda on-line
        On Error Resume Next
        CR77LibHHelp.CR_s77ObtemAjuda(VisualBasic6_Support.App6.HelpFile)
    End Sub

    Private Sub mnuAjudaSobre_Click() Handles mnuAjudaSobre.Click
        Call f77InfoSessao.Show(1, Nothing)
    End Sub

    Private Sub mnuArqAbrir_Click() Handles mnuArqAbrir.Click
        Me.MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbHourglass
        If Not fChkStatus() Then Exit Sub

        'limpa a tela de edição
        sLimpaTela()

        'esta rotina passa a informação de qual é a conexao
        'utilizada para carregar as informações usadas no PL  -
        'o valor eh obtido dos dados da conexao aberta ao
        'iniciar o Menu-Principal.
        PL1.DBClasse = CR77LibLogin.HSIS.BDClasse
        PL1.DBConexao = CR77LibLogin.HSIS.BDConexao
        lfLoading = True

        'abre o PL com os itens de REM_REGRA
        With PL1
            .Tipo = CRPLst80.crEnumTipoPickList.CR_TP_TABLE
            .Indice = 0
            .Titulo = "Regras"
            .Campo1 = "regCodRegra"
            .Campo2 = "regDenominacao"
            .Campo3 = "regTipo"
            .TituloCol3 = "Tipo"
            .Sql = "REM_REGRA"
            .SqlOrdAlfa = "ORDER BY regDenominacao ASC"
            .SqlOrdCod = "ORDER BY regCodRegra ASC"
            .Ativa()
        End With

    End Sub

    Private Sub mnuArqExport_Click() Handles mnuArqExport.Click

        Dim lwPilhaRetorno As New Stack(Of Integer)()

        On Error GoTo TrataErro

        Dim lwArquivo As String
        Dim lwProxima As Integer
        Dim lwValor As Single
        Dim lwIndice As Short
        Dim lwContaReg As Integer

        lwArquivo = ""
        'se a regra esta editada e nao salva, chama rotina de salvar regra
        If lfEdicao Then
            If CR77Lib.oErr.CR_Msg(90, 36, "Aviso") = vbYes Then
                R_sFonte = txtFonte.Text
                Call mnuArqsalvar_click()
            End If
        End If

        'abre tela para escolha de alternativas de  exportação:
        'regra separadamente ou todas as regras (abre picklist de Regras)
        f76RegraExportacao.Show(1, Nothing)
        VBLibrary.VB6Methods.DoEvents6()
        If R_fExpImpRegra = 0 Then
            'Cancel: aqui nao foi escolhido nenhum modo, entao sai
            Exit Sub
        End If

        'define o arquivo onde serah gravado o resumo da exportacao
        With oResumo
            .CR_Titulo = "Tradução Total"
            .CR_DirTemp = CR77LibLogin.HSIS.DiretorioTemp
            .CR_NomeArquivo = "EXPR"
            .CR_NroEstacao = CR77LibLogin.HSIS.NroEstacao
            .CR_Formato = 0 'grava em .TXT
        End With

        lfOperOk = -CR77Lib.oAudit.CR_Registra("Exportação de Regras" & "/" & _
                        "Arquivo: " & R_sArqExpImp)


        lwProxima = VBLibrary.VB6FileMethods.FreeFile6(0)
        VBLibrary.VB6FileMethods.FileOpen6(lwProxima, R_sArqExpImp, OpenMode.Output, OpenAccess.Default, OpenShare.Default, -1)
        Me.MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbHourglass
        'se o export eh so da R_sCodRegra:
        If R_fExpImpRegra = 1 Then
            R_sHeader = R_fMontaHeader()
            R_sFonte = R_sHeader + txtFonte.Text
            lwPilhaRetorno.Push(1)
            GoTo ExportaUma
        End If

        'calcula o numero de registros do arquivo
        lwContaReg = oLDR.CR_CalcNroRegs()
        If lwContaReg = 0 Then
            'Deu erro: teve erro na montagem do SET
            Call oResumo.CR_GravaTexto("** Encerrado por erro!")
            CR77Lib.oErr.CR_Msg(94, vbInformation, "Exportação Total")
            GoTo lb_Fim
        End If

        'Monta SET das Regras
        oLDR.CR_MontaSet(CRLDR80.crEnumModoMontaSet.CR_PESQ_INI_SEQ)
        If oLDR.CR_oRetorno Then
            Call oResumo.CR_GravaTexto("** Encerrado por erro!")
            CR77Lib.oErr.CR_Msg(94, vbInformation, "Exportação Total")
            GoTo lb_Fim
        End If

        lwValor = 100 / lwContaReg

        'dispara barra de progresso
        Me.MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbDefault
        With CR77Lib.oProgresso
            .CR_iPermiteInterromper = True
            .CR_iTituloJanela = "Exportação Total"
            .CR_iTituloProcesso = "Inicialização"
            CR77Lib.I_iProcessoCancelado = -.CR_SetProgresso("Carregando...", 0)
        End With

        lwIndice = 0
        GoTo VerificaProxima

LeRegra:
        R_sCodRegra = oLDR.CR_aCodRegra
        R_sNomeRegra = oLDR.CR_aDescricao
        R_sFonte = oLDR.CR_aHeader + vbCrLf + oLDR.CR_aFonte
        lwPilhaRetorno.Push(2)
ExportaUma:
        GoTo ExportaRegra
RetornoExporta:
        With CR77Lib.oProgresso
            .CR_iTituloProcesso = "Exportando..."
            CR77Lib.I_iProcessoCancelado = -.CR_SetProgresso("Regra: " + R_sCodRegra, lwIndice * lwValor)
        End With
        VBLibrary.VB6Methods.DoEvents6()
        If CR77Lib.I_iProcessoCancelado Then
            Call oResumo.CR_GravaTexto("** Processo cancelado pelo usuário!")
            GoTo lb_Fim
        Else
            lwIndice = lwIndice + 1
        End If

        Call oLDR.CR_LeProximo()
VerificaProxima:
        If oLDR.CR_oRetorno = 0 Then GoTo LeRegra

GravaTrilha:
        'finaliza gravacoes de detalhamento do export
        Call oResumo.CR_GravaTexto("** Processo concluído com sucesso!")

lb_Fim:
        'termina progresso e resumo
        Call CR77Lib.oProgresso.CR_Termina()
        VBLibrary.VB6FileMethods.FileClose6(lwProxima)
        Call oResumo.CR_ExibeResumo(True)
        Me.MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbDefault
        Exit Sub

TrataErro:
        Call oResumo.CR_GravaTexto("*** Encerrado por erro")
        Call CR77Lib.oErr.CR_TrataErros(Err.Number, Err.Description, 0, "Exportação")
        Resume lb_Fim
        Resume

        'aqui estao sendo gravadas as Regras.
ExportaRegra:
        lwArquivo = "REGRA: " + R_sCodRegra + " [" + R_sNomeRegra + "]"
        lwArquivo = lwArquivo + vbCrLf + R_sFonte + vbCrLf
        lwArquivo = lwArquivo + "FIM_R" + vbCrLf

        VBLibrary.VB6FileMethods.FilePrintLine6(lwProxima, lwArquivo)
        lfOperOk = -CR77Lib.oAudit.CR_Registra("Exportação de Regras" & "/" & _
                        "Regra: " & R_sCodRegra)


        If lwPilhaRetorno.Count = 0 Then
            Err.Raise(3)
        End If

        Select Case lwPilhaRetorno.Pop()
            Case 1
                GoTo GravaTrilha
            Case 2
                GoTo RetornoExporta
        End Select

    End Sub

    Private Sub mnuArqImport_Click() Handles mnuArqImport.Click

        'Check Privilege
        If Not CR77Lib.CR_f76ChecaUsrPriv(R_sPrivAcesso, CRSegMgr80.crEnumPrivilegios.CR_EDITAR, 0) Then
            Exit Sub
        End If

        If fChkStatus() Then
            Me.MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbHourglass
            f76RegraImportacao.Show(1, Nothing)
            lfLoading = False
            Me.MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbDefault
        End If
    End Sub

    Private Sub mnuArqImprimir_Click() Handles mnuArqImprimir.Click

        'Check Privilege
        If CR77Lib.CR_f76ChecaUsrPriv(R_sPrivAcesso, CRSegMgr80.crEnumPrivilegios.CR_EDITAR, 0) Then
            If lfEdicao Then
                If CR77Lib.oErr.CR_Msg(90, 36, "Aviso") = vbYes Then
                    Call mnuArqsalvar_click()
                End If
            End If
            f76RegraImpressao.Show(0, Nothing)
        End If
    End Sub

    Private Sub mnuArqNova_Click() Handles mnuArqNova.Click
        Me.MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbHourglass
        'Check Privilege
        If CR77Lib.CR_f76ChecaUsrPriv(R_sPrivAcesso, CRSegMgr80.crEnumPrivilegios.CR_INCLUIR, 0) Then
            If Not fChkStatus() Then Exit Sub

            'limpa a tela de edição
            Call sLimpaTela()

            'Abre tela para definicao de Codigo e Descricao da regra
            f76NovaRegra.Show(1, Nothing)
            VBLibrary.VB6Methods.DoEvents6()

            'se o codigo for aceito preenche as variaveis de nome, tipo da
            'regra e permite a sua edicao
            If R_sCodRegra <> "" Then
                lfLoading = True
                txtCodRegra.Text = R_sCodRegra
                txtNomeRegra.Text = R_sNomeRegra
                lblTipo.Caption = IIf((R_iTipo = 0), "Vinculado", "Independente")
                lfInclui = True
                Me.txtFonte.Enabled = True
                Call pTBSetArq(True)
                Call pTbSetEdit(True)
                lfLoading = False
            End If

        End If
        Me.MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbDefault
    End Sub

    Private Sub mnuArqSair_Click() Handles mnuArqSair.Click
        VBLibrary.VB6Methods.Unload6(Me)
    End Sub

    Private Sub mnuArqsalvar_click()

        On Error GoTo TrataErro

        'Check Privilege
        If Not CR77Lib.CR_f76ChecaUsrPriv(R_sPrivAcesso, CRSegMgr80.crEnumPrivilegios.CR_EDITAR, 0) Then
            'nao gravou: quem chamou le CR_oRetorno
            oLDR.CR_oRetorno = 1
            Exit Sub
        End If

        Me.MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbHourglass
        With oLDR
            .CR_aCodRegra = UCase(txtCodRegra.Text)
            .CR_aDescricao = txtNomeRegra.Text
            .CR_aTipo = R_iTipo
            .CR_aHeader = R_fMontaHeader()
            .CR_aFonte = txtFonte.Text
            .CR_Salva(1)
            If .CR_oRetorno = 0 Then
                lfOperOk = -CR77Lib.oAudit.CR_Registra(IIf(lfInclui, "Inclusão de Regras", "Alteração de Regras") & "/" & _
                                "Regra: " & .CR_aCodRegra)
                lfEdicao = False
                lfInclui = False
                Call pTBSetSalva(False)
            End If
        End With
Fim:
        Me.MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbDefault
        Exit Sub

TrataErro:
        Call CR77Lib.oErr.CR_TrataErros(Err.Number, Err.Description, 0, "Gravação da Regra")
        oLDR.CR_oRetorno = 1
        Resume Fim

    End Sub

    Private Sub mnuArqExcluir_Click()

        On Error GoTo TrataErro

        'Check Privilege
        If Not CR77Lib.CR_f76ChecaUsrPriv(R_sPrivAcesso, CRSegMgr80.crEnumPrivilegios.CR_EXCLUIR, 0) Then
            Exit Sub
        End If

        If CR77Lib.oErr.CR_Msg(86, 292, "Exclusão") <> vbYes Then Exit Sub

        Me.MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbHourglass
        With oLDR
            .CR_aCodRegra = UCase(txtCodRegra.Text)
            .CR_Exclui()
            If .CR_oRetorno = 0 Then
                lfOperOk = -CR77Lib.oAudit.CR_Registra("Exclusão de Regras" & "/" & _
                                "Regra: " & .CR_aCodRegra)
            End If
        End With

        'limpa a tela de edição
        Call sLimpaTela()
        lfEdicao = False
        lfInclui = False
        lfTraduzido = True
        Call pTBSetSalva(False)
Fim:
        Me.MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbDefault
        Exit Sub

TrataErro:
        Call CR77Lib.oErr.CR_TrataErros(Err.Number, Err.Description, 0, "Exclusão da Regra")
        Resume Fim

    End Sub

    Private Sub mnuArqTradTotal_Click()

        On Error GoTo TrataErro

        Dim lwArq As Short
        Dim lwValor As Single
        Dim lwIndice As Integer
        Dim lwErros As Integer
        Dim lwContaReg As Integer
        Dim lwLinha As String

        'se a regra esta editada e nao traduzida/salva, pergunta antes
        If Not fChkStatus() Then Exit Sub

        'arquivo de resultado lido por f76Resumo
        lwArq = VBLibrary.VB6FileMethods.FreeFile6(0)
        VBLibrary.VB6FileMethods.FileOpen6(lwArq, CR77LibLogin.HSIS.DiretorioTemp & "TRAD" & CR77LibLogin.HSIS.NroEstacao & ".RES", OpenMode.Output, OpenAccess.Default, OpenShare.Default, -1)
        Me.MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbHourglass

        'calcula o numero de registros e monta SET das Regras
        lwContaReg = oLDR.CR_CalcNroRegs()
        If lwContaReg > 0 Then oLDR.CR_MontaSet(CRLDR80.crEnumModoMontaSet.CR_PESQ_INI_SEQ)
        If lwContaReg = 0 Or oLDR.CR_oRetorno <> 0 Then
            Call R_sWriteStatus("** Encerrado por erro!", lwArq)
            CR77Lib.oErr.CR_Msg(94, vbInformation, "Tradução Total")
            GoTo lb_Fim
        End If

        lwValor = 100 / lwContaReg

        'dispara barra de progresso
        Me.MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbDefault
        With CR77Lib.oProgresso
            .CR_iPermiteInterromper = True
            .CR_iTituloJanela = "Tradução Total"
            .CR_iTituloProcesso = "Inicialização"
            CR77Lib.I_iProcessoCancelado = -.CR_SetProgresso("Carregando...", 0)
        End With

        lwIndice = 0
        lwErros = 0
        Do While oLDR.CR_oRetorno = 0
            With CR77Lib.oProgresso
                .CR_iTituloProcesso = "Traduzindo..."
                CR77Lib.I_iProcessoCancelado = -.CR_SetProgresso("Regra: " + oLDR.CR_aCodRegra, lwIndice * lwValor)
            End With
            VBLibrary.VB6Methods.DoEvents6()
            If CR77Lib.I_iProcessoCancelado Then
                Call R_sWriteStatus("** Processo cancelado pelo usuário!", lwArq)
                GoTo lb_Fim
            End If

            'traduz a regra carregada
            lwLinha = oLDR.CR_aCodRegra & " - " & oLDR.CR_aDescricao & ": "
            oLDR.CR_Traduz()
            If oLDR.CR_oRetorno Then
                lwErros = lwErros + 1
                lwLinha = lwLinha & "Erro na linha " & oLDR.CR_iNroLinErro & ": " & oLDR.CR_aMsgErro
            Else
                lwLinha = lwLinha & "OK"
            End If
            Call R_sWriteStatus(lwLinha, lwArq)
            lwIndice = lwIndice + 1

            Call oLDR.CR_LeProximo()
        Loop

        Call R_sWriteStatus("** " & lwIndice & " regra(s) traduzida(s), " & lwErros & " com erro.", lwArq)

lb_Fim:
        On Error Resume Next
        'termina progresso e exibe o resumo
        Call CR77Lib.oProgresso.CR_Termina()
        VBLibrary.VB6FileMethods.FileClose6(lwArq)
        Me.MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbDefault
        f76Resumo.Show(1, Nothing)
        Exit Sub

TrataErro:
        Call R_sWriteStatus("*** Encerrado por erro", lwArq)
        Call CR77Lib.oErr.CR_TrataErros(Err.Number, Err.Description, 0, "Tradução Total")
        Resume lb_Fim

    End Sub

    Private Sub mnuArqAltTipo_Click()
        'alterna entre Vinculado (0) e Independente (1)
        R_iTipo = IIf((R_iTipo = 0), 1, 0)
        lblTipo.Caption = IIf((R_iTipo = 0), "Vinculado", "Independente")
        lfEdicao = True
        Call pTBSetSalva(lfEdicao)
        lfTraduzido = False
    End Sub

    Private Sub mnuEdColar_Click() Handles mnuEdColar.Click
        lwtextPos = Me.txtFonte.SelStart
        Me.txtFonte.SelText = VBLibrary.VB6Methods.Clipboard6.GetText(1)
        If Me.txtFonte.Enabled = True Then
            Me.txtFonte.SetFocus()
        End If
    End Sub

    Private Sub mnuEdCopiar_Click() Handles mnuEdCopiar.Click
        If Me.txtFonte.SelText <> "" Then
            VBLibrary.VB6Methods.Clipboard6.SetText(Me.txtFonte.SelText, -1)
            Me.txtFonte.SelLength = 0
        End If
        Me.txtFonte.SetFocus()
    End Sub

    Private Sub mnuEdCortar_Click() Handles mnuEdCortar.Click
        If Me.txtFonte.SelText <> "" Then
            VBLibrary.VB6Methods.Clipboard6.SetText(Me.txtFonte.SelText, -1)
            Me.txtFonte.SelText = ""
        End If
        Me.txtFonte.SetFocus()
    End Sub

    Private Sub mnuEDLocaliz_Click() Handles mnuEDLocaliz.Click
        Me.MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbHourglass
        f76Localizar.Show(1, Nothing)
        If R_psqRetorno Then
            Call pTBSetArq(False)
            Call pTbSetEdit(False)
            VBLibrary.VB6Methods.DoEvents6()
            If lfEdicao Then
                If CR77Lib.oErr.CR_Msg(90, 36, "Aviso") = vbYes Then
                    Call mnuArqsalvar_click()
                End If
            End If
            If Not lfTraduzido Then
                Call Toolbar_ButtonClick(Toolbar.Buttons.Item("TRADUZ"))
            End If
            lfLoading = True
            lstVar.Clear()
            lstRub.Clear()
            txtCodRegra.Text = ""
            txtNomeRegra.Text = ""
            txtFonte.Text = ""
            R_sNomeRegra = ""
            txtCodRegra.Text = R_psqCdRegra

            Call cmdBusca_click()
            lfLoading = False
        End If
        Me.MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbDefault
    End Sub

    Private Sub mnuOpcFontes_Click() Handles mnuOpcFontes.Click
        ' Abre a caixa de dialogo para alterar as fontes na tela
        ' e a propriedade Fontname do controle
        On Error Resume Next
        With CMD1
            .CancelError = True
            .FontName = txtFonte.FontName
            .FontSize = txtFonte.FontSize
            .FontBold = txtFonte.FontBold
            .Flags = 3
            .ShowFont()
            If Err.Number = 32755 Then
                Exit Sub
            End If

            'altera as propriedades do controle referentes as fontes
            txtFonte.FontName = .FontName
            txtFonte.FontSize = .FontSize
            txtFonte.FontBold = .FontBold
        End With
    End Sub

    Private Sub mnuOpcVideoN_Click() Handles mnuOpcVideoN.Click
        ' Modo de ver a tela no video: normal
        mnuOpcVideoN.Checked = Not mnuOpcVideoN.Checked
        mnuOpcVideoR.Checked = Not mnuOpcVideoN.Checked
        If mnuOpcVideoR.Checked Then
            txtFonte.ForeColor = VBLibrary.VB6Support.FromOleColor6(&HC000)
            txtFonte.BackColor = System.Drawing.SystemColors.WindowFrame
            lstVar.ForeColor = VBLibrary.VB6Support.FromOleColor6(&HC000)
            lstVar.BackColor = System.Drawing.SystemColors.WindowFrame
            lstRub.ForeColor = VBLibrary.VB6Support.FromOleColor6(&HC000)
            lstRub.BackColor = System.Drawing.SystemColors.WindowFrame
            lstGbl.ForeColor = VBLibrary.VB6Support.FromOleColor6(&HC000)
            lstGbl.BackColor = System.Drawing.SystemColors.WindowFrame
        Else
            txtFonte.ForeColor = System.Drawing.SystemColors.WindowText
            txtFonte.BackColor = System.Drawing.SystemColors.Window
            lstVar.ForeColor = System.Drawing.SystemColors.WindowText
            lstVar.BackColor = System.Drawing.SystemColors.Window
            lstRub.ForeColor = System.Drawing.SystemColors.WindowText
            lstRub.BackColor = System.Drawing.SystemColors.Window
            lstGbl.ForeColor = System.Drawing.SystemColors.WindowText
            lstGbl.BackColor = System.Drawing.SystemColors.Window
        End If
    End Sub
    Private Sub mnuOpcVideoR_Click() Handles mnuOpcVideoR.Click
        ' Modo de ver a tela no video: reverso
        mnuOpcVideoR.Checked = Not mnuOpcVideoR.Checked
        mnuOpcVideoN.Checked = Not mnuOpcVideoR.Checked
        If mnuOpcVideoR.Checked Then
            txtFonte.ForeColor = VBLibrary.VB6Support.FromOleColor6(&HC000)
            txtFonte.BackColor = System.Drawing.SystemColors.WindowFrame
            lstVar.ForeColor = VBLibrary.VB6Support.FromOleColor6(&HC000)
            lstVar.BackColor = System.Drawing.SystemColors.WindowFrame
            lstRub.ForeColor = VBLibrary.VB6Support.FromOleColor6(&HC000)
            lstRub.BackColor = System.Drawing.SystemColors.WindowFrame
            lstGbl.ForeColor = VBLibrary.VB6Support.FromOleColor6(&HC000)
            lstGbl.BackColor = System.Drawing.SystemColors.WindowFrame
        Else
            txtFonte.ForeColor = System.Drawing.SystemColors.WindowText
            txtFonte.BackColor = System.Drawing.SystemColors.Window
            lstVar.ForeColor = System.Drawing.SystemColors.WindowText
            lstVar.BackColor = System.Drawing.SystemColors.Window
            lstRub.ForeColor = System.Drawing.SystemColors.WindowText
            lstRub.BackColor = System.Drawing.SystemColors.Window
            lstGbl.ForeColor = System.Drawing.SystemColors.WindowText
            lstGbl.BackColor = System.Drawing.SystemColors.Window
        End If
    End Sub

    Private Sub mnuVisComandos_Click() Handles mnuVisComandos.Click
        'Exibe os comandos da LDR
        R_fClasseCmd = 0
        If txtFonte.Enabled = True Then
            R_fModo = 1
        Else
            R_fModo = 0
        End If
        f76LDRInstrucoes.Show(1, Nothing)
        VBLibrary.VB6Methods.DoEvents6()
        If txtFonte.Enabled And R_sBuffCopia <> "" Then
            txtFonte.SelText = R_sBuffCopia
            txtFonte.SetFocus()
        End If
    End Sub

    Private Sub mnuVisObjeto_Click() Handles mnuVisObjeto.Click
        On Error Resume Next

        oLDR.CR_iRSDLigado = RSD_Ligado
        oLDR.CR_ShowAssembly(txtCodRegra.Text)
    End Sub

    Private Sub mnuVisRegInt_Click() Handles mnuVisRegInt.Click
        On Error Resume Next
        'abre pl com os registradores internos
        Me.MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbHourglass
        With PL1
            .Tipo = CRPLst80.crEnumTipoPickList.CR_TP_TABLE
            .Titulo = "Registradores Internos"
            .TituloCol2 = "Descrição         (Definições Tipo: 0-Data, 1-Numérico 2-Texto)"
            .Indice = 2
            .Campo1 = "rgiCodigo"
            .Campo2 = "rgiDescricao"
            .Campo3 = "rgiTipoDado"
            .TituloCol3 = "Tipo"
            If CR77LibLogin.HSIS.CustomID <> "CST0088" Then
                .Sql = "REGINTERNO WHERE (rgiCodigo <> 'RI0113' and rgiCodigo <> 'RI0114')"
            Else
                .Sql = "REGINTERNO"
            End If
            .SqlOrdAlfa = "ORDER BY rgiDescricao ASC"
            .SqlOrdCod = "ORDER BY rgiCodigo ASC"
            .Ativa()
        End With
    End Sub

    Private Sub mnuVisRGlobais_Click() Handles mnuVisRGlobais.Click
        f76RegGlobalSelecao.Show(1, Nothing)
    End Sub

    Private Sub mnuVisRubricas_Click() Handles mnuVisRubricas.Click
        On Error Resume Next
        f76RubricaSeleciona.Show(1, Nothing)
        VBLibrary.VB6Methods.DoEvents6()
        Dim liPosRub As Short
        If R_NomeRub <> "" Then
            liPosRub = R_fExisteRub(R_NomeRub, R_TipoRub)
            If liPosRub <> -1 Then
                Call lstRub.RemoveItem(liPosRub)
                Call lstRub.AddItem("#" & R_NomeRub & R_TipoRub, -1)
            Else
                Call lstRub.AddItem("#" & R_NomeRub & R_TipoRub, -1)
            End If
        End If
        txtFonte.SetFocus()
    End Sub

    Private Sub mnuVisTabelas_click() Handles mnuVisTabelas.Click
        Me.MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbHourglass
        With PL1
            .Tipo = CRPLst80.crEnumTipoPickList.CR_TP_TABLE
            .Indice = 1
            .Titulo = "Tabelas de Faixas"
            .Campo1 = "tabCodTabela"
            .Campo2 = "tabDenominacao"
            .Sql = "TABELA_HEADER WHERE tabCodEmpresa='000'"
            .SqlOrdCod = "ORDER BY tabCodTabela ASC"
            .Ativa()
        End With
    End Sub

    Private Sub mnuVisVariaveis_Click() Handles mnuVisVariaveis.Click
        Dim lwAux As String
        lwAux = ""

        If lstVar.ListCount > 31 Then
            CR77Lib.oErr.CR_Msg(74, vbCritical, "Variáveis")
            Exit Sub
        End If

        lwAux = Strings.Left(lstVar.Text, 1)
        Select Case lwAux
            Case "!"
                R_TipoVar = 0
            Case "%"
                R_TipoVar = 1
            Case "$"
                R_TipoVar = 2
            Case Else
                R_TipoVar = -1
        End Select

        R_NomeVar = Mid(lstVar.Text, 2)
        f76VariavelDefinicao.Show(1, Nothing)

    End Sub

    Private Sub pTBSetArq(ByRef pModo As Boolean)
        Toolbar.Buttons.Item("VAR").Enabled = pModo
        mnuVisVariaveis.Enabled = pModo
        Toolbar.Buttons.Item("RUB").Enabled = pModo
        mnuVisRubricas.Enabled = pModo
        Toolbar.Buttons.Item("RGLOBAL").Enabled = pModo
        mnuVisRGlobais.Enabled = pModo
        Toolbar.Buttons.Item("TRADUZ").Enabled = pModo
        mnuArqExcluir.Enabled = pModo
        mnuVisObjeto.Enabled = pModo
        mnuArqAltTipo.Enabled = pModo
    End Sub

    Private Sub pTBSetSalva(ByVal pModo As Boolean)
        Toolbar.Buttons.Item("SALVA").Enabled = pModo
        mnuArqSalvar.Enabled = pModo
    End Sub

    Private Sub pTbSetEdit(ByRef pModo As Boolean)
        Toolbar.Buttons.Item("CORTA").Enabled = pModo
        mnuEdCortar.Enabled = pModo
        Toolbar.Buttons.Item("COPIA").Enabled = pModo
        mnuEdCopiar.Enabled = pModo
        Toolbar.Buttons.Item("COLA").Enabled = pModo
        mnuEdColar.Enabled = pModo
    End Sub

    Private Sub PL1_Change(ByVal Indice As Short, ByVal Status As Boolean) Handles PL1.Change
        Me.Refresh()

        If Status Then
            Select Case Indice
                Case 0
                    txtCodRegra.Text = PL1.Retorno1
                    Call cmdBusca_click()
                    lfLoading = False
                Case 1
                    If txtFonte.Enabled = True Then
                        txtFonte.SelText = PL1.Retorno1
                        txtFonte.SetFocus()
                    End If
                Case 2
                    If txtFonte.Enabled = True Then
                        txtFonte.SelText = PL1.Retorno1
                        txtFonte.SetFocus()
                    End If
            End Select
        End If

        Me.MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbDefault
    End Sub

    Private Sub PL1_TrapError(ByVal Tipo As Short, ByVal CodErro As Integer, ByVal Descricao As String, ByVal OndeOcorreu As String) Handles PL1.TrapError
        Call CR77Lib.oErr.CR_TrataErros(CodErro, Descricao, 16, "Picklist")
        Me.MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbDefault
    End Sub

    Private Sub txtCodRegra_Change() Handles txtCodRegra.Change

        If lfLoading = True Then
            Exit Sub
        End If

        cmdBusca.Enabled = True
    End Sub
    Private Sub txtCodRegra_GotFocus() Handles txtCodRegra.GotFocus

        If lfLoading = True Then
            Exit Sub
        End If

        Call fChkStatus()
    End Sub

    Private Sub txtCodRegra_KeyPress(ByRef KeyAscii As Short) Handles txtCodRegra.KeyPress

        'check return
        If KeyAscii = 13 Then
            Call cmdBusca_click()
        End If
    End Sub


    Private Sub txtCodRegra_LostFocus() Handles txtCodRegra.LostFocus
        lfLoading = True
        txtCodRegra.Text = UCase(txtCodRegra.Text)
        lfLoading = False
    End Sub

    Private Sub txtFonte_Change() Handles txtFonte.Change

        If lfLoading = True Then
            Exit Sub
        End If

        lfEdicao = True
        Call pTbSetEdit(lfEdicao)
        Call pTBSetSalva(lfEdicao)
        lfTraduzido = False

    End Sub

    Private Sub txtNomeRegra_Change() Handles txtNomeRegra.Change

        R_sNomeRegra = Me.txtNomeRegra.Text

        If lfLoading = True Then
            Exit Sub
        End If

        lfEdicao = True
        Call pTBSetSalva(lfEdicao)
        lfTraduzido = False

    End Sub

    Private Sub Toolbar_ButtonClick(ByVal Button As VBLibrary.VB6ToolbarButton)

        On Error GoTo TrataErro

        Select Case Button.Key
            Case "SAI"
                Call mnuArqSair_Click()
            Case "IMPRIME"
                Call mnuArqImprimir_Click()
            Case "TRADUZTODAS"
                Call mnuArqTradTotal_Click()
            Case "IMPORTA"
                Call mnuArqImport_Click()
            Case "EXPORTA"
                Call mnuArqExport_Click()
            Case "NOVA"
                Call mnuArqNova_Click()
            Case "ABRE"
                Call mnuArqAbrir_Click()
            Case "SALVA"
                Call mnuArqsalvar_click()
            Case "CORTA"
                Call mnuEdCortar_Click()
            Case "COPIA"
                Call mnuEdCopiar_Click()
            Case "COLA"
                Call mnuEdColar_Click()
            Case "LOCALIZA"
                Call mnuEDLocaliz_Click()
            Case "CMD"
                Call mnuVisComandos_Click()
            Case "REGINT"
                Call mnuVisRegInt_Click()
            Case "VAR"
                Call mnuVisVariaveis_Click()
            Case "RUB"
                Call mnuVisRubricas_Click()
            Case "RGLOBAL"
                Call mnuVisRGlobais_Click()
            Case "TAB"
                Call mnuVisTabelas_click()
            Case "TRADUZ"
                'traduz a regra da tela
                Me.MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbHourglass
                lfTraduzido = False
                With oLDR
                    .CR_aCodRegra = UCase(txtCodRegra.Text)
                    .CR_aDescricao = txtNomeRegra.Text
                    .CR_aTipo = R_iTipo
                    .CR_aHeader = R_fMontaHeader()
                    .CR_aFonte = txtFonte.Text
                    .CR_Traduz()
                    Me.MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbDefault
                    If .CR_oRetorno Then
                        R_iNroLin = .CR_iNroLinErro
                        Call CR77Lib.oErr.CR_ExibeErros(0, "Erro na linha " & R_iNroLin & ": " & .CR_aMsgErro, vbCritical, "Tradução", 0)
                    Else
                        lfTraduzido = True
                        Call CR77Lib.oErr.CR_Msg(88, vbInformation, "Tradução")
                    End If
                End With
            Case "CALC"
                Call WinApi.Calculadora()
            Case "AJUDA"
                Call mnuAjudaObtem_Click()
            Case "GRAVATELA"
                'grava a tela (tamanho do editor)
                Call sTamTelaEditor(0)
        End Select
Fim:
        Exit Sub

TrataErro:
        Me.MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbDefault
        Call CR77Lib.oErr.CR_TrataErros(Err.Number, Err.Description, 0, "Editor de Regras")
        'fChkStatus e QueryUnload leem CR_oRetorno depois do TRADUZ
        oLDR.CR_oRetorno = 1
        Resume Fim

    End Sub

    Private Sub f76RegraEditor_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        MDIRegras.mnuArquivo.Visible = False
        MDIRegras.mnuRegras.Visible = False
        MDIRegras.MenuStrip1.Visible = True
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Public Sub New()
        Me.InitializeComponents()
        AddHandler Toolbar.ButtonClick, AddressOf Toolbar_ButtonClick
        AddHandler mnuArqSalvar.Click, AddressOf mnuArqsalvar_click
        AddHandler mnuArqExcluir.Click, AddressOf mnuArqExcluir_Click
        AddHandler mnuArqTradTotal.Click, AddressOf mnuArqTradTotal_Click
        AddHandler mnuArqAltTipo.Click, AddressOf mnuArqAltTipo_Click
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub InitializeComponents()
        MyBase.ObjectIsInitializing = True
        InitializeComponent()
        MyBase.ObjectIsInitializing = False
    End Sub

End Class
