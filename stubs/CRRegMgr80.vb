' Stand-in for CRRegMgr80.CRRegistry (the maker's registry helper, COM): reads and writes string values under
' <hive>\<CR_PermanentKey>\<CR_SubKey>\<section> through Microsoft.Win32.Registry (a file store under Mono).
Imports System.Linq
Imports Microsoft.Win32

Namespace CRRegMgr80

    Public Enum crEnumTipoHKEY
        CR_HKCU
        CR_HKLM
    End Enum

    Public Class CRRegistry
        Public CR_HKEY As crEnumTipoHKEY
        Public CR_PermanentKey As String = ""
        Public CR_SubKey As String = ""

        Private Function AbreChave(secao As String, gravar As Boolean) As RegistryKey
            Dim raiz = If(CR_HKEY = crEnumTipoHKEY.CR_HKLM, Registry.LocalMachine, Registry.CurrentUser)
            Dim caminho = String.Join("\", {CR_PermanentKey, CR_SubKey, secao}.Where(Function(p) Not String.IsNullOrEmpty(p)))
            Return If(gravar, raiz.CreateSubKey(caminho), raiz.OpenSubKey(caminho))
        End Function

        ''' <summary>The value chave of section secao; "" when absent.</summary>
        Public Function CR_LeValor(secao As String, chave As String) As String
            Using k = AbreChave(secao, False)
                Return If(k Is Nothing, "", CStr(k.GetValue(chave, "")))
            End Using
        End Function

        ''' <summary>Stores valor as chave of section secao; True when stored.</summary>
        Public Function CR_GravaValor(secao As String, chave As String, valor As String) As Boolean
            Try
                Using k = AbreChave(secao, True)
                    k.SetValue(chave, valor)
                End Using
                Return True
            Catch ex As Exception
                Return False
            End Try
        End Function
    End Class

End Namespace
