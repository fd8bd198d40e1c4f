''' <summary>Find, the symbol dialogs and picklists, the LDR reference,
''' preferences, help, about and the calculator.</summary>
Public Class VisualizarTests
    Inherits Sessao

    Public Sub New()
        ' R001 gets a declaration block with variable %TOTAL, an empty RUB line and register
        ' RG01%, while R002 has none. Each test then starts with R001 open in the editor, whose
        ' text is "TOTAL = 1".
        GravaRegra("R001", "Desconto", "TOTAL = 1", "{" & vbCrLf & "VAR %TOTAL,;" & vbCrLf & "RUB ;" & vbCrLf & "REG RG01%,;" & vbCrLf & "}" & vbCrLf)
        GravaRegra("R002", "Salário", "VALOR = 2")
        AbreRegra("R001")
    End Sub

    <Fact>
    Public Sub LocalizaPeloTextoEAbreARegra()
        Ui.Responde(Sub(f)
                        Dim d As f76Localizar = f
                        ' A double-click on the empty list picks nothing: the dialog stays open.
                        Dispara(d.List1, "OnDoubleClick", EventArgs.Empty)
                        Assert.True(d.Visible)
                        ' With txPesq still empty, the search lists nothing.
                        d.cmdPesquisa.PerformClick()
                        Assert.Equal(0, d.List1.ListCount)
                        ' The lowercase term still finds R002 through its text "VALOR = 2". The
                        ' entry reads code, " - ", then name.
                        d.txPesq.Text = "valor"
                        d.cmdPesquisa.PerformClick()
                        Assert.Equal({"R002 - Salário"}, Lista(d.List1))
                        d.List1.ListIndex = 0
                        ' Invoking the selected entry opens R002, which the next block reads back
                        ' from the editor.
                        d.cmdInvoca.PerformClick()
                    End Sub)
        Botao("LOCALIZA")
        ' After the dialog closes, the main window and the editor must both be enabled again.
        Ui.Roda(Sub()
                    Assert.Equal("VALOR = 2", Editor.txtFonte.Text)
                    Assert.True(MDI.Enabled AndAlso Editor.Enabled)
                End Sub)
        ' Hidden, not unloaded: shown again, and Sai also leaves the module usable.
        Ui.Responde(Sub(f) CType(f, f76Localizar).cmdOK.PerformClick())
        Botao("LOCALIZA")
        Ui.Roda(Sub() Assert.True(MDI.Enabled AndAlso Editor.Enabled))
    End Sub

    <Fact>
    Public Sub VariavelRecusaNomesInvalidosRepetidosEAlemDoLimite()
        Ui.Responde(Sub(f)
                        Dim d As f76VariavelDefinicao = f
                        ' Four names are each typed with the type at index 2 and confirmed. Only
                        ' SOMA is accepted, so three messages are answered with OK below.
                        For Each nome In {"1AB", "var", "TOTAL", "SOMA"}
                            d.txNomeVar.Text = nome
                            d.cbVar.ListIndex = 2
                            d.cmdOk.PerformClick()
                        Next
                    End Sub)
        For i = 1 To 3
            Ui.RespondeMsg(DialogResult.OK)
        Next
        Botao("VAR")
        ' One message for each rejected name, in the order the names were tried.
        Assert.Equal({CR77Lib.oErr.CR_Texto(79), CR77Lib.oErr.CR_Texto(80), CR77Lib.oErr.CR_Texto(448)}, Ui.Mensagens.ToArray())
        Ui.Roda(Sub()
                    ' SOMA lands as $SOMA beside the %TOTAL from R001's declaration block.
                    Assert.Equal({"$SOMA", "%TOTAL"}, Lista(Editor.lstVar))
                    ' Thirty more entries bring the list to 32, so the next VAR press is refused
                    ' with a single message.
                    For i = 1 To 30
                        Editor.lstVar.AddItem("%V" & i)
                    Next
                End Sub)
        Ui.RespondeMsg(DialogResult.OK)
        Botao("VAR")
        Assert.Equal(CR77Lib.oErr.CR_Texto(74), Ui.Mensagens.Single())
    End Sub

    <Fact>
    Public Sub RubricaDigitadaOuDaListaEConferida()
        ' Rows keyed '000' hold codes 10 and 20, while code 30 is stored under '001'.
        Banco("INSERT INTO RUBRICA VALUES ('000', '10', 'Salário', 0), ('000', '20', 'INSS', NULL), ('001', '30', 'Outra', 0)")
        Ui.Responde(Sub(f)
                        Dim d As f76RubricaSeleciona = f
                        ' "ab" and "30" are each refused on OK, which accounts for the two
                        ' messages. "30" exists, but under '001', so typed codes are checked
                        ' against the same key as the picklist.
                        For Each codigo In {"ab", "30"}
                            d.txRubrica.Text = codigo
                            d.cmdOK.PerformClick()
                        Next
                        d.cmdPlist.PerformClick()
                        d.cmdOK.PerformClick()
                    End Sub)
        Ui.RespondeMsg(DialogResult.OK)
        Ui.RespondeMsg(DialogResult.OK)
        ' The picklist offers only the '000' codes, 10 then 20. Picking 20 puts "#20V" in the
        ' rubrica list.
        Ui.Responde(Sub(f)
                        Assert.Equal({"10", "20"}, CType(Ui.Ctl(f, "lvItens"), ListView).Items.Cast(Of ListViewItem).Select(Function(i) i.Text))
                        Escolhe(f, "20")
                    End Sub)
        Botao("RUB")
        Assert.Equal({CR77Lib.oErr.CR_Texto(72), CR77Lib.oErr.CR_Texto(93)}, Ui.Mensagens.ToArray())
        Ui.Roda(Sub() Assert.Equal({"#20V"}, Lista(Editor.lstRub)))
    End Sub

    <Fact>
    Public Sub RegistradorGlobalRecusaSemEscolhaERepetido()
        Ui.Responde(Sub(f)
                        Dim d As f76RegGlobalSelecao = f
                        ' OK with nothing chosen, then two picks with type index 1, give two
                        ' messages in all. The register at index 5 enters the list as RG05%.
                        d.cmdOk.PerformClick()
                        For Each rg In {1, 5}
                            d.cbRG.ListIndex = rg
                            d.cbRGTipo.ListIndex = 1
                            d.cmdOk.PerformClick()
                        Next
                    End Sub)
        Ui.RespondeMsg(DialogResult.OK)
        Ui.RespondeMsg(DialogResult.OK)
        Botao("RGLOBAL")
        Assert.Equal({CR77Lib.oErr.CR_Texto(709), CR77Lib.oErr.CR_Texto(708)}, Ui.Mensagens.ToArray())
        Ui.Roda(Sub() Assert.Contains("RG05%", Lista(Editor.lstGbl)))
    End Sub

    <Fact>
    Public Sub RegistradorInternoDaListaEntraNaFonte()
        ' RI0113 has 1 in its last column and is left out, so only RI0040 is offered.
        Banco("INSERT INTO REGINTERNO VALUES ('RI0040', 'Data de admissão', 0), ('RI0113', 'Reservado', 1)")
        ' With the caret at 0 the chosen symbol is prepended: "RI0040" plus "TOTAL = 1".
        Ui.Roda(Sub() Editor.txtFonte.SelStart = 0)
        Ui.Responde(Sub(f)
                        Assert.Equal({"RI0040"}, CType(Ui.Ctl(f, "lvItens"), ListView).Items.Cast(Of ListViewItem).Select(Function(i) i.Text))
                        Escolhe(f, "RI0040")
                    End Sub)
        Botao("REGINT")
        Ui.Roda(Sub() Assert.Equal("RI0040TOTAL = 1", Editor.txtFonte.Text))
    End Sub

    <Fact>
    Public Sub TabelaDaEmpresaEntraNaFonte()
        ' Only the '000' header is listed, so exactly one item appears and T01 goes in at the
        ' caret.
        Banco("INSERT INTO TABELA_HEADER VALUES ('000', 'T01', 'Faixas de IR'), ('001', 'T02', 'Outra')")
        Ui.Roda(Sub() Editor.txtFonte.SelStart = 0)
        Ui.Responde(Sub(f)
                        Assert.Equal(1, CType(Ui.Ctl(f, "lvItens"), ListView).Items.Count)
                        Escolhe(f, "T01")
                    End Sub)
        Botao("TAB")
        Ui.Roda(Sub() Assert.Equal("T01TOTAL = 1", Editor.txtFonte.Text))
    End Sub

    <Fact>
    Public Sub ReferenciaMostraASintaxeAbreAAjudaECopiaParaAFonte()
        Ui.Roda(Sub() Editor.txtFonte.SelStart = 0)
        Dim ajuda As String = ""
        Ui.Responde(Sub(f)
                        Dim d As f76LDRInstrucoes = f
                        Dim arvore As TreeView = d.tvLDR
                        ' The node is found by its key "@Pare", and the syntax box shows the text
                        ' without the @.
                        arvore.SelectedNode = arvore.Nodes.Find("@Pare", True).Single()
                        Assert.Equal("Pare", d.txSintaxe.Text)
                        d.cmdAjuda.PerformClick()
                        ' The help window is read and closed inside the handler, while the LDR
                        ' dialog is still open, before Copia inserts "Pare" at the caret.
                        ajuda = Application.OpenForms("frmAjuda").Controls("txtTexto").Text
                        Application.OpenForms("frmAjuda").Close()
                        d.cmdCopia.PerformClick()
                    End Sub)
        Botao("CMD")
        Assert.Contains("110400036", ajuda)
        Ui.Roda(Sub() Assert.Equal("PareTOTAL = 1", Editor.txtFonte.Text))
    End Sub

    <Fact>
    Public Sub PreferenciasVoltamNaProximaAbertura()
        Ui.Responde(Sub(f)
                        ' The font dialog's controls are found by content, not by name: the list
                        ' that holds "14" and the button captioned "OK".
                        Ui.Todos(f).OfType(Of ListBox)().First(Function(l) l.Items.Contains("14")).SelectedItem = "14"
                        Ui.Todos(f).OfType(Of Button)().First(Function(b) b.Text = "OK").PerformClick()
                    End Sub)
        Ui.Roda(Sub()
                    ' mnuOpcFontes opens the dialog answered above. The video option and width
                    ' 9000 are then set, and GRAVATELA runs before the editor is left.
                    Editor.mnuOpcFontes.PerformClick()
                    Editor.mnuOpcVideoR.PerformClick()
                    Editor.Width = 9000
                    Botao0("GRAVATELA")
                    Editor.mnuArqSair.PerformClick()
                End Sub)
        Ui.Roda(Sub()
                    ' Reopening through the main menu must bring back all three settings: video
                    ' option, font size 14 and width 9000.
                    MDI.mnuRegras.PerformClick()
                    Assert.True(Editor.mnuOpcVideoR.Checked)
                    Assert.Equal(14.0F, Editor.txtFonte.FontSize)
                    Assert.Equal(9000.0F, Editor.Width)
                End Sub)
    End Sub

    <Fact>
    Public Sub AjudaSobreECalculadora()
        ' The help and calculator windows are opened without a handler. The about dialog is
        ' answered before its menu item is clicked below.
        Botao("AJUDA")
        Botao("CALC")
        Dim sobre As String = ""
        Ui.Responde(Sub(f)
                        ' The user label is captured before OK closes the dialog, for the check at
                        ' the end.
                        sobre = CType(f, f77InfoSessao).lblUsuario.Caption
                        CType(f, f77InfoSessao).cmdOK.PerformClick()
                    End Sub)
        Ui.Roda(Sub()
                    Assert.Contains("CRLDR77.chm", Application.OpenForms("frmAjuda").Controls("txtTexto").Text)
                    Assert.NotNull(Application.OpenForms("frmCalculadora"))
                    Editor.mnuAjudaSobre.PerformClick()
                End Sub)
        Assert.StartsWith("Usuário: ADMIN", sobre)
    End Sub
End Class

''' <summary>The object code, shown when RSD is ON.</summary>
Public Class CodigoObjetoTests
    Inherits Sessao

    Public Sub New()
        MyBase.New("SSSS", False)
        ' RSD is set to ON under LocalMachine before Abre, so it is in place when the module
        ' opens.
        Microsoft.Win32.Registry.LocalMachine.CreateSubKey("SOFTWARE\Mitadex777\777").SetValue("RSD", "ON")
        GravaRegra("R002", "Salário", "VALOR = 2")
        Abre()
    End Sub

    <Fact>
    Public Sub MostraARegraTraduzida()
        AbreRegra("R002")
        ' The one message raised by TRADUZ is answered with OK.
        Ui.RespondeMsg(DialogResult.OK)
        Botao("TRADUZ")
        ' After translating, the rule is reopened by its code in lowercase.
        AbreRegra("r002")
        Dim objeto As String = ""
        Ui.Responde(Sub(f)
                        ' Every control's text in the object view is joined by line feeds and kept
                        ' for the check after the window closes.
                        objeto = String.Join(vbLf, Ui.Todos(f).Select(Function(c) c.Text))
                        f.Close()
                    End Sub)
        Ui.Roda(Sub()
                    ' The object-view menu item must be available while RSD is ON.
                    Assert.True(Editor.mnuVisObjeto.Available)
                    Editor.mnuVisObjeto.PerformClick()
                End Sub)
        ' The key is removed before the final assertion, so a mismatch in the object text does not
        ' leave RSD set for later tests.
        Microsoft.Win32.Registry.LocalMachine.DeleteSubKeyTree("SOFTWARE\Mitadex777")
        Assert.Contains("VALOR = 2", objeto)
    End Sub
End Class
