''' <summary>Export, import and print.</summary>
Public Class ArquivoTests
    Inherits Sessao

    Private Const HEADER As String = "{" & vbCrLf & "VAR %TOTAL,;" & vbCrLf & "RUB ;" & vbCrLf & "REG ;" & vbCrLf & "}" & vbCrLf
    Private Const FONTE As String = "Se TOTAL > 1" & vbCrLf & "  TOTAL = 1" & vbCrLf & "Fim"
    ''' <summary>
    ''' A fixed path in the temp folder, shared by both file tests; the constructor deletes it so a
    ''' test never reads a file left by another.
    ''' </summary>
    Private ReadOnly arquivo As String = IO.Path.Combine(IO.Path.GetTempPath(), "LDRMgr_regras.txt")

    Public Sub New()
        ' Sessao's constructor has already emptied the tables and started the module; both rules
        ' are stored here with type 1.
        GravaRegra("R001", "Desconto", FONTE, HEADER, 1)
        GravaRegra("R002", "Salário", "VALOR = 2", HEADER, 1)
        IO.File.Delete(arquivo)
    End Sub

    <Fact>
    Public Sub ExportaTodasEImportaDeVoltaIguais()
        Dim resumo As String = ""
        ' The answers are used in the order the modal dialogs appear: the export options, then the
        ' save dialog, then the summary window, whose texts are collected before it is closed.
        Ui.Responde(Sub(f) CType(f, f76RegraExportacao).cmdTelaOK.PerformClick())
        Ui.Responde(Sub(f) EscolheArquivo(f, arquivo))
        Ui.Responde(Sub(f)
                        resumo = String.Join(vbLf, Ui.Todos(f).Select(Function(c) c.Text))
                        f.Close()
                    End Sub)
        Botao("EXPORTA")
        Assert.Contains("** Processo concluído com sucesso!", resumo)
        Assert.Contains("REGRA: R002 [Salário]", IO.File.ReadAllText(arquivo))

        Banco("DELETE FROM REM_REGRA_FONTE; DELETE FROM REM_REGRA")
        Dim mensagem As String = ""
        ' Clicking cmdImporta opens the file dialog inside this answer, and that dialog takes the
        ' next queued answer, so the message label is read only after the import has run.
        Ui.Responde(Sub(f)
                        Dim d As f76RegraImportacao = f
                        d.optTipoRegra_001.Checked = True
                        d.cmdImporta.PerformClick()
                        mensagem = d.lblMensagem.Caption
                        d.cmdOK.PerformClick()
                    End Sub)
        Ui.Responde(Sub(f) EscolheArquivo(f, arquivo))
        Botao("IMPORTA")
        Assert.Equal("2 regra(s) importada(s)", mensagem)
        For Each codigo In {"R001", "R002"}
            Assert.Equal(HEADER, Campo("SELECT regHeader AS v FROM REM_REGRA_FONTE WHERE regCodRegra = @p0", codigo))
            ' Type 1 comes from the checked optTipoRegra_001; in ImportaPerguntaAntesDeSubstituir
            ' it stays unchecked and the new R003 gets 0.
            Assert.Equal(1S, Campo("SELECT regTipo AS v FROM REM_REGRA WHERE regCodRegra = @p0", codigo))
        Next
        Assert.Equal(FONTE, Campo("SELECT regFonte AS v FROM REM_REGRA_FONTE WHERE regCodRegra = 'R001'"))
    End Sub

    <Fact>
    Public Sub ImportaPerguntaAntesDeSubstituir()
        IO.File.WriteAllText(arquivo, "REGRA: R001 [Outra]" & vbCrLf & "X = 1" & vbCrLf & "FIM_R" & vbCrLf &
                                      "REGRA: R003 [Nova]" & vbCrLf & "Y = 2" & vbCrLf & "FIM_R" & vbCrLf)
        Ui.Responde(Sub(f)
                        Dim d As f76RegraImportacao = f
                        d.cmdImporta.PerformClick()
                        d.cmdOK.PerformClick()
                    End Sub)
        Ui.Responde(Sub(f) EscolheArquivo(f, arquivo))
        ' No answers the question about replacing the existing R001, so it keeps the name Desconto
        ' while the new R003 is still imported.
        Ui.RespondeMsg(DialogResult.No)
        Botao("IMPORTA")
        ' Only message boxes add to Mensagens, so Single shows the question came once, for R001
        ' alone.
        Assert.Equal(CR77Lib.oErr.CR_Texto(89), Ui.Mensagens.Single())
        Assert.Equal("Desconto", Campo("SELECT regDenominacao AS v FROM REM_REGRA WHERE regCodRegra = 'R001'"))
        Assert.Equal("Y = 2", Campo("SELECT regFonte AS v FROM REM_REGRA_FONTE WHERE regCodRegra = 'R003'"))
        Assert.Equal(0S, Campo("SELECT regTipo AS v FROM REM_REGRA WHERE regCodRegra = 'R003'"))
    End Sub

    <Fact>
    Public Sub ImprimeTodasAsRegras()
        Botao("IMPRIME")
        ' No answer is queued for the print dialog, so it is not modal: it stays open after the
        ' step and is found here among the open forms.
        Ui.Roda(Sub()
                    Dim d = Application.OpenForms.OfType(Of f76RegraImpressao)().Single()
                    Assert.False(d.optAtual.Enabled)
                    d.cmdOK.PerformClick()
                End Sub)
        Dim impresso = IO.File.ReadAllText(VisualBasic6_Support.Printer6.LastDocument)
        Assert.Contains("Regra: R001 - Desconto", impresso)
        Assert.Contains("  TOTAL = 1", impresso)
        Assert.Contains("Regra: R002 - Salário", impresso)
    End Sub
End Class
