''' <summary>
''' Ajuda on-line do módulo.
''' </summary>
Module CR77LibHHelp

    Private Const HH_DISPLAY_TOPIC As Integer = 0

    ''' <summary>
    ''' Caminho do arquivo de ajuda, na pasta Ajuda do programa; também fica em HSIS.HelpFile.
    ''' </summary>
    Public Function CR_f76SetCaminhoAjuda(ByVal pArquivo As String) As String
        HSIS.HelpFile = System.IO.Path.Combine(My.Application.Info.DirectoryPath, "Ajuda", pArquivo)
        CR_f76SetCaminhoAjuda = HSIS.HelpFile
    End Function

    Public Sub CR_s77ObtemAjuda(ByVal pHelpFile As String)
        HtmlHelp(FMDI.hWnd, pHelpFile, HH_DISPLAY_TOPIC, 0)
    End Sub

End Module
