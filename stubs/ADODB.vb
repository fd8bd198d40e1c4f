' Stand-in for Microsoft ActiveX Data Objects (ADODB, COM): the Connection / Recordset / Field members
' LDRMgr calls, over Npgsql (PostgreSQL). Every Recordset is read whole into memory (client-side).
Imports Npgsql

Namespace ADODB

    Public Enum CursorLocationEnum
        adUseServer = 2
        adUseClient = 3
    End Enum

    Public Class Connection
        Private cn As NpgsqlConnection
        Public CursorLocation As CursorLocationEnum = CursorLocationEnum.adUseServer
        ''' <summary>Seconds allowed for opening the connection (Npgsql's Timeout, at most 1024).</summary>
        Public ConnectionTimeout As Integer = 15

        ''' <summary>connString in Npgsql form: Host=...;Database=...;Username=...;Password=...</summary>
        Public Sub Open(connString As String)
            Dim b As New NpgsqlConnectionStringBuilder(connString) With {.Timeout = Math.Min(ConnectionTimeout, 1024)}
            cn = New NpgsqlConnection(b.ConnectionString)
            cn.Open()
        End Sub

        ''' <summary>Runs CommandText; Valores are bound in order as @p0, @p1, ... A statement returns an empty Recordset.</summary>
        Public Function Execute(CommandText As String, ParamArray Valores() As Object) As Recordset
            Using cmd As New NpgsqlCommand(CommandText, cn)
                For i = 0 To Valores.Length - 1
                    cmd.Parameters.AddWithValue("p" & i, If(Valores(i), DBNull.Value))
                Next
                Using rd = cmd.ExecuteReader()
                    Return New Recordset(rd)
                End Using
            End Using
        End Function

        Public Sub Close()
            If cn IsNot Nothing Then cn.Dispose()
            cn = Nothing
        End Sub
    End Class

    Public Class Recordset
        Private ReadOnly colunas As New List(Of String)
        Private ReadOnly linhas As New List(Of Object())
        Private atual As Integer

        Friend Sub New(rd As NpgsqlDataReader)
            For i = 0 To rd.FieldCount - 1
                colunas.Add(rd.GetName(i))
            Next
            Do While rd.Read()
                Dim valores(rd.FieldCount - 1) As Object
                rd.GetValues(valores)
                linhas.Add(valores)
            Loop
        End Sub

        Public ReadOnly Property EOF As Boolean
            Get
                Return atual >= linhas.Count
            End Get
        End Property

        ''' <summary>The column of the current row, by name in any case.</summary>
        Public ReadOnly Property Fields(name As String) As Field
            Get
                If EOF Then Throw New InvalidOperationException("Recordset em EOF: não há registro atual.")
                Dim i = colunas.FindIndex(Function(c) String.Equals(c, name, StringComparison.OrdinalIgnoreCase))
                If i < 0 Then Throw New ArgumentException("Campo inexistente no Recordset: " & name)
                Return New Field(linhas(atual)(i))
            End Get
        End Property

        Public Sub MoveNext()
            If EOF Then Throw New InvalidOperationException("Recordset já está em EOF.")
            atual += 1
        End Sub
    End Class

    Public Class Field
        ''' <summary>The column value; DBNull.Value for NULL.</summary>
        Public ReadOnly Value As Object

        Friend Sub New(valor As Object)
            Value = valor
        End Sub
    End Class

End Namespace
