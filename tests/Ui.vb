Imports System.Threading

''' <summary>
''' One UI thread for every test (the program's default form instances belong to the thread that
''' made them), and the answers to the modal dialogs that a step opens, given in advance. A modal
''' dialog that no answer was given for is closed and fails the step.
''' </summary>
Friend Module Ui
    Private alvo As Control
    Private relogio As System.Windows.Forms.Timer
    Private ReadOnly respostas As New Queue(Of Action(Of Form))
    ' The windows of the dialogs already seen: a dialog hidden and shown again has a new one.
    Private ReadOnly vistos As New HashSet(Of IntPtr)
    Private inesperado As String
    ''' <summary>Texts of the message boxes answered during the last step.</summary>
    Public Mensagens As New List(Of String)
    ''' <summary>While set, a question nobody answers gets No (Yes to end the module) instead of failing the step.</summary>
    Public Aceita As Boolean

    Private Sub Inicia()
        If alvo IsNot Nothing Then Return
        Dim pronto As New ManualResetEvent(False)
        Dim t As New Thread(Sub()
                                alvo = New Control()
                                alvo.CreateControl()
                                relogio = New System.Windows.Forms.Timer With {.Interval = 100}
                                AddHandler relogio.Tick, AddressOf Verifica
                                relogio.Start()
                                pronto.Set()
                                Application.Run()
                            End Sub)
        t.SetApartmentState(ApartmentState.STA)
        t.IsBackground = True
        t.Start()
        pronto.WaitOne()
    End Sub

    ''' <summary>Runs one step of a test on the UI thread and waits for it and its dialogs.</summary>
    Public Sub Roda(ByVal passo As Action)
        Inicia()
        inesperado = Nothing
        Mensagens.Clear()
        Dim erro As Exception = Nothing
        Dim fim As New ManualResetEvent(False)
        alvo.BeginInvoke(New MethodInvoker(Sub()
                                               Try
                                                   passo()
                                                   Application.DoEvents()
                                               Catch ex As Exception
                                                   erro = ex
                                               Finally
                                                   fim.Set()
                                               End Try
                                           End Sub))
        If Not fim.WaitOne(120000) Then Throw New TimeoutException("passo não terminou")
        Dim sobra As Integer = respostas.Count
        respostas.Clear()
        If erro IsNot Nothing Then Throw New Exception(erro.ToString())
        If inesperado IsNot Nothing Then Throw New Exception("diálogo inesperado: " & inesperado)
        If sobra > 0 Then Throw New Exception(sobra & " diálogo(s) esperado(s) não apareceram")
    End Sub

    ''' <summary>Runs a step on the UI thread and returns what it computes.</summary>
    Public Function Le(Of T)(ByVal f As Func(Of T)) As T
        Dim valor As T
        Roda(Sub() valor = f())
        Return valor
    End Function

    ''' <summary>Queues the answer to the next modal dialog.</summary>
    Public Sub Responde(ByVal acao As Action(Of Form))
        respostas.Enqueue(acao)
    End Sub

    ''' <summary>Answers the next message box with the given button.</summary>
    Public Sub RespondeMsg(ByVal botao As DialogResult)
        Responde(Sub(f) f.DialogResult = botao)
    End Sub

    ''' <summary>Every control of a form, however deep.</summary>
    Public Function Todos(ByVal c As Control) As List(Of Control)
        Todos = New List(Of Control)
        For Each x As Control In c.Controls
            Todos.Add(x)
            Todos.AddRange(Ui.Todos(x))
        Next
    End Function

    ''' <summary>Finds a control of a form by name, however deep.</summary>
    Public Function Ctl(ByVal f As Control, ByVal nome As String) As Object
        Return f.Controls.Find(nome, True).First()
    End Function

    ''' <summary>Whether the form's Load has ended (a Load that calls DoEvents lets the ticks in early).</summary>
    Private Function Carregado(ByVal f As Form) As Boolean
        Return CBool(GetType(Form).GetField("is_loaded", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(f))
    End Function

    Private Sub Verifica(ByVal sender As Object, ByVal e As EventArgs)
        For Each f As Form In Application.OpenForms.Cast(Of Form)().ToList()
            If Not f.IsDisposed AndAlso f.Modal AndAlso f.Visible AndAlso Carregado(f) AndAlso Not vistos.Contains(f.Handle) Then
                vistos.Add(f.Handle)
                Dim texto = f.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
                If texto IsNot Nothing Then Mensagens.Add(CStr(texto.GetValue(f)))
                If respostas.Count > 0 Then
                    ' Answered from the message loop, not from this tick, so that the dialogs the
                    ' answer opens are seen by the ticks of their own loops.
                    Dim acao = respostas.Dequeue()
                    alvo.BeginInvoke(New MethodInvoker(Sub()
                                                           Try
                                                               acao(f)
                                                           Catch ex As Exception
                                                               inesperado = f.Text & ": " & ex.ToString()
                                                               f.Close()
                                                           End Try
                                                       End Sub))
                ElseIf Aceita Then
                    f.DialogResult = If(f.Text = "Encerramento", DialogResult.Yes, DialogResult.No)
                Else
                    inesperado = f.Text & If(texto IsNot Nothing, ": " & CStr(texto.GetValue(f)), "")
                    f.Close()
                End If
                Return
            End If
        Next
    End Sub
End Module
