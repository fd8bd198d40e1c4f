' Stand-in for the Windows APIs that Mono lacks: user32 GetLastInputInfo, kernel32 GetTickCount, hhctrl HtmlHelp
' (there is no CHM viewer here: a window says what was asked for) and the Windows calculator (a small one here).
' Global namespace, so LDRMgr calls them unqualified.
Imports System.Runtime.InteropServices

<StructLayout(LayoutKind.Sequential)>
Public Structure LASTINPUTINFO
    Public cbSize As Integer
    Public dwTime As Integer
End Structure

Public Module WinApi
    Private ultimaEntrada As Integer
    Private janelaAjuda As Form
    Private janelaCalc As Form

    ''' <summary>Records the time of each key or mouse input the program's message loop sees.</summary>
    Private Class FiltroEntrada
        Implements IMessageFilter

        Public Function PreFilterMessage(ByRef m As Message) As Boolean Implements IMessageFilter.PreFilterMessage
            Select Case m.Msg
                Case &H100, &H104, &H200, &H201, &H204, &H207, &H20A, &H20B
                    ' WM_KEYDOWN, WM_SYSKEYDOWN, WM_MOUSEMOVE, WM_L/R/MBUTTONDOWN, WM_MOUSEWHEEL, WM_XBUTTONDOWN
                    ultimaEntrada = Environment.TickCount
            End Select
            Return False
        End Function
    End Class

    ' A module's Sub New is shared: it runs on the first use of any member, so input is watched from then on.
    Sub New()
        ultimaEntrada = Environment.TickCount
        Application.AddMessageFilter(New FiltroEntrada)
    End Sub

    ''' <summary>dwTime = tick count of the last keyboard or mouse input this program saw.</summary>
    Public Function GetLastInputInfo(ByRef plii As LASTINPUTINFO) As Boolean
        plii.dwTime = ultimaEntrada
        Return True
    End Function

    Public Function GetTickCount() As Integer
        Return Environment.TickCount
    End Function

    ''' <summary>Shows (modeless, one window reused) which help file and topic were asked for; returns its handle.</summary>
    Public Function HtmlHelp(hwndCaller As Integer, pszFile As String, uCommand As Integer, dwData As Integer) As Integer
        If janelaAjuda Is Nothing OrElse janelaAjuda.IsDisposed Then
            janelaAjuda = CRResMgr80.JanelaTexto("Ajuda", "")
            janelaAjuda.Name = "frmAjuda"
            janelaAjuda.Size = New Size(480, 180)
        End If
        janelaAjuda.Controls("txtTexto").Text = "Não há visualizador de ajuda (CHM) neste sistema." & vbCrLf & vbCrLf &
            "Arquivo de ajuda: " & pszFile & vbCrLf & "Tópico: " & dwData & vbCrLf & "Comando: " & uCommand
        janelaAjuda.Show()
        Return janelaAjuda.Handle.ToInt32()
    End Function

    ''' <summary>Shows (modeless, one instance) a calculator: an expression in txtExpressao, "=" gives lblResultado.</summary>
    Public Sub Calculadora()
        If janelaCalc Is Nothing OrElse janelaCalc.IsDisposed Then
            janelaCalc = New Form With {.Name = "frmCalculadora", .Text = "Calculadora", .ClientSize = New Size(270, 72),
                                         .FormBorderStyle = FormBorderStyle.FixedToolWindow, .StartPosition = FormStartPosition.CenterScreen}
            Dim txtExpressao As New TextBox With {.Name = "txtExpressao", .Location = New Point(8, 10), .Width = 206}
            Dim cmdIgual As New Button With {.Name = "cmdIgual", .Text = "=", .Location = New Point(220, 8), .Width = 42}
            Dim lblResultado As New TextBox With {.Name = "lblResultado", .ReadOnly = True, .Location = New Point(8, 40), .Width = 254,
                                                  .TextAlign = HorizontalAlignment.Right}
            AddHandler cmdIgual.Click, Sub()
                                           Try   ' a decimal comma is read as a point
                                               lblResultado.Text = Convert.ToString(New System.Data.DataTable().Compute(txtExpressao.Text.Replace(",", "."), Nothing))
                                           Catch ex As Exception
                                               lblResultado.Text = "Expressão inválida"
                                           End Try
                                       End Sub
            janelaCalc.Controls.AddRange({txtExpressao, cmdIgual, lblResultado})
            janelaCalc.AcceptButton = cmdIgual
        End If
        janelaCalc.Show()
        janelaCalc.Activate()
    End Sub
End Module
