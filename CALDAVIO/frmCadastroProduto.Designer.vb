<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmCadastroProduto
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmCadastroProduto))
        Me.btnIncluirProduto = New System.Windows.Forms.Button()
        Me.btnExcluirProduto = New System.Windows.Forms.Button()
        Me.gvProduto = New System.Windows.Forms.DataGridView()
        Me.cboDivisao = New System.Windows.Forms.ComboBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.cboUnidade = New System.Windows.Forms.ComboBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtValor = New System.Windows.Forms.TextBox()
        Me.txtDescricao = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtCodigo = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.lblCodigo = New System.Windows.Forms.Label()
        Me.GroupBox1.SuspendLayout()
        CType(Me.gvProduto, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.lblCodigo)
        Me.GroupBox1.Controls.Add(Me.btnIncluirProduto)
        Me.GroupBox1.Controls.Add(Me.btnExcluirProduto)
        Me.GroupBox1.Controls.Add(Me.gvProduto)
        Me.GroupBox1.Controls.Add(Me.cboDivisao)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.cboUnidade)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.txtValor)
        Me.GroupBox1.Controls.Add(Me.txtDescricao)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.txtCodigo)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Size = New System.Drawing.Size(771, 532)
        '
        'btnGravar
        '
        Me.btnGravar.Location = New System.Drawing.Point(675, 550)
        '
        'btnSair
        '
        Me.btnSair.Location = New System.Drawing.Point(731, 550)
        '
        'btnIncluirProduto
        '
        Me.btnIncluirProduto.Image = CType(resources.GetObject("btnIncluirProduto.Image"), System.Drawing.Image)
        Me.btnIncluirProduto.Location = New System.Drawing.Point(653, 83)
        Me.btnIncluirProduto.Name = "btnIncluirProduto"
        Me.btnIncluirProduto.Size = New System.Drawing.Size(50, 41)
        Me.btnIncluirProduto.TabIndex = 24
        Me.btnIncluirProduto.UseVisualStyleBackColor = True
        '
        'btnExcluirProduto
        '
        Me.btnExcluirProduto.Image = CType(resources.GetObject("btnExcluirProduto.Image"), System.Drawing.Image)
        Me.btnExcluirProduto.Location = New System.Drawing.Point(709, 83)
        Me.btnExcluirProduto.Name = "btnExcluirProduto"
        Me.btnExcluirProduto.Size = New System.Drawing.Size(50, 41)
        Me.btnExcluirProduto.TabIndex = 23
        Me.btnExcluirProduto.UseVisualStyleBackColor = True
        '
        'gvProduto
        '
        Me.gvProduto.AllowUserToAddRows = False
        Me.gvProduto.AllowUserToDeleteRows = False
        Me.gvProduto.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.gvProduto.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.gvProduto.Location = New System.Drawing.Point(17, 130)
        Me.gvProduto.Name = "gvProduto"
        Me.gvProduto.ReadOnly = True
        Me.gvProduto.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.gvProduto.Size = New System.Drawing.Size(742, 392)
        Me.gvProduto.TabIndex = 16
        '
        'cboDivisao
        '
        Me.cboDivisao.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboDivisao.FormattingEnabled = True
        Me.cboDivisao.Location = New System.Drawing.Point(521, 53)
        Me.cboDivisao.Name = "cboDivisao"
        Me.cboDivisao.Size = New System.Drawing.Size(238, 24)
        Me.cboDivisao.TabIndex = 22
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(458, 56)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(57, 16)
        Me.Label5.TabIndex = 21
        Me.Label5.Text = "Divisão :"
        '
        'cboUnidade
        '
        Me.cboUnidade.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboUnidade.FormattingEnabled = True
        Me.cboUnidade.Location = New System.Drawing.Point(310, 54)
        Me.cboUnidade.Name = "cboUnidade"
        Me.cboUnidade.Size = New System.Drawing.Size(142, 24)
        Me.cboUnidade.TabIndex = 20
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(232, 57)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(63, 16)
        Me.Label4.TabIndex = 19
        Me.Label4.Text = "Unidade :"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(14, 57)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(47, 16)
        Me.Label3.TabIndex = 18
        Me.Label3.Text = "Valor :"
        '
        'txtValor
        '
        Me.txtValor.Location = New System.Drawing.Point(76, 54)
        Me.txtValor.Name = "txtValor"
        Me.txtValor.Size = New System.Drawing.Size(142, 23)
        Me.txtValor.TabIndex = 17
        '
        'txtDescricao
        '
        Me.txtDescricao.Location = New System.Drawing.Point(310, 25)
        Me.txtDescricao.Name = "txtDescricao"
        Me.txtDescricao.Size = New System.Drawing.Size(449, 23)
        Me.txtDescricao.TabIndex = 15
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(232, 28)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(72, 16)
        Me.Label2.TabIndex = 14
        Me.Label2.Text = "Descrição :"
        '
        'txtCodigo
        '
        Me.txtCodigo.Location = New System.Drawing.Point(76, 25)
        Me.txtCodigo.Name = "txtCodigo"
        Me.txtCodigo.Size = New System.Drawing.Size(142, 23)
        Me.txtCodigo.TabIndex = 13
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(14, 28)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(56, 16)
        Me.Label1.TabIndex = 12
        Me.Label1.Text = "Código :"
        '
        'lblCodigo
        '
        Me.lblCodigo.AutoSize = True
        Me.lblCodigo.Location = New System.Drawing.Point(16, 95)
        Me.lblCodigo.Name = "lblCodigo"
        Me.lblCodigo.Size = New System.Drawing.Size(0, 16)
        Me.lblCodigo.TabIndex = 25
        Me.lblCodigo.Visible = False
        '
        'frmCadastroProduto
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 16.0!)
        Me.ClientSize = New System.Drawing.Size(795, 595)
        Me.Name = "frmCadastroProduto"
        Me.Text = "Cadastro de Produto"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.gvProduto, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btnIncluirProduto As System.Windows.Forms.Button
    Friend WithEvents btnExcluirProduto As System.Windows.Forms.Button
    Friend WithEvents gvProduto As System.Windows.Forms.DataGridView
    Friend WithEvents cboDivisao As System.Windows.Forms.ComboBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents cboUnidade As System.Windows.Forms.ComboBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtValor As System.Windows.Forms.TextBox
    Friend WithEvents txtDescricao As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtCodigo As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents lblCodigo As System.Windows.Forms.Label
End Class
