<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class f76RegraEditor
    Inherits VBLibrary.VB6Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the VB6 Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the VB6 Form Designer
    'It can be modified using the VB6 Form Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(f76RegraEditor))
        Me.ImageList1 = New VBLibrary.VB6ImageList()
        Me.ImageList1_Control = New System.Windows.Forms.ImageList(Me.components)
        Me.PL1 = New CRPLst80.PL()
        Me.lstGbl = New VBLibrary.VB6ListBox()
        Me.Toolbar = New VBLibrary.VB6Toolbar()
        Me.Toolbar_Control = New System.Windows.Forms.ToolStrip()
        Me.Toolbar_Button1 = New System.Windows.Forms.ToolStripButton()
        Me.Toolbar_Button2 = New System.Windows.Forms.ToolStripButton()
        Me.Toolbar_Button3 = New System.Windows.Forms.ToolStripButton()
        Me.Toolbar_Button4 = New System.Windows.Forms.ToolStripButton()
        Me.Toolbar_Button5 = New System.Windows.Forms.ToolStripButton()
        Me.Toolbar_Button6 = New System.Windows.Forms.ToolStripSeparator()
        Me.Toolbar_Button7 = New System.Windows.Forms.ToolStripButton()
        Me.Toolbar_Button8 = New System.Windows.Forms.ToolStripButton()
        Me.Toolbar_Button9 = New System.Windows.Forms.ToolStripButton()
        Me.Toolbar_Button10 = New System.Windows.Forms.ToolStripSeparator()
        Me.Toolbar_Button11 = New System.Windows.Forms.ToolStripButton()
        Me.Toolbar_Button12 = New System.Windows.Forms.ToolStripButton()
        Me.Toolbar_Button13 = New System.Windows.Forms.ToolStripButton()
        Me.Toolbar_Button14 = New System.Windows.Forms.ToolStripButton()
        Me.Toolbar_Button15 = New System.Windows.Forms.ToolStripSeparator()
        Me.Toolbar_Button16 = New System.Windows.Forms.ToolStripButton()
        Me.Toolbar_Button17 = New System.Windows.Forms.ToolStripButton()
        Me.Toolbar_Button18 = New System.Windows.Forms.ToolStripButton()
        Me.Toolbar_Button19 = New System.Windows.Forms.ToolStripButton()
        Me.Toolbar_Button20 = New System.Windows.Forms.ToolStripButton()
        Me.Toolbar_Button21 = New System.Windows.Forms.ToolStripButton()
        Me.Toolbar_Button22 = New System.Windows.Forms.ToolStripSeparator()
        Me.Toolbar_Button23 = New System.Windows.Forms.ToolStripButton()
        Me.Toolbar_Button24 = New System.Windows.Forms.ToolStripButton()
        Me.Toolbar_Button25 = New System.Windows.Forms.ToolStripButton()
        Me.Toolbar_Button99 = New System.Windows.Forms.ToolStripButton()
        Me.CMD1 = New VBLibrary.VB6CommonDialog()
        Me.txtCodRegra = New VBLibrary.VB6TextBox()
        Me.txtNomeRegra = New VBLibrary.VB6TextBox()
        Me.cmdBusca = New VBLibrary.VB6CommandButton()
        Me.lstRub = New VBLibrary.VB6ListBox()
        Me.lstVar = New VBLibrary.VB6ListBox()
        Me.txtFonte = New VBLibrary.VB6TextBox()
        Me.lblTipo = New VBLibrary.VB6Label()
        Me.Label2 = New VBLibrary.VB6Label()
        Me.lblGbl = New VBLibrary.VB6Label()
        Me.Label1 = New VBLibrary.VB6Label()
        Me.lblRub = New VBLibrary.VB6Label()
        Me.lblVar = New VBLibrary.VB6Label()
        Me.MenuStrip1 = New VBLibrary.VB6MainMenu()
        Me.mnuArquivo = New VBLibrary.VB6Menu()
        Me.mnuArqNova = New VBLibrary.VB6Menu()
        Me.mnuArqAbrir = New VBLibrary.VB6Menu()
        Me.mnuArqSalvar = New VBLibrary.VB6Menu()
        Me.mnuArqExcluir = New VBLibrary.VB6Menu()
        Me.mnuArqHfn1 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuArqImprimir = New VBLibrary.VB6Menu()
        Me.mnuArqHfn2 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuArqTradTotal = New VBLibrary.VB6Menu()
        Me.mnuArqHfn3 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuArqImport = New VBLibrary.VB6Menu()
        Me.mnuArqExport = New VBLibrary.VB6Menu()
        Me.mnuArqHfn4 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuArqAltTipo = New VBLibrary.VB6Menu()
        Me.mnuArqHfn5 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuArqSair = New VBLibrary.VB6Menu()
        Me.mnuEdicao = New VBLibrary.VB6Menu()
        Me.mnuEdCortar = New VBLibrary.VB6Menu()
        Me.mnuEdCopiar = New VBLibrary.VB6Menu()
        Me.mnuEdColar = New VBLibrary.VB6Menu()
        Me.mnuEdHfn = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuEDLocaliz = New VBLibrary.VB6Menu()
        Me.mnuVisual = New VBLibrary.VB6Menu()
        Me.mnuVisRegInt = New VBLibrary.VB6Menu()
        Me.mnuVisRubricas = New VBLibrary.VB6Menu()
        Me.mnuVisVariaveis = New VBLibrary.VB6Menu()
        Me.mnuVisRGlobais = New VBLibrary.VB6Menu()
        Me.mnuVisTabelas = New VBLibrary.VB6Menu()
        Me.mnuVisHifen = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuVisComandos = New VBLibrary.VB6Menu()
        Me.mnuVisHifen1 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuVisObjeto = New VBLibrary.VB6Menu()
        Me.mnuPreferencias = New VBLibrary.VB6Menu()
        Me.mnuOpcFontes = New VBLibrary.VB6Menu()
        Me.mnuOpcHifen = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuOpcVideoN = New VBLibrary.VB6Menu()
        Me.mnuOpcVideoR = New VBLibrary.VB6Menu()
        Me.mnuAjuda = New VBLibrary.VB6Menu()
        Me.mnuAjudaObtem = New VBLibrary.VB6Menu()
        Me.mnuAjuHfn = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuAjudaSobre = New VBLibrary.VB6Menu()
        CType(Me.ImageList1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PL1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Toolbar, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Toolbar_Control.SuspendLayout()
        Me.MenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'ImageList1
        '
        Me.ImageList1.ImageList = Me.ImageList1_Control
        Me.ImageList1.MaskColor = System.Drawing.Color.Silver
        Me.ImageList1.Name = "ImageList1"
        Me.ImageList1.Name6 = "ImageList1"
        Me.ImageList1.ParentForm = Me
        '
        'ImageList1_Control
        '
        Me.ImageList1_Control.ImageStream = CType(resources.GetObject("ImageList1_Control.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList1_Control.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList1_Control.Images.SetKeyName(0, "")
        Me.ImageList1_Control.Images.SetKeyName(1, "")
        Me.ImageList1_Control.Images.SetKeyName(2, "")
        Me.ImageList1_Control.Images.SetKeyName(3, "")
        Me.ImageList1_Control.Images.SetKeyName(4, "")
        Me.ImageList1_Control.Images.SetKeyName(5, "")
        Me.ImageList1_Control.Images.SetKeyName(6, "")
        Me.ImageList1_Control.Images.SetKeyName(7, "")
        Me.ImageList1_Control.Images.SetKeyName(8, "")
        Me.ImageList1_Control.Images.SetKeyName(9, "")
        Me.ImageList1_Control.Images.SetKeyName(10, "")
        Me.ImageList1_Control.Images.SetKeyName(11, "")
        Me.ImageList1_Control.Images.SetKeyName(12, "")
        Me.ImageList1_Control.Images.SetKeyName(13, "")
        Me.ImageList1_Control.Images.SetKeyName(14, "")
        Me.ImageList1_Control.Images.SetKeyName(15, "")
        Me.ImageList1_Control.Images.SetKeyName(16, "")
        Me.ImageList1_Control.Images.SetKeyName(17, "")
        Me.ImageList1_Control.Images.SetKeyName(18, "")
        Me.ImageList1_Control.Images.SetKeyName(19, "")
        Me.ImageList1_Control.Images.SetKeyName(20, "")
        Me.ImageList1_Control.Images.SetKeyName(21, "")
        '
        'PL1
        '
        Me.PL1.BackColor = System.Drawing.SystemColors.Control
        Me.PL1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PL1.InvisibleAtRuntime = True
        Me.PL1.KeyPreview = True
        Me.PL1.Location = New System.Drawing.Point(563, 72)
        Me.PL1.Name = "PL1"
        Me.PL1.Size = New System.Drawing.Size(22, 22)
        Me.PL1.TabIndex = 0
        '
        'lstGbl
        '
        Me.lstGbl.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lstGbl.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstGbl.HelpContextID = 110404000
        Me.lstGbl.Location = New System.Drawing.Point(497, 102)
        Me.lstGbl.Name = "lstGbl"
        Me.lstGbl.Size = New System.Drawing.Size(89, 69)
        Me.lstGbl.TabIndex = 10
        '
        'Toolbar
        '
        Me.Toolbar.ButtonHeight = 329.7451!
        Me.Toolbar.ButtonWidth = 345.0425!
        Me.Toolbar.ImageList = Me.ImageList1
        Me.Toolbar.Location = New System.Drawing.Point(0, 24)
        Me.Toolbar.Name = "Toolbar"
        Me.Toolbar.Size = New System.Drawing.Size(2, 2)
        Me.Toolbar.ToolStrip = Me.Toolbar_Control
        '
        'Toolbar_Control
        '
        Me.Toolbar_Control.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Toolbar_Control.ImageList = Me.ImageList1.ImageList
        Me.Toolbar_Control.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Toolbar_Button1, Me.Toolbar_Button2, Me.Toolbar_Button3, Me.Toolbar_Button4, Me.Toolbar_Button5, Me.Toolbar_Button6, Me.Toolbar_Button7, Me.Toolbar_Button8, Me.Toolbar_Button9, Me.Toolbar_Button10, Me.Toolbar_Button11, Me.Toolbar_Button12, Me.Toolbar_Button13, Me.Toolbar_Button14, Me.Toolbar_Button15, Me.Toolbar_Button16, Me.Toolbar_Button17, Me.Toolbar_Button18, Me.Toolbar_Button19, Me.Toolbar_Button20, Me.Toolbar_Button21, Me.Toolbar_Button22, Me.Toolbar_Button23, Me.Toolbar_Button24, Me.Toolbar_Button25, Me.Toolbar_Button99})
        Me.Toolbar_Control.Location = New System.Drawing.Point(0, 24)
        Me.Toolbar_Control.Name = "Toolbar_Control"
        Me.Toolbar_Control.Size = New System.Drawing.Size(598, 25)
        Me.Toolbar_Control.TabIndex = 9
        '
        'Toolbar_Button1
        '
        Me.Toolbar_Button1.AutoSize = False
        Me.Toolbar_Button1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Toolbar_Button1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Toolbar_Button1.ImageIndex = 0
        Me.Toolbar_Button1.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.Toolbar_Button1.ImageTransparentColor = System.Drawing.Color.Silver
        Me.Toolbar_Button1.Name = "Toolbar_Button1"
        Me.Toolbar_Button1.Size = New System.Drawing.Size(23, 22)
        Me.Toolbar_Button1.Tag = "Key" & vbCr & "SAI" & vbLf
        Me.Toolbar_Button1.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Toolbar_Button1.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.Toolbar_Button1.ToolTipText = "Encerra o Editor"
        '
        'Toolbar_Button2
        '
        Me.Toolbar_Button2.AutoSize = False
        Me.Toolbar_Button2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Toolbar_Button2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Toolbar_Button2.ImageIndex = 19
        Me.Toolbar_Button2.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.Toolbar_Button2.ImageTransparentColor = System.Drawing.Color.Silver
        Me.Toolbar_Button2.Name = "Toolbar_Button2"
        Me.Toolbar_Button2.Size = New System.Drawing.Size(23, 22)
        Me.Toolbar_Button2.Tag = "Key" & vbCr & "IMPRIME" & vbLf
        Me.Toolbar_Button2.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Toolbar_Button2.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.Toolbar_Button2.ToolTipText = "Abre diálogo de impressão"
        '
        'Toolbar_Button3
        '
        Me.Toolbar_Button3.AutoSize = False
        Me.Toolbar_Button3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Toolbar_Button3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Toolbar_Button3.ImageIndex = 18
        Me.Toolbar_Button3.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.Toolbar_Button3.ImageTransparentColor = System.Drawing.Color.Silver
        Me.Toolbar_Button3.Name = "Toolbar_Button3"
        Me.Toolbar_Button3.Size = New System.Drawing.Size(23, 22)
        Me.Toolbar_Button3.Tag = "Key" & vbCr & "TRADUZTODAS" & vbLf
        Me.Toolbar_Button3.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Toolbar_Button3.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.Toolbar_Button3.ToolTipText = "Traduz todas as Regras"
        '
        'Toolbar_Button4
        '
        Me.Toolbar_Button4.AutoSize = False
        Me.Toolbar_Button4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Toolbar_Button4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Toolbar_Button4.ImageIndex = 16
        Me.Toolbar_Button4.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.Toolbar_Button4.ImageTransparentColor = System.Drawing.Color.Silver
        Me.Toolbar_Button4.Name = "Toolbar_Button4"
        Me.Toolbar_Button4.Size = New System.Drawing.Size(23, 22)
        Me.Toolbar_Button4.Tag = "Key" & vbCr & "IMPORTA" & vbLf
        Me.Toolbar_Button4.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Toolbar_Button4.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.Toolbar_Button4.ToolTipText = "Importa uma Regra"
        '
        'Toolbar_Button5
        '
        Me.Toolbar_Button5.AutoSize = False
        Me.Toolbar_Button5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Toolbar_Button5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Toolbar_Button5.ImageIndex = 17
        Me.Toolbar_Button5.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.Toolbar_Button5.ImageTransparentColor = System.Drawing.Color.Silver
        Me.Toolbar_Button5.Name = "Toolbar_Button5"
        Me.Toolbar_Button5.Size = New System.Drawing.Size(23, 22)
        Me.Toolbar_Button5.Tag = "Key" & vbCr & "EXPORTA" & vbLf
        Me.Toolbar_Button5.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Toolbar_Button5.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.Toolbar_Button5.ToolTipText = "Exporta Regra"
        '
        'Toolbar_Button6
        '
        Me.Toolbar_Button6.AutoSize = False
        Me.Toolbar_Button6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Toolbar_Button6.Name = "Toolbar_Button6"
        Me.Toolbar_Button6.Size = New System.Drawing.Size(7, 22)
        Me.Toolbar_Button6.Tag = "Style" & vbCr & "3" & vbLf
        '
        'Toolbar_Button7
        '
        Me.Toolbar_Button7.AutoSize = False
        Me.Toolbar_Button7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Toolbar_Button7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Toolbar_Button7.ImageIndex = 1
        Me.Toolbar_Button7.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.Toolbar_Button7.ImageTransparentColor = System.Drawing.Color.Silver
        Me.Toolbar_Button7.Name = "Toolbar_Button7"
        Me.Toolbar_Button7.Size = New System.Drawing.Size(23, 22)
        Me.Toolbar_Button7.Tag = "Key" & vbCr & "NOVA" & vbLf
        Me.Toolbar_Button7.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Toolbar_Button7.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.Toolbar_Button7.ToolTipText = "Inclui nova regra"
        '
        'Toolbar_Button8
        '
        Me.Toolbar_Button8.AutoSize = False
        Me.Toolbar_Button8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Toolbar_Button8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Toolbar_Button8.ImageIndex = 2
        Me.Toolbar_Button8.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.Toolbar_Button8.ImageTransparentColor = System.Drawing.Color.Silver
        Me.Toolbar_Button8.Name = "Toolbar_Button8"
        Me.Toolbar_Button8.Size = New System.Drawing.Size(23, 22)
        Me.Toolbar_Button8.Tag = "Key" & vbCr & "ABRE" & vbLf
        Me.Toolbar_Button8.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Toolbar_Button8.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.Toolbar_Button8.ToolTipText = "Abre uma regra existente"
        '
        'Toolbar_Button9
        '
        Me.Toolbar_Button9.AutoSize = False
        Me.Toolbar_Button9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Toolbar_Button9.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Toolbar_Button9.ImageIndex = 3
        Me.Toolbar_Button9.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.Toolbar_Button9.ImageTransparentColor = System.Drawing.Color.Silver
        Me.Toolbar_Button9.Name = "Toolbar_Button9"
        Me.Toolbar_Button9.Size = New System.Drawing.Size(23, 22)
        Me.Toolbar_Button9.Tag = "Key" & vbCr & "SALVA" & vbLf
        Me.Toolbar_Button9.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Toolbar_Button9.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.Toolbar_Button9.ToolTipText = "Salva alterações"
        '
        'Toolbar_Button10
        '
        Me.Toolbar_Button10.AutoSize = False
        Me.Toolbar_Button10.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Toolbar_Button10.Name = "Toolbar_Button10"
        Me.Toolbar_Button10.Size = New System.Drawing.Size(7, 22)
        Me.Toolbar_Button10.Tag = "Style" & vbCr & "3" & vbLf
        '
        'Toolbar_Button11
        '
        Me.Toolbar_Button11.AutoSize = False
        Me.Toolbar_Button11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Toolbar_Button11.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Toolbar_Button11.ImageIndex = 4
        Me.Toolbar_Button11.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.Toolbar_Button11.ImageTransparentColor = System.Drawing.Color.Silver
        Me.Toolbar_Button11.Name = "Toolbar_Button11"
        Me.Toolbar_Button11.Size = New System.Drawing.Size(23, 22)
        Me.Toolbar_Button11.Tag = "Key" & vbCr & "CORTA" & vbLf
        Me.Toolbar_Button11.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Toolbar_Button11.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.Toolbar_Button11.ToolTipText = "Recorta e move o texto selecionado para a área de transferência"
        '
        'Toolbar_Button12
        '
        Me.Toolbar_Button12.AutoSize = False
        Me.Toolbar_Button12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Toolbar_Button12.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Toolbar_Button12.ImageIndex = 5
        Me.Toolbar_Button12.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.Toolbar_Button12.ImageTransparentColor = System.Drawing.Color.Silver
        Me.Toolbar_Button12.Name = "Toolbar_Button12"
        Me.Toolbar_Button12.Size = New System.Drawing.Size(23, 22)
        Me.Toolbar_Button12.Tag = "Key" & vbCr & "COPIA" & vbLf
        Me.Toolbar_Button12.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Toolbar_Button12.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.Toolbar_Button12.ToolTipText = "Copia o texto selecionado para a área de transferência"
        '
        'Toolbar_Button13
        '
        Me.Toolbar_Button13.AutoSize = False
        Me.Toolbar_Button13.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Toolbar_Button13.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Toolbar_Button13.ImageIndex = 6
        Me.Toolbar_Button13.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.Toolbar_Button13.ImageTransparentColor = System.Drawing.Color.Silver
        Me.Toolbar_Button13.Name = "Toolbar_Button13"
        Me.Toolbar_Button13.Size = New System.Drawing.Size(23, 22)
        Me.Toolbar_Button13.Tag = "Key" & vbCr & "COLA" & vbLf
        Me.Toolbar_Button13.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Toolbar_Button13.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.Toolbar_Button13.ToolTipText = "Copia (cola) o conteúdo da área de transferência no fonte"
        '
        'Toolbar_Button14
        '
        Me.Toolbar_Button14.AutoSize = False
        Me.Toolbar_Button14.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Toolbar_Button14.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Toolbar_Button14.ImageIndex = 14
        Me.Toolbar_Button14.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.Toolbar_Button14.ImageTransparentColor = System.Drawing.Color.Silver
        Me.Toolbar_Button14.Name = "Toolbar_Button14"
        Me.Toolbar_Button14.Size = New System.Drawing.Size(23, 22)
        Me.Toolbar_Button14.Tag = "Key" & vbCr & "LOCALIZA" & vbLf
        Me.Toolbar_Button14.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Toolbar_Button14.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'Toolbar_Button15
        '
        Me.Toolbar_Button15.AutoSize = False
        Me.Toolbar_Button15.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Toolbar_Button15.Name = "Toolbar_Button15"
        Me.Toolbar_Button15.Size = New System.Drawing.Size(7, 22)
        Me.Toolbar_Button15.Tag = "Style" & vbCr & "3" & vbLf
        '
        'Toolbar_Button16
        '
        Me.Toolbar_Button16.AutoSize = False
        Me.Toolbar_Button16.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Toolbar_Button16.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Toolbar_Button16.ImageIndex = 8
        Me.Toolbar_Button16.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.Toolbar_Button16.ImageTransparentColor = System.Drawing.Color.Silver
        Me.Toolbar_Button16.Name = "Toolbar_Button16"
        Me.Toolbar_Button16.Size = New System.Drawing.Size(23, 22)
        Me.Toolbar_Button16.Tag = "Key" & vbCr & "CMD" & vbLf
        Me.Toolbar_Button16.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Toolbar_Button16.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.Toolbar_Button16.ToolTipText = "Exibe os comandos da LDR"
        '
        'Toolbar_Button17
        '
        Me.Toolbar_Button17.AutoSize = False
        Me.Toolbar_Button17.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Toolbar_Button17.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Toolbar_Button17.ImageIndex = 10
        Me.Toolbar_Button17.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.Toolbar_Button17.ImageTransparentColor = System.Drawing.Color.Silver
        Me.Toolbar_Button17.Name = "Toolbar_Button17"
        Me.Toolbar_Button17.Size = New System.Drawing.Size(23, 22)
        Me.Toolbar_Button17.Tag = "Key" & vbCr & "REGINT" & vbLf
        Me.Toolbar_Button17.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Toolbar_Button17.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.Toolbar_Button17.ToolTipText = "Exibe os Registradores Internos"
        '
        'Toolbar_Button18
        '
        Me.Toolbar_Button18.AutoSize = False
        Me.Toolbar_Button18.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Toolbar_Button18.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Toolbar_Button18.ImageIndex = 11
        Me.Toolbar_Button18.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.Toolbar_Button18.ImageTransparentColor = System.Drawing.Color.Silver
        Me.Toolbar_Button18.Name = "Toolbar_Button18"
        Me.Toolbar_Button18.Size = New System.Drawing.Size(23, 22)
        Me.Toolbar_Button18.Tag = "Key" & vbCr & "VAR" & vbLf
        Me.Toolbar_Button18.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Toolbar_Button18.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.Toolbar_Button18.ToolTipText = "Define uma nova variável de trabalho"
        '
        'Toolbar_Button19
        '
        Me.Toolbar_Button19.AutoSize = False
        Me.Toolbar_Button19.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Toolbar_Button19.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Toolbar_Button19.ImageIndex = 12
        Me.Toolbar_Button19.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.Toolbar_Button19.ImageTransparentColor = System.Drawing.Color.Silver
        Me.Toolbar_Button19.Name = "Toolbar_Button19"
        Me.Toolbar_Button19.Size = New System.Drawing.Size(23, 22)
        Me.Toolbar_Button19.Tag = "Key" & vbCr & "RUB" & vbLf
        Me.Toolbar_Button19.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Toolbar_Button19.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.Toolbar_Button19.ToolTipText = "Define uma nova Rubrica"
        '
        'Toolbar_Button20
        '
        Me.Toolbar_Button20.AutoSize = False
        Me.Toolbar_Button20.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Toolbar_Button20.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Toolbar_Button20.ImageIndex = 21
        Me.Toolbar_Button20.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.Toolbar_Button20.ImageTransparentColor = System.Drawing.Color.Silver
        Me.Toolbar_Button20.Name = "Toolbar_Button20"
        Me.Toolbar_Button20.Size = New System.Drawing.Size(23, 22)
        Me.Toolbar_Button20.Tag = "Key" & vbCr & "RGLOBAL" & vbLf
        Me.Toolbar_Button20.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Toolbar_Button20.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.Toolbar_Button20.ToolTipText = "Seleciona Registradores Globais"
        '
        'Toolbar_Button21
        '
        Me.Toolbar_Button21.AutoSize = False
        Me.Toolbar_Button21.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Toolbar_Button21.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Toolbar_Button21.ImageIndex = 13
        Me.Toolbar_Button21.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.Toolbar_Button21.ImageTransparentColor = System.Drawing.Color.Silver
        Me.Toolbar_Button21.Name = "Toolbar_Button21"
        Me.Toolbar_Button21.Size = New System.Drawing.Size(23, 22)
        Me.Toolbar_Button21.Tag = "Key" & vbCr & "TAB" & vbLf
        Me.Toolbar_Button21.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Toolbar_Button21.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.Toolbar_Button21.ToolTipText = "Exibe as Tabelas de Valores existentes"
        '
        'Toolbar_Button22
        '
        Me.Toolbar_Button22.AutoSize = False
        Me.Toolbar_Button22.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Toolbar_Button22.Name = "Toolbar_Button22"
        Me.Toolbar_Button22.Size = New System.Drawing.Size(7, 22)
        Me.Toolbar_Button22.Tag = "Style" & vbCr & "3" & vbLf
        '
        'Toolbar_Button23
        '
        Me.Toolbar_Button23.AutoSize = False
        Me.Toolbar_Button23.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Toolbar_Button23.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Toolbar_Button23.ImageIndex = 15
        Me.Toolbar_Button23.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.Toolbar_Button23.ImageTransparentColor = System.Drawing.Color.Silver
        Me.Toolbar_Button23.Name = "Toolbar_Button23"
        Me.Toolbar_Button23.Size = New System.Drawing.Size(23, 22)
        Me.Toolbar_Button23.Tag = "Key" & vbCr & "TRADUZ" & vbLf
        Me.Toolbar_Button23.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Toolbar_Button23.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.Toolbar_Button23.ToolTipText = "Invoca o Tradutor da LDR"
        '
        'Toolbar_Button24
        '
        Me.Toolbar_Button24.AutoSize = False
        Me.Toolbar_Button24.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Toolbar_Button24.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Toolbar_Button24.ImageIndex = 20
        Me.Toolbar_Button24.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.Toolbar_Button24.ImageTransparentColor = System.Drawing.Color.Silver
        Me.Toolbar_Button24.Name = "Toolbar_Button24"
        Me.Toolbar_Button24.Size = New System.Drawing.Size(23, 22)
        Me.Toolbar_Button24.Tag = "Key" & vbCr & "CALC" & vbLf
        Me.Toolbar_Button24.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Toolbar_Button24.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.Toolbar_Button24.ToolTipText = "Abre a Calculadora do Windows"
        '
        'Toolbar_Button25
        '
        Me.Toolbar_Button25.AutoSize = False
        Me.Toolbar_Button25.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Toolbar_Button25.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Toolbar_Button25.ImageIndex = 7
        Me.Toolbar_Button25.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.Toolbar_Button25.ImageTransparentColor = System.Drawing.Color.Silver
        Me.Toolbar_Button25.Name = "Toolbar_Button25"
        Me.Toolbar_Button25.Size = New System.Drawing.Size(23, 22)
        Me.Toolbar_Button25.Tag = "Key" & vbCr & "AJUDA" & vbLf
        Me.Toolbar_Button25.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Toolbar_Button25.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.Toolbar_Button25.ToolTipText = "Invoca a ajuda on-line"
        '
        'Toolbar_Button99
        '
        Me.Toolbar_Button99.AutoSize = False
        Me.Toolbar_Button99.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Toolbar_Button99.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Toolbar_Button99.Image = CType(resources.GetObject("Toolbar_Button99.Image"), System.Drawing.Image)
        Me.Toolbar_Button99.ImageTransparentColor = System.Drawing.Color.Silver
        Me.Toolbar_Button99.Name = "Toolbar_Button99"
        Me.Toolbar_Button99.Size = New System.Drawing.Size(23, 22)
        Me.Toolbar_Button99.Tag = "Key" & vbCr & "GRAVATELA" & vbLf
        Me.Toolbar_Button99.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Toolbar_Button99.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.Toolbar_Button99.ToolTipText = "Grava a tela"
        '
        'CMD1
        '
        Me.CMD1.CancelError = True
        Me.CMD1.ColorDialog = Nothing
        Me.CMD1.FontDialog = Nothing
        Me.CMD1.FontSize = 8.0!
        Me.CMD1.Name = "CMD1"
        Me.CMD1.Name6 = "CMD1"
        Me.CMD1.OpenFileDialog = Nothing
        Me.CMD1.ParentForm = Me
        Me.CMD1.PrintDialog = Nothing
        Me.CMD1.SaveFileDialog = Nothing
        '
        'txtCodRegra
        '
        Me.txtCodRegra.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCodRegra.HelpContextID = 110100000
        Me.txtCodRegra.Location = New System.Drawing.Point(52, 56)
        Me.txtCodRegra.MaxLength = 8
        Me.txtCodRegra.Name = "txtCodRegra"
        Me.txtCodRegra.Size = New System.Drawing.Size(65, 20)
        Me.txtCodRegra.TabIndex = 0
        '
        'txtNomeRegra
        '
        Me.txtNomeRegra.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNomeRegra.Location = New System.Drawing.Point(124, 56)
        Me.txtNomeRegra.MaxLength = 32
        Me.txtNomeRegra.Name = "txtNomeRegra"
        Me.txtNomeRegra.Size = New System.Drawing.Size(313, 20)
        Me.txtNomeRegra.TabIndex = 7
        '
        'cmdBusca
        '
        Me.cmdBusca.BackColor = System.Drawing.SystemColors.Control
        Me.cmdBusca.Enabled = False
        Me.cmdBusca.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdBusca.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdBusca.HelpContextID = 621100
        Me.cmdBusca.Location = New System.Drawing.Point(444, 56)
        Me.cmdBusca.Name = "cmdBusca"
        Me.cmdBusca.Size = New System.Drawing.Size(73, 21)
        Me.cmdBusca.TabIndex = 6
        Me.cmdBusca.Text = "&Busca"
        Me.cmdBusca.UseVisualStyleBackColor = False
        '
        'lstRub
        '
        Me.lstRub.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lstRub.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstRub.HelpContextID = 110402000
        Me.lstRub.Location = New System.Drawing.Point(497, 290)
        Me.lstRub.Name = "lstRub"
        Me.lstRub.Size = New System.Drawing.Size(89, 82)
        Me.lstRub.Sorted = True
        Me.lstRub.TabIndex = 5
        '
        'lstVar
        '
        Me.lstVar.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lstVar.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstVar.HelpContextID = 110403000
        Me.lstVar.Location = New System.Drawing.Point(497, 194)
        Me.lstVar.Name = "lstVar"
        Me.lstVar.Size = New System.Drawing.Size(89, 69)
        Me.lstVar.Sorted = True
        Me.lstVar.TabIndex = 4
        '
        'txtFonte
        '
        Me.txtFonte.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtFonte.Enabled = False
        Me.txtFonte.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFonte.HelpContextID = 621010
        Me.txtFonte.Location = New System.Drawing.Point(12, 102)
        Me.txtFonte.MaxLength = 99999999
        Me.txtFonte.Multiline = True
        Me.txtFonte.Name = "txtFonte"
        Me.txtFonte.ScrollBars = VBLibrary.VBRUN.ScrollBarConstants.vbBoth
        Me.txtFonte.Size = New System.Drawing.Size(475, 270)
        Me.txtFonte.TabIndex = 1
        Me.txtFonte.WordWrap = False
        '
        'lblTipo
        '
        Me.lblTipo.BackColor = System.Drawing.SystemColors.Control
        Me.lblTipo.BorderStyle = VBLibrary.VB6BorderStyleConstants.vbFixedSingle
        Me.lblTipo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTipo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblTipo.Location = New System.Drawing.Point(52, 80)
        Me.lblTipo.Name = "lblTipo"
        Me.lblTipo.Size = New System.Drawing.Size(93, 17)
        Me.lblTipo.TabIndex = 13
        Me.lblTipo.Text = "Independente"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.SystemColors.Control
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.Location = New System.Drawing.Point(21, 81)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(28, 13)
        Me.Label2.TabIndex = 12
        Me.Label2.Text = "Tipo"
        '
        'lblGbl
        '
        Me.lblGbl.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblGbl.AutoSize = True
        Me.lblGbl.BackColor = System.Drawing.SystemColors.Control
        Me.lblGbl.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblGbl.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblGbl.Location = New System.Drawing.Point(494, 86)
        Me.lblGbl.Name = "lblGbl"
        Me.lblGbl.Size = New System.Drawing.Size(42, 13)
        Me.lblGbl.TabIndex = 11
        Me.lblGbl.Text = "Globais"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.SystemColors.Control
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Location = New System.Drawing.Point(10, 59)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(39, 13)
        Me.Label1.TabIndex = 8
        Me.Label1.Text = " Regra"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblRub
        '
        Me.lblRub.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblRub.AutoSize = True
        Me.lblRub.BackColor = System.Drawing.SystemColors.Control
        Me.lblRub.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRub.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblRub.Location = New System.Drawing.Point(494, 274)
        Me.lblRub.Name = "lblRub"
        Me.lblRub.Size = New System.Drawing.Size(49, 13)
        Me.lblRub.TabIndex = 3
        Me.lblRub.Text = "Rubricas"
        '
        'lblVar
        '
        Me.lblVar.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblVar.AutoSize = True
        Me.lblVar.BackColor = System.Drawing.SystemColors.Control
        Me.lblVar.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblVar.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblVar.Location = New System.Drawing.Point(495, 178)
        Me.lblVar.Name = "lblVar"
        Me.lblVar.Size = New System.Drawing.Size(50, 13)
        Me.lblVar.TabIndex = 2
        Me.lblVar.Text = "Variáveis"
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuArquivo, Me.mnuEdicao, Me.mnuVisual, Me.mnuPreferencias, Me.mnuAjuda})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(598, 24)
        Me.MenuStrip1.TabIndex = 14
        '
        'mnuArquivo
        '
        Me.mnuArquivo.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuArqNova, Me.mnuArqAbrir, Me.mnuArqSalvar, Me.mnuArqExcluir, Me.mnuArqHfn1, Me.mnuArqImprimir, Me.mnuArqHfn2, Me.mnuArqTradTotal, Me.mnuArqHfn3, Me.mnuArqImport, Me.mnuArqExport, Me.mnuArqHfn4, Me.mnuArqAltTipo, Me.mnuArqHfn5, Me.mnuArqSair})
        Me.mnuArquivo.Name = "mnuArquivo"
        Me.mnuArquivo.Size = New System.Drawing.Size(55, 20)
        Me.mnuArquivo.Text = "&Arquivo"
        '
        'mnuArqNova
        '
        Me.mnuArqNova.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mnuArqNova.Name = "mnuArqNova"
        Me.mnuArqNova.Size = New System.Drawing.Size(191, 22)
        Me.mnuArqNova.Text = "&Nova..."
        '
        'mnuArqAbrir
        '
        Me.mnuArqAbrir.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mnuArqAbrir.HelpContextID = 621100
        Me.mnuArqAbrir.Name = "mnuArqAbrir"
        Me.mnuArqAbrir.Size = New System.Drawing.Size(191, 22)
        Me.mnuArqAbrir.Text = "&Abrir..."
        '
        'mnuArqSalvar
        '
        Me.mnuArqSalvar.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mnuArqSalvar.HelpContextID = 621105
        Me.mnuArqSalvar.Name = "mnuArqSalvar"
        Me.mnuArqSalvar.Size = New System.Drawing.Size(191, 22)
        Me.mnuArqSalvar.Text = "&Salvar"
        '
        'mnuArqExcluir
        '
        Me.mnuArqExcluir.Enabled = False
        Me.mnuArqExcluir.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mnuArqExcluir.HelpContextID = 621110
        Me.mnuArqExcluir.Name = "mnuArqExcluir"
        Me.mnuArqExcluir.Size = New System.Drawing.Size(191, 22)
        Me.mnuArqExcluir.Text = "&Excluir"
        '
        'mnuArqHfn1
        '
        Me.mnuArqHfn1.Name = "mnuArqHfn1"
        Me.mnuArqHfn1.Size = New System.Drawing.Size(188, 6)
        '
        'mnuArqImprimir
        '
        Me.mnuArqImprimir.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mnuArqImprimir.HelpContextID = 621115
        Me.mnuArqImprimir.Name = "mnuArqImprimir"
        Me.mnuArqImprimir.Size = New System.Drawing.Size(191, 22)
        Me.mnuArqImprimir.Text = "&Imprimir"
        '
        'mnuArqHfn2
        '
        Me.mnuArqHfn2.Name = "mnuArqHfn2"
        Me.mnuArqHfn2.Size = New System.Drawing.Size(188, 6)
        '
        'mnuArqTradTotal
        '
        Me.mnuArqTradTotal.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mnuArqTradTotal.HelpContextID = 621116
        Me.mnuArqTradTotal.Name = "mnuArqTradTotal"
        Me.mnuArqTradTotal.Size = New System.Drawing.Size(191, 22)
        Me.mnuArqTradTotal.Text = "&Traduz todas as regras..."
        '
        'mnuArqHfn3
        '
        Me.mnuArqHfn3.Name = "mnuArqHfn3"
        Me.mnuArqHfn3.Size = New System.Drawing.Size(188, 6)
        '
        'mnuArqImport
        '
        Me.mnuArqImport.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mnuArqImport.Name = "mnuArqImport"
        Me.mnuArqImport.Size = New System.Drawing.Size(191, 22)
        Me.mnuArqImport.Text = "I&mportar..."
        '
        'mnuArqExport
        '
        Me.mnuArqExport.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mnuArqExport.Name = "mnuArqExport"
        Me.mnuArqExport.Size = New System.Drawing.Size(191, 22)
        Me.mnuArqExport.Text = "E&xportar..."
        '
        'mnuArqHfn4
        '
        Me.mnuArqHfn4.Name = "mnuArqHfn4"
        Me.mnuArqHfn4.Size = New System.Drawing.Size(188, 6)
        '
        'mnuArqAltTipo
        '
        Me.mnuArqAltTipo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mnuArqAltTipo.Name = "mnuArqAltTipo"
        Me.mnuArqAltTipo.Size = New System.Drawing.Size(191, 22)
        Me.mnuArqAltTipo.Text = "Alterar tipo da Regra"
        '
        'mnuArqHfn5
        '
        Me.mnuArqHfn5.Name = "mnuArqHfn5"
        Me.mnuArqHfn5.Size = New System.Drawing.Size(188, 6)
        '
        'mnuArqSair
        '
        Me.mnuArqSair.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mnuArqSair.HelpContextID = 621120
        Me.mnuArqSair.Name = "mnuArqSair"
        Me.mnuArqSair.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.F4), System.Windows.Forms.Keys)
        Me.mnuArqSair.Size = New System.Drawing.Size(191, 22)
        Me.mnuArqSair.Text = "Sai&r"
        '
        'mnuEdicao
        '
        Me.mnuEdicao.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuEdCortar, Me.mnuEdCopiar, Me.mnuEdColar, Me.mnuEdHfn, Me.mnuEDLocaliz})
        Me.mnuEdicao.Name = "mnuEdicao"
        Me.mnuEdicao.Size = New System.Drawing.Size(52, 20)
        Me.mnuEdicao.Text = "&Edição"
        '
        'mnuEdCortar
        '
        Me.mnuEdCortar.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mnuEdCortar.Name = "mnuEdCortar"
        Me.mnuEdCortar.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.X), System.Windows.Forms.Keys)
        Me.mnuEdCortar.Size = New System.Drawing.Size(159, 22)
        Me.mnuEdCortar.Text = "&Recortar"
        '
        'mnuEdCopiar
        '
        Me.mnuEdCopiar.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mnuEdCopiar.Name = "mnuEdCopiar"
        Me.mnuEdCopiar.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.C), System.Windows.Forms.Keys)
        Me.mnuEdCopiar.Size = New System.Drawing.Size(159, 22)
        Me.mnuEdCopiar.Text = "&Copiar"
        '
        'mnuEdColar
        '
        Me.mnuEdColar.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mnuEdColar.Name = "mnuEdColar"
        Me.mnuEdColar.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.V), System.Windows.Forms.Keys)
        Me.mnuEdColar.Size = New System.Drawing.Size(159, 22)
        Me.mnuEdColar.Text = "Co&lar"
        '
        'mnuEdHfn
        '
        Me.mnuEdHfn.Name = "mnuEdHfn"
        Me.mnuEdHfn.Size = New System.Drawing.Size(156, 6)
        '
        'mnuEDLocaliz
        '
        Me.mnuEDLocaliz.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mnuEDLocaliz.Name = "mnuEDLocaliz"
        Me.mnuEDLocaliz.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.L), System.Windows.Forms.Keys)
        Me.mnuEDLocaliz.Size = New System.Drawing.Size(159, 22)
        Me.mnuEDLocaliz.Text = "&Localizar..."
        '
        'mnuVisual
        '
        Me.mnuVisual.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuVisRegInt, Me.mnuVisRubricas, Me.mnuVisVariaveis, Me.mnuVisRGlobais, Me.mnuVisTabelas, Me.mnuVisHifen, Me.mnuVisComandos, Me.mnuVisHifen1, Me.mnuVisObjeto})
        Me.mnuVisual.Name = "mnuVisual"
        Me.mnuVisual.Size = New System.Drawing.Size(63, 20)
        Me.mnuVisual.Text = "&Visualizar"
        '
        'mnuVisRegInt
        '
        Me.mnuVisRegInt.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mnuVisRegInt.HelpContextID = 621130
        Me.mnuVisRegInt.Name = "mnuVisRegInt"
        Me.mnuVisRegInt.Size = New System.Drawing.Size(186, 22)
        Me.mnuVisRegInt.Text = "Re&gistradores Internos"
        '
        'mnuVisRubricas
        '
        Me.mnuVisRubricas.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mnuVisRubricas.HelpContextID = 621135
        Me.mnuVisRubricas.Name = "mnuVisRubricas"
        Me.mnuVisRubricas.Size = New System.Drawing.Size(186, 22)
        Me.mnuVisRubricas.Text = "&Rubricas..."
        '
        'mnuVisVariaveis
        '
        Me.mnuVisVariaveis.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mnuVisVariaveis.HelpContextID = 621140
        Me.mnuVisVariaveis.Name = "mnuVisVariaveis"
        Me.mnuVisVariaveis.Size = New System.Drawing.Size(186, 22)
        Me.mnuVisVariaveis.Text = "&Variáveis..."
        '
        'mnuVisRGlobais
        '
        Me.mnuVisRGlobais.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mnuVisRGlobais.Name = "mnuVisRGlobais"
        Me.mnuVisRGlobais.Size = New System.Drawing.Size(186, 22)
        Me.mnuVisRGlobais.Text = "Registradores &Globais..."
        '
        'mnuVisTabelas
        '
        Me.mnuVisTabelas.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mnuVisTabelas.HelpContextID = 621145
        Me.mnuVisTabelas.Name = "mnuVisTabelas"
        Me.mnuVisTabelas.Size = New System.Drawing.Size(186, 22)
        Me.mnuVisTabelas.Text = "&Tabelas de Valores"
        '
        'mnuVisHifen
        '
        Me.mnuVisHifen.Name = "mnuVisHifen"
        Me.mnuVisHifen.Size = New System.Drawing.Size(183, 6)
        '
        'mnuVisComandos
        '
        Me.mnuVisComandos.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mnuVisComandos.HelpContextID = 621150
        Me.mnuVisComandos.Name = "mnuVisComandos"
        Me.mnuVisComandos.Size = New System.Drawing.Size(186, 22)
        Me.mnuVisComandos.Text = "&Comandos e Funções"
        '
        'mnuVisHifen1
        '
        Me.mnuVisHifen1.Name = "mnuVisHifen1"
        Me.mnuVisHifen1.Size = New System.Drawing.Size(183, 6)
        '
        'mnuVisObjeto
        '
        Me.mnuVisObjeto.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mnuVisObjeto.Name = "mnuVisObjeto"
        Me.mnuVisObjeto.Size = New System.Drawing.Size(186, 22)
        Me.mnuVisObjeto.Text = "Código &Objeto"
        '
        'mnuPreferencias
        '
        Me.mnuPreferencias.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuOpcFontes, Me.mnuOpcHifen, Me.mnuOpcVideoN, Me.mnuOpcVideoR})
        Me.mnuPreferencias.Name = "mnuPreferencias"
        Me.mnuPreferencias.Size = New System.Drawing.Size(78, 20)
        Me.mnuPreferencias.Text = "&Preferências"
        '
        'mnuOpcFontes
        '
        Me.mnuOpcFontes.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mnuOpcFontes.HelpContextID = 621125
        Me.mnuOpcFontes.Name = "mnuOpcFontes"
        Me.mnuOpcFontes.Size = New System.Drawing.Size(146, 22)
        Me.mnuOpcFontes.Text = "&Fontes..."
        '
        'mnuOpcHifen
        '
        Me.mnuOpcHifen.Name = "mnuOpcHifen"
        Me.mnuOpcHifen.Size = New System.Drawing.Size(143, 6)
        '
        'mnuOpcVideoN
        '
        Me.mnuOpcVideoN.Checked = True
        Me.mnuOpcVideoN.CheckState = System.Windows.Forms.CheckState.Checked
        Me.mnuOpcVideoN.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mnuOpcVideoN.Name = "mnuOpcVideoN"
        Me.mnuOpcVideoN.Size = New System.Drawing.Size(146, 22)
        Me.mnuOpcVideoN.Text = "Vídeo Normal"
        '
        'mnuOpcVideoR
        '
        Me.mnuOpcVideoR.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mnuOpcVideoR.Name = "mnuOpcVideoR"
        Me.mnuOpcVideoR.Size = New System.Drawing.Size(146, 22)
        Me.mnuOpcVideoR.Text = "Vídeo Reverso"
        '
        'mnuAjuda
        '
        Me.mnuAjuda.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuAjudaObtem, Me.mnuAjuHfn, Me.mnuAjudaSobre})
        Me.mnuAjuda.Name = "mnuAjuda"
        Me.mnuAjuda.Size = New System.Drawing.Size(46, 20)
        Me.mnuAjuda.Text = "Aj&uda"
        '
        'mnuAjudaObtem
        '
        Me.mnuAjudaObtem.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mnuAjudaObtem.Name = "mnuAjudaObtem"
        Me.mnuAjudaObtem.Size = New System.Drawing.Size(179, 22)
        Me.mnuAjudaObtem.Text = "&Procura Ajuda sobre..."
        '
        'mnuAjuHfn
        '
        Me.mnuAjuHfn.Name = "mnuAjuHfn"
        Me.mnuAjuHfn.Size = New System.Drawing.Size(176, 6)
        '
        'mnuAjudaSobre
        '
        Me.mnuAjudaSobre.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mnuAjudaSobre.Name = "mnuAjudaSobre"
        Me.mnuAjudaSobre.Size = New System.Drawing.Size(179, 22)
        Me.mnuAjudaSobre.Text = "Sobre a LDR"
        '
        'f76RegraEditor
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.ClientSize = New System.Drawing.Size(598, 384)
        Me.Controls.Add(Me.Toolbar_Control)
        Me.Controls.Add(Me.Toolbar)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Controls.Add(Me.PL1)
        Me.Controls.Add(Me.lstGbl)
        Me.Controls.Add(Me.txtCodRegra)
        Me.Controls.Add(Me.txtNomeRegra)
        Me.Controls.Add(Me.cmdBusca)
        Me.Controls.Add(Me.lstRub)
        Me.Controls.Add(Me.lstVar)
        Me.Controls.Add(Me.txtFonte)
        Me.Controls.Add(Me.lblTipo)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.lblGbl)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.lblRub)
        Me.Controls.Add(Me.lblVar)
        Me.HelpContextID = 110100000
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Location = New System.Drawing.Point(111, 101)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.MDIChild = True
        Me.MinimumSize = New System.Drawing.Size(614, 423)
        Me.Name = "f76RegraEditor"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Editor de Regras"
        CType(Me.ImageList1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PL1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Toolbar, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Toolbar_Control.ResumeLayout(False)
        Me.Toolbar_Control.PerformLayout()
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Public WithEvents ImageList1 As VBLibrary.VB6ImageList
    Public WithEvents PL1 As CRPLst80.PL
    Public WithEvents lstGbl As VBLibrary.VB6ListBox
    Public WithEvents Toolbar As VBLibrary.VB6Toolbar
    Public WithEvents CMD1 As VBLibrary.VB6CommonDialog
    Public WithEvents txtCodRegra As VBLibrary.VB6TextBox
    Public WithEvents txtNomeRegra As VBLibrary.VB6TextBox
    Public WithEvents cmdBusca As VBLibrary.VB6CommandButton
    Public WithEvents lstRub As VBLibrary.VB6ListBox
    Public WithEvents lstVar As VBLibrary.VB6ListBox
    Public WithEvents txtFonte As VBLibrary.VB6TextBox
    Public WithEvents lblTipo As VBLibrary.VB6Label
    Public WithEvents Label2 As VBLibrary.VB6Label
    Public WithEvents lblGbl As VBLibrary.VB6Label
    Public WithEvents Label1 As VBLibrary.VB6Label
    Public WithEvents lblRub As VBLibrary.VB6Label
    Public WithEvents lblVar As VBLibrary.VB6Label
    Public WithEvents MenuStrip1 As VBLibrary.VB6MainMenu
    Public WithEvents mnuArquivo As VBLibrary.VB6Menu
    Public WithEvents mnuArqNova As VBLibrary.VB6Menu
    Public WithEvents mnuArqAbrir As VBLibrary.VB6Menu
    Public WithEvents mnuArqSalvar As VBLibrary.VB6Menu
    Public WithEvents mnuArqExcluir As VBLibrary.VB6Menu
    Public WithEvents mnuArqHfn1 As System.Windows.Forms.ToolStripSeparator
    Public WithEvents mnuArqImprimir As VBLibrary.VB6Menu
    Public WithEvents mnuArqHfn2 As System.Windows.Forms.ToolStripSeparator
    Public WithEvents mnuArqTradTotal As VBLibrary.VB6Menu
    Public WithEvents mnuArqHfn3 As System.Windows.Forms.ToolStripSeparator
    Public WithEvents mnuArqImport As VBLibrary.VB6Menu
    Public WithEvents mnuArqExport As VBLibrary.VB6Menu
    Public WithEvents mnuArqHfn4 As System.Windows.Forms.ToolStripSeparator
    Public WithEvents mnuArqAltTipo As VBLibrary.VB6Menu
    Public WithEvents mnuArqHfn5 As System.Windows.Forms.ToolStripSeparator
    Public WithEvents mnuArqSair As VBLibrary.VB6Menu
    Public WithEvents mnuEdicao As VBLibrary.VB6Menu
    Public WithEvents mnuEdCortar As VBLibrary.VB6Menu
    Public WithEvents mnuEdCopiar As VBLibrary.VB6Menu
    Public WithEvents mnuEdColar As VBLibrary.VB6Menu
    Public WithEvents mnuEdHfn As System.Windows.Forms.ToolStripSeparator
    Public WithEvents mnuEDLocaliz As VBLibrary.VB6Menu
    Public WithEvents mnuVisual As VBLibrary.VB6Menu
    Public WithEvents mnuVisRegInt As VBLibrary.VB6Menu
    Public WithEvents mnuVisRubricas As VBLibrary.VB6Menu
    Public WithEvents mnuVisVariaveis As VBLibrary.VB6Menu
    Public WithEvents mnuVisRGlobais As VBLibrary.VB6Menu
    Public WithEvents mnuVisTabelas As VBLibrary.VB6Menu
    Public WithEvents mnuVisHifen As System.Windows.Forms.ToolStripSeparator
    Public WithEvents mnuVisComandos As VBLibrary.VB6Menu
    Public WithEvents mnuVisHifen1 As System.Windows.Forms.ToolStripSeparator
    Public WithEvents mnuVisObjeto As VBLibrary.VB6Menu
    Public WithEvents mnuPreferencias As VBLibrary.VB6Menu
    Public WithEvents mnuOpcFontes As VBLibrary.VB6Menu
    Public WithEvents mnuOpcHifen As System.Windows.Forms.ToolStripSeparator
    Public WithEvents mnuOpcVideoN As VBLibrary.VB6Menu
    Public WithEvents mnuOpcVideoR As VBLibrary.VB6Menu
    Public WithEvents mnuAjuda As VBLibrary.VB6Menu
    Public WithEvents mnuAjudaObtem As VBLibrary.VB6Menu
    Public WithEvents mnuAjuHfn As System.Windows.Forms.ToolStripSeparator
    Public WithEvents mnuAjudaSobre As VBLibrary.VB6Menu
    Public WithEvents ImageList1_Control As System.Windows.Forms.ImageList
    Public WithEvents Toolbar_Control As System.Windows.Forms.ToolStrip
    Public WithEvents Toolbar_Button1 As System.Windows.Forms.ToolStripButton
    Public WithEvents Toolbar_Button2 As System.Windows.Forms.ToolStripButton
    Public WithEvents Toolbar_Button3 As System.Windows.Forms.ToolStripButton
    Public WithEvents Toolbar_Button4 As System.Windows.Forms.ToolStripButton
    Public WithEvents Toolbar_Button5 As System.Windows.Forms.ToolStripButton
    Public WithEvents Toolbar_Button6 As System.Windows.Forms.ToolStripSeparator
    Public WithEvents Toolbar_Button7 As System.Windows.Forms.ToolStripButton
    Public WithEvents Toolbar_Button8 As System.Windows.Forms.ToolStripButton
    Public WithEvents Toolbar_Button9 As System.Windows.Forms.ToolStripButton
    Public WithEvents Toolbar_Button10 As System.Windows.Forms.ToolStripSeparator
    Public WithEvents Toolbar_Button11 As System.Windows.Forms.ToolStripButton
    Public WithEvents Toolbar_Button12 As System.Windows.Forms.ToolStripButton
    Public WithEvents Toolbar_Button13 As System.Windows.Forms.ToolStripButton
    Public WithEvents Toolbar_Button14 As System.Windows.Forms.ToolStripButton
    Public WithEvents Toolbar_Button15 As System.Windows.Forms.ToolStripSeparator
    Public WithEvents Toolbar_Button16 As System.Windows.Forms.ToolStripButton
    Public WithEvents Toolbar_Button17 As System.Windows.Forms.ToolStripButton
    Public WithEvents Toolbar_Button18 As System.Windows.Forms.ToolStripButton
    Public WithEvents Toolbar_Button19 As System.Windows.Forms.ToolStripButton
    Public WithEvents Toolbar_Button20 As System.Windows.Forms.ToolStripButton
    Public WithEvents Toolbar_Button21 As System.Windows.Forms.ToolStripButton
    Public WithEvents Toolbar_Button22 As System.Windows.Forms.ToolStripSeparator
    Public WithEvents Toolbar_Button23 As System.Windows.Forms.ToolStripButton
    Public WithEvents Toolbar_Button24 As System.Windows.Forms.ToolStripButton
    Public WithEvents Toolbar_Button25 As System.Windows.Forms.ToolStripButton
    Public WithEvents Toolbar_Button99 As System.Windows.Forms.ToolStripButton
End Class
