' Stand-in for CRPLst80.PL (the maker's picklist ActiveX control): Ativa lists the rows of a table in a modal
' dialog and hands back the code of the chosen row through Retorno1 and the Change event.
Imports System.Linq

Namespace CRPLst80

    Public Enum crEnumTipoPickList
        CR_TP_TABLE = 1
    End Enum

    Public Class PL
        Inherits UserControl
        Implements System.ComponentModel.ISupportInitialize

        Public DBClasse As String = ""
        Public DBConexao As ADODB.Connection
        Public Tipo As crEnumTipoPickList
        ''' <summary>Handed back by Change, so the caller knows which list it opened.</summary>
        Public Indice As Short
        ''' <summary>Query settings of one Ativa: cleared after it, so the next caller starts afresh.</summary>
        Public Titulo, Campo1, Campo2, Campo3, TituloCol2, TituloCol3, Sql, SqlOrdAlfa, SqlOrdCod As String
        ''' <summary>Campo1 of the chosen row, trimmed.</summary>
        Public Retorno1 As String = ""
        ''' <summary>The dialog's KeyPreview.</summary>
        Public KeyPreview As Boolean

        Public Event Change(ByVal Indice As Short, ByVal Status As Boolean)
        Public Event TrapError(ByVal Tipo As Short, ByVal CodErro As Integer, ByVal Descricao As String, ByVal OndeOcorreu As String)

        Private invisivel As Boolean
        ''' <summary>True: the control is not shown at run time.</summary>
        Public Property InvisibleAtRuntime As Boolean
            Get
                Return invisivel
            End Get
            Set(value As Boolean)
                invisivel = value
                Visible = Not value
            End Set
        End Property

        Public Sub BeginInit() Implements System.ComponentModel.ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements System.ComponentModel.ISupportInitialize.EndInit
        End Sub

        ''' <summary>Shows SELECT Campo1, Campo2[, Campo3] FROM Sql ORDER ... and raises Change(Indice, chosen?);
        ''' a failing query raises TrapError instead.</summary>
        Public Sub Ativa()
            Try
                Dim lista As New ListView With {.Name = "lvItens", .View = View.Details, .FullRowSelect = True,
                                                .MultiSelect = False, .HideSelection = False, .Dock = DockStyle.Fill}
                lista.Columns.Add("Código", 100)
                lista.Columns.Add(If(String.IsNullOrEmpty(TituloCol2), "Descrição", TituloCol2), 340)
                If Not String.IsNullOrEmpty(Campo3) Then lista.Columns.Add("" & TituloCol3, 80)
                Dim porCodigo = Not String.IsNullOrEmpty(SqlOrdCod)
                If Not Preenche(lista, If(porCodigo, SqlOrdCod, SqlOrdAlfa)) Then Return

                Using dlg As New Form With {.Text = Titulo, .ClientSize = New Size(560, 380), .KeyPreview = KeyPreview,
                                            .MinimizeBox = False, .ShowInTaskbar = False, .StartPosition = FormStartPosition.CenterScreen}
                    Dim botoes As New FlowLayoutPanel With {.Dock = DockStyle.Bottom, .Height = 36, .FlowDirection = FlowDirection.RightToLeft}
                    Dim cmdCancela As New Button With {.Name = "cmdCancela", .Text = "Cancela", .DialogResult = DialogResult.Cancel}
                    Dim cmdOK As New Button With {.Name = "cmdOK", .Text = "OK"}
                    Dim cmdOrdem As New Button With {.Name = "cmdOrdem", .Width = 130, .Text = "Ordem alfabética",
                                                     .Visible = porCodigo AndAlso Not String.IsNullOrEmpty(SqlOrdAlfa)}
                    botoes.Controls.AddRange({cmdCancela, cmdOK, cmdOrdem})
                    dlg.Controls.AddRange({lista, botoes})
                    dlg.AcceptButton = cmdOK
                    dlg.CancelButton = cmdCancela

                    Dim escolhe = Sub() If lista.SelectedItems.Count > 0 Then dlg.DialogResult = DialogResult.OK
                    AddHandler cmdOK.Click, Sub() escolhe()
                    AddHandler lista.DoubleClick, Sub() escolhe()
                    AddHandler cmdOrdem.Click, Sub()
                                                   If Not Preenche(lista, If(porCodigo, SqlOrdAlfa, SqlOrdCod)) Then Return
                                                   porCodigo = Not porCodigo
                                                   cmdOrdem.Text = If(porCodigo, "Ordem alfabética", "Ordem por código")
                                               End Sub
                    If lista.Items.Count > 0 Then lista.Items(0).Selected = True
                    dlg.ActiveControl = lista

                    Dim escolheu = dlg.ShowDialog() = DialogResult.OK
                    If escolheu Then Retorno1 = lista.SelectedItems(0).Text
                    RaiseEvent Change(Indice, escolheu)
                End Using
            Finally
                Titulo = "" : Campo1 = "" : Campo2 = "" : Campo3 = "" : TituloCol2 = "" : TituloCol3 = ""
                Sql = "" : SqlOrdAlfa = "" : SqlOrdCod = ""
            End Try
        End Sub

        ''' <summary>Fills lista with the rows in the given order; False (and TrapError) when the query fails.</summary>
        Private Function Preenche(lista As ListView, ordem As String) As Boolean
            Dim campos = {Campo1, Campo2, Campo3}.Where(Function(c) Not String.IsNullOrEmpty(c)).ToArray()
            Dim rs As ADODB.Recordset
            Try
                rs = DBConexao.Execute("SELECT " & String.Join(", ", campos) & " FROM " & Sql & " " & ordem)
            Catch ex As Exception
                RaiseEvent TrapError(1, Err.Number, ex.Message, "Ativa")
                Return False
            End Try
            lista.Items.Clear()
            Do Until rs.EOF
                lista.Items.Add(New ListViewItem(campos.Select(Function(c) Trim("" & rs.Fields(c).Value)).ToArray()))
                rs.MoveNext()
            Loop
            Return True
        End Function
    End Class

End Namespace
