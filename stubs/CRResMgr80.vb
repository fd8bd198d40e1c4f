' Stand-in for CRResMgr80 (the maker's summary manager, COM): CRGerenciadorResumos writes a summary text
' file in the temporary folder and shows it in a window.
Namespace CRResMgr80

    Public Class CRGerenciadorResumos
        Public CR_Titulo As String = ""
        Public CR_DirTemp As String = ""
        Public CR_NroEstacao As String = ""
        ''' <summary>0 = .TXT, the only format there is.</summary>
        Public CR_Formato As Short
        Private nome As String = ""
        Private novo As Boolean

        ''' <summary>Setting it starts a new summary: the file is emptied before its first line.</summary>
        Public Property CR_NomeArquivo As String
            Get
                Return nome
            End Get
            Set(value As String)
                nome = value
                novo = True
            End Set
        End Property

        ''' <summary>CR_DirTemp + CR_NomeArquivo + CR_NroEstacao + ".TXT".</summary>
        Private Function Arquivo() As String
            Dim caminho = IO.Path.Combine(CR_DirTemp, CR_NomeArquivo & CR_NroEstacao & ".TXT")
            If novo Then IO.File.WriteAllText(caminho, "")
            novo = False
            Return caminho
        End Function

        Public Sub CR_GravaTexto(linha As String)
            IO.File.AppendAllText(Arquivo(), linha & vbCrLf)
        End Sub

        Public Sub CR_ExibeResumo(modal As Boolean)
            Dim caminho = Arquivo()
            Dim janela = JanelaTexto(CR_Titulo, If(IO.File.Exists(caminho), IO.File.ReadAllText(caminho), ""))
            If modal Then
                janela.ShowDialog()
                janela.Dispose()
            Else
                janela.Show()
            End If
        End Sub
    End Class

    ''' <summary>The read-only text window the stand-ins show (summary, object code, help).</summary>
    Friend Module Janelas
        Friend Function JanelaTexto(titulo As String, texto As String) As Form
            Dim janela As New Form With {.Text = titulo, .Size = New Size(640, 480), .ShowInTaskbar = False,
                                         .StartPosition = FormStartPosition.CenterScreen}
            Dim caixa As New TextBox With {.Name = "txtTexto", .Multiline = True, .ReadOnly = True, .WordWrap = False, .Text = texto,
                                           .ScrollBars = ScrollBars.Both, .Dock = DockStyle.Fill, .Font = New Font(FontFamily.GenericMonospace, 9)}
            janela.Controls.Add(caixa)
            AddHandler janela.Shown, Sub() caixa.Select(0, 0)    ' not all selected
            Return janela
        End Function
    End Module

End Namespace
