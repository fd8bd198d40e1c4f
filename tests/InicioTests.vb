''' <summary>The start of the module, its access privilege and its end.</summary>
Public Class InicioTests
    Inherits Sessao

    <Fact>
    Public Sub ComAcessoMostraVersaoEAbreOEditor()
        ' The session comes from this process's command line, user ADMIN and company 000; with
        ' privileges SSSS the rules menu is on and the editor opens as a child of the MDI form.
        Ui.Roda(Sub()
                    Assert.StartsWith("Versão: 800.", MDI.stBar_Panel2.Text)
                    Assert.True(MDI.mnuRegras.Enabled)
                    Assert.True(Editor.Visible)
                    Assert.Same(MDI, Editor.MdiParent)
                    Assert.Equal("ADMIN", CR77LibLogin.HSIS.UsrNome)
                    Assert.Equal("000", CR77LibLogin.HSIS.CodEmpresa)
                End Sub)
    End Sub

    <Fact>
    Public Sub SairPerguntaAntesDeEncerrar()
        ' Leaving the editor raises no dialog here; ending the module then asks question 78,
        ' answered No first, then Yes, after which no form is left open.
        Ui.Roda(Sub() Editor.mnuArqSair.PerformClick())
        Ui.RespondeMsg(DialogResult.No)
        Ui.Roda(Sub() MDI.mnuArqOpc(3).PerformClick())
        Assert.Equal(CR77Lib.oErr.CR_Texto(78), Ui.Mensagens.Single())
        Ui.RespondeMsg(DialogResult.Yes)
        Ui.Roda(Sub() MDI.mnuArqOpc(3).PerformClick())
        Assert.True(Ui.Le(Function() Application.OpenForms.Count = 0))
    End Sub

    <Fact>
    Public Sub SegundaCopiaOuLinhaDeComandoIncompletaSaoRecusadas()
        Ui.RespondeMsg(DialogResult.OK)
        ' A first argument of True is refused with message 82 even with a full command line; False
        ' with only the user name is refused with 76.
        Assert.False(Ui.Le(Function() CR77LibLogin.CR_f77Inicializa(True, "ADMIN 1 000", 76)))
        Assert.Equal(CR77Lib.oErr.CR_Texto(82), Ui.Mensagens.Single())
        Ui.RespondeMsg(DialogResult.OK)
        Assert.False(Ui.Le(Function() CR77LibLogin.CR_f77Inicializa(False, "ADMIN", 76)))
        Assert.Equal(CR77Lib.oErr.CR_Texto(76), Ui.Mensagens.Single())
        ' Started by hand, without the session: its message is answered, then it ends, with no main window.
        Dim modulo = Process.Start(New ProcessStartInfo("mono", """" & GetType(MDIRegras).Assembly.Location & """") With {.UseShellExecute = False})
        Try
            Process.Start(New ProcessStartInfo("xdotool", "search --sync --name Inicializa keydown Return") With {.UseShellExecute = False, .RedirectStandardError = True}).WaitForExit(30000)
            Assert.True(modulo.WaitForExit(20000))
        Finally
            If Not modulo.HasExited Then modulo.Kill()
        End Try
    End Sub
End Class

''' <summary>A user without the access privilege, and one the module does not know.</summary>
Public Class InicioSemAcessoTests
    Inherits Sessao

    Public Sub New()
        ' No privilege row and no start, so each test stores what it needs before calling Abre.
        MyBase.New(Nothing, False)
    End Sub

    <Fact>
    Public Sub SemPrivilegioDeAcessoDesabilitaRegras()
        ' Only the first letter differs from SSSS, and with N the rules menu is off and no editor
        ' opens.
        Banco("INSERT INTO SEG_PRIVILEGIO VALUES ('ADMIN', 76, 'NSSS')")
        Abre()
        Ui.Roda(Sub()
                    Assert.False(MDI.mnuRegras.Enabled)
                    Assert.DoesNotContain(Application.OpenForms.Cast(Of Form)(), Function(f) TypeOf f Is f76RegraEditor)
                End Sub)
    End Sub

    <Fact>
    Public Sub UsuarioSemCadastroNoModuloFechaOModulo()
        ' With no privilege row for ADMIN the module asks a question; Yes ends it and no form
        ' stays open.
        Ui.RespondeMsg(DialogResult.Yes)
        Abre()
        Assert.True(Ui.Le(Function() Application.OpenForms.Count = 0))
    End Sub
End Class

''' <summary>Rules of the earlier version are converted at the first start.</summary>
Public Class ConversaoTests
    Inherits Sessao

    Public Sub New()
        ' Not started here, so the earlier-version table REGRAS can be filled before the first
        ' start converts it.
        MyBase.New("SSSS", False)
    End Sub

    <Fact>
    Public Sub RegrasAntigasSaoConvertidasEAbrem()
        ' R002 has a NULL source and is converted anyway: the count after the start is 2.
        Banco("INSERT INTO REGRAS VALUES ('R001', 'Salário', 'VALOR = 1'), ('R002', 'Desconto', NULL)")
        Abre()
        Assert.Equal(2L, Campo("SELECT COUNT(*) AS v FROM REM_REGRA"))
        AbreRegra("R001")
        Ui.Roda(Sub()
                    Assert.Equal("Salário", Editor.txtNomeRegra.Text)
                    Assert.Equal("VALOR = 1", Editor.txtFonte.Text)
                End Sub)
    End Sub
End Class

''' <summary>The lock after the minutes without input, and the login that unlocks it.</summary>
Public Class BloqueioTests
    Inherits Sessao

    ''' <summary>
    ''' Runs on the UI thread inside a step, so it pumps messages with DoEvents every 50 ms to let
    ''' the program's timers run, and returns the condition's last value once it holds or time is
    ''' up.
    ''' </summary>
    Private Shared Function Espera(ByVal condicao As Func(Of Boolean), ByVal segundos As Integer) As Boolean
        Dim limite = Now.AddSeconds(segundos)
        Do Until condicao() OrElse Now > limite
            Application.DoEvents()
            Threading.Thread.Sleep(50)
        Loop
        Return condicao()
    End Function

    ''' <summary>Moves the pointer over the module's window: input that the program sees.</summary>
    Private Shared Sub MoveOMouse()
        Dim centro = MDI.RectangleToScreen(MDI.ClientRectangle).Location + New Drawing.Size(200, 200)
        ' Two positions 20 pixels apart, so the pointer really moves and a mouse-move message
        ' reaches the program's filter, which DoEvents lets through.
        For Each x In {0, 20}
            Process.Start("xdotool", "mousemove " & centro.X + x & " " & centro.Y).WaitForExit()
            Application.DoEvents()
        Next
    End Sub

    <Fact>
    Public Sub InatividadeBloqueiaELoginDesbloqueia()
        ' A limit of one minute; waiting up to 75 seconds for the lock leaves 15 seconds of
        ' margin.
        CR77Lib.I_TempoMaxInatividade = 1
        ' Two login answers, one for each unlock below, each typing the password and confirming.
        For i = 1 To 2
            Ui.Responde(Sub(f)
                            Ui.Ctl(f, "txtSenha").Text = "admin"
                            Ui.Ctl(f, "cmdOK").PerformClick()
                        End Sub)
        Next
        Ui.Roda(Sub()
                    Assert.True(Espera(Function() Not Editor.Enabled, 75))
                    Assert.False(MDI.mnuArqOpc(3).Enabled)
                    MoveOMouse()
                    Assert.True(Espera(Function() Editor.Enabled, 10))
                    Assert.True(MDI.mnuArqOpc(3).Enabled)
                    Assert.False(CR77Lib.I_ModBloqInatRestAcesso)
                    ' Ten hours without input (more seconds than a Short holds) also lock.
                    GetType(WinApi).GetField("ultimaEntrada", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Static).SetValue(Nothing, Environment.TickCount - 36000000)
                    Assert.True(Espera(Function() Not Editor.Enabled, 5))
                    MoveOMouse()
                    Assert.True(Espera(Function() Editor.Enabled, 10))
                End Sub)
        CR77Lib.I_TempoMaxInatividade = 0
    End Sub

    <Fact>
    Public Sub RestricaoForaDoHorarioSemLimiteDeInatividadeNaoBloqueia()
        ' Restricted hours that exclude now (the settings are read-only in memory: opened for the test).
        Dim ajustes = Configuration.ConfigurationManager.AppSettings
        Dim horario = ajustes("HorarioRestrito")
        GetType(Collections.Specialized.NameObjectCollectionBase).GetProperty("IsReadOnly", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).SetValue(ajustes, False)
        ' A window from one to two hours ahead never holds the current time: at 14:30 it is
        ' 15:30-16:30, and at 23:30 it wraps to 00:30-01:30.
        ajustes("HorarioRestrito") = Format(Now.AddHours(1), "HH:mm") & "-" & Format(Now.AddHours(2), "HH:mm")
        CR77Lib.I_RestricaoHorario = 1
        ' With restricted hours on and no inactivity limit, the three-second wait lets the
        ' program's timers run, and the editor must stay enabled with no lock flag set.
        CR77Lib.I_TempoMaxInatividade = 0
        Try
            Ui.Roda(Sub()
                        Espera(Function() False, 3)
                        Assert.True(Editor.Enabled)
                        Assert.False(CR77Lib.I_ModBloqInatRestAcesso)
                    End Sub)
        Finally
            ' Restored in Finally so the changed setting and restriction do not reach other tests.
            ajustes("HorarioRestrito") = horario
            CR77Lib.I_RestricaoHorario = 0
        End Try
    End Sub
End Class
