<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmCadastroDivisao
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmCadastroDivisao))
        Me.btnIncluirDivisao = New System.Windows.Forms.Button()
        Me.btnExcluirDivisao = New System.Windows.Forms.Button()
        Me.btnLimpar = New System.Windows.Forms.Button()
        Me.lblCodigo = New System.Windows.Forms.Label()
        Me.gvDivisao = New System.Windows.Forms.DataGridView()
        Me.txtDescricao = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.GroupBox1.SuspendLayout()
        CType(Me.gvDivisao, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.btnIncluirDivisao)
        Me.GroupBox1.Controls.Add(Me.btnExcluirDivisao)
        Me.GroupBox1.Controls.Add(Me.btnLimpar)
        Me.GroupBox1.Controls.Add(Me.lblCodigo)
        Me.GroupBox1.Controls.Add(Me.gvDivisao)
        Me.GroupBox1.Controls.Add(Me.txtDescricao)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Size = New System.Drawing.Size(629, 377)
        '
        'btnGravar
        '
        Me.btnGravar.Location = New System.Drawing.Point(533, 395)
        '
        'btnSair
        '
        Me.btnSair.Location = New System.Drawing.Point(589, 395)
        '
        'btnIncluirDivisao
        '
        Me.btnIncluirDivisao.Image = CType(resources.GetObject("btnIncluirDivisao.Image"), System.Drawing.Image)
        Me.btnIncluirDivisao.Location = New System.Drawing.Point(502, 54)
        Me.btnIncluirDivisao.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnIncluirDivisao.Name = "btnIncluirDivisao"
        Me.btnIncluirDivisao.Size = New System.Drawing.Size(52, 41)
        Me.btnIncluirDivisao.TabIndex = 25
        Me.btnIncluirDivisao.UseVisualStyleBackColor = True
        '
        'btnExcluirDivisao
        '
        Me.btnExcluirDivisao.Image = CType(resources.GetObject("btnExcluirDivisao.Image"), System.Drawing.Image)
        Me.btnExcluirDivisao.Location = New System.Drawing.Point(560, 54)
        Me.btnExcluirDivisao.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnExcluirDivisao.Name = "btnExcluirDivisao"
        Me.btnExcluirDivisao.Size = New System.Drawing.Size(52, 41)
        Me.btnExcluirDivisao.TabIndex = 24
        Me.btnExcluirDivisao.UseVisualStyleBackColor = True
        '
        'btnLimpar
        '
        Me.btnLimpar.Image = CType(resources.GetObject("btnLimpar.Image"), System.Drawing.Image)
        Me.btnLimpar.Location = New System.Drawing.Point(444, 54)
        Me.btnLimpar.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnLimpar.Name = "btnLimpar"
        Me.btnLimpar.Size = New System.Drawing.Size(52, 41)
        Me.btnLimpar.TabIndex = 23
        Me.btnLimpar.UseVisualStyleBackColor = True
        '
        'lblCodigo
        '
        Me.lblCodigo.AutoSize = True
        Me.lblCodigo.Location = New System.Drawing.Point(11, 54)
        Me.lblCodigo.Name = "lblCodigo"
        Me.lblCodigo.Size = New System.Drawing.Size(0, 16)
        Me.lblCodigo.TabIndex = 19
        Me.lblCodigo.Visible = False
        '
        'gvDivisao
        '
        Me.gvDivisao.AllowUserToAddRows = False
        Me.gvDivisao.AllowUserToDeleteRows = False
        Me.gvDivisao.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.gvDivisao.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.gvDivisao.Location = New System.Drawing.Point(14, 103)
        Me.gvDivisao.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.gvDivisao.Name = "gvDivisao"
        Me.gvDivisao.ReadOnly = True
        Me.gvDivisao.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.gvDivisao.Size = New System.Drawing.Size(598, 264)
        Me.gvDivisao.TabIndex = 22
        '
        'txtDescricao
        '
        Me.txtDescricao.Location = New System.Drawing.Point(89, 23)
        Me.txtDescricao.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtDescricao.Name = "txtDescricao"
        Me.txtDescricao.Size = New System.Drawing.Size(523, 23)
        Me.txtDescricao.TabIndex = 21
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(11, 26)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(72, 16)
        Me.Label2.TabIndex = 20
        Me.Label2.Text = "Descrição :"
        '
        'frmCadastroDivisao
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 16.0!)
        Me.ClientSize = New System.Drawing.Size(653, 440)
        Me.Name = "frmCadastroDivisao"
        Me.Text = "Cadastro de Divisão"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.gvDivisao, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btnIncluirDivisao As System.Windows.Forms.Button
    Friend WithEvents btnExcluirDivisao As System.Windows.Forms.Button
    Friend WithEvents btnLimpar As System.Windows.Forms.Button
    Friend WithEvents lblCodigo As System.Windows.Forms.Label
    Friend WithEvents gvDivisao As System.Windows.Forms.DataGridView
    Friend WithEvents txtDescricao As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
End Class
