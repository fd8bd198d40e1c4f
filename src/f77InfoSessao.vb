''' <summary>
''' Shows the module number, version, user, station, company, and the database and server taken from
''' the session's connection string. Only those two keys are read from that string.
''' </summary>
Friend Class f77InfoSessao
    'Descrição: Sobre a LDR - informações da sessão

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

    Private Sub cmdOK_Click() Handles cmdOK.Click
        VBLibrary.VB6Methods.Unload6(Me)
    End Sub

    Private Sub Form_Load() Handles MyBase.Load
        CR77Lib.setaHelpContextID(Me)
        CR77LibView.CR_s76CenterForm(Me)
        With CR77LibLogin.HSIS
            lblModulo.Caption = "Módulo: " & .NroModulo & " - Gerenciador de Regras"
            ' Every "777" in the version is shown as "800", so "777.1.0" displays as "800.1.0".
            lblVersao.Caption = "Versão: " & CR77Lib.gVersaoLicenca.Replace("777", "800")
            lblUsuario.Caption = "Usuário: " & .UsrNome & " (" & .UsrNomeNivel & ")"
            lblEstacao.Caption = "Estação: " & .NroEstacao
            lblEmpresa.Caption = "Empresa: " & .CodEmpresa
            'so o banco e o servidor da conexao, nunca a senha
            lblBanco.Caption = "Banco de dados: " & fParteCnx("Database") & " - Servidor: " & fParteCnx("Host")
        End With
    End Sub

    'valor de uma chave (ex.: "Host") da string de conexao "Host=...;Database=...;..."
    Private Function fParteCnx(ByVal pChave As String) As String
        ' Splits the string on ";" and compares the trimmed text before the first "=" with pChave,
        ' ignoring case. For "Host = srv1;Database=ldr" and "host", the result is "srv1".
        Dim lwParte As String
        ' Stays empty when no part has the key or a part has no "=".
        fParteCnx = ""
        For Each lwParte In Split(CR77LibLogin.HSIS.BDCnxString, ";")
            If InStr(lwParte, "=") > 0 Then
                If UCase(Trim(Mid(lwParte, 1, InStr(lwParte, "=") - 1))) = UCase(pChave) Then
                    fParteCnx = Trim(Mid(lwParte, InStr(lwParte, "=") + 1))
                    Exit For
                End If
            End If
        Next
    End Function

End Class
