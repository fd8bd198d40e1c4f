Partial Friend Class f76RegraImportacao
    Inherits VBLibrary.VB6Form

    ''' <summary>
    ''' Common dialog used only by cmdImporta_Click to pick the source text file.
    ''' </summary>
    Private oCmDialog As VBLibrary.VB6CommonDialog = New VBLibrary.VB6CommonDialog

    ''' <summary>
    ''' Stop flag set by cmdCancela_Click and cleared at the start of each import; the import loop
    ''' reads it only after saving a rule.
    ''' </summary>
    Private Pare As Short

    Private Sub cmdCancela_Click() Handles cmdCancela.Click
        ' True converts to -1 in a Short, so test Pare as nonzero rather than comparing it to 1.
        Pare = True
    End Sub

    ''' <summary>
    ''' Reads the chosen file line by line through a small state machine that collects each rule's
    ''' code, name, header and source, and saves the rule through oLDR when its FIM_R line is
    ''' reached.
    ''' </summary>
    Private Sub cmdImporta_Click() Handles cmdImporta.Click

        Dim liArq As Integer
        Dim liEstado As Short    '0 fora de regra, 1 apos REGRA:, 2 no header, 3 apos o header, 4 na fonte
        Dim liPos As Integer
        Dim liLinFonte As Integer
        Dim liQtde As Integer
        Dim liErros As Integer
        Dim lfGrava As Boolean
        Dim lwArquivo As String = ""
        Dim lwLinha As String
        Dim lwCod As String = ""
        Dim lwNome As String = ""
        Dim lwHeader As String = ""
        Dim lwFonte As String = ""

        'escolha do arquivo de origem
        On Error Resume Next
        With oCmDialog
            .CancelError = True
            .DialogTitle = "Importa Regras de"
            .Filter = "Texto (*.txt)|*.txt"
            .FilterIndex = 1
            .FileName = ""
            .Action = 1
            ' With CancelError set, pressing Cancel raises error 32755.
            If Err.Number = 32755 Then
                Exit Sub
            Else
                lwArquivo = .FileName
            End If
        End With
        If lwArquivo = "" Then Exit Sub

        ' From here any error jumps to TrataErro, which reports it and resumes at Fim, so the file
        ' is closed and the buttons are restored.
        On Error GoTo TrataErro

        Pare = False
        ' While the import runs, only the cancel button is enabled.
        cmdCancela.Enabled = True
        cmdImporta.Enabled = False
        cmdOK.Enabled = False
        liQtde = 0
        liErros = 0
        liEstado = 0

        liArq = VBLibrary.VB6FileMethods.FreeFile6(0)
        VBLibrary.VB6FileMethods.FileOpen6(liArq, lwArquivo, OpenMode.Input, OpenAccess.Default, OpenShare.Default, -1)

        ' Format written by f76RegraEditor.mnuArqExport_Click: "REGRA: <cod> [<nome>]", the header
        ' from "{" to "}" (absent for a rule stored without header), one blank line after it when all
        ' rules were exported, the source lines, then "FIM_R" and a blank line.
        Do While Not VBLibrary.VB6FileMethods.EOF6(liArq)
            lwLinha = VBLibrary.VB6FileMethods.FileLineInput6(liArq)
            ' FIM_R is only acted on inside a rule; in state 0 it falls to the next branch and is
            ' skipped because it does not start with "REGRA: ".
            If liEstado <> 0 And Trim(lwLinha) = "FIM_R" Then
                'fim da regra: grava
                liEstado = 0
                lfGrava = True
                With oLDR
                    .CR_aCodRegra = lwCod
                    ' When this lookup leaves CR_oRetorno at 0 and chkSubst is checked, message 89
                    ' asks before saving; in every other case the rule is saved without asking.
                    .CR_MontaSet(CRLDR80.crEnumModoMontaSet.CR_PESQ_EDIT)
                    If .CR_oRetorno = 0 And chkSubst.CheckState = System.Windows.Forms.CheckState.Checked Then
                        lfGrava = (CR77Lib.oErr.CR_Msg(89, 36, "Importação") = vbYes)
                    End If
                    If lfGrava Then
                        .CR_aCodRegra = lwCod
                        .CR_aDescricao = lwNome
                        ' The type comes from the form's option button, so every rule in one
                        ' import gets the same type.
                        .CR_aTipo = IIf(optTipoRegra_001.Checked, 1, 0)
                        .CR_aHeader = lwHeader
                        .CR_aFonte = lwFonte
                        .CR_Salva(1)
                        If .CR_oRetorno = 0 Then
                            liQtde = liQtde + 1
                            Call CR77Lib.oAudit.CR_Registra("Importação de Regras" & "/" & _
                                            "Regra: " & lwCod)
                        Else
                            liErros = liErros + 1
                        End If
                    End If
                End With
                ' DoEvents lets a Cancel click run, but Pare is tested only here, so the rule just
                ' read is always saved before stopping.
                VBLibrary.VB6Methods.DoEvents6()
                If Pare Then Exit Do
            ElseIf liEstado = 0 Then
                'procura o inicio da proxima regra
                If Strings.Left(lwLinha, 7) = "REGRA: " Then
                    ' Example: "REGRA: ABC [Nome]" finds " [" at 11, so the code is Mid(line, 8,
                    ' 3) = "ABC" and the name is "Nome]" with the bracket removed.
                    liPos = InStr(8, lwLinha, " [")
                    If liPos > 0 Then
                        lwCod = Mid(lwLinha, 8, liPos - 8)
                        lwNome = Mid(lwLinha, liPos + 2)
                        If Strings.Right(lwNome, 1) = "]" Then lwNome = Strings.Left(lwNome, Len(lwNome) - 1)
                    Else
                        lwCod = Mid(lwLinha, 8)
                        lwNome = ""
                    End If
                    lwCod = UCase(Trim(lwCod))
                    lwHeader = ""
                    lwFonte = ""
                    liLinFonte = 0
                    ' An empty code leaves the state at 0, so every line up to the next "REGRA: "
                    ' line is ignored.
                    If lwCod <> "" Then liEstado = 1
                    txRegra.Text = lwCod & " - " & lwNome
                    lblMensagem.Caption = "Importando " & lwCod & "..."
                End If
            ElseIf liEstado = 2 Or (liEstado = 1 And Strings.Left(lwLinha, 1) = "{") Then
                'header: da linha "{" ate a linha terminada por "}"
                lwHeader = lwHeader & lwLinha & vbCrLf
                ' The header closes on the first line whose right-trimmed end is "}", for example
                ' "{ a" moves to state 2 and "}" to state 3; blank lines in state 2 stay in the
                ' header.
                liEstado = IIf(Strings.Right(RTrim(lwLinha), 1) = "}", 3, 2)
            ElseIf liEstado <> 4 And lwLinha = "" Then
                'linha em branco que separa o header da fonte
                liEstado = 4
            Else
                'linha da fonte
                If liLinFonte > 0 Then lwFonte = lwFonte & vbCrLf
                ' Lines are joined with CRLF and no trailing break; in state 1, a line not
                ' starting with "{" lands here as a rule without a header, and blank lines are
                ' kept once state 4 is reached.
                lwFonte = lwFonte & lwLinha
                liLinFonte = liLinFonte + 1
                liEstado = 4
            End If
        Loop

        ' Pare being set means the loop ended early, so the count covers only the rules read up to
        ' that point.
        If Pare Then
            lblMensagem.Caption = "Importação interrompida: " & liQtde & " regra(s) importada(s)"
        Else
            lblMensagem.Caption = liQtde & " regra(s) importada(s)"
        End If
        If liErros > 0 Then lblMensagem.Caption = lblMensagem.Caption & ", " & liErros & " com erro"

Fim:
        ' Resume Next keeps a failing close or cleanup step from jumping back into TrataErro.
        On Error Resume Next
        VBLibrary.VB6FileMethods.FileClose6(liArq)
        cmdCancela.Enabled = False
        cmdImporta.Enabled = True
        cmdOK.Enabled = True
        Exit Sub

TrataErro:
        lblMensagem.Caption = "Importação encerrada por erro"
        Call CR77Lib.oErr.CR_TrataErros(Err.Number, Err.Description, 0, "Importação de Regras")
        Resume Fim

    End Sub

    Private Sub cmdOK_Click() Handles cmdOK.Click
        ' Closing is blocked while an import runs, because cmdOK is disabled until Fim re-enables
        ' it.
        VBLibrary.VB6Methods.Unload6(Me)
    End Sub

    Private Sub Form_Load() Handles MyBase.Load
        ' Sets the help context and centers the form when it loads.
        CR77Lib.setaHelpContextID(Me)
        CR77LibView.CR_s76CenterForm(Me)
    End Sub

    Private Sub Form_Unload(ByRef Cancel As Short) Handles MyBase.Unload

    End Sub
End Class
