''' <summary>
''' The program as a test meets it: the database in a known state, the module started as the main
''' menu starts it (the session is on this process's command line) and closed again.
''' </summary>
Public MustInherit Class Sessao
    Implements IDisposable

    Friend Shared ReadOnly Property MDI As MDIRegras
        Get
            Return Global.LDRMgr.My.MyProject.Forms.MDIRegras
        End Get
    End Property

    Friend Shared ReadOnly Property Editor As f76RegraEditor
        Get
            Return Global.LDRMgr.My.MyProject.Forms.f76RegraEditor
        End Get
    End Property

    ''' <summary>Empty rule tables, ADMIN with the given privileges in module 76.</summary>
    Protected Sub New(Optional ByVal privilegios As String = "SSSS", Optional ByVal inicia As Boolean = True)
        Banco("DELETE FROM REM_REGRA_FONTE; DELETE FROM REM_REGRA; DELETE FROM REGRAS; DELETE FROM RUBRICA; " &
            "DELETE FROM REGINTERNO; DELETE FROM TABELA_HEADER; DELETE FROM SEG_PRIVILEGIO")
        Microsoft.Win32.Registry.CurrentUser.DeleteSubKeyTree("SOFTWARE\Mitadex", False)
        If privilegios IsNot Nothing Then Banco("INSERT INTO SEG_PRIVILEGIO VALUES ('ADMIN', 76, @p0)", privilegios)
        If inicia Then Abre()
    End Sub

    Protected Shared Function Banco(ByVal comando As String, ParamArray valores() As Object) As ADODB.Recordset
        Dim cn As New ADODB.Connection
        cn.Open(Configuration.ConfigurationManager.ConnectionStrings("LDR").ConnectionString)
        Banco = cn.Execute(comando, valores)
        cn.Close()
    End Function

    Protected Shared Sub GravaRegra(ByVal codigo As String, ByVal nome As String, ByVal fonte As String, Optional ByVal header As String = "", Optional ByVal tipo As Short = 0)
        Banco("INSERT INTO REM_REGRA VALUES (@p0, @p1, @p2)", codigo, nome, tipo)
        Banco("INSERT INTO REM_REGRA_FONTE (regCodRegra, regHeader, regFonte) VALUES (@p0, @p1, @p2)", codigo, header, fonte)
    End Sub

    Protected Shared Function Campo(ByVal comando As String, ParamArray valores() As Object) As Object
        Dim rs = Banco(comando, valores)
        If rs.EOF Then Return Nothing
        Return rs.Fields("v").Value
    End Function

    ''' <summary>Starts the module: the MDI form loads and, for a user with access, opens the editor.</summary>
    Protected Shared Sub Abre()
        Ui.Roda(Sub() MDI.Show())
    End Sub

    ''' <summary>Opens a stored rule in the editor as a user does: its code and Enter.</summary>
    Protected Shared Sub AbreRegra(ByVal codigo As String)
        Ui.Roda(Sub()
                    Editor.txtCodRegra.Text = codigo
                    Dispara(Editor.txtCodRegra, "OnKeyPress", New KeyPressEventArgs(ChrW(13)))
                End Sub)
    End Sub

    ''' <summary>Clicks the editor's toolbar button with that key.</summary>
    Protected Shared Sub Botao(ByVal chave As String)
        Ui.Roda(Sub() Botao0(chave))
    End Sub

    ''' <summary>The same, from a step already on the UI thread.</summary>
    Friend Shared Sub Botao0(ByVal chave As String)
        For Each b As ToolStripItem In Editor.Toolbar_Control.Items
            If CStr(b.Tag).Contains(vbCr & chave & vbLf) Then b.PerformClick()
        Next
    End Sub

    ''' <summary>The items of a VB6 list or combo box.</summary>
    Friend Shared Function Lista(ByVal l As Object) As String()
        Return Enumerable.Range(0, l.ListCount).Select(Function(i) CStr(l.List(i))).ToArray()
    End Function

    ''' <summary>Raises a control's event as Windows Forms does (OnKeyDown, OnKeyPress, OnDoubleClick...).</summary>
    Friend Shared Sub Dispara(ByVal c As Control, ByVal metodo As String, ByVal e As EventArgs)
        GetType(Control).GetMethod(metodo, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(c, {e})
    End Sub

    ''' <summary>Gives the file dialog (open or save) a file name and accepts it.</summary>
    Friend Shared Sub EscolheArquivo(ByVal f As Form, ByVal caminho As String)
        Dim todos = Ui.Todos(f)
        todos.OfType(Of ComboBox)().First(Function(c) c.GetType() Is GetType(ComboBox) AndAlso c.DropDownStyle = ComboBoxStyle.DropDown).Text = caminho
        todos.OfType(Of Button)().First(Function(b) b.Text = "Save" OrElse b.Text = "Open").PerformClick()
    End Sub

    ''' <summary>Chooses the row with that code in a picklist's dialog.</summary>
    Friend Shared Sub Escolhe(ByVal f As Form, ByVal codigo As String)
        Dim lv As ListView = Ui.Ctl(f, "lvItens")
        For Each item As ListViewItem In lv.Items
            item.Selected = (item.Text = codigo)
        Next
        Ui.Ctl(f, "cmdOK").PerformClick()
    End Sub

    ''' <summary>Closes every window, leaving unsaved changes, as at the end of a session.</summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        Ui.Aceita = True
        Ui.Roda(Sub()
                    For Each f As Form In Application.OpenForms.Cast(Of Form)().Reverse().ToList()
                        If Not f.IsDisposed Then f.Close()
                    Next
                    For Each f As Form In Application.OpenForms.Cast(Of Form)().ToList()
                        f.Dispose()    ' a dialog that was hidden, not unloaded (f76Localizar)
                    Next
                    CR77Lib.I_ProcGeracaoAtivo = 0
                    CR77Lib.I_ModBloqInatRestAcesso = False
                End Sub)
        Ui.Aceita = False
    End Sub
End Class
