Option Strict Off
Option Explicit On
Friend Class f76RubricaSeleciona
    Inherits VBLibrary.VB6Form
    '** Programa:   fSeleciona - Utilizado para Selecionar Rubricas
    '**
    '** fcao:        Selecionar uma das Rubricas existentes no HEmpre, para serem utilizadas na Formula
    '**              e validacao do Flag da Formula de uma determinada Regra.
    '**
    '** Parametros Retornados:  [R_LdrLib.R_NomeRub]

    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        MyBase.New()
        InitializeComponents()
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub InitializeComponents()
        Me.ObjectIsInitializing = True
        InitializeComponent()
        Me.ObjectIsInitializing = False
    End Sub

    Private Sub cbRub_Click() Handles cbRub.Click
        ' The first letter of the chosen entry becomes the type code, so "Referencia" gives "R"
        ' and "Valor" gives "V". It is set only here, on click.
        R_LdrLib.R_TipoRub = Microsoft.VisualBasic.Left(cbRub.Text, 1)
    End Sub
    '
    Private Sub cmdCancela_Click() Handles cmdCancela.Click
        ' An empty name tells the caller the dialog was cancelled; setFonte is not called.
        R_LdrLib.R_NomeRub = ""
        Unload6(Me)
    End Sub
    Private Sub cmdOK_Click() Handles cmdOK.Click
        If IsNumeric6(txRubrica.Text) Then
            ' The company code "000" matches the picklist filter, so any item picked from the list
            ' passes this check.
            If CR77Lib.oModObj.CR_fExisteRubrica("000", txRubrica.Text) Then
                R_LdrLib.R_NomeRub = txRubrica.Text
            Else
                oErr.CR_Msg(93, vbCritical, "Crítica")
                txRubrica.SetFocus()
                Exit Sub
            End If
        Else
            oErr.CR_Msg(72, vbCritical, "Crítica")
            txRubrica.SetFocus()
            Exit Sub
        End If
        ' Runs only after R_NomeRub holds a valid item, and before the unload, so the editor reads
        ' the new source.
        Call f76RegraEditor.setFonte()
        Unload6(Me)
    End Sub
    Private Sub cmdPlist_Click() Handles cmdPlist.Click
        ' The wait cursor is reset only in PL1_Change or PL1_TrapError.
        MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbHourglass

        With PL1
            ' Atribui o tipo da Picklist
            .Tipo = CRPLst80.crEnumTipoPickList.CR_TP_TABLE
            ' Atribui o Titulo da Picklist
            .Titulo = "Rubricas"
            ' Atribui os Campos a serem pesquisados
            .Campo1 = "rubCodigoRubrica"
            .Campo2 = "rubDenominacao"
            ' Retorna o Sql com os dados a ser utilizado na Picklist se necessario
            .Sql = "RUBRICA  WHERE rubCodEmpresa='000' AND (rubHabilitada=0 OR rubHabilitada is null)"

            ' Ordenação Alfabetica
            .SqlOrdAlfa = "ORDER BY rubDenominacao ASC"

            ' Ordenação por Codigo
            .SqlOrdCod = "ORDER BY rubCodigoRubrica ASC"
            ' Ativa a PickList
            .Ativa()
        End With
    End Sub
    '
    Private Sub Form_Load() Handles MyBase.Load
        setaHelpContextID(Me)
        CR_s76CenterForm(Me)
        ' Inicializa os parametros com as informações necessárias para o Banco de Dados
        PL1.DBClasse = HSIS.BDClasse
        ' The database class and connection must be set before the picklist is activated.
        PL1.DBConexao = HSIS.BDConexao
        cbRub.Clear()
        cbRub.AddItem("Referencia", -1)
        cbRub.AddItem("Valor", -1)
        ' Selects the second entry added as the default type.
        cbRub.ListIndex = 1
        txRubrica.Text = ""
    End Sub
    '
    Private Sub Form_Unload(ByRef Cancel As Short) Handles MyBase.Unload
    End Sub
    '
    Private Sub PL1_Change(ByVal Indice As Short, ByVal Status As Boolean) Handles PL1.Change
        'Trata a informação retornada pela PickList efetuando - (Analisando Status)
        If Status Then
            ' Status Ativado : Pressionou ESC ou informação já foi retornada                                   
            ' Atribui a informação Retornada aos devidos campos                                                
            txRubrica.Text = PL1.Retorno1
        End If
        ' Atribui Ponteiro "Default" para a aplicação para indicar que o sistema está pronto                  
        MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbDefault
    End Sub
    '
    Private Sub PL1_TrapError(ByVal Tipo As Short, ByVal CodErro As Integer, ByVal Descricao As String, ByVal OndeOcorreu As String) Handles PL1.TrapError
        ' Faz o Tratamento de erro retornado pela pickList                                                    
        '  "Descricao" é o campo que tem o erro descrito da picklist                 
        '  "CodErro"   é o campo que tem o numero do erro a ser tratado
        '  "OndeOcorreu" é o campo que indica onde ocorreu o erro                    
        Call oErr.CR_ExibeErros(CodErro, Descricao, vbCritical, "Picklist", Tipo)
        ' Atribui Ponteiro "Default" para a aplicação para indicar que o sistema está pronto                  
        MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbDefault
    End Sub
End Class
