''' <summary>Opening, creating, saving, deleting and translating rules.</summary>
Public Class EditorTests
    Inherits Sessao

    ''' <summary>
    ''' The editor's symbol lists come from this header: VAR entries go to lstVar, RUB to lstRub and
    ''' REG to lstGbl.
    ''' </summary>
    Private Const HEADER As String = "{" & vbCrLf & "VAR %TOTAL,!DATA,;" & vbCrLf & "RUB #10V,;" & vbCrLf & "REG RG01%,;" & vbCrLf & "}" & vbCrLf

    Public Sub New()
        GravaRegra("R001", "Desconto", "TOTAL = 1", HEADER, 1)
        GravaRegra("R002", "Salário", "Se TOTAL > 1" & vbCrLf & "  DATA = RI0040")
    End Sub

    <Fact>
    Public Sub AbrePeloCodigoComOsSimbolosDoHeader()
        ' The lowercase code still finds R001; lstVar shows !DATA before %TOTAL, the reverse of
        ' the header, and lstGbl holds RG01% among other entries.
        AbreRegra("r001")
        Ui.Roda(Sub()
                    Assert.Equal("Desconto", Editor.txtNomeRegra.Text)
                    Assert.Equal("Independente", Editor.lblTipo.Caption)
                    Assert.Equal("TOTAL = 1", Editor.txtFonte.Text)
                    Assert.Equal({"!DATA", "%TOTAL"}, Lista(Editor.lstVar))
                    Assert.Equal({"#10V"}, Lista(Editor.lstRub))
                    Assert.Contains("RG01%", Lista(Editor.lstGbl))
                End Sub)
    End Sub

    <Fact>
    Public Sub CodigoVazioOuInexistenteAvisam()
        ' Each step clears Mensagens, so Single checks that exactly one message box came: 83 for
        ' an empty code, 67 for a code that is not stored.
        Ui.RespondeMsg(DialogResult.OK)
        AbreRegra("")
        Assert.Equal(CR77Lib.oErr.CR_Texto(83), Ui.Mensagens.Single())
        Ui.RespondeMsg(DialogResult.OK)
        AbreRegra("R999")
        Assert.Equal(CR77Lib.oErr.CR_Texto(67), Ui.Mensagens.Single())
    End Sub

    <Fact>
    Public Sub AbrePelaListaDeRegras()
        ' Queued before the click: the picklist's dialog selects the R002 row in lvItens and
        ' confirms.
        Ui.Responde(Sub(f) Escolhe(f, "R002"))
        Botao("ABRE")
        Ui.Roda(Sub() Assert.Equal("Salário", Editor.txtNomeRegra.Text))
    End Sub

    <Fact>
    Public Sub NovaRegraRecusaCodigoExistenteEDenominacaoVazia()
        ' One answer takes the dialog through three tries: R001 already exists (85), then an empty
        ' denomination (84), then a valid rule with chkTipo checked, which shows as Independente.
        ' The two message answers below are used by the first two clicks.
        Ui.Responde(Sub(f)
                        Dim d As f76NovaRegra = f
                        d.txCodRegra.Text = "R001" : d.txDenom.Text = "Outra" : d.cmdOK.PerformClick()
                        d.txCodRegra.Text = "R010" : d.txDenom.Text = "" : d.cmdOK.PerformClick()
                        d.txDenom.Text = "Nova" : d.chkTipo.Checked = True : d.cmdOK.PerformClick()
                    End Sub)
        Ui.RespondeMsg(DialogResult.OK)
        Ui.RespondeMsg(DialogResult.OK)
        Botao("NOVA")
        Assert.Equal({CR77Lib.oErr.CR_Texto(85), CR77Lib.oErr.CR_Texto(84)}, Ui.Mensagens.ToArray())
        Ui.Roda(Sub()
                    Assert.Equal("R010", Editor.txtCodRegra.Text)
                    Assert.Equal("Nova", Editor.txtNomeRegra.Text)
                    Assert.Equal("Independente", Editor.lblTipo.Caption)
                    Assert.True(Editor.txtFonte.Enabled)
                End Sub)
    End Sub

    <Fact>
    Public Sub SalvaEReabreIgual()
        AbreRegra("R002")
        Ui.Roda(Sub()
                    Editor.txtNomeRegra.Text = "Salário base"
                    Editor.txtFonte.Text = "VALOR = 2"
                    ' %VALOR is added so the save has to store the symbol list as well as the name
                    ' and source.
                    Editor.lstVar.AddItem("%VALOR")
                End Sub)
        Botao("SALVA")
        Assert.Equal("VALOR = 2", Campo("SELECT regFonte AS v FROM REM_REGRA_FONTE WHERE regCodRegra = 'R002'"))
        Ui.Roda(Sub()
                    Assert.False(Editor.mnuArqSalvar.Enabled)
                    ' The list is emptied on screen so the reopen below can only show %VALOR if it
                    ' was read back from the database.
                    Editor.lstVar.Clear()
                End Sub)
        AbreRegra("R002")
        Ui.Roda(Sub()
                    Assert.Equal("Salário base", Editor.txtNomeRegra.Text)
                    Assert.Equal({"%VALOR"}, Lista(Editor.lstVar))
                End Sub)
    End Sub

    <Fact>
    Public Sub ExcluiDepoisDeConfirmar()
        AbreRegra("R001")
        ' No leaves the rule in place (COUNT(*) comes back as a Long, hence 1L); Yes deletes it
        ' and empties the code box.
        Ui.RespondeMsg(DialogResult.No)
        Ui.Roda(Sub() Editor.mnuArqExcluir.PerformClick())
        Assert.Equal(1L, Campo("SELECT COUNT(*) AS v FROM REM_REGRA WHERE regCodRegra = 'R001'"))
        Ui.RespondeMsg(DialogResult.Yes)
        Ui.Roda(Sub() Editor.mnuArqExcluir.PerformClick())
        Assert.Equal(0L, Campo("SELECT COUNT(*) AS v FROM REM_REGRA WHERE regCodRegra = 'R001'"))
        Ui.Roda(Sub() Assert.Equal("", Editor.txtCodRegra.Text))
    End Sub

    <Fact>
    Public Sub TraduzApontaALinhaDoErro()
        AbreRegra("R002")
        Ui.RespondeMsg(DialogResult.OK)
        Botao("TRADUZ")
        Assert.StartsWith("Erro na linha 1:", Ui.Mensagens.Single())
        ' Closing the Se block with Fim lets the translation succeed: message 88 and a stored
        ' regObjeto.
        Ui.Roda(Sub() Editor.txtFonte.Text &= vbCrLf & "Fim")
        Ui.RespondeMsg(DialogResult.OK)
        Botao("TRADUZ")
        Assert.Equal(CR77Lib.oErr.CR_Texto(88), Ui.Mensagens.Single())
        Assert.NotNull(Campo("SELECT regObjeto AS v FROM REM_REGRA_FONTE WHERE regCodRegra = 'R002'"))
    End Sub

    <Fact>
    Public Sub SairComAlteracaoNaoTraduzidaPerguntaEFicaSeATraducaoFalha()
        AbreRegra("R001")
        Ui.Roda(Sub() Editor.txtFonte.Text = "Se TOTAL > 1")
        ' The three answers go, in order, to the three message boxes that exiting raises; only the
        ' first two texts, 90 and 97, are checked, and the editor must still be shown.
        Ui.RespondeMsg(DialogResult.No)
        Ui.RespondeMsg(DialogResult.Yes)
        Ui.RespondeMsg(DialogResult.OK)
        Botao("SAI")
        Assert.Equal(CR77Lib.oErr.CR_Texto(90), Ui.Mensagens(0))
        Assert.Equal(CR77Lib.oErr.CR_Texto(97), Ui.Mensagens(1))
        Ui.Roda(Sub() Assert.True(Editor.Visible))
    End Sub

    <Fact>
    Public Sub TraduzTodasListaOResultadoEImprime()
        Dim linhas As String() = Nothing
        ' The summary has one line per rule, R001 first, each OK or its error; cmdImprime prints
        ' it before OK closes it.
        Ui.Responde(Sub(f)
                        Dim r As f76Resumo = f
                        linhas = Lista(r.List1)
                        r.cmdImprime.PerformClick()
                        r.cmdOK.PerformClick()
                    End Sub)
        Botao("TRADUZTODAS")
        Assert.Equal("R001 - Desconto: OK", linhas(0))
        Assert.StartsWith("R002 - Salário: Erro na linha 1", linhas(1))
        Assert.Contains("R002 - Salário", IO.File.ReadAllText(VisualBasic6_Support.Printer6.LastDocument))
        ' A temp folder that cannot be written: the error, then an empty summary.
        Dim temp = CR77LibLogin.HSIS.DiretorioTemp
        ' A temp folder that does not exist makes the run fail; the Finally puts the real one back
        ' so later tests are not affected.
        CR77LibLogin.HSIS.DiretorioTemp = IO.Path.Combine(temp, "inexistente") & IO.Path.DirectorySeparatorChar
        Ui.RespondeMsg(DialogResult.OK)
        Ui.Responde(Sub(f)
                        linhas = Lista(CType(f, f76Resumo).List1)
                        f.Close()
                    End Sub)
        Try
            Botao("TRADUZTODAS")
        Finally
            CR77LibLogin.HSIS.DiretorioTemp = temp
        End Try
        Assert.Empty(linhas)
    End Sub

    <Fact>
    Public Sub TraduzTodasParaQuandoInterrompida()
        ' Adding 300 rules, R100 to R399, to the constructor's 2 makes 302; fewer than 302 lines,
        ' the last being the cancel message, means the run stopped before reaching every rule.
        For i = 100 To 399
            GravaRegra("R" & i, "Regra " & i, "X = " & i)
        Next
        Dim linhas As String() = Nothing
        Ui.Responde(Sub(f)
                        linhas = Lista(CType(f, f76Resumo).List1)
                        f.Close()
                    End Sub)
        Ui.Roda(Sub()
                    ' The timer ticks only while the translation lets messages through; each tick
                    ' looks for the progress window and, once it is open, stops itself and clicks
                    ' cmdInterrompe.
                    Dim relogio As New Timer With {.Interval = 1}
                    AddHandler relogio.Tick, Sub()
                                                 Dim progresso = Application.OpenForms("frmProgresso")
                                                 If progresso Is Nothing Then Return
                                                 relogio.Stop()
                                                 CType(Ui.Ctl(progresso, "cmdInterrompe"), Button).PerformClick()
                                             End Sub
                    relogio.Start()
                    ' Botao0, not Botao: this code already runs on the UI thread, where Roda would
                    ' wait for a step queued behind itself.
                    Botao0("TRADUZTODAS")
                    relogio.Dispose()
                End Sub)
        Assert.Equal("** Processo cancelado pelo usuário!", linhas.Last())
        Assert.True(linhas.Length < 302)
    End Sub

    <Fact>
    Public Sub AlteraOTipoEGuarda()
        AbreRegra("R002")
        Ui.Roda(Sub()
                    ' R002 is stored with type 0; the menu switches it to Independente and the
                    ' save stores 1.
                    Editor.mnuArqAltTipo.PerformClick()
                    Assert.Equal("Independente", Editor.lblTipo.Caption)
                    Editor.mnuArqSalvar.PerformClick()
                End Sub)
        Assert.Equal(1S, Campo("SELECT regTipo AS v FROM REM_REGRA WHERE regCodRegra = 'R002'"))
    End Sub

    <Fact>
    Public Sub RecortaCopiaECola()
        AbreRegra("R001")
        Ui.Roda(Sub()
                    ' Copying characters 0 to 4 takes TOTAL; pasting at the end, position 9, gives
                    ' TOTAL = 1TOTAL; cutting the first 8, TOTAL = with its space, leaves 1TOTAL.
                    Editor.txtFonte.SelStart = 0 : Editor.txtFonte.SelLength = 5
                    Editor.mnuEdCopiar.PerformClick()
                    Editor.txtFonte.SelStart = Len(Editor.txtFonte.Text)
                    Botao0("COLA")
                    Assert.Equal("TOTAL = 1TOTAL", Editor.txtFonte.Text)
                    Editor.txtFonte.SelStart = 0 : Editor.txtFonte.SelLength = 8
                    Editor.mnuEdCortar.PerformClick()
                    Assert.Equal("1TOTAL", Editor.txtFonte.Text)
                End Sub)
    End Sub

    <Fact>
    Public Sub ListasDeSimbolosExcluemComDelEInseremComDuploClique()
        AbreRegra("R001")
        Ui.RespondeMsg(DialogResult.Yes)
        Ui.Roda(Sub()
                    ' Index 0 is !DATA; Delete asks question 92, and Yes removes it, leaving
                    ' %TOTAL.
                    Editor.lstVar.ListIndex = 0
                    Dispara(Editor.lstVar, "OnKeyDown", New KeyEventArgs(Keys.Delete))
                End Sub)
        Assert.Equal(CR77Lib.oErr.CR_Texto(92), Ui.Mensagens.Single())
        Ui.Roda(Sub()
                    Assert.Equal({"%TOTAL"}, Lista(Editor.lstVar))
                    Editor.txtFonte.SelStart = 0
                    ' A double click inserts the selected symbol at the caret without its % sign:
                    ' TOTAL at position 0 gives TOTALTOTAL = 1.
                    Dispara(Editor.lstVar, "OnDoubleClick", EventArgs.Empty)
                    Assert.Equal("TOTALTOTAL = 1", Editor.txtFonte.Text)
                End Sub)
    End Sub
End Class
