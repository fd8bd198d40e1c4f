' Stand-in for CRSegMgr80 (the maker's sign-in / authorisation service, COM): RecursoSistema reads a user's
' privileges for a module from table SEG_PRIVILEGIO, over the connection string "LDR" of the program's config.
Imports System.Configuration

Namespace CRSegMgr80

    Public Enum crEnumModoBusca
        crPrivIndividual
    End Enum

    ''' <summary>Position (1-based) of each privilege in a privilege string; "S" there = granted.</summary>
    Public Enum crEnumPrivilegios
        crUsoAcessar = 1
        CR_INCLUIR = 2
        CR_EDITAR = 3
        CR_EXCLUIR = 4
    End Enum

    Public Class RecursoSistema
        Public NroModulo As Short
        Public CodUsuario As String = ""
        Public CustomID As String = ""
        ''' <summary>0 = found, 2 = the user has no entry for the module (it must close).</summary>
        Public Retorno As Short
        Public PrivilegioIndividual As String = ""

        ''' <summary>Reads the privilege string of (CodUsuario, NroModulo), the user's code in any case.</summary>
        Public Sub BuscaRecurso(modo As crEnumModoBusca)
            Dim rs = Consulta("SELECT spvPrivilegio FROM SEG_PRIVILEGIO WHERE upper(spvCodUsuario) = upper(@p0) AND spvNroModulo = @p1",
                              CodUsuario, NroModulo)
            Retorno = If(rs.EOF, 2S, 0S)
            PrivilegioIndividual = If(rs.EOF, "", "" & rs.Fields("spvPrivilegio").Value)
        End Sub
    End Class

    Friend Module BancoLDR
        ''' <summary>Runs sql on a connection of its own, opened from the config's connection string "LDR".</summary>
        Friend Function Consulta(sql As String, ParamArray valores() As Object) As ADODB.Recordset
            Dim cn As New ADODB.Connection
            cn.Open(ConfigurationManager.ConnectionStrings("LDR").ConnectionString)
            Try
                Return cn.Execute(sql, valores)
            Finally
                cn.Close()
            End Try
        End Function
    End Module

End Namespace
