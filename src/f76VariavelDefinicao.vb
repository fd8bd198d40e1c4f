' Defines a new rule variable: OK uppercases the typed name and rejects it if it fails the name
' check, equals VAR or already exists. Otherwise OK appends the name, prefixed by the chosen
' type's sigil, to the rule editor's variable list.
Imports VBLibrary
Imports VBLibrary.Support 
Imports VBLibrary.VBRUN

Partial Friend Class f76VariavelDefinicao
    ''' <summary>
    ''' Sigils indexed in step with cbVar's items: Data "!", Numerico "%", String "$".
    ''' </summary>
    Dim vTipo(2) As String
    Private Sub cmdCancela_Click() Handles cmdCancela.Click
        Unload6(Me)
    End Sub

    Private Sub cmdOK_Click() Handles cmdOk.Click
        If txNomeVar.Text <> "" Then
            txNomeVar.Text = UCase(txNomeVar.Text)
            'Testa Digito / Numero / Misturado
            If l_fValida(txNomeVar.Text) Then
                oErr.CR_Msg(79, vbCritical, "Crítica")
                txNomeVar.SetFocus()
                Exit Sub
            End If
            If Trim(txNomeVar.Text) = "VAR" Then
                oErr.CR_Msg(80, vbCritical, "Crítica")
                txNomeVar.SetFocus()
                Exit Sub
            End If
            'Testa se variável já Existe
            If R_fExisteVar(txNomeVar.Text) <> -1 Then
                oErr.CR_Msg(448, vbCritical, "Variável: " & txNomeVar.Text)
                Exit Sub
            End If
            ' For example, type Numerico (index 1) with name TOTAL adds "%TOTAL".
            f76RegraEditor.lstVar.AddItem(vTipo(cbVar.ListIndex) & txNomeVar.Text, -1)
            f76RegraEditor.setFonte()

        End If
        ' An empty name closes the dialog without adding anything.
        Unload6(Me)
    End Sub

    Private Sub Form_Load() Handles MyBase.Load
        setaHelpContextID(Me)
        CR_s76CenterForm(Me)
        vTipo(0) = "!"
        vTipo(1) = "%"
        vTipo(2) = "$"
        cbVar.Clear()
        cbVar.AddItem("Data", -1)
        cbVar.AddItem("Numerico", -1)
        cbVar.AddItem("String", -1)
        ' Index 1 makes Numerico the default type.
        cbVar.ListIndex = 1
        txNomeVar.Text = ""
    End Sub

    Private Sub Form_Unload(ByRef Cancel As Short) Handles MyBase.Unload

    End Sub

    ''' <summary>
    ''' Returns 1 when the first character isn't a letter or any later one is neither letter nor
    ''' digit, else 0.
    ''' </summary>
    Private Function l_fValida(ByVal ptexto As String) As Short
        Dim pc As String
        Dim nPos As Short

        pc = Mid(ptexto, 1, 1)
        l_fValida = 0
        If Not R_fLetra(pc) Then
            l_fValida = 1
            Exit Function
        End If
        For nPos = 2 To Len6(ptexto)
            pc = Mid(ptexto, nPos, 1)
            If Not R_fDigito(pc) AndAlso Not R_fLetra(pc) Then
                ' Setting nPos to the length ends the loop after this pass.
                nPos = Len6(ptexto)
                l_fValida = 1
            End If
        Next nPos
    End Function

    Private Sub txNomeVar_LostFocus() Handles txNomeVar.LostFocus
        txNomeVar.Text = UCase(txNomeVar.Text)
    End Sub
End Class
