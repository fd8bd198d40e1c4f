''' <summary>
''' Janela principal (MDI) e posicionamento dos formulários.
''' </summary>
Module CR77LibView

    Public FMDI As MDIRegras
    Public FMDINroTela As Short

    ''' <summary>
    ''' Guarda a janela principal e liga o seu relógio de inatividade.
    ''' </summary>
    Public Sub CR_s76SetMDI(ByVal pForm As MDIRegras)
        FMDI = pForm
        FMDI.Timer1.Interval = 1000
        FMDI.Timer1.Enabled = True
    End Sub

    ''' <summary>
    ''' Centraliza o formulário na tela em que está a janela principal.
    ''' </summary>
    Public Sub CR_s76CenterForm(ByVal pForm As VBLibrary.VB6Form)
        Dim area As Rectangle = Screen.AllScreens(Math.Min(FMDINroTela, Screen.AllScreens.Length - 1)).WorkingArea
        Dim f As Form = pForm
        f.StartPosition = FormStartPosition.Manual
        f.Location = New Point(area.Left + (area.Width - f.Width) \ 2, area.Top + (area.Height - f.Height) \ 2)
    End Sub

    ''' <summary>
    ''' Imagem de fundo da janela principal própria do cliente (Fundo&lt;CustomID&gt;.jpg na pasta
    ''' do programa), quando existe.
    ''' </summary>
    Public Sub CR_s76SetaImgFundo(ByVal pCustomID As String)
        Dim sArquivo As String = System.IO.Path.Combine(My.Application.Info.DirectoryPath, "Fundo" & pCustomID & ".jpg")
        If FMDI Is Nothing OrElse Not FMDI.BackgroundImage Is Nothing OrElse Not System.IO.File.Exists(sArquivo) Then Exit Sub
        FMDI.BackgroundImage = Image.FromFile(sArquivo)
        FMDI.BackgroundImageLayout = ImageLayout.Center
    End Sub

    ''' <summary>
    ''' Pergunta antes de encerrar o módulo; o retorno é o Cancel do QueryUnload (0 encerra).
    ''' </summary>
    Public Function CR_f76ConfirmaEncerramento() As Short
        If oErr.CR_Msg(78, vbYesNo + vbQuestion, "Encerramento") <> vbYes Then CR_f76ConfirmaEncerramento = 1
    End Function

End Module
