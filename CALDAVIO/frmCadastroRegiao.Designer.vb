<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmCadastroRegiao
    Inherits frmCadastro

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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmCadastroRegiao))
        Me.btnLimpar = New System.Windows.Forms.Button
        Me.gvRegiao = New System.Windows.Forms.DataGridView
        Me.txtDescricao = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.btnIncluirRegiao = New System.Windows.Forms.Button
        Me.btnExcluirRegiao = New System.Windows.Forms.Button
        Me.lblCodigo = New System.Windows.Forms.Label
        Me.GroupBox1.SuspendLayout()
        CType(Me.gvRegiao, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.btnIncluirRegiao)
        Me.GroupBox1.Controls.Add(Me.btnExcluirRegiao)
        Me.GroupBox1.Controls.Add(Me.btnLimpar)
        Me.GroupBox1.Controls.Add(Me.lblCodigo)
        Me.GroupBox1.Controls.Add(Me.gvRegiao)
        Me.GroupBox1.Controls.Add(Me.txtDescricao)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Size = New System.Drawing.Size(628, 378)
        '
        'btnGravar
        '
        Me.btnGravar.Location = New System.Drawing.Point(532, 396)
        '
        'btnSair
        '
        Me.btnSair.Location = New System.Drawing.Point(588, 396)
        '
        'btnLimpar
        '
        Me.btnLimpar.Image = CType(resources.GetObject("btnLimpar.Image"), System.Drawing.Image)
        Me.btnLimpar.Location = New System.Drawing.Point(447, 53)
        Me.btnLimpar.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnLimpar.Name = "btnLimpar"
        Me.btnLimpar.Size = New System.Drawing.Size(52, 41)
        Me.btnLimpar.TabIndex = 16
        Me.btnLimpar.UseVisualStyleBackColor = True
        '
        'gvRegiao
        '
        Me.gvRegiao.AllowUserToAddRows = False
        Me.gvRegiao.AllowUserToDeleteRows = False
        Me.gvRegiao.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.gvRegiao.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.gvRegiao.Location = New System.Drawing.Point(17, 102)
        Me.gvRegiao.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.gvRegiao.Name = "gvRegiao"
        Me.gvRegiao.ReadOnly = True
        Me.gvRegiao.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.gvRegiao.Size = New System.Drawing.Size(598, 264)
        Me.gvRegiao.TabIndex = 15
        '
        'txtDescricao
        '
        Me.txtDescricao.Location = New System.Drawing.Point(92, 22)
        Me.txtDescricao.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtDescricao.Name = "txtDescricao"
        Me.txtDescricao.Size = New System.Drawing.Size(523, 23)
        Me.txtDescricao.TabIndex = 14
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(14, 25)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(72, 16)
        Me.Label2.TabIndex = 13
        Me.Label2.Text = "Descrição :"
        '
        'btnIncluirRegiao
        '
        Me.btnIncluirRegiao.Image = CType(resources.GetObject("btnIncluirRegiao.Image"), System.Drawing.Image)
        Me.btnIncluirRegiao.Location = New System.Drawing.Point(505, 53)
        Me.btnIncluirRegiao.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnIncluirRegiao.Name = "btnIncluirRegiao"
        Me.btnIncluirRegiao.Size = New System.Drawing.Size(52, 41)
        Me.btnIncluirRegiao.TabIndex = 18
        Me.btnIncluirRegiao.UseVisualStyleBackColor = True
        '
        'btnExcluirRegiao
        '
        Me.btnExcluirRegiao.Image = CType(resources.GetObject("btnExcluirRegiao.Image"), System.Drawing.Image)
        Me.btnExcluirRegiao.Location = New System.Drawing.Point(563, 53)
        Me.btnExcluirRegiao.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnExcluirRegiao.Name = "btnExcluirRegiao"
        Me.btnExcluirRegiao.Size = New System.Drawing.Size(52, 41)
        Me.btnExcluirRegiao.TabIndex = 17
        Me.btnExcluirRegiao.UseVisualStyleBackColor = True
        '
        'lblCodigo
        '
        Me.lblCodigo.AutoSize = True
        Me.lblCodigo.Location = New System.Drawing.Point(14, 53)
        Me.lblCodigo.Name = "lblCodigo"
        Me.lblCodigo.Size = New System.Drawing.Size(0, 16)
        Me.lblCodigo.TabIndex = 3
        Me.lblCodigo.Visible = False
        '
        'frmCadastroRegiao
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 16.0!)
        Me.ClientSize = New System.Drawing.Size(652, 441)
        Me.Name = "frmCadastroRegiao"
        Me.Text = "Cadastro de Região"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.gvRegiao, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btnLimpar As System.Windows.Forms.Button
    Friend WithEvents gvRegiao As System.Windows.Forms.DataGridView
    Friend WithEvents txtDescricao As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents btnIncluirRegiao As System.Windows.Forms.Button
    Friend WithEvents btnExcluirRegiao As System.Windows.Forms.Button
    Friend WithEvents lblCodigo As System.Windows.Forms.Label

End Class
