<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmCadastroVendas
    Inherits CALDAVIO.frmCadastro

    'Descartar substituições de formulário para limpar a lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Exigido pelo Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'OBSERVAÇÃO: o procedimento a seguir é exigido pelo Windows Form Designer
    'Pode ser modificado usando o Windows Form Designer.  
    'Não o modifique usando o editor de códigos.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmCadastroVendas))
        Me.txtCodigoEmp = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.txtCodigo = New System.Windows.Forms.TextBox
        Me.txtEmpresa = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.TabControl1 = New System.Windows.Forms.TabControl
        Me.TabPage1 = New System.Windows.Forms.TabPage
        Me.gvProdutos = New System.Windows.Forms.DataGridView
        Me.btnExcluiProduto = New System.Windows.Forms.Button
        Me.btnIncluiProduto = New System.Windows.Forms.Button
        Me.btnNovo = New System.Windows.Forms.Button
        Me.lblCodigoDetalheProjeto = New System.Windows.Forms.Label
        Me.txtCodigoProduto = New System.Windows.Forms.TextBox
        Me.btnPesquisaProduto = New System.Windows.Forms.Button
        Me.txtProduto = New System.Windows.Forms.TextBox
        Me.gvProduto = New System.Windows.Forms.DataGridView
        Me.txtSoma = New System.Windows.Forms.TextBox
        Me.Label11 = New System.Windows.Forms.Label
        Me.txtVlVenda = New System.Windows.Forms.TextBox
        Me.Label10 = New System.Windows.Forms.Label
        Me.txtVlLista = New System.Windows.Forms.TextBox
        Me.Label9 = New System.Windows.Forms.Label
        Me.nupQtde = New System.Windows.Forms.NumericUpDown
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.TabPage2 = New System.Windows.Forms.TabPage
        Me.lblCodigoConcorrente = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.txtObservacao = New System.Windows.Forms.TextBox
        Me.btnExcluiConcorrente = New System.Windows.Forms.Button
        Me.btnIncluiConcorrente = New System.Windows.Forms.Button
        Me.btnPesquisaConcorrente = New System.Windows.Forms.Button
        Me.gvConcorrente = New System.Windows.Forms.DataGridView
        Me.cboConcorrente = New System.Windows.Forms.ComboBox
        Me.Label17 = New System.Windows.Forms.Label
        Me.TabPage3 = New System.Windows.Forms.TabPage
        Me.btnNovoContato = New System.Windows.Forms.Button
        Me.btnLimpaHistorico = New System.Windows.Forms.Button
        Me.dtProxContatoHist = New System.Windows.Forms.DateTimePicker
        Me.Label22 = New System.Windows.Forms.Label
        Me.lblCodigoHist = New System.Windows.Forms.Label
        Me.btnPesquisaCotacao = New System.Windows.Forms.Button
        Me.txtCotacao = New System.Windows.Forms.TextBox
        Me.Label21 = New System.Windows.Forms.Label
        Me.cboCheckMate = New System.Windows.Forms.ComboBox
        Me.Label16 = New System.Windows.Forms.Label
        Me.cboOPP = New System.Windows.Forms.ComboBox
        Me.Label15 = New System.Windows.Forms.Label
        Me.gvHistorico = New System.Windows.Forms.DataGridView
        Me.txtHistorico = New System.Windows.Forms.TextBox
        Me.Label14 = New System.Windows.Forms.Label
        Me.cboContato = New System.Windows.Forms.ComboBox
        Me.Label13 = New System.Windows.Forms.Label
        Me.dtDataHistorico = New System.Windows.Forms.DateTimePicker
        Me.Label12 = New System.Windows.Forms.Label
        Me.btnExcluiHistorico = New System.Windows.Forms.Button
        Me.btnIncluiHistorico = New System.Windows.Forms.Button
        Me.TabPage4 = New System.Windows.Forms.TabPage
        Me.btnNovoCotacao = New System.Windows.Forms.Button
        Me.lblCodigoCot = New System.Windows.Forms.Label
        Me.btnExcluirCotacao = New System.Windows.Forms.Button
        Me.btnIncluirCotacao = New System.Windows.Forms.Button
        Me.gvCotacao = New System.Windows.Forms.DataGridView
        Me.dtDataCotacao = New System.Windows.Forms.DateTimePicker
        Me.Label20 = New System.Windows.Forms.Label
        Me.Label19 = New System.Windows.Forms.Label
        Me.txtCodigoRefCotacao = New System.Windows.Forms.TextBox
        Me.Label18 = New System.Windows.Forms.Label
        Me.txtValorCotacao = New System.Windows.Forms.TextBox
        Me.cboTipo = New System.Windows.Forms.ComboBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.txtSistema = New System.Windows.Forms.TextBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.txtDivisao = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label23 = New System.Windows.Forms.Label
        Me.dtPrevFechamento = New System.Windows.Forms.DateTimePicker
        Me.GroupBox1.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        CType(Me.gvProdutos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gvProduto, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nupQtde, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage2.SuspendLayout()
        CType(Me.gvConcorrente, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage3.SuspendLayout()
        CType(Me.gvHistorico, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage4.SuspendLayout()
        CType(Me.gvCotacao, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.dtPrevFechamento)
        Me.GroupBox1.Controls.Add(Me.Label23)
        Me.GroupBox1.Controls.Add(Me.txtCodigoEmp)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.txtCodigo)
        Me.GroupBox1.Controls.Add(Me.txtEmpresa)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.TabControl1)
        Me.GroupBox1.Controls.Add(Me.cboTipo)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.txtSistema)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.txtDivisao)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Size = New System.Drawing.Size(818, 430)
        '
        'btnGravar
        '
        Me.btnGravar.Location = New System.Drawing.Point(722, 448)
        '
        'btnSair
        '
        Me.btnSair.Location = New System.Drawing.Point(778, 448)
        '
        'txtCodigoEmp
        '
        Me.txtCodigoEmp.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtCodigoEmp.Location = New System.Drawing.Point(501, 11)
        Me.txtCodigoEmp.Name = "txtCodigoEmp"
        Me.txtCodigoEmp.ReadOnly = True
        Me.txtCodigoEmp.Size = New System.Drawing.Size(116, 23)
        Me.txtCodigoEmp.TabIndex = 27
        Me.txtCodigoEmp.Visible = False
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(627, 14)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(56, 16)
        Me.Label2.TabIndex = 26
        Me.Label2.Text = "Código :"
        '
        'txtCodigo
        '
        Me.txtCodigo.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtCodigo.Location = New System.Drawing.Point(685, 11)
        Me.txtCodigo.Name = "txtCodigo"
        Me.txtCodigo.ReadOnly = True
        Me.txtCodigo.Size = New System.Drawing.Size(116, 23)
        Me.txtCodigo.TabIndex = 25
        '
        'txtEmpresa
        '
        Me.txtEmpresa.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtEmpresa.Location = New System.Drawing.Point(82, 11)
        Me.txtEmpresa.Name = "txtEmpresa"
        Me.txtEmpresa.ReadOnly = True
        Me.txtEmpresa.Size = New System.Drawing.Size(535, 23)
        Me.txtEmpresa.TabIndex = 24
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(10, 14)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(67, 16)
        Me.Label1.TabIndex = 23
        Me.Label1.Text = "Empresa :"
        '
        'TabControl1
        '
        Me.TabControl1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Controls.Add(Me.TabPage4)
        Me.TabControl1.Location = New System.Drawing.Point(9, 95)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(801, 324)
        Me.TabControl1.TabIndex = 22
        Me.TabControl1.Visible = False
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.gvProdutos)
        Me.TabPage1.Controls.Add(Me.btnExcluiProduto)
        Me.TabPage1.Controls.Add(Me.btnIncluiProduto)
        Me.TabPage1.Controls.Add(Me.btnNovo)
        Me.TabPage1.Controls.Add(Me.lblCodigoDetalheProjeto)
        Me.TabPage1.Controls.Add(Me.txtCodigoProduto)
        Me.TabPage1.Controls.Add(Me.btnPesquisaProduto)
        Me.TabPage1.Controls.Add(Me.txtProduto)
        Me.TabPage1.Controls.Add(Me.gvProduto)
        Me.TabPage1.Controls.Add(Me.txtSoma)
        Me.TabPage1.Controls.Add(Me.Label11)
        Me.TabPage1.Controls.Add(Me.txtVlVenda)
        Me.TabPage1.Controls.Add(Me.Label10)
        Me.TabPage1.Controls.Add(Me.txtVlLista)
        Me.TabPage1.Controls.Add(Me.Label9)
        Me.TabPage1.Controls.Add(Me.nupQtde)
        Me.TabPage1.Controls.Add(Me.Label8)
        Me.TabPage1.Controls.Add(Me.Label7)
        Me.TabPage1.Location = New System.Drawing.Point(4, 25)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(793, 295)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Equipamentos"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'gvProdutos
        '
        Me.gvProdutos.AllowUserToAddRows = False
        Me.gvProdutos.AllowUserToDeleteRows = False
        Me.gvProdutos.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.gvProdutos.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.gvProdutos.Location = New System.Drawing.Point(172, 11)
        Me.gvProdutos.Name = "gvProdutos"
        Me.gvProdutos.ReadOnly = True
        Me.gvProdutos.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.gvProdutos.Size = New System.Drawing.Size(618, 236)
        Me.gvProdutos.TabIndex = 23
        Me.gvProdutos.Visible = False
        '
        'btnExcluiProduto
        '
        Me.btnExcluiProduto.Image = CType(resources.GetObject("btnExcluiProduto.Image"), System.Drawing.Image)
        Me.btnExcluiProduto.Location = New System.Drawing.Point(745, 70)
        Me.btnExcluiProduto.Name = "btnExcluiProduto"
        Me.btnExcluiProduto.Size = New System.Drawing.Size(45, 33)
        Me.btnExcluiProduto.TabIndex = 18
        Me.btnExcluiProduto.UseVisualStyleBackColor = True
        '
        'btnIncluiProduto
        '
        Me.btnIncluiProduto.Image = CType(resources.GetObject("btnIncluiProduto.Image"), System.Drawing.Image)
        Me.btnIncluiProduto.Location = New System.Drawing.Point(699, 70)
        Me.btnIncluiProduto.Name = "btnIncluiProduto"
        Me.btnIncluiProduto.Size = New System.Drawing.Size(45, 33)
        Me.btnIncluiProduto.TabIndex = 17
        Me.btnIncluiProduto.UseVisualStyleBackColor = True
        '
        'btnNovo
        '
        Me.btnNovo.Image = CType(resources.GetObject("btnNovo.Image"), System.Drawing.Image)
        Me.btnNovo.Location = New System.Drawing.Point(653, 70)
        Me.btnNovo.Name = "btnNovo"
        Me.btnNovo.Size = New System.Drawing.Size(45, 33)
        Me.btnNovo.TabIndex = 24
        Me.btnNovo.UseVisualStyleBackColor = True
        '
        'lblCodigoDetalheProjeto
        '
        Me.lblCodigoDetalheProjeto.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblCodigoDetalheProjeto.Location = New System.Drawing.Point(6, 78)
        Me.lblCodigoDetalheProjeto.Name = "lblCodigoDetalheProjeto"
        Me.lblCodigoDetalheProjeto.Size = New System.Drawing.Size(106, 16)
        Me.lblCodigoDetalheProjeto.TabIndex = 22
        Me.lblCodigoDetalheProjeto.Visible = False
        '
        'txtCodigoProduto
        '
        Me.txtCodigoProduto.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtCodigoProduto.Location = New System.Drawing.Point(626, 11)
        Me.txtCodigoProduto.Name = "txtCodigoProduto"
        Me.txtCodigoProduto.ReadOnly = True
        Me.txtCodigoProduto.Size = New System.Drawing.Size(119, 23)
        Me.txtCodigoProduto.TabIndex = 21
        Me.txtCodigoProduto.Visible = False
        '
        'btnPesquisaProduto
        '
        Me.btnPesquisaProduto.Image = CType(resources.GetObject("btnPesquisaProduto.Image"), System.Drawing.Image)
        Me.btnPesquisaProduto.Location = New System.Drawing.Point(748, 6)
        Me.btnPesquisaProduto.Name = "btnPesquisaProduto"
        Me.btnPesquisaProduto.Size = New System.Drawing.Size(45, 33)
        Me.btnPesquisaProduto.TabIndex = 20
        Me.btnPesquisaProduto.UseVisualStyleBackColor = True
        '
        'txtProduto
        '
        Me.txtProduto.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtProduto.Location = New System.Drawing.Point(89, 11)
        Me.txtProduto.Name = "txtProduto"
        Me.txtProduto.ReadOnly = True
        Me.txtProduto.Size = New System.Drawing.Size(653, 23)
        Me.txtProduto.TabIndex = 19
        '
        'gvProduto
        '
        Me.gvProduto.AllowUserToAddRows = False
        Me.gvProduto.AllowUserToDeleteRows = False
        Me.gvProduto.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.gvProduto.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.gvProduto.Location = New System.Drawing.Point(6, 107)
        Me.gvProduto.Name = "gvProduto"
        Me.gvProduto.ReadOnly = True
        Me.gvProduto.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.gvProduto.Size = New System.Drawing.Size(784, 182)
        Me.gvProduto.TabIndex = 16
        '
        'txtSoma
        '
        Me.txtSoma.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtSoma.Location = New System.Drawing.Point(676, 41)
        Me.txtSoma.Name = "txtSoma"
        Me.txtSoma.ReadOnly = True
        Me.txtSoma.Size = New System.Drawing.Size(114, 23)
        Me.txtSoma.TabIndex = 15
        Me.txtSoma.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(614, 44)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(50, 16)
        Me.Label11.TabIndex = 14
        Me.Label11.Text = "Soma :"
        '
        'txtVlVenda
        '
        Me.txtVlVenda.BackColor = System.Drawing.Color.White
        Me.txtVlVenda.Location = New System.Drawing.Point(469, 40)
        Me.txtVlVenda.Name = "txtVlVenda"
        Me.txtVlVenda.Size = New System.Drawing.Size(135, 23)
        Me.txtVlVenda.TabIndex = 13
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(370, 43)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(98, 16)
        Me.Label10.TabIndex = 12
        Me.Label10.Text = "Vl. Unit.Venda :"
        '
        'txtVlLista
        '
        Me.txtVlLista.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtVlLista.Location = New System.Drawing.Point(245, 40)
        Me.txtVlLista.Name = "txtVlLista"
        Me.txtVlLista.ReadOnly = True
        Me.txtVlLista.Size = New System.Drawing.Size(119, 23)
        Me.txtVlLista.TabIndex = 11
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(158, 43)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(81, 16)
        Me.Label9.TabIndex = 7
        Me.Label9.Text = "Valor Lista  :"
        '
        'nupQtde
        '
        Me.nupQtde.Location = New System.Drawing.Point(89, 41)
        Me.nupQtde.Maximum = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.nupQtde.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nupQtde.Name = "nupQtde"
        Me.nupQtde.Size = New System.Drawing.Size(62, 23)
        Me.nupQtde.TabIndex = 6
        Me.nupQtde.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.nupQtde.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(2, 43)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(55, 16)
        Me.Label8.TabIndex = 5
        Me.Label8.Text = "Quant. :"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(2, 14)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(91, 16)
        Me.Label7.TabIndex = 3
        Me.Label7.Text = "Equipamento :"
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.lblCodigoConcorrente)
        Me.TabPage2.Controls.Add(Me.Label6)
        Me.TabPage2.Controls.Add(Me.txtObservacao)
        Me.TabPage2.Controls.Add(Me.btnExcluiConcorrente)
        Me.TabPage2.Controls.Add(Me.btnIncluiConcorrente)
        Me.TabPage2.Controls.Add(Me.btnPesquisaConcorrente)
        Me.TabPage2.Controls.Add(Me.gvConcorrente)
        Me.TabPage2.Controls.Add(Me.cboConcorrente)
        Me.TabPage2.Controls.Add(Me.Label17)
        Me.TabPage2.Location = New System.Drawing.Point(4, 25)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(793, 295)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Dados"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'lblCodigoConcorrente
        '
        Me.lblCodigoConcorrente.AutoSize = True
        Me.lblCodigoConcorrente.Location = New System.Drawing.Point(96, 129)
        Me.lblCodigoConcorrente.Name = "lblCodigoConcorrente"
        Me.lblCodigoConcorrente.Size = New System.Drawing.Size(0, 16)
        Me.lblCodigoConcorrente.TabIndex = 23
        Me.lblCodigoConcorrente.Visible = False
        '
        'Label6
        '
        Me.Label6.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(12, 53)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(84, 16)
        Me.Label6.TabIndex = 22
        Me.Label6.Text = "Observação :"
        '
        'txtObservacao
        '
        Me.txtObservacao.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtObservacao.Location = New System.Drawing.Point(96, 50)
        Me.txtObservacao.Multiline = True
        Me.txtObservacao.Name = "txtObservacao"
        Me.txtObservacao.Size = New System.Drawing.Size(689, 72)
        Me.txtObservacao.TabIndex = 21
        '
        'btnExcluiConcorrente
        '
        Me.btnExcluiConcorrente.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnExcluiConcorrente.Image = CType(resources.GetObject("btnExcluiConcorrente.Image"), System.Drawing.Image)
        Me.btnExcluiConcorrente.Location = New System.Drawing.Point(735, 128)
        Me.btnExcluiConcorrente.Name = "btnExcluiConcorrente"
        Me.btnExcluiConcorrente.Size = New System.Drawing.Size(50, 41)
        Me.btnExcluiConcorrente.TabIndex = 20
        Me.btnExcluiConcorrente.UseVisualStyleBackColor = True
        '
        'btnIncluiConcorrente
        '
        Me.btnIncluiConcorrente.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnIncluiConcorrente.Image = CType(resources.GetObject("btnIncluiConcorrente.Image"), System.Drawing.Image)
        Me.btnIncluiConcorrente.Location = New System.Drawing.Point(684, 128)
        Me.btnIncluiConcorrente.Name = "btnIncluiConcorrente"
        Me.btnIncluiConcorrente.Size = New System.Drawing.Size(50, 41)
        Me.btnIncluiConcorrente.TabIndex = 19
        Me.btnIncluiConcorrente.UseVisualStyleBackColor = True
        '
        'btnPesquisaConcorrente
        '
        Me.btnPesquisaConcorrente.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnPesquisaConcorrente.Image = CType(resources.GetObject("btnPesquisaConcorrente.Image"), System.Drawing.Image)
        Me.btnPesquisaConcorrente.Location = New System.Drawing.Point(735, 3)
        Me.btnPesquisaConcorrente.Name = "btnPesquisaConcorrente"
        Me.btnPesquisaConcorrente.Size = New System.Drawing.Size(50, 41)
        Me.btnPesquisaConcorrente.TabIndex = 20
        Me.btnPesquisaConcorrente.UseVisualStyleBackColor = True
        '
        'gvConcorrente
        '
        Me.gvConcorrente.AllowUserToAddRows = False
        Me.gvConcorrente.AllowUserToDeleteRows = False
        Me.gvConcorrente.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.gvConcorrente.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.gvConcorrente.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.gvConcorrente.Location = New System.Drawing.Point(6, 175)
        Me.gvConcorrente.Name = "gvConcorrente"
        Me.gvConcorrente.ReadOnly = True
        Me.gvConcorrente.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.gvConcorrente.Size = New System.Drawing.Size(779, 104)
        Me.gvConcorrente.TabIndex = 16
        '
        'cboConcorrente
        '
        Me.cboConcorrente.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cboConcorrente.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboConcorrente.FormattingEnabled = True
        Me.cboConcorrente.Location = New System.Drawing.Point(96, 12)
        Me.cboConcorrente.Name = "cboConcorrente"
        Me.cboConcorrente.Size = New System.Drawing.Size(633, 24)
        Me.cboConcorrente.TabIndex = 15
        '
        'Label17
        '
        Me.Label17.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(9, 15)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(87, 16)
        Me.Label17.TabIndex = 14
        Me.Label17.Text = "Concorrente :"
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.btnNovoContato)
        Me.TabPage3.Controls.Add(Me.btnLimpaHistorico)
        Me.TabPage3.Controls.Add(Me.dtProxContatoHist)
        Me.TabPage3.Controls.Add(Me.Label22)
        Me.TabPage3.Controls.Add(Me.lblCodigoHist)
        Me.TabPage3.Controls.Add(Me.btnPesquisaCotacao)
        Me.TabPage3.Controls.Add(Me.txtCotacao)
        Me.TabPage3.Controls.Add(Me.Label21)
        Me.TabPage3.Controls.Add(Me.cboCheckMate)
        Me.TabPage3.Controls.Add(Me.Label16)
        Me.TabPage3.Controls.Add(Me.cboOPP)
        Me.TabPage3.Controls.Add(Me.Label15)
        Me.TabPage3.Controls.Add(Me.gvHistorico)
        Me.TabPage3.Controls.Add(Me.txtHistorico)
        Me.TabPage3.Controls.Add(Me.Label14)
        Me.TabPage3.Controls.Add(Me.cboContato)
        Me.TabPage3.Controls.Add(Me.Label13)
        Me.TabPage3.Controls.Add(Me.dtDataHistorico)
        Me.TabPage3.Controls.Add(Me.Label12)
        Me.TabPage3.Controls.Add(Me.btnExcluiHistorico)
        Me.TabPage3.Controls.Add(Me.btnIncluiHistorico)
        Me.TabPage3.Location = New System.Drawing.Point(4, 25)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage3.Size = New System.Drawing.Size(793, 295)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "Histórico"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'btnNovoContato
        '
        Me.btnNovoContato.Image = CType(resources.GetObject("btnNovoContato.Image"), System.Drawing.Image)
        Me.btnNovoContato.Location = New System.Drawing.Point(733, 6)
        Me.btnNovoContato.Name = "btnNovoContato"
        Me.btnNovoContato.Size = New System.Drawing.Size(50, 41)
        Me.btnNovoContato.TabIndex = 27
        Me.btnNovoContato.UseVisualStyleBackColor = True
        '
        'btnLimpaHistorico
        '
        Me.btnLimpaHistorico.Image = CType(resources.GetObject("btnLimpaHistorico.Image"), System.Drawing.Image)
        Me.btnLimpaHistorico.Location = New System.Drawing.Point(623, 80)
        Me.btnLimpaHistorico.Name = "btnLimpaHistorico"
        Me.btnLimpaHistorico.Size = New System.Drawing.Size(50, 41)
        Me.btnLimpaHistorico.TabIndex = 26
        Me.btnLimpaHistorico.UseVisualStyleBackColor = True
        '
        'dtProxContatoHist
        '
        Me.dtProxContatoHist.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtProxContatoHist.Location = New System.Drawing.Point(69, 72)
        Me.dtProxContatoHist.Name = "dtProxContatoHist"
        Me.dtProxContatoHist.Size = New System.Drawing.Size(102, 23)
        Me.dtProxContatoHist.TabIndex = 25
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(11, 53)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(111, 16)
        Me.Label22.TabIndex = 24
        Me.Label22.Text = "Próximo Contato :"
        '
        'lblCodigoHist
        '
        Me.lblCodigoHist.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblCodigoHist.Location = New System.Drawing.Point(528, 92)
        Me.lblCodigoHist.Name = "lblCodigoHist"
        Me.lblCodigoHist.Size = New System.Drawing.Size(57, 16)
        Me.lblCodigoHist.TabIndex = 23
        Me.lblCodigoHist.Visible = False
        '
        'btnPesquisaCotacao
        '
        Me.btnPesquisaCotacao.Image = CType(resources.GetObject("btnPesquisaCotacao.Image"), System.Drawing.Image)
        Me.btnPesquisaCotacao.Location = New System.Drawing.Point(472, 80)
        Me.btnPesquisaCotacao.Name = "btnPesquisaCotacao"
        Me.btnPesquisaCotacao.Size = New System.Drawing.Size(50, 41)
        Me.btnPesquisaCotacao.TabIndex = 20
        Me.btnPesquisaCotacao.UseVisualStyleBackColor = True
        Me.btnPesquisaCotacao.Visible = False
        '
        'txtCotacao
        '
        Me.txtCotacao.Location = New System.Drawing.Point(288, 89)
        Me.txtCotacao.Name = "txtCotacao"
        Me.txtCotacao.Size = New System.Drawing.Size(180, 23)
        Me.txtCotacao.TabIndex = 22
        Me.txtCotacao.Visible = False
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(221, 92)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(63, 16)
        Me.Label21.TabIndex = 21
        Me.Label21.Text = "Cotação :"
        Me.Label21.Visible = False
        '
        'cboCheckMate
        '
        Me.cboCheckMate.FormattingEnabled = True
        Me.cboCheckMate.Location = New System.Drawing.Point(552, 50)
        Me.cboCheckMate.Name = "cboCheckMate"
        Me.cboCheckMate.Size = New System.Drawing.Size(231, 24)
        Me.cboCheckMate.TabIndex = 10
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(474, 53)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(79, 16)
        Me.Label16.TabIndex = 9
        Me.Label16.Text = "CheckMate :"
        '
        'cboOPP
        '
        Me.cboOPP.FormattingEnabled = True
        Me.cboOPP.Location = New System.Drawing.Point(288, 50)
        Me.cboOPP.Name = "cboOPP"
        Me.cboOPP.Size = New System.Drawing.Size(180, 24)
        Me.cboOPP.TabIndex = 8
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(190, 53)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(94, 16)
        Me.Label15.TabIndex = 7
        Me.Label15.Text = "Oportunidade :"
        '
        'gvHistorico
        '
        Me.gvHistorico.AllowUserToAddRows = False
        Me.gvHistorico.AllowUserToDeleteRows = False
        Me.gvHistorico.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.gvHistorico.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.gvHistorico.Location = New System.Drawing.Point(10, 189)
        Me.gvHistorico.Name = "gvHistorico"
        Me.gvHistorico.ReadOnly = True
        Me.gvHistorico.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.gvHistorico.Size = New System.Drawing.Size(773, 100)
        Me.gvHistorico.TabIndex = 6
        '
        'txtHistorico
        '
        Me.txtHistorico.Location = New System.Drawing.Point(10, 127)
        Me.txtHistorico.Multiline = True
        Me.txtHistorico.Name = "txtHistorico"
        Me.txtHistorico.Size = New System.Drawing.Size(773, 56)
        Me.txtHistorico.TabIndex = 5
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(11, 92)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(66, 16)
        Me.Label14.TabIndex = 4
        Me.Label14.Text = "Histórico :"
        '
        'cboContato
        '
        Me.cboContato.FormattingEnabled = True
        Me.cboContato.Location = New System.Drawing.Point(288, 10)
        Me.cboContato.Name = "cboContato"
        Me.cboContato.Size = New System.Drawing.Size(439, 24)
        Me.cboContato.TabIndex = 3
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(223, 13)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(61, 16)
        Me.Label13.TabIndex = 2
        Me.Label13.Text = "Contato :"
        '
        'dtDataHistorico
        '
        Me.dtDataHistorico.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtDataHistorico.Location = New System.Drawing.Point(69, 11)
        Me.dtDataHistorico.Name = "dtDataHistorico"
        Me.dtDataHistorico.Size = New System.Drawing.Size(102, 23)
        Me.dtDataHistorico.TabIndex = 1
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(11, 14)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(43, 16)
        Me.Label12.TabIndex = 0
        Me.Label12.Text = "Data :"
        '
        'btnExcluiHistorico
        '
        Me.btnExcluiHistorico.Image = CType(resources.GetObject("btnExcluiHistorico.Image"), System.Drawing.Image)
        Me.btnExcluiHistorico.Location = New System.Drawing.Point(733, 80)
        Me.btnExcluiHistorico.Name = "btnExcluiHistorico"
        Me.btnExcluiHistorico.Size = New System.Drawing.Size(50, 41)
        Me.btnExcluiHistorico.TabIndex = 20
        Me.btnExcluiHistorico.UseVisualStyleBackColor = True
        '
        'btnIncluiHistorico
        '
        Me.btnIncluiHistorico.Image = CType(resources.GetObject("btnIncluiHistorico.Image"), System.Drawing.Image)
        Me.btnIncluiHistorico.Location = New System.Drawing.Point(679, 80)
        Me.btnIncluiHistorico.Name = "btnIncluiHistorico"
        Me.btnIncluiHistorico.Size = New System.Drawing.Size(50, 41)
        Me.btnIncluiHistorico.TabIndex = 19
        Me.btnIncluiHistorico.UseVisualStyleBackColor = True
        '
        'TabPage4
        '
        Me.TabPage4.Controls.Add(Me.btnNovoCotacao)
        Me.TabPage4.Controls.Add(Me.lblCodigoCot)
        Me.TabPage4.Controls.Add(Me.btnExcluirCotacao)
        Me.TabPage4.Controls.Add(Me.btnIncluirCotacao)
        Me.TabPage4.Controls.Add(Me.gvCotacao)
        Me.TabPage4.Controls.Add(Me.dtDataCotacao)
        Me.TabPage4.Controls.Add(Me.Label20)
        Me.TabPage4.Controls.Add(Me.txtCodigoRefCotacao)
        Me.TabPage4.Controls.Add(Me.Label18)
        Me.TabPage4.Controls.Add(Me.txtValorCotacao)
        Me.TabPage4.Controls.Add(Me.Label19)
        Me.TabPage4.Location = New System.Drawing.Point(4, 25)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Size = New System.Drawing.Size(793, 295)
        Me.TabPage4.TabIndex = 3
        Me.TabPage4.Text = "Cotações"
        Me.TabPage4.UseVisualStyleBackColor = True
        '
        'btnNovoCotacao
        '
        Me.btnNovoCotacao.Image = CType(resources.GetObject("btnNovoCotacao.Image"), System.Drawing.Image)
        Me.btnNovoCotacao.Location = New System.Drawing.Point(622, 9)
        Me.btnNovoCotacao.Name = "btnNovoCotacao"
        Me.btnNovoCotacao.Size = New System.Drawing.Size(50, 41)
        Me.btnNovoCotacao.TabIndex = 27
        Me.btnNovoCotacao.UseVisualStyleBackColor = True
        '
        'lblCodigoCot
        '
        Me.lblCodigoCot.Location = New System.Drawing.Point(7, 35)
        Me.lblCodigoCot.Name = "lblCodigoCot"
        Me.lblCodigoCot.Size = New System.Drawing.Size(43, 16)
        Me.lblCodigoCot.TabIndex = 24
        '
        'btnExcluirCotacao
        '
        Me.btnExcluirCotacao.Image = CType(resources.GetObject("btnExcluirCotacao.Image"), System.Drawing.Image)
        Me.btnExcluirCotacao.Location = New System.Drawing.Point(734, 9)
        Me.btnExcluirCotacao.Name = "btnExcluirCotacao"
        Me.btnExcluirCotacao.Size = New System.Drawing.Size(50, 41)
        Me.btnExcluirCotacao.TabIndex = 22
        Me.btnExcluirCotacao.UseVisualStyleBackColor = True
        '
        'btnIncluirCotacao
        '
        Me.btnIncluirCotacao.Image = CType(resources.GetObject("btnIncluirCotacao.Image"), System.Drawing.Image)
        Me.btnIncluirCotacao.Location = New System.Drawing.Point(678, 9)
        Me.btnIncluirCotacao.Name = "btnIncluirCotacao"
        Me.btnIncluirCotacao.Size = New System.Drawing.Size(50, 41)
        Me.btnIncluirCotacao.TabIndex = 21
        Me.btnIncluirCotacao.UseVisualStyleBackColor = True
        '
        'gvCotacao
        '
        Me.gvCotacao.AllowUserToAddRows = False
        Me.gvCotacao.AllowUserToDeleteRows = False
        Me.gvCotacao.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.gvCotacao.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.gvCotacao.Location = New System.Drawing.Point(10, 54)
        Me.gvCotacao.Name = "gvCotacao"
        Me.gvCotacao.ReadOnly = True
        Me.gvCotacao.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.gvCotacao.Size = New System.Drawing.Size(774, 238)
        Me.gvCotacao.TabIndex = 7
        '
        'dtDataCotacao
        '
        Me.dtDataCotacao.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtDataCotacao.Location = New System.Drawing.Point(293, 14)
        Me.dtDataCotacao.Name = "dtDataCotacao"
        Me.dtDataCotacao.Size = New System.Drawing.Size(123, 23)
        Me.dtDataCotacao.TabIndex = 5
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(254, 17)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(43, 16)
        Me.Label20.TabIndex = 4
        Me.Label20.Text = "Data :"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(422, 17)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(47, 16)
        Me.Label19.TabIndex = 2
        Me.Label19.Text = "Valor :"
        '
        'txtCodigoRefCotacao
        '
        Me.txtCodigoRefCotacao.BackColor = System.Drawing.Color.White
        Me.txtCodigoRefCotacao.Location = New System.Drawing.Point(53, 14)
        Me.txtCodigoRefCotacao.Name = "txtCodigoRefCotacao"
        Me.txtCodigoRefCotacao.Size = New System.Drawing.Size(194, 23)
        Me.txtCodigoRefCotacao.TabIndex = 1
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(7, 17)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(40, 16)
        Me.Label18.TabIndex = 0
        Me.Label18.Text = "Ref. :"
        '
        'txtValorCotacao
        '
        Me.txtValorCotacao.Location = New System.Drawing.Point(467, 14)
        Me.txtValorCotacao.Name = "txtValorCotacao"
        Me.txtValorCotacao.Size = New System.Drawing.Size(137, 23)
        Me.txtValorCotacao.TabIndex = 23
        '
        'cboTipo
        '
        Me.cboTipo.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cboTipo.FormattingEnabled = True
        Me.cboTipo.Location = New System.Drawing.Point(685, 39)
        Me.cboTipo.Name = "cboTipo"
        Me.cboTipo.Size = New System.Drawing.Size(116, 24)
        Me.cboTipo.TabIndex = 21
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(641, 42)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(42, 16)
        Me.Label5.TabIndex = 20
        Me.Label5.Text = "Tipo :"
        '
        'txtSistema
        '
        Me.txtSistema.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtSistema.Location = New System.Drawing.Point(82, 69)
        Me.txtSistema.Name = "txtSistema"
        Me.txtSistema.Size = New System.Drawing.Size(475, 23)
        Me.txtSistema.TabIndex = 19
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(10, 72)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(63, 16)
        Me.Label4.TabIndex = 18
        Me.Label4.Text = "Sistema :"
        '
        'txtDivisao
        '
        Me.txtDivisao.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtDivisao.Location = New System.Drawing.Point(82, 40)
        Me.txtDivisao.Name = "txtDivisao"
        Me.txtDivisao.ReadOnly = True
        Me.txtDivisao.Size = New System.Drawing.Size(535, 23)
        Me.txtDivisao.TabIndex = 17
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(10, 43)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(57, 16)
        Me.Label3.TabIndex = 16
        Me.Label3.Text = "Divisão :"
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(563, 72)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(120, 16)
        Me.Label23.TabIndex = 28
        Me.Label23.Text = "Prev. Fechamento :"
        '
        'dtPrevFechamento
        '
        Me.dtPrevFechamento.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtPrevFechamento.Location = New System.Drawing.Point(685, 69)
        Me.dtPrevFechamento.Name = "dtPrevFechamento"
        Me.dtPrevFechamento.Size = New System.Drawing.Size(116, 23)
        Me.dtPrevFechamento.TabIndex = 29
        '
        'frmCadastroVendas
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 16.0!)
        Me.ClientSize = New System.Drawing.Size(842, 493)
        Me.Name = "frmCadastroVendas"
        Me.Text = "Cadastro de Vendas"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        CType(Me.gvProdutos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gvProduto, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nupQtde, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        CType(Me.gvConcorrente, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage3.ResumeLayout(False)
        Me.TabPage3.PerformLayout()
        CType(Me.gvHistorico, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage4.ResumeLayout(False)
        Me.TabPage4.PerformLayout()
        CType(Me.gvCotacao, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents txtCodigoEmp As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtCodigo As System.Windows.Forms.TextBox
    Friend WithEvents txtEmpresa As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents gvProdutos As System.Windows.Forms.DataGridView
    Public WithEvents btnExcluiProduto As System.Windows.Forms.Button
    Public WithEvents btnIncluiProduto As System.Windows.Forms.Button
    Public WithEvents btnNovo As System.Windows.Forms.Button
    Friend WithEvents lblCodigoDetalheProjeto As System.Windows.Forms.Label
    Public WithEvents txtCodigoProduto As System.Windows.Forms.TextBox
    Public WithEvents btnPesquisaProduto As System.Windows.Forms.Button
    Public WithEvents txtProduto As System.Windows.Forms.TextBox
    Friend WithEvents gvProduto As System.Windows.Forms.DataGridView
    Public WithEvents txtSoma As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Public WithEvents txtVlVenda As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents txtVlLista As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Public WithEvents nupQtde As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents lblCodigoConcorrente As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Public WithEvents txtObservacao As System.Windows.Forms.TextBox
    Public WithEvents btnExcluiConcorrente As System.Windows.Forms.Button
    Public WithEvents btnIncluiConcorrente As System.Windows.Forms.Button
    Public WithEvents btnPesquisaConcorrente As System.Windows.Forms.Button
    Friend WithEvents gvConcorrente As System.Windows.Forms.DataGridView
    Friend WithEvents cboConcorrente As System.Windows.Forms.ComboBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Public WithEvents btnLimpaHistorico As System.Windows.Forms.Button
    Friend WithEvents dtProxContatoHist As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents lblCodigoHist As System.Windows.Forms.Label
    Public WithEvents btnPesquisaCotacao As System.Windows.Forms.Button
    Friend WithEvents txtCotacao As System.Windows.Forms.TextBox
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents cboCheckMate As System.Windows.Forms.ComboBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents cboOPP As System.Windows.Forms.ComboBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents gvHistorico As System.Windows.Forms.DataGridView
    Friend WithEvents txtHistorico As System.Windows.Forms.TextBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents cboContato As System.Windows.Forms.ComboBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents dtDataHistorico As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Public WithEvents btnExcluiHistorico As System.Windows.Forms.Button
    Public WithEvents btnIncluiHistorico As System.Windows.Forms.Button
    Friend WithEvents TabPage4 As System.Windows.Forms.TabPage
    Public WithEvents btnNovoCotacao As System.Windows.Forms.Button
    Friend WithEvents lblCodigoCot As System.Windows.Forms.Label
    Public WithEvents btnExcluirCotacao As System.Windows.Forms.Button
    Public WithEvents btnIncluirCotacao As System.Windows.Forms.Button
    Friend WithEvents gvCotacao As System.Windows.Forms.DataGridView
    Friend WithEvents dtDataCotacao As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents txtCodigoRefCotacao As System.Windows.Forms.TextBox
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents txtValorCotacao As System.Windows.Forms.TextBox
    Public WithEvents cboTipo As System.Windows.Forms.ComboBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Public WithEvents txtSistema As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txtDivisao As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Public WithEvents btnNovoContato As System.Windows.Forms.Button
    Friend WithEvents dtPrevFechamento As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label23 As System.Windows.Forms.Label

End Class
