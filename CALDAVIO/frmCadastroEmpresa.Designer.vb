<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmCadastroEmpresa
    Inherits CALDAVIO.frmCadastro

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmCadastroEmpresa))
        Me.btnMapa = New System.Windows.Forms.Button()
        Me.gdCorporativo = New System.Windows.Forms.DataGridView()
        Me.CboRegiao = New System.Windows.Forms.ComboBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.btnLocalizaCorporativo = New System.Windows.Forms.Button()
        Me.CboCorporativo = New System.Windows.Forms.ComboBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.cboTier = New System.Windows.Forms.ComboBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.cboSegmento = New System.Windows.Forms.ComboBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.txtFantasia_EMP = New System.Windows.Forms.TextBox()
        Me.Label59 = New System.Windows.Forms.Label()
        Me.txtCODIGO_EMP = New System.Windows.Forms.TextBox()
        Me.Label58 = New System.Windows.Forms.Label()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.mskTelefoneFatur_EMP = New System.Windows.Forms.MaskedTextBox()
        Me.mskCelularFatur_EMP = New System.Windows.Forms.MaskedTextBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.txtEmailFatur_EMP = New System.Windows.Forms.TextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.txtContatoFatur_EMP = New System.Windows.Forms.TextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.txtIMFatur_EMP = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.txtIEFatur_EMP = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.mskCNPJFatur_EMP = New System.Windows.Forms.MaskedTextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.txtEstadoFatur_EMP = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.txtCidadeFatur_EMP = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.mskCepFatur_EMP = New System.Windows.Forms.MaskedTextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.txtBairroFatur_EMP = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.txtComplementoFatur_EMP = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txtNumeroFatur_EMP = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtEnderecoFatur_Emp = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.GroupBox6 = New System.Windows.Forms.GroupBox()
        Me.mskTelefoneEntrega_EMP = New System.Windows.Forms.MaskedTextBox()
        Me.mskCelularEntrega_EMP = New System.Windows.Forms.MaskedTextBox()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.txtEmailEntrega_EMP = New System.Windows.Forms.TextBox()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.txtContatoEntrega_EMP = New System.Windows.Forms.TextBox()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.GroupBox7 = New System.Windows.Forms.GroupBox()
        Me.txtIMEntrega_EMP = New System.Windows.Forms.TextBox()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.txtIEEntrega_EMP = New System.Windows.Forms.TextBox()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.mskCNPJEntrega_EMP = New System.Windows.Forms.MaskedTextBox()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.txtEstadoEntrega_EMP = New System.Windows.Forms.TextBox()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.txtCidadeEntrega_EMP = New System.Windows.Forms.TextBox()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.mskCepEntrega_EMP = New System.Windows.Forms.MaskedTextBox()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.txtBairroEntrega_EMP = New System.Windows.Forms.TextBox()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.txtComplementoEntrega_EMP = New System.Windows.Forms.TextBox()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.txtNumeroEntrega_EMP = New System.Windows.Forms.TextBox()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.txtEnderecoEntrega_EMP = New System.Windows.Forms.TextBox()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.GroupBox8 = New System.Windows.Forms.GroupBox()
        Me.mskTelefoneCobranca_EMP = New System.Windows.Forms.MaskedTextBox()
        Me.mskCelularCobranca_EMP = New System.Windows.Forms.MaskedTextBox()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.txtEmailCobranca_EMP = New System.Windows.Forms.TextBox()
        Me.Label46 = New System.Windows.Forms.Label()
        Me.txtContatoCobranca_EMP = New System.Windows.Forms.TextBox()
        Me.Label47 = New System.Windows.Forms.Label()
        Me.GroupBox9 = New System.Windows.Forms.GroupBox()
        Me.txtIMCobranca_EMP = New System.Windows.Forms.TextBox()
        Me.Label48 = New System.Windows.Forms.Label()
        Me.txtIECobranca_EMP = New System.Windows.Forms.TextBox()
        Me.Label49 = New System.Windows.Forms.Label()
        Me.mskCNPJCobranca_EMP = New System.Windows.Forms.MaskedTextBox()
        Me.Label50 = New System.Windows.Forms.Label()
        Me.txtEstadoCobranca_EMP = New System.Windows.Forms.TextBox()
        Me.Label51 = New System.Windows.Forms.Label()
        Me.txtCidadeCobranca_EMP = New System.Windows.Forms.TextBox()
        Me.Label52 = New System.Windows.Forms.Label()
        Me.mskCEpCobranca_EMP = New System.Windows.Forms.MaskedTextBox()
        Me.Label53 = New System.Windows.Forms.Label()
        Me.txtBairroCobranca_EMP = New System.Windows.Forms.TextBox()
        Me.Label54 = New System.Windows.Forms.Label()
        Me.txtComplementoCobranca_EMP = New System.Windows.Forms.TextBox()
        Me.Label55 = New System.Windows.Forms.Label()
        Me.txtNumeroCobranca_EMP = New System.Windows.Forms.TextBox()
        Me.Label56 = New System.Windows.Forms.Label()
        Me.txtEnderecoCobranca_EMP = New System.Windows.Forms.TextBox()
        Me.Label57 = New System.Windows.Forms.Label()
        Me.TabPage4 = New System.Windows.Forms.TabPage()
        Me.btnNovoContato = New System.Windows.Forms.Button()
        Me.btnAlterar = New System.Windows.Forms.Button()
        Me.btnExcluir = New System.Windows.Forms.Button()
        Me.gvContato = New System.Windows.Forms.DataGridView()
        Me.txtNOME_EMP = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.GroupBox1.SuspendLayout()
        CType(Me.gdCorporativo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.GroupBox8.SuspendLayout()
        Me.GroupBox9.SuspendLayout()
        Me.TabPage4.SuspendLayout()
        CType(Me.gvContato, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.btnMapa)
        Me.GroupBox1.Controls.Add(Me.gdCorporativo)
        Me.GroupBox1.Controls.Add(Me.CboRegiao)
        Me.GroupBox1.Controls.Add(Me.Label18)
        Me.GroupBox1.Controls.Add(Me.btnLocalizaCorporativo)
        Me.GroupBox1.Controls.Add(Me.CboCorporativo)
        Me.GroupBox1.Controls.Add(Me.Label19)
        Me.GroupBox1.Controls.Add(Me.cboTier)
        Me.GroupBox1.Controls.Add(Me.Label17)
        Me.GroupBox1.Controls.Add(Me.cboSegmento)
        Me.GroupBox1.Controls.Add(Me.Label16)
        Me.GroupBox1.Controls.Add(Me.txtFantasia_EMP)
        Me.GroupBox1.Controls.Add(Me.Label59)
        Me.GroupBox1.Controls.Add(Me.txtCODIGO_EMP)
        Me.GroupBox1.Controls.Add(Me.Label58)
        Me.GroupBox1.Controls.Add(Me.TabControl1)
        Me.GroupBox1.Controls.Add(Me.txtNOME_EMP)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Size = New System.Drawing.Size(884, 484)
        '
        'btnGravar
        '
        Me.btnGravar.Location = New System.Drawing.Point(788, 502)
        '
        'btnSair
        '
        Me.btnSair.Location = New System.Drawing.Point(844, 502)
        '
        'btnMapa
        '
        Me.btnMapa.Image = CType(resources.GetObject("btnMapa.Image"), System.Drawing.Image)
        Me.btnMapa.Location = New System.Drawing.Point(771, 144)
        Me.btnMapa.Name = "btnMapa"
        Me.btnMapa.Size = New System.Drawing.Size(103, 36)
        Me.btnMapa.TabIndex = 85
        Me.btnMapa.UseVisualStyleBackColor = True
        '
        'gdCorporativo
        '
        Me.gdCorporativo.AllowUserToAddRows = False
        Me.gdCorporativo.AllowUserToDeleteRows = False
        Me.gdCorporativo.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.gdCorporativo.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.gdCorporativo.Location = New System.Drawing.Point(119, 121)
        Me.gdCorporativo.Name = "gdCorporativo"
        Me.gdCorporativo.ReadOnly = True
        Me.gdCorporativo.Size = New System.Drawing.Size(374, 145)
        Me.gdCorporativo.TabIndex = 71
        Me.gdCorporativo.Visible = False
        '
        'CboRegiao
        '
        Me.CboRegiao.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CboRegiao.FormattingEnabled = True
        Me.CboRegiao.Location = New System.Drawing.Point(553, 114)
        Me.CboRegiao.Name = "CboRegiao"
        Me.CboRegiao.Size = New System.Drawing.Size(312, 24)
        Me.CboRegiao.TabIndex = 75
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(495, 121)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(56, 16)
        Me.Label18.TabIndex = 84
        Me.Label18.Text = "Região :"
        '
        'btnLocalizaCorporativo
        '
        Me.btnLocalizaCorporativo.Image = CType(resources.GetObject("btnLocalizaCorporativo.Image"), System.Drawing.Image)
        Me.btnLocalizaCorporativo.Location = New System.Drawing.Point(448, 113)
        Me.btnLocalizaCorporativo.Name = "btnLocalizaCorporativo"
        Me.btnLocalizaCorporativo.Size = New System.Drawing.Size(45, 33)
        Me.btnLocalizaCorporativo.TabIndex = 74
        Me.btnLocalizaCorporativo.UseVisualStyleBackColor = True
        '
        'CboCorporativo
        '
        Me.CboCorporativo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CboCorporativo.FormattingEnabled = True
        Me.CboCorporativo.Location = New System.Drawing.Point(119, 118)
        Me.CboCorporativo.Name = "CboCorporativo"
        Me.CboCorporativo.Size = New System.Drawing.Size(323, 24)
        Me.CboCorporativo.TabIndex = 73
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(17, 121)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(83, 16)
        Me.Label19.TabIndex = 83
        Me.Label19.Text = "Corporativo :"
        '
        'cboTier
        '
        Me.cboTier.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboTier.FormattingEnabled = True
        Me.cboTier.Location = New System.Drawing.Point(790, 88)
        Me.cboTier.Name = "cboTier"
        Me.cboTier.Size = New System.Drawing.Size(75, 24)
        Me.cboTier.TabIndex = 72
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(724, 91)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(40, 16)
        Me.Label17.TabIndex = 82
        Me.Label17.Text = "Tier :"
        '
        'cboSegmento
        '
        Me.cboSegmento.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboSegmento.FormattingEnabled = True
        Me.cboSegmento.Location = New System.Drawing.Point(119, 88)
        Me.cboSegmento.Name = "cboSegmento"
        Me.cboSegmento.Size = New System.Drawing.Size(603, 24)
        Me.cboSegmento.TabIndex = 70
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(17, 91)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(75, 16)
        Me.Label16.TabIndex = 81
        Me.Label16.Text = "Segmento :"
        '
        'txtFantasia_EMP
        '
        Me.txtFantasia_EMP.Location = New System.Drawing.Point(119, 57)
        Me.txtFantasia_EMP.MaxLength = 255
        Me.txtFantasia_EMP.Name = "txtFantasia_EMP"
        Me.txtFantasia_EMP.Size = New System.Drawing.Size(746, 23)
        Me.txtFantasia_EMP.TabIndex = 69
        '
        'Label59
        '
        Me.Label59.AutoSize = True
        Me.Label59.Location = New System.Drawing.Point(17, 60)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(65, 16)
        Me.Label59.TabIndex = 80
        Me.Label59.Text = "Fantasia :"
        '
        'txtCODIGO_EMP
        '
        Me.txtCODIGO_EMP.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtCODIGO_EMP.Location = New System.Drawing.Point(790, 26)
        Me.txtCODIGO_EMP.Name = "txtCODIGO_EMP"
        Me.txtCODIGO_EMP.ReadOnly = True
        Me.txtCODIGO_EMP.Size = New System.Drawing.Size(75, 23)
        Me.txtCODIGO_EMP.TabIndex = 77
        '
        'Label58
        '
        Me.Label58.AutoSize = True
        Me.Label58.Location = New System.Drawing.Point(724, 29)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(56, 16)
        Me.Label58.TabIndex = 79
        Me.Label58.Text = "Código :"
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Controls.Add(Me.TabPage4)
        Me.TabControl1.Location = New System.Drawing.Point(16, 161)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(858, 313)
        Me.TabControl1.TabIndex = 78
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.GroupBox3)
        Me.TabPage1.Controls.Add(Me.GroupBox2)
        Me.TabPage1.Controls.Add(Me.txtEstadoFatur_EMP)
        Me.TabPage1.Controls.Add(Me.Label8)
        Me.TabPage1.Controls.Add(Me.txtCidadeFatur_EMP)
        Me.TabPage1.Controls.Add(Me.Label7)
        Me.TabPage1.Controls.Add(Me.mskCepFatur_EMP)
        Me.TabPage1.Controls.Add(Me.Label6)
        Me.TabPage1.Controls.Add(Me.txtBairroFatur_EMP)
        Me.TabPage1.Controls.Add(Me.Label5)
        Me.TabPage1.Controls.Add(Me.txtComplementoFatur_EMP)
        Me.TabPage1.Controls.Add(Me.Label4)
        Me.TabPage1.Controls.Add(Me.txtNumeroFatur_EMP)
        Me.TabPage1.Controls.Add(Me.Label3)
        Me.TabPage1.Controls.Add(Me.txtEnderecoFatur_Emp)
        Me.TabPage1.Controls.Add(Me.Label2)
        Me.TabPage1.Location = New System.Drawing.Point(4, 25)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(850, 284)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Faturamento"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.mskTelefoneFatur_EMP)
        Me.GroupBox3.Controls.Add(Me.mskCelularFatur_EMP)
        Me.GroupBox3.Controls.Add(Me.Label15)
        Me.GroupBox3.Controls.Add(Me.Label14)
        Me.GroupBox3.Controls.Add(Me.txtEmailFatur_EMP)
        Me.GroupBox3.Controls.Add(Me.Label13)
        Me.GroupBox3.Controls.Add(Me.txtContatoFatur_EMP)
        Me.GroupBox3.Controls.Add(Me.Label12)
        Me.GroupBox3.Location = New System.Drawing.Point(391, 129)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(451, 121)
        Me.GroupBox3.TabIndex = 39
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Contato Faturamento"
        '
        'mskTelefoneFatur_EMP
        '
        Me.mskTelefoneFatur_EMP.Location = New System.Drawing.Point(87, 77)
        Me.mskTelefoneFatur_EMP.Mask = "(000)0000-0000"
        Me.mskTelefoneFatur_EMP.Name = "mskTelefoneFatur_EMP"
        Me.mskTelefoneFatur_EMP.Size = New System.Drawing.Size(109, 23)
        Me.mskTelefoneFatur_EMP.TabIndex = 20
        Me.mskTelefoneFatur_EMP.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.mskTelefoneFatur_EMP.TextMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        '
        'mskCelularFatur_EMP
        '
        Me.mskCelularFatur_EMP.Location = New System.Drawing.Point(332, 77)
        Me.mskCelularFatur_EMP.Mask = "(000)0000-0000"
        Me.mskCelularFatur_EMP.Name = "mskCelularFatur_EMP"
        Me.mskCelularFatur_EMP.Size = New System.Drawing.Size(109, 23)
        Me.mskCelularFatur_EMP.TabIndex = 21
        Me.mskCelularFatur_EMP.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.mskCelularFatur_EMP.TextMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(266, 80)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(57, 16)
        Me.Label15.TabIndex = 16
        Me.Label15.Text = "Celular :"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(15, 80)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(67, 16)
        Me.Label14.TabIndex = 14
        Me.Label14.Text = "Telefone :"
        '
        'txtEmailFatur_EMP
        '
        Me.txtEmailFatur_EMP.Location = New System.Drawing.Point(87, 49)
        Me.txtEmailFatur_EMP.MaxLength = 255
        Me.txtEmailFatur_EMP.Name = "txtEmailFatur_EMP"
        Me.txtEmailFatur_EMP.Size = New System.Drawing.Size(354, 23)
        Me.txtEmailFatur_EMP.TabIndex = 19
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(15, 52)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(48, 16)
        Me.Label13.TabIndex = 12
        Me.Label13.Text = "Email :"
        '
        'txtContatoFatur_EMP
        '
        Me.txtContatoFatur_EMP.Location = New System.Drawing.Point(87, 19)
        Me.txtContatoFatur_EMP.MaxLength = 255
        Me.txtContatoFatur_EMP.Name = "txtContatoFatur_EMP"
        Me.txtContatoFatur_EMP.Size = New System.Drawing.Size(354, 23)
        Me.txtContatoFatur_EMP.TabIndex = 18
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(15, 22)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(61, 16)
        Me.Label12.TabIndex = 10
        Me.Label12.Text = "Contato :"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.txtIMFatur_EMP)
        Me.GroupBox2.Controls.Add(Me.Label11)
        Me.GroupBox2.Controls.Add(Me.txtIEFatur_EMP)
        Me.GroupBox2.Controls.Add(Me.Label10)
        Me.GroupBox2.Controls.Add(Me.mskCNPJFatur_EMP)
        Me.GroupBox2.Controls.Add(Me.Label9)
        Me.GroupBox2.Location = New System.Drawing.Point(12, 126)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(362, 124)
        Me.GroupBox2.TabIndex = 38
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Dados Fiscais"
        '
        'txtIMFatur_EMP
        '
        Me.txtIMFatur_EMP.Location = New System.Drawing.Point(98, 80)
        Me.txtIMFatur_EMP.MaxLength = 50
        Me.txtIMFatur_EMP.Name = "txtIMFatur_EMP"
        Me.txtIMFatur_EMP.Size = New System.Drawing.Size(240, 23)
        Me.txtIMFatur_EMP.TabIndex = 17
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(6, 83)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(82, 16)
        Me.Label11.TabIndex = 24
        Me.Label11.Text = "I. Municipal :"
        '
        'txtIEFatur_EMP
        '
        Me.txtIEFatur_EMP.Location = New System.Drawing.Point(98, 51)
        Me.txtIEFatur_EMP.MaxLength = 50
        Me.txtIEFatur_EMP.Name = "txtIEFatur_EMP"
        Me.txtIEFatur_EMP.Size = New System.Drawing.Size(240, 23)
        Me.txtIEFatur_EMP.TabIndex = 16
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(6, 54)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(77, 16)
        Me.Label10.TabIndex = 22
        Me.Label10.Text = "I. Estadual :"
        '
        'mskCNPJFatur_EMP
        '
        Me.mskCNPJFatur_EMP.Location = New System.Drawing.Point(98, 22)
        Me.mskCNPJFatur_EMP.Mask = "00.000.000/0000-00"
        Me.mskCNPJFatur_EMP.Name = "mskCNPJFatur_EMP"
        Me.mskCNPJFatur_EMP.Size = New System.Drawing.Size(240, 23)
        Me.mskCNPJFatur_EMP.TabIndex = 15
        Me.mskCNPJFatur_EMP.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.mskCNPJFatur_EMP.TextMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(6, 22)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(45, 16)
        Me.Label9.TabIndex = 20
        Me.Label9.Text = "CNPJ :"
        '
        'txtEstadoFatur_EMP
        '
        Me.txtEstadoFatur_EMP.Location = New System.Drawing.Point(723, 86)
        Me.txtEstadoFatur_EMP.Name = "txtEstadoFatur_EMP"
        Me.txtEstadoFatur_EMP.Size = New System.Drawing.Size(109, 23)
        Me.txtEstadoFatur_EMP.TabIndex = 14
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(651, 89)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(55, 16)
        Me.Label8.TabIndex = 36
        Me.Label8.Text = "Estado :"
        '
        'txtCidadeFatur_EMP
        '
        Me.txtCidadeFatur_EMP.Location = New System.Drawing.Point(110, 86)
        Me.txtCidadeFatur_EMP.MaxLength = 255
        Me.txtCidadeFatur_EMP.Name = "txtCidadeFatur_EMP"
        Me.txtCidadeFatur_EMP.Size = New System.Drawing.Size(535, 23)
        Me.txtCidadeFatur_EMP.TabIndex = 13
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(9, 89)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(56, 16)
        Me.Label7.TabIndex = 34
        Me.Label7.Text = "Cidade :"
        '
        'mskCepFatur_EMP
        '
        Me.mskCepFatur_EMP.Location = New System.Drawing.Point(723, 60)
        Me.mskCepFatur_EMP.Mask = "00000-000"
        Me.mskCepFatur_EMP.Name = "mskCepFatur_EMP"
        Me.mskCepFatur_EMP.Size = New System.Drawing.Size(109, 23)
        Me.mskCepFatur_EMP.TabIndex = 12
        Me.mskCepFatur_EMP.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.mskCepFatur_EMP.TextMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(651, 60)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(39, 16)
        Me.Label6.TabIndex = 32
        Me.Label6.Text = "CEP :"
        '
        'txtBairroFatur_EMP
        '
        Me.txtBairroFatur_EMP.Location = New System.Drawing.Point(417, 57)
        Me.txtBairroFatur_EMP.MaxLength = 255
        Me.txtBairroFatur_EMP.Name = "txtBairroFatur_EMP"
        Me.txtBairroFatur_EMP.Size = New System.Drawing.Size(228, 23)
        Me.txtBairroFatur_EMP.TabIndex = 11
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(357, 60)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(51, 16)
        Me.Label5.TabIndex = 30
        Me.Label5.Text = "Bairro :"
        '
        'txtComplementoFatur_EMP
        '
        Me.txtComplementoFatur_EMP.Location = New System.Drawing.Point(110, 57)
        Me.txtComplementoFatur_EMP.MaxLength = 255
        Me.txtComplementoFatur_EMP.Name = "txtComplementoFatur_EMP"
        Me.txtComplementoFatur_EMP.Size = New System.Drawing.Size(240, 23)
        Me.txtComplementoFatur_EMP.TabIndex = 10
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(9, 61)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(96, 16)
        Me.Label4.TabIndex = 28
        Me.Label4.Text = "Complemento :"
        '
        'txtNumeroFatur_EMP
        '
        Me.txtNumeroFatur_EMP.Location = New System.Drawing.Point(723, 28)
        Me.txtNumeroFatur_EMP.MaxLength = 20
        Me.txtNumeroFatur_EMP.Name = "txtNumeroFatur_EMP"
        Me.txtNumeroFatur_EMP.Size = New System.Drawing.Size(109, 23)
        Me.txtNumeroFatur_EMP.TabIndex = 9
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(651, 31)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(62, 16)
        Me.Label3.TabIndex = 26
        Me.Label3.Text = "Número :"
        '
        'txtEnderecoFatur_Emp
        '
        Me.txtEnderecoFatur_Emp.Location = New System.Drawing.Point(110, 28)
        Me.txtEnderecoFatur_Emp.MaxLength = 255
        Me.txtEnderecoFatur_Emp.Name = "txtEnderecoFatur_Emp"
        Me.txtEnderecoFatur_Emp.Size = New System.Drawing.Size(535, 23)
        Me.txtEnderecoFatur_Emp.TabIndex = 8
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(9, 31)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(70, 16)
        Me.Label2.TabIndex = 24
        Me.Label2.Text = "Endereço :"
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.GroupBox6)
        Me.TabPage2.Controls.Add(Me.GroupBox7)
        Me.TabPage2.Controls.Add(Me.txtEstadoEntrega_EMP)
        Me.TabPage2.Controls.Add(Me.Label37)
        Me.TabPage2.Controls.Add(Me.txtCidadeEntrega_EMP)
        Me.TabPage2.Controls.Add(Me.Label38)
        Me.TabPage2.Controls.Add(Me.mskCepEntrega_EMP)
        Me.TabPage2.Controls.Add(Me.Label39)
        Me.TabPage2.Controls.Add(Me.txtBairroEntrega_EMP)
        Me.TabPage2.Controls.Add(Me.Label40)
        Me.TabPage2.Controls.Add(Me.txtComplementoEntrega_EMP)
        Me.TabPage2.Controls.Add(Me.Label41)
        Me.TabPage2.Controls.Add(Me.txtNumeroEntrega_EMP)
        Me.TabPage2.Controls.Add(Me.Label42)
        Me.TabPage2.Controls.Add(Me.txtEnderecoEntrega_EMP)
        Me.TabPage2.Controls.Add(Me.Label43)
        Me.TabPage2.Location = New System.Drawing.Point(4, 25)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(850, 284)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Entrega"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.mskTelefoneEntrega_EMP)
        Me.GroupBox6.Controls.Add(Me.mskCelularEntrega_EMP)
        Me.GroupBox6.Controls.Add(Me.Label30)
        Me.GroupBox6.Controls.Add(Me.Label31)
        Me.GroupBox6.Controls.Add(Me.txtEmailEntrega_EMP)
        Me.GroupBox6.Controls.Add(Me.Label32)
        Me.GroupBox6.Controls.Add(Me.txtContatoEntrega_EMP)
        Me.GroupBox6.Controls.Add(Me.Label33)
        Me.GroupBox6.Location = New System.Drawing.Point(391, 129)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(451, 121)
        Me.GroupBox6.TabIndex = 39
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "Contato Entrega"
        '
        'mskTelefoneEntrega_EMP
        '
        Me.mskTelefoneEntrega_EMP.Location = New System.Drawing.Point(87, 77)
        Me.mskTelefoneEntrega_EMP.Mask = "(000)0000-0000"
        Me.mskTelefoneEntrega_EMP.Name = "mskTelefoneEntrega_EMP"
        Me.mskTelefoneEntrega_EMP.Size = New System.Drawing.Size(109, 23)
        Me.mskTelefoneEntrega_EMP.TabIndex = 34
        Me.mskTelefoneEntrega_EMP.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.mskTelefoneEntrega_EMP.TextMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        '
        'mskCelularEntrega_EMP
        '
        Me.mskCelularEntrega_EMP.Location = New System.Drawing.Point(332, 77)
        Me.mskCelularEntrega_EMP.Mask = "(000)0000-0000"
        Me.mskCelularEntrega_EMP.Name = "mskCelularEntrega_EMP"
        Me.mskCelularEntrega_EMP.Size = New System.Drawing.Size(109, 23)
        Me.mskCelularEntrega_EMP.TabIndex = 35
        Me.mskCelularEntrega_EMP.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.mskCelularEntrega_EMP.TextMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Location = New System.Drawing.Point(266, 80)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(57, 16)
        Me.Label30.TabIndex = 16
        Me.Label30.Text = "Celular :"
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Location = New System.Drawing.Point(15, 80)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(67, 16)
        Me.Label31.TabIndex = 14
        Me.Label31.Text = "Telefone :"
        '
        'txtEmailEntrega_EMP
        '
        Me.txtEmailEntrega_EMP.Location = New System.Drawing.Point(87, 49)
        Me.txtEmailEntrega_EMP.MaxLength = 255
        Me.txtEmailEntrega_EMP.Name = "txtEmailEntrega_EMP"
        Me.txtEmailEntrega_EMP.Size = New System.Drawing.Size(354, 23)
        Me.txtEmailEntrega_EMP.TabIndex = 33
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Location = New System.Drawing.Point(15, 52)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(48, 16)
        Me.Label32.TabIndex = 12
        Me.Label32.Text = "Email :"
        '
        'txtContatoEntrega_EMP
        '
        Me.txtContatoEntrega_EMP.Location = New System.Drawing.Point(87, 19)
        Me.txtContatoEntrega_EMP.MaxLength = 255
        Me.txtContatoEntrega_EMP.Name = "txtContatoEntrega_EMP"
        Me.txtContatoEntrega_EMP.Size = New System.Drawing.Size(354, 23)
        Me.txtContatoEntrega_EMP.TabIndex = 32
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Location = New System.Drawing.Point(15, 22)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(61, 16)
        Me.Label33.TabIndex = 10
        Me.Label33.Text = "Contato :"
        '
        'GroupBox7
        '
        Me.GroupBox7.Controls.Add(Me.txtIMEntrega_EMP)
        Me.GroupBox7.Controls.Add(Me.Label34)
        Me.GroupBox7.Controls.Add(Me.txtIEEntrega_EMP)
        Me.GroupBox7.Controls.Add(Me.Label35)
        Me.GroupBox7.Controls.Add(Me.mskCNPJEntrega_EMP)
        Me.GroupBox7.Controls.Add(Me.Label36)
        Me.GroupBox7.Location = New System.Drawing.Point(12, 126)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(362, 124)
        Me.GroupBox7.TabIndex = 38
        Me.GroupBox7.TabStop = False
        Me.GroupBox7.Text = "Dados Fiscais"
        '
        'txtIMEntrega_EMP
        '
        Me.txtIMEntrega_EMP.Location = New System.Drawing.Point(98, 80)
        Me.txtIMEntrega_EMP.MaxLength = 50
        Me.txtIMEntrega_EMP.Name = "txtIMEntrega_EMP"
        Me.txtIMEntrega_EMP.Size = New System.Drawing.Size(240, 23)
        Me.txtIMEntrega_EMP.TabIndex = 31
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Location = New System.Drawing.Point(6, 83)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(82, 16)
        Me.Label34.TabIndex = 24
        Me.Label34.Text = "I. Municipal :"
        '
        'txtIEEntrega_EMP
        '
        Me.txtIEEntrega_EMP.Location = New System.Drawing.Point(98, 51)
        Me.txtIEEntrega_EMP.MaxLength = 50
        Me.txtIEEntrega_EMP.Name = "txtIEEntrega_EMP"
        Me.txtIEEntrega_EMP.Size = New System.Drawing.Size(240, 23)
        Me.txtIEEntrega_EMP.TabIndex = 30
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.Location = New System.Drawing.Point(6, 54)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(77, 16)
        Me.Label35.TabIndex = 22
        Me.Label35.Text = "I. Estadual :"
        '
        'mskCNPJEntrega_EMP
        '
        Me.mskCNPJEntrega_EMP.Location = New System.Drawing.Point(98, 22)
        Me.mskCNPJEntrega_EMP.Mask = "00.000.000/0000-00"
        Me.mskCNPJEntrega_EMP.Name = "mskCNPJEntrega_EMP"
        Me.mskCNPJEntrega_EMP.Size = New System.Drawing.Size(240, 23)
        Me.mskCNPJEntrega_EMP.TabIndex = 29
        Me.mskCNPJEntrega_EMP.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.mskCNPJEntrega_EMP.TextMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Location = New System.Drawing.Point(6, 22)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(45, 16)
        Me.Label36.TabIndex = 20
        Me.Label36.Text = "CNPJ :"
        '
        'txtEstadoEntrega_EMP
        '
        Me.txtEstadoEntrega_EMP.Location = New System.Drawing.Point(723, 86)
        Me.txtEstadoEntrega_EMP.MaxLength = 255
        Me.txtEstadoEntrega_EMP.Name = "txtEstadoEntrega_EMP"
        Me.txtEstadoEntrega_EMP.Size = New System.Drawing.Size(109, 23)
        Me.txtEstadoEntrega_EMP.TabIndex = 28
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.Location = New System.Drawing.Point(651, 89)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(55, 16)
        Me.Label37.TabIndex = 36
        Me.Label37.Text = "Estado :"
        '
        'txtCidadeEntrega_EMP
        '
        Me.txtCidadeEntrega_EMP.Location = New System.Drawing.Point(110, 86)
        Me.txtCidadeEntrega_EMP.MaxLength = 255
        Me.txtCidadeEntrega_EMP.Name = "txtCidadeEntrega_EMP"
        Me.txtCidadeEntrega_EMP.Size = New System.Drawing.Size(535, 23)
        Me.txtCidadeEntrega_EMP.TabIndex = 27
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.Location = New System.Drawing.Point(9, 89)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(56, 16)
        Me.Label38.TabIndex = 34
        Me.Label38.Text = "Cidade :"
        '
        'mskCepEntrega_EMP
        '
        Me.mskCepEntrega_EMP.Location = New System.Drawing.Point(723, 60)
        Me.mskCepEntrega_EMP.Mask = "00000-000"
        Me.mskCepEntrega_EMP.Name = "mskCepEntrega_EMP"
        Me.mskCepEntrega_EMP.Size = New System.Drawing.Size(109, 23)
        Me.mskCepEntrega_EMP.TabIndex = 26
        Me.mskCepEntrega_EMP.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.mskCepEntrega_EMP.TextMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.Location = New System.Drawing.Point(651, 60)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(39, 16)
        Me.Label39.TabIndex = 32
        Me.Label39.Text = "CEP :"
        '
        'txtBairroEntrega_EMP
        '
        Me.txtBairroEntrega_EMP.Location = New System.Drawing.Point(417, 57)
        Me.txtBairroEntrega_EMP.MaxLength = 255
        Me.txtBairroEntrega_EMP.Name = "txtBairroEntrega_EMP"
        Me.txtBairroEntrega_EMP.Size = New System.Drawing.Size(228, 23)
        Me.txtBairroEntrega_EMP.TabIndex = 25
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.Location = New System.Drawing.Point(357, 60)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(51, 16)
        Me.Label40.TabIndex = 30
        Me.Label40.Text = "Bairro :"
        '
        'txtComplementoEntrega_EMP
        '
        Me.txtComplementoEntrega_EMP.Location = New System.Drawing.Point(110, 57)
        Me.txtComplementoEntrega_EMP.MaxLength = 255
        Me.txtComplementoEntrega_EMP.Name = "txtComplementoEntrega_EMP"
        Me.txtComplementoEntrega_EMP.Size = New System.Drawing.Size(240, 23)
        Me.txtComplementoEntrega_EMP.TabIndex = 24
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.Location = New System.Drawing.Point(9, 61)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(96, 16)
        Me.Label41.TabIndex = 28
        Me.Label41.Text = "Complemento :"
        '
        'txtNumeroEntrega_EMP
        '
        Me.txtNumeroEntrega_EMP.Location = New System.Drawing.Point(723, 28)
        Me.txtNumeroEntrega_EMP.MaxLength = 20
        Me.txtNumeroEntrega_EMP.Name = "txtNumeroEntrega_EMP"
        Me.txtNumeroEntrega_EMP.Size = New System.Drawing.Size(109, 23)
        Me.txtNumeroEntrega_EMP.TabIndex = 23
        '
        'Label42
        '
        Me.Label42.AutoSize = True
        Me.Label42.Location = New System.Drawing.Point(651, 31)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(62, 16)
        Me.Label42.TabIndex = 26
        Me.Label42.Text = "Número :"
        '
        'txtEnderecoEntrega_EMP
        '
        Me.txtEnderecoEntrega_EMP.Location = New System.Drawing.Point(110, 28)
        Me.txtEnderecoEntrega_EMP.MaxLength = 255
        Me.txtEnderecoEntrega_EMP.Name = "txtEnderecoEntrega_EMP"
        Me.txtEnderecoEntrega_EMP.Size = New System.Drawing.Size(535, 23)
        Me.txtEnderecoEntrega_EMP.TabIndex = 22
        '
        'Label43
        '
        Me.Label43.AutoSize = True
        Me.Label43.Location = New System.Drawing.Point(9, 31)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(70, 16)
        Me.Label43.TabIndex = 24
        Me.Label43.Text = "Endereço :"
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.GroupBox8)
        Me.TabPage3.Controls.Add(Me.GroupBox9)
        Me.TabPage3.Controls.Add(Me.txtEstadoCobranca_EMP)
        Me.TabPage3.Controls.Add(Me.Label51)
        Me.TabPage3.Controls.Add(Me.txtCidadeCobranca_EMP)
        Me.TabPage3.Controls.Add(Me.Label52)
        Me.TabPage3.Controls.Add(Me.mskCEpCobranca_EMP)
        Me.TabPage3.Controls.Add(Me.Label53)
        Me.TabPage3.Controls.Add(Me.txtBairroCobranca_EMP)
        Me.TabPage3.Controls.Add(Me.Label54)
        Me.TabPage3.Controls.Add(Me.txtComplementoCobranca_EMP)
        Me.TabPage3.Controls.Add(Me.Label55)
        Me.TabPage3.Controls.Add(Me.txtNumeroCobranca_EMP)
        Me.TabPage3.Controls.Add(Me.Label56)
        Me.TabPage3.Controls.Add(Me.txtEnderecoCobranca_EMP)
        Me.TabPage3.Controls.Add(Me.Label57)
        Me.TabPage3.Location = New System.Drawing.Point(4, 25)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Size = New System.Drawing.Size(850, 284)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "Cobrança"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'GroupBox8
        '
        Me.GroupBox8.Controls.Add(Me.mskTelefoneCobranca_EMP)
        Me.GroupBox8.Controls.Add(Me.mskCelularCobranca_EMP)
        Me.GroupBox8.Controls.Add(Me.Label44)
        Me.GroupBox8.Controls.Add(Me.Label45)
        Me.GroupBox8.Controls.Add(Me.txtEmailCobranca_EMP)
        Me.GroupBox8.Controls.Add(Me.Label46)
        Me.GroupBox8.Controls.Add(Me.txtContatoCobranca_EMP)
        Me.GroupBox8.Controls.Add(Me.Label47)
        Me.GroupBox8.Location = New System.Drawing.Point(391, 129)
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.Size = New System.Drawing.Size(451, 121)
        Me.GroupBox8.TabIndex = 39
        Me.GroupBox8.TabStop = False
        Me.GroupBox8.Text = "Contato Cobrança"
        '
        'mskTelefoneCobranca_EMP
        '
        Me.mskTelefoneCobranca_EMP.Location = New System.Drawing.Point(87, 77)
        Me.mskTelefoneCobranca_EMP.Mask = "(000)0000-0000"
        Me.mskTelefoneCobranca_EMP.Name = "mskTelefoneCobranca_EMP"
        Me.mskTelefoneCobranca_EMP.Size = New System.Drawing.Size(109, 23)
        Me.mskTelefoneCobranca_EMP.TabIndex = 48
        Me.mskTelefoneCobranca_EMP.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.mskTelefoneCobranca_EMP.TextMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        '
        'mskCelularCobranca_EMP
        '
        Me.mskCelularCobranca_EMP.Location = New System.Drawing.Point(332, 77)
        Me.mskCelularCobranca_EMP.Mask = "(000)0000-0000"
        Me.mskCelularCobranca_EMP.Name = "mskCelularCobranca_EMP"
        Me.mskCelularCobranca_EMP.Size = New System.Drawing.Size(109, 23)
        Me.mskCelularCobranca_EMP.TabIndex = 49
        Me.mskCelularCobranca_EMP.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.mskCelularCobranca_EMP.TextMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        '
        'Label44
        '
        Me.Label44.AutoSize = True
        Me.Label44.Location = New System.Drawing.Point(266, 80)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(57, 16)
        Me.Label44.TabIndex = 16
        Me.Label44.Text = "Celular :"
        '
        'Label45
        '
        Me.Label45.AutoSize = True
        Me.Label45.Location = New System.Drawing.Point(15, 80)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(67, 16)
        Me.Label45.TabIndex = 14
        Me.Label45.Text = "Telefone :"
        '
        'txtEmailCobranca_EMP
        '
        Me.txtEmailCobranca_EMP.Location = New System.Drawing.Point(87, 49)
        Me.txtEmailCobranca_EMP.MaxLength = 255
        Me.txtEmailCobranca_EMP.Name = "txtEmailCobranca_EMP"
        Me.txtEmailCobranca_EMP.Size = New System.Drawing.Size(354, 23)
        Me.txtEmailCobranca_EMP.TabIndex = 47
        '
        'Label46
        '
        Me.Label46.AutoSize = True
        Me.Label46.Location = New System.Drawing.Point(15, 52)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(48, 16)
        Me.Label46.TabIndex = 12
        Me.Label46.Text = "Email :"
        '
        'txtContatoCobranca_EMP
        '
        Me.txtContatoCobranca_EMP.Location = New System.Drawing.Point(87, 19)
        Me.txtContatoCobranca_EMP.MaxLength = 255
        Me.txtContatoCobranca_EMP.Name = "txtContatoCobranca_EMP"
        Me.txtContatoCobranca_EMP.Size = New System.Drawing.Size(354, 23)
        Me.txtContatoCobranca_EMP.TabIndex = 46
        '
        'Label47
        '
        Me.Label47.AutoSize = True
        Me.Label47.Location = New System.Drawing.Point(15, 22)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(61, 16)
        Me.Label47.TabIndex = 10
        Me.Label47.Text = "Contato :"
        '
        'GroupBox9
        '
        Me.GroupBox9.Controls.Add(Me.txtIMCobranca_EMP)
        Me.GroupBox9.Controls.Add(Me.Label48)
        Me.GroupBox9.Controls.Add(Me.txtIECobranca_EMP)
        Me.GroupBox9.Controls.Add(Me.Label49)
        Me.GroupBox9.Controls.Add(Me.mskCNPJCobranca_EMP)
        Me.GroupBox9.Controls.Add(Me.Label50)
        Me.GroupBox9.Location = New System.Drawing.Point(12, 126)
        Me.GroupBox9.Name = "GroupBox9"
        Me.GroupBox9.Size = New System.Drawing.Size(362, 124)
        Me.GroupBox9.TabIndex = 38
        Me.GroupBox9.TabStop = False
        Me.GroupBox9.Text = "Dados Fiscais"
        '
        'txtIMCobranca_EMP
        '
        Me.txtIMCobranca_EMP.Location = New System.Drawing.Point(98, 80)
        Me.txtIMCobranca_EMP.MaxLength = 50
        Me.txtIMCobranca_EMP.Name = "txtIMCobranca_EMP"
        Me.txtIMCobranca_EMP.Size = New System.Drawing.Size(240, 23)
        Me.txtIMCobranca_EMP.TabIndex = 45
        '
        'Label48
        '
        Me.Label48.AutoSize = True
        Me.Label48.Location = New System.Drawing.Point(6, 83)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(82, 16)
        Me.Label48.TabIndex = 24
        Me.Label48.Text = "I. Municipal :"
        '
        'txtIECobranca_EMP
        '
        Me.txtIECobranca_EMP.Location = New System.Drawing.Point(98, 51)
        Me.txtIECobranca_EMP.MaxLength = 50
        Me.txtIECobranca_EMP.Name = "txtIECobranca_EMP"
        Me.txtIECobranca_EMP.Size = New System.Drawing.Size(240, 23)
        Me.txtIECobranca_EMP.TabIndex = 44
        '
        'Label49
        '
        Me.Label49.AutoSize = True
        Me.Label49.Location = New System.Drawing.Point(6, 54)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(77, 16)
        Me.Label49.TabIndex = 22
        Me.Label49.Text = "I. Estadual :"
        '
        'mskCNPJCobranca_EMP
        '
        Me.mskCNPJCobranca_EMP.Location = New System.Drawing.Point(98, 22)
        Me.mskCNPJCobranca_EMP.Mask = "00.000.000/0000-00"
        Me.mskCNPJCobranca_EMP.Name = "mskCNPJCobranca_EMP"
        Me.mskCNPJCobranca_EMP.Size = New System.Drawing.Size(240, 23)
        Me.mskCNPJCobranca_EMP.TabIndex = 43
        Me.mskCNPJCobranca_EMP.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.mskCNPJCobranca_EMP.TextMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        '
        'Label50
        '
        Me.Label50.AutoSize = True
        Me.Label50.Location = New System.Drawing.Point(6, 22)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(45, 16)
        Me.Label50.TabIndex = 20
        Me.Label50.Text = "CNPJ :"
        '
        'txtEstadoCobranca_EMP
        '
        Me.txtEstadoCobranca_EMP.Location = New System.Drawing.Point(723, 86)
        Me.txtEstadoCobranca_EMP.MaxLength = 255
        Me.txtEstadoCobranca_EMP.Name = "txtEstadoCobranca_EMP"
        Me.txtEstadoCobranca_EMP.Size = New System.Drawing.Size(109, 23)
        Me.txtEstadoCobranca_EMP.TabIndex = 42
        '
        'Label51
        '
        Me.Label51.AutoSize = True
        Me.Label51.Location = New System.Drawing.Point(651, 89)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(55, 16)
        Me.Label51.TabIndex = 36
        Me.Label51.Text = "Estado :"
        '
        'txtCidadeCobranca_EMP
        '
        Me.txtCidadeCobranca_EMP.Location = New System.Drawing.Point(110, 86)
        Me.txtCidadeCobranca_EMP.MaxLength = 255
        Me.txtCidadeCobranca_EMP.Name = "txtCidadeCobranca_EMP"
        Me.txtCidadeCobranca_EMP.Size = New System.Drawing.Size(535, 23)
        Me.txtCidadeCobranca_EMP.TabIndex = 41
        '
        'Label52
        '
        Me.Label52.AutoSize = True
        Me.Label52.Location = New System.Drawing.Point(9, 89)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(56, 16)
        Me.Label52.TabIndex = 34
        Me.Label52.Text = "Cidade :"
        '
        'mskCEpCobranca_EMP
        '
        Me.mskCEpCobranca_EMP.Location = New System.Drawing.Point(723, 60)
        Me.mskCEpCobranca_EMP.Mask = "00000-000"
        Me.mskCEpCobranca_EMP.Name = "mskCEpCobranca_EMP"
        Me.mskCEpCobranca_EMP.Size = New System.Drawing.Size(109, 23)
        Me.mskCEpCobranca_EMP.TabIndex = 40
        Me.mskCEpCobranca_EMP.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.mskCEpCobranca_EMP.TextMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        '
        'Label53
        '
        Me.Label53.AutoSize = True
        Me.Label53.Location = New System.Drawing.Point(651, 60)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(39, 16)
        Me.Label53.TabIndex = 32
        Me.Label53.Text = "CEP :"
        '
        'txtBairroCobranca_EMP
        '
        Me.txtBairroCobranca_EMP.Location = New System.Drawing.Point(417, 57)
        Me.txtBairroCobranca_EMP.MaxLength = 255
        Me.txtBairroCobranca_EMP.Name = "txtBairroCobranca_EMP"
        Me.txtBairroCobranca_EMP.Size = New System.Drawing.Size(228, 23)
        Me.txtBairroCobranca_EMP.TabIndex = 39
        '
        'Label54
        '
        Me.Label54.AutoSize = True
        Me.Label54.Location = New System.Drawing.Point(357, 60)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(51, 16)
        Me.Label54.TabIndex = 30
        Me.Label54.Text = "Bairro :"
        '
        'txtComplementoCobranca_EMP
        '
        Me.txtComplementoCobranca_EMP.Location = New System.Drawing.Point(110, 57)
        Me.txtComplementoCobranca_EMP.MaxLength = 255
        Me.txtComplementoCobranca_EMP.Name = "txtComplementoCobranca_EMP"
        Me.txtComplementoCobranca_EMP.Size = New System.Drawing.Size(240, 23)
        Me.txtComplementoCobranca_EMP.TabIndex = 38
        '
        'Label55
        '
        Me.Label55.AutoSize = True
        Me.Label55.Location = New System.Drawing.Point(9, 61)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(96, 16)
        Me.Label55.TabIndex = 28
        Me.Label55.Text = "Complemento :"
        '
        'txtNumeroCobranca_EMP
        '
        Me.txtNumeroCobranca_EMP.Location = New System.Drawing.Point(723, 28)
        Me.txtNumeroCobranca_EMP.MaxLength = 20
        Me.txtNumeroCobranca_EMP.Name = "txtNumeroCobranca_EMP"
        Me.txtNumeroCobranca_EMP.Size = New System.Drawing.Size(109, 23)
        Me.txtNumeroCobranca_EMP.TabIndex = 37
        '
        'Label56
        '
        Me.Label56.AutoSize = True
        Me.Label56.Location = New System.Drawing.Point(651, 31)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(62, 16)
        Me.Label56.TabIndex = 26
        Me.Label56.Text = "Número :"
        '
        'txtEnderecoCobranca_EMP
        '
        Me.txtEnderecoCobranca_EMP.Location = New System.Drawing.Point(110, 28)
        Me.txtEnderecoCobranca_EMP.MaxLength = 255
        Me.txtEnderecoCobranca_EMP.Name = "txtEnderecoCobranca_EMP"
        Me.txtEnderecoCobranca_EMP.Size = New System.Drawing.Size(535, 23)
        Me.txtEnderecoCobranca_EMP.TabIndex = 36
        '
        'Label57
        '
        Me.Label57.AutoSize = True
        Me.Label57.Location = New System.Drawing.Point(9, 31)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(70, 16)
        Me.Label57.TabIndex = 24
        Me.Label57.Text = "Endereço :"
        '
        'TabPage4
        '
        Me.TabPage4.Controls.Add(Me.btnNovoContato)
        Me.TabPage4.Controls.Add(Me.btnAlterar)
        Me.TabPage4.Controls.Add(Me.btnExcluir)
        Me.TabPage4.Controls.Add(Me.gvContato)
        Me.TabPage4.Location = New System.Drawing.Point(4, 25)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Size = New System.Drawing.Size(850, 284)
        Me.TabPage4.TabIndex = 3
        Me.TabPage4.Text = "Contatos"
        Me.TabPage4.UseVisualStyleBackColor = True
        '
        'btnNovoContato
        '
        Me.btnNovoContato.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnNovoContato.Image = CType(resources.GetObject("btnNovoContato.Image"), System.Drawing.Image)
        Me.btnNovoContato.Location = New System.Drawing.Point(695, 236)
        Me.btnNovoContato.Name = "btnNovoContato"
        Me.btnNovoContato.Size = New System.Drawing.Size(45, 33)
        Me.btnNovoContato.TabIndex = 51
        Me.btnNovoContato.UseVisualStyleBackColor = True
        '
        'btnAlterar
        '
        Me.btnAlterar.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAlterar.Image = CType(resources.GetObject("btnAlterar.Image"), System.Drawing.Image)
        Me.btnAlterar.Location = New System.Drawing.Point(746, 236)
        Me.btnAlterar.Name = "btnAlterar"
        Me.btnAlterar.Size = New System.Drawing.Size(45, 33)
        Me.btnAlterar.TabIndex = 52
        Me.btnAlterar.UseVisualStyleBackColor = True
        '
        'btnExcluir
        '
        Me.btnExcluir.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnExcluir.Image = CType(resources.GetObject("btnExcluir.Image"), System.Drawing.Image)
        Me.btnExcluir.Location = New System.Drawing.Point(797, 236)
        Me.btnExcluir.Name = "btnExcluir"
        Me.btnExcluir.Size = New System.Drawing.Size(45, 33)
        Me.btnExcluir.TabIndex = 53
        Me.btnExcluir.UseVisualStyleBackColor = True
        '
        'gvContato
        '
        Me.gvContato.AllowUserToAddRows = False
        Me.gvContato.AllowUserToDeleteRows = False
        Me.gvContato.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.gvContato.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.gvContato.Location = New System.Drawing.Point(10, 19)
        Me.gvContato.Name = "gvContato"
        Me.gvContato.ReadOnly = True
        Me.gvContato.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.gvContato.Size = New System.Drawing.Size(832, 211)
        Me.gvContato.TabIndex = 50
        '
        'txtNOME_EMP
        '
        Me.txtNOME_EMP.Location = New System.Drawing.Point(119, 26)
        Me.txtNOME_EMP.MaxLength = 255
        Me.txtNOME_EMP.Name = "txtNOME_EMP"
        Me.txtNOME_EMP.Size = New System.Drawing.Size(603, 23)
        Me.txtNOME_EMP.TabIndex = 68
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(17, 29)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(67, 16)
        Me.Label1.TabIndex = 76
        Me.Label1.Text = "Empresa :"
        '
        'frmCadastroEmpresa
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 16.0!)
        Me.ClientSize = New System.Drawing.Size(908, 547)
        Me.Name = "frmCadastroEmpresa"
        Me.Text = "Cadastro de Empresa"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.gdCorporativo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        Me.GroupBox7.ResumeLayout(False)
        Me.GroupBox7.PerformLayout()
        Me.TabPage3.ResumeLayout(False)
        Me.TabPage3.PerformLayout()
        Me.GroupBox8.ResumeLayout(False)
        Me.GroupBox8.PerformLayout()
        Me.GroupBox9.ResumeLayout(False)
        Me.GroupBox9.PerformLayout()
        Me.TabPage4.ResumeLayout(False)
        CType(Me.gvContato, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btnMapa As System.Windows.Forms.Button
    Friend WithEvents gdCorporativo As System.Windows.Forms.DataGridView
    Friend WithEvents CboRegiao As System.Windows.Forms.ComboBox
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents btnLocalizaCorporativo As System.Windows.Forms.Button
    Friend WithEvents CboCorporativo As System.Windows.Forms.ComboBox
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents cboTier As System.Windows.Forms.ComboBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents cboSegmento As System.Windows.Forms.ComboBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents txtFantasia_EMP As System.Windows.Forms.TextBox
    Friend WithEvents Label59 As System.Windows.Forms.Label
    Friend WithEvents txtCODIGO_EMP As System.Windows.Forms.TextBox
    Friend WithEvents Label58 As System.Windows.Forms.Label
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents mskTelefoneFatur_EMP As System.Windows.Forms.MaskedTextBox
    Friend WithEvents mskCelularFatur_EMP As System.Windows.Forms.MaskedTextBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents txtEmailFatur_EMP As System.Windows.Forms.TextBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents txtContatoFatur_EMP As System.Windows.Forms.TextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents txtIMFatur_EMP As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents txtIEFatur_EMP As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents mskCNPJFatur_EMP As System.Windows.Forms.MaskedTextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents txtEstadoFatur_EMP As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents txtCidadeFatur_EMP As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents mskCepFatur_EMP As System.Windows.Forms.MaskedTextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents txtBairroFatur_EMP As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txtComplementoFatur_EMP As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txtNumeroFatur_EMP As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtEnderecoFatur_Emp As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents mskTelefoneEntrega_EMP As System.Windows.Forms.MaskedTextBox
    Friend WithEvents mskCelularEntrega_EMP As System.Windows.Forms.MaskedTextBox
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents txtEmailEntrega_EMP As System.Windows.Forms.TextBox
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents txtContatoEntrega_EMP As System.Windows.Forms.TextBox
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents GroupBox7 As System.Windows.Forms.GroupBox
    Friend WithEvents txtIMEntrega_EMP As System.Windows.Forms.TextBox
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents txtIEEntrega_EMP As System.Windows.Forms.TextBox
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents mskCNPJEntrega_EMP As System.Windows.Forms.MaskedTextBox
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents txtEstadoEntrega_EMP As System.Windows.Forms.TextBox
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents txtCidadeEntrega_EMP As System.Windows.Forms.TextBox
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents mskCepEntrega_EMP As System.Windows.Forms.MaskedTextBox
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents txtBairroEntrega_EMP As System.Windows.Forms.TextBox
    Friend WithEvents Label40 As System.Windows.Forms.Label
    Friend WithEvents txtComplementoEntrega_EMP As System.Windows.Forms.TextBox
    Friend WithEvents Label41 As System.Windows.Forms.Label
    Friend WithEvents txtNumeroEntrega_EMP As System.Windows.Forms.TextBox
    Friend WithEvents Label42 As System.Windows.Forms.Label
    Friend WithEvents txtEnderecoEntrega_EMP As System.Windows.Forms.TextBox
    Friend WithEvents Label43 As System.Windows.Forms.Label
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox8 As System.Windows.Forms.GroupBox
    Friend WithEvents mskTelefoneCobranca_EMP As System.Windows.Forms.MaskedTextBox
    Friend WithEvents mskCelularCobranca_EMP As System.Windows.Forms.MaskedTextBox
    Friend WithEvents Label44 As System.Windows.Forms.Label
    Friend WithEvents Label45 As System.Windows.Forms.Label
    Friend WithEvents txtEmailCobranca_EMP As System.Windows.Forms.TextBox
    Friend WithEvents Label46 As System.Windows.Forms.Label
    Friend WithEvents txtContatoCobranca_EMP As System.Windows.Forms.TextBox
    Friend WithEvents Label47 As System.Windows.Forms.Label
    Friend WithEvents GroupBox9 As System.Windows.Forms.GroupBox
    Friend WithEvents txtIMCobranca_EMP As System.Windows.Forms.TextBox
    Friend WithEvents Label48 As System.Windows.Forms.Label
    Friend WithEvents txtIECobranca_EMP As System.Windows.Forms.TextBox
    Friend WithEvents Label49 As System.Windows.Forms.Label
    Friend WithEvents mskCNPJCobranca_EMP As System.Windows.Forms.MaskedTextBox
    Friend WithEvents Label50 As System.Windows.Forms.Label
    Friend WithEvents txtEstadoCobranca_EMP As System.Windows.Forms.TextBox
    Friend WithEvents Label51 As System.Windows.Forms.Label
    Friend WithEvents txtCidadeCobranca_EMP As System.Windows.Forms.TextBox
    Friend WithEvents Label52 As System.Windows.Forms.Label
    Friend WithEvents mskCEpCobranca_EMP As System.Windows.Forms.MaskedTextBox
    Friend WithEvents Label53 As System.Windows.Forms.Label
    Friend WithEvents txtBairroCobranca_EMP As System.Windows.Forms.TextBox
    Friend WithEvents Label54 As System.Windows.Forms.Label
    Friend WithEvents txtComplementoCobranca_EMP As System.Windows.Forms.TextBox
    Friend WithEvents Label55 As System.Windows.Forms.Label
    Friend WithEvents txtNumeroCobranca_EMP As System.Windows.Forms.TextBox
    Friend WithEvents Label56 As System.Windows.Forms.Label
    Friend WithEvents txtEnderecoCobranca_EMP As System.Windows.Forms.TextBox
    Friend WithEvents Label57 As System.Windows.Forms.Label
    Friend WithEvents TabPage4 As System.Windows.Forms.TabPage
    Friend WithEvents btnNovoContato As System.Windows.Forms.Button
    Friend WithEvents btnAlterar As System.Windows.Forms.Button
    Friend WithEvents btnExcluir As System.Windows.Forms.Button
    Friend WithEvents gvContato As System.Windows.Forms.DataGridView
    Friend WithEvents txtNOME_EMP As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
End Class
