''' <summary>
''' Diálogo comum (abrir e salvar arquivos) compartilhado pelos formulários.
''' </summary>
Module CR77LibConfig

    Public oCmdDialog As New VBLibrary.VB6CommonDialog

End Module
