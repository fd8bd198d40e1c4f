' Main MDI window of the rules manager. Load starts the module session, checks for updates,
' creates the summary and rules-editor objects (converting stored rules first when the editor asks
' for it), then shows the form; any failure or refusal ends the whole process. Shown checks the
' user's access privilege and opens the rule editor. A timer compares system idle time with
' configured limits to lock the module, disabling the other forms and the exit entry, and unlocks
' it when an internal login returns a profile. The globals I_ModBloqInatRestAcesso and
' I_TempoAnterior carry the lock state between ticks, and FMDINroTela records which monitor the
' window is on.
Partial Friend Class MDIRegras
    Inherits VBLibrary.VB6MdiForm
    '***
    'MDIRegras.FRM
    'Gerenciador de Regras
    '
    'Data de Criação: 25/02/2002
    'Função: Formulário principal do gerenciador.
    'Módulos Envolvidos: Geral
    '
    '*************************************

    <System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
        MyBase.New()
        InitializeComponents()
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()> Protected Overrides Sub InitializeComponents()
        Me.ObjectIsInitializing = True
        'This call is required by the Windows Form Designer.
        InitializeComponent()
        mnuArqOpc = New VBLibrary.VB6ControlArray(Of VBLibrary.VB6Menu)(New VBLibrary.VB6Menu() {mnuArqOpc_003})
        Me.ObjectIsInitializing = False
    End Sub

    Private Sub MDIForm_Load() Handles MyBase.Load
        On Error GoTo TrataErro
        ' Registers this form with the shared library before any other startup call, so later
        ' library calls can refer to it.
        Call CR_s76SetMDI(Me)
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.mnuRegras.Enabled = False
        ' Startup goes on only when this returns True; it receives the previous-instance flag, the
        ' command line and the module number.
        If CR_f77Inicializa(VisualBasic6_Support.App6.PrevInstance, Command(), CR77LibLogin.HSIS.NroModulo) Then
            ' Only results 0 and 1 continue the startup; any other value falls through to Saida
            ' and the program ends.
            Select Case CR_f77VerificaAtualizacao()
                Case 0 To 1

                    VisualBasic6_Support.App6.HelpFile = CR_f76SetCaminhoAjuda("CRLDR77.chm")
                    Call SetaHelpContextID(Me)
                    oResumo = New CRResMgr80.CRGerenciadorResumos
                    oLDR = New CRLDR80.CREditorLDR(CR77LibLogin.HSIS.BDConexao)
                    With R_LdrLib.oLDR
                        Call .CR_MontaSet(CRLDR80.crEnumModoMontaSet.crNormal)
                        ' A return of 1 means the stored rules must be converted, so the set is
                        ' closed before the conversion runs. A failed conversion ends the program
                        ' through Saida.
                        If .CR_oRetorno = 1 Then 'conversao
                            .CR_FechaSet()
                            stBarStatus.Text = "Aguarde! Convertendo as regras..."
                            If R_fConverteADO() = False Then
                                stBarStatus.Text = ""
                                Me.MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbDefault
                                GoTo Saida
                            End If
                        End If
                    End With

                    ' Copies the station number and company code from the login session into the
                    ' shared module object.
                    With CR77Lib.oModObj
                        .CR_NroWSAtual = CR77LibLogin.HSIS.NroEstacao
                        .CR_CodEmpresa = CR77LibLogin.HSIS.CodEmpresa
                    End With

                    VersaoAtualModulos()
                    ' Every "777" in the licence version string is shown as "800" in the status
                    ' panel.
                    Me.stBar.Panels(2).Text = "Versão: " & CR77Lib.gVersaoLicenca.Replace("777", "800")
                    CR77Lib.oAudit.CR_aCodEmpresa = "000"
                    Me.stBarStatus.Text = ""
                    Me.MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbDefault
                    Me.Show(0, Nothing)
                    Exit Sub
            End Select
        End If
        ' Reached when initialization fails or the update check is outside 0 to 1; Saida then ends
        ' the process.
        GoTo Saida
TrataErro:
        oErr.CR_ExibeErros(Err.Number, Err.Description, vbCritical, "Inicialização", 0)
Saida:
        Me.stBarStatus.Text = ""
        Me.MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbDefault
        ' Not shown: the module ends here, without asking.
        End
        Exit Sub
        Resume
    End Sub

    Private Sub MDIForm_QueryUnload(ByRef Cancel As Short, ByRef UnloadMode As Short) Handles MyBase.QueryUnload
        ' A nonzero confirmation result cancels the close.
        Cancel = CR_f76ConfirmaEncerramento()
    End Sub

    Private Sub MDIRegras_LocationChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.LocationChanged
        Call GetPosMonitor()
    End Sub

    Private Sub MDIRegras_Resize() Handles MyBase.Resize
        Call GetPosMonitor()
        ' The background image is redrawn for the session's custom ID whenever the size changes.
        Call CR_s76SetaImgFundo(CR77LibLogin.HSIS.CustomID)
    End Sub

    Private Sub GetPosMonitor()
        If System.Windows.Forms.Screen.AllScreens.Count >= 2 Then

            ' Uses the window's horizontal centre. Example: primary width 1920, X=1500, width 1000
            ' gives a centre of 2000, so screen 1 is recorded.
            If (Me.Location.X + (Me.Size.Width \ 2)) > System.Windows.Forms.Screen.AllScreens(0).Bounds.Width Then
                FMDINroTela = 1
            Else
                FMDINroTela = 0
            End If
        Else
            FMDINroTela = 0
        End If
    End Sub

    Private Sub mnuArqOpc_Click(ByRef Index As Short)
        On Error Resume Next
        ' Errors while unloading are ignored.
        VBLibrary.VB6Methods.Unload6(Me)
    End Sub

    Private Sub mnuRegras_Click() Handles mnuRegras.Click
        Me.MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbHourglass
        f76RegraEditor.Show(0, Nothing)
        Me.MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbDefault
    End Sub

    Private Sub Timer1_Timer() Handles Timer1.Timer

        Dim timestruct As LASTINPUTINFO
        Dim kform As VBLibrary.VB6Form
        Dim lTempo As Integer
        Dim oPerfil As CRLgnMgr80.CRPerfil

        ' The structure's size must be set before GetLastInputInfo fills it.
        timestruct.cbSize = VBLibrary.VB6Methods.Len6(timestruct)

        Call GetLastInputInfo(timestruct)

        ' Idle milliseconds are turned into whole seconds; 125400 ms becomes 125.
        lTempo = CInt(FormatNumber((GetTickCount() - timestruct.dwTime) / 1000, 0))

        ' Lock conditions are checked only while the module is unlocked; once locked, control goes
        ' straight to the unlock check.
        If I_ModBloqInatRestAcesso = False Then 'Bloq ja nao esta bloqueado?
            I_TempoAnterior = lTempo

            ' Users at level 0 are exempt from the time restriction but can still be locked for
            ' inactivity.
            If I_RestricaoHorario = 1 And CR77LibLogin.HSIS.UsrNivel <> 0 Then
                'restricao de horario aplicada a todos os modulos

                If oModObj.CR_f77VerificaRestrHorario(CR77LibLogin.HSIS.UsrNome, I_ProcGeracaoAtivo) = True Then
                    'bloqueia na hora determinada
                    Call CR77Lib.oAudit.CR_Registra("Módulo bloqueado por entrada em horário restrito")
                Else
                    'Verifica se tempo de inatividade foi atingido
                    If I_TempoMaxInatividade > 0 Then
                        'bloqueia se tempo for superior
                        If lTempo < (I_TempoMaxInatividade * 60) Then GoTo SAIDA

                        ' With a limit of 5 minutes the threshold is 300 s, so 299 s of idle
                        ' leaves the module unlocked and 300 s locks it.
                        Call CR77Lib.oAudit.CR_Registra("Módulo bloqueado por limite Do tempo de inatividade")

                    Else
                        ' A limit of zero or less turns off the inactivity lock.
                        GoTo SAIDA
                    End If

                End If

            Else 'nohorario

                'Verifica se tempo de inatividade foi atingido
                If I_TempoMaxInatividade > 0 Then
                    'bloqueia se tempo for superior
                    If lTempo < (I_TempoMaxInatividade * 60) Then GoTo SAIDA

                    Call CR77Lib.oAudit.CR_Registra("Módulo bloqueado por limite Do tempo de inatividade")

                Else
                    GoTo SAIDA
                End If
            End If


            FMDI.Timer1.Interval = 1000

            I_ModBloqInatRestAcesso = True

            ' Index 3 is the mnuArqOpc_003 entry that the control array built in
            ' InitializeComponents.
            FMDI.mnuArqOpc(3).Enabled = False

            ' Disables every visible form except this MDI window.
            For Each kform In VisualBasic6_Support.Forms6
                If kform.Visible = True And kform.Name <> Me.Name Then
                    kform.Enabled = False
                End If
            Next
        End If

        ' While a generation process is active and no new input has lowered the idle time, the
        ' unlock attempt is skipped.
        If I_ProcGeracaoAtivo > 0 And lTempo >= I_TempoAnterior Then GoTo SAIDA

        'Desbloqueia na hora apos liberacao na atuacao comtrole gerencial
        oPerfil = CR77LibLogin.oLogin.CR_LoginInternoFlexivel(CR77LibLogin.HSIS.UsrNome)
        If Not oPerfil Is Nothing Then
            ' Unlocks only for a non-empty user ID. The returned profile replaces the session
            ' identity, which may now be a different user.
            If oPerfil.CR_UserID <> "" Then

                CR77LibLogin.HSIS.UsrNivel = oPerfil.CR_UserNivel
                CR77LibLogin.HSIS.UsrNome = oPerfil.CR_UserID
                CR77LibLogin.HSIS.UsrNomeNivel = oPerfil.CR_UserNomeNivel
                CR77LibLogin.HSIS.UsrPrivilegioNivel = oPerfil.CR_UserPrivilegioNivel

                CR77Lib.oAudit.CR_aUserID = UCase(CR77LibLogin.HSIS.UsrNome)

                FMDI.mnuArqOpc(3).Enabled = True

                ' Re-enables every disabled form, not only those this timer disabled.
                For Each kform In VisualBasic6_Support.Forms6
                    If kform.Enabled = False Then
                        kform.Enabled = True
                    End If
                Next

                I_ModBloqInatRestAcesso = False

                FMDI.Timer1.Interval = 1000
                ' Resets the idle baseline used by the check above.
                I_TempoAnterior = lTempo

                Call CR77Lib.oAudit.CR_Registra("Módulo desbloqueado")
            End If
        End If
SAIDA:
    End Sub

    Private Sub MDIRegras_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        Dim oRec As New CRSegMgr80.RecursoSistema
        ' The menu is enabled first and disabled again below if the privilege check fails.
        Me.mnuRegras.Enabled = True
        oRec.NroModulo = CR77LibLogin.HSIS.NroModulo
        oRec.CodUsuario = CR77LibLogin.HSIS.UsrNome
        oRec.CustomID = ""
        oRec.BuscaRecurso(CRSegMgr80.crEnumModoBusca.crPrivIndividual)
        ' A return of 2 from the privilege lookup closes the form.
        If oRec.Retorno = 2 Then Me.Close()
        R_LdrLib.R_sPrivAcesso = oRec.PrivilegioIndividual
        ' Without the access privilege the menu stays disabled; with it the editor opens at once.
        If Not CR_f76ChecaUsrPriv(R_LdrLib.R_sPrivAcesso, CRSegMgr80.crEnumPrivilegios.crUsoAcessar, 1) Then
            Me.mnuRegras.Enabled = False
        Else
            f76RegraEditor.Show(0, Nothing)
        End If

    End Sub

End Class
