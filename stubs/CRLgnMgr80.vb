' Stand-in for CRLgnMgr80 (the maker's login service, COM): CRLogin asks for user and password in a modal
' dialog and checks them against table SEG_USUARIO, giving the user's profile.
Namespace CRLgnMgr80

    Public Class CRPerfil
        Public CR_UserID As String = ""
        Public CR_UserNivel As Short
        Public CR_UserNomeNivel As String = ""
        Public CR_UserPrivilegioNivel As String = ""
    End Class

    Public Class CRLogin
        Private Shared aberto As Boolean

        ''' <summary>The profile of the user who signs in (any user, prefilled with usuario); Nothing when cancelled,
        ''' or when a login dialog is already open (a caller's timer may ask again meanwhile).</summary>
        Public Function CR_LoginInternoFlexivel(usuario As String) As CRPerfil
            If aberto Then Return Nothing
            Dim perfil As CRPerfil = Nothing
            Using dlg As New Form With {.Text = "Login", .ClientSize = New Size(290, 110), .FormBorderStyle = FormBorderStyle.FixedDialog,
                                        .MaximizeBox = False, .MinimizeBox = False, .TopMost = True, .StartPosition = FormStartPosition.CenterScreen}
                Dim txtUsuario As New TextBox With {.Name = "txtUsuario", .Text = usuario, .Location = New Point(80, 12), .Width = 195}
                Dim txtSenha As New TextBox With {.Name = "txtSenha", .PasswordChar = "*"c, .Location = New Point(80, 42), .Width = 195}
                Dim cmdOK As New Button With {.Name = "cmdOK", .Text = "OK", .Location = New Point(110, 75)}
                Dim cmdCancela As New Button With {.Name = "cmdCancela", .Text = "Cancela", .Location = New Point(200, 75),
                                                   .DialogResult = DialogResult.Cancel}
                dlg.Controls.AddRange({New Label With {.Text = "Usuário:", .Location = New Point(10, 15), .AutoSize = True}, txtUsuario,
                                       New Label With {.Text = "Senha:", .Location = New Point(10, 45), .AutoSize = True}, txtSenha,
                                       cmdOK, cmdCancela})
                dlg.AcceptButton = cmdOK
                dlg.CancelButton = cmdCancela
                dlg.ActiveControl = If(usuario = "", txtUsuario, txtSenha)
                AddHandler cmdOK.Click, Sub()
                                            perfil = Confere(txtUsuario.Text, txtSenha.Text)
                                            If perfil IsNot Nothing Then dlg.DialogResult = DialogResult.OK : Return
                                            MsgBox("Usuário ou senha inválidos.", MsgBoxStyle.Exclamation, dlg.Text)
                                            txtSenha.Text = ""
                                            txtSenha.Focus()
                                        End Sub
                aberto = True
                Try
                    If dlg.ShowDialog() <> DialogResult.OK Then perfil = Nothing
                Finally
                    aberto = False
                End Try
            End Using
            Return perfil
        End Function

        ''' <summary>The profile of the user whose code (any case) and password match; Nothing otherwise.</summary>
        Private Shared Function Confere(usuario As String, senha As String) As CRPerfil
            Dim rs = CRSegMgr80.Consulta("SELECT susCodUsuario, susNivel, susNomeNivel, susPrivilegioNivel FROM SEG_USUARIO " &
                                         "WHERE upper(susCodUsuario) = upper(@p0) AND coalesce(susSenha, '') = @p1", Trim(usuario), senha)
            If rs.EOF Then Return Nothing
            Return New CRPerfil With {.CR_UserID = "" & rs.Fields("susCodUsuario").Value,
                                      .CR_UserNivel = CShort(rs.Fields("susNivel").Value),
                                      .CR_UserNomeNivel = "" & rs.Fields("susNomeNivel").Value,
                                      .CR_UserPrivilegioNivel = "" & rs.Fields("susPrivilegioNivel").Value}
        End Function
    End Class

End Namespace
