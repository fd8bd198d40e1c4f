''' <summary>
''' Prints either the rule open in the editor or every stored rule, then ends the print job and
''' writes an audit entry. cmdOK_Click chooses the source and calls sImprimeRegra once per rule.
''' Form_Load leaves only the all-rules option when the editor holds no rule code. Any error is
''' reported through CR_TrataErros, and the form then restores the cursor and closes.
''' </summary>
Friend Class f76RegraImpressao
    'Descrição: Impressão da regra atual ou de todas as regras

    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        InitializeComponents()
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub InitializeComponents()
        MyBase.ObjectIsInitializing = True
        InitializeComponent()
        MyBase.ObjectIsInitializing = False
    End Sub

    Private Sub cmdCancela_Click() Handles cmdCancela.Click
        VBLibrary.VB6Methods.Unload6(Me)
    End Sub

    Private Sub cmdOK_Click() Handles cmdOK.Click

        On Error GoTo TrataErro

        Dim lwAudit As String = ""

        Me.MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbHourglass
        If optAtual.Checked Then
            'regra da tela do editor
            With f76RegraEditor
                ' Prints the code, name and source as they are on the editor screen, so unsaved
                ' edits are included.
                Call sImprimeRegra(UCase(.txtCodRegra.Text), .txtNomeRegra.Text, R_iTipo, R_fMontaHeader(), .txtFonte.Text)
                lwAudit = "Regra: " & UCase(.txtCodRegra.Text)
            End With
        Else
            'todas as regras gravadas
            With oLDR
                ' Positions on the first rule by code; CR_oRetorno 1 means there are no rules, so
                ' nothing is printed or audited.
                .CR_MontaSet(CRLDR80.crEnumModoMontaSet.CR_PESQ_INI_SEQ)
                If .CR_oRetorno Then
                    Me.MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbDefault
                    CR77Lib.oErr.CR_Msg(94, vbInformation, "Impressão")
                    GoTo Fim
                End If
                ' Each CR_LeProximo loads the rule after the current code and sets CR_oRetorno to
                ' 1 once past the last one, which ends the loop.
                Do While .CR_oRetorno = 0
                    Call sImprimeRegra(.CR_aCodRegra, .CR_aDescricao, .CR_aTipo, .CR_aHeader, .CR_aFonte)
                    Call .CR_LeProximo()
                Loop
            End With
            lwAudit = "Todas as Regras"
        End If
        ' Runs once, after all rules, so they all go out as a single print job.
        VisualBasic6_Support.Printer6.EndDoc()
        Call CR77Lib.oAudit.CR_Registra("Impressão de Regras" & "/" & lwAudit)

Fim:
        Me.MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbDefault
        VBLibrary.VB6Methods.Unload6(Me)
        Exit Sub

TrataErro:
        Call CR77Lib.oErr.CR_TrataErros(Err.Number, Err.Description, 0, "Impressão de Regras")
        ' An error still ends at Fim, so the cursor is reset and the form is unloaded.
        Resume Fim

    End Sub

    Private Sub sImprimeRegra(ByVal pCodRegra As String, ByVal pNome As String, ByVal pTipo As Short, ByVal pHeader As String, ByVal pFonte As String)
        Dim lwLinha As String

        VisualBasic6_Support.Printer6.PrintLine("Regra: " & pCodRegra & " - " & pNome)
        ' A type of 0 prints as Vinculado; any other value prints as Independente.
        VisualBasic6_Support.Printer6.PrintLine("Tipo: " & IIf((pTipo = 0), "Vinculado", "Independente"))
        If pHeader <> "" Then
            ' CRLF is turned into LF before splitting, so text with either line ending prints one
            ' line per line.
            For Each lwLinha In Split(Replace(pHeader, vbCrLf, vbLf), vbLf)
                VisualBasic6_Support.Printer6.PrintLine(lwLinha)
            Next
        End If
        For Each lwLinha In Split(Replace(pFonte, vbCrLf, vbLf), vbLf)
            VisualBasic6_Support.Printer6.PrintLine(lwLinha)
        Next
        ' The blank line separates one rule from the next.
        VisualBasic6_Support.Printer6.PrintLine("")
    End Sub

    Private Sub Form_Load() Handles MyBase.Load
        CR77Lib.setaHelpContextID(Me)
        CR77LibView.CR_s76CenterForm(Me)
        'sem regra aberta no editor so pode imprimir todas
        If Trim(f76RegraEditor.txtCodRegra.Text) = "" Then
            optAtual.Enabled = False
            optTodas.Checked = True
        End If
    End Sub

End Class
