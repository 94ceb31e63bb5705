<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmCadastroContato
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
        Me.Label8 = New System.Windows.Forms.Label
        Me.txtCODIGO_CONT = New System.Windows.Forms.TextBox
        Me.txtCODIGO_EMP = New System.Windows.Forms.TextBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.txtNome_Emp = New System.Windows.Forms.TextBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.mskTelefax_Cont = New System.Windows.Forms.MaskedTextBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.mskCelular_CONT = New System.Windows.Forms.MaskedTextBox
        Me.Label15 = New System.Windows.Forms.Label
        Me.mskTelefone_CONT = New System.Windows.Forms.MaskedTextBox
        Me.txtEmail_Cont = New System.Windows.Forms.TextBox
        Me.Label14 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.txtDepartamento_Cont = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.txtCargo_cont = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.txtNome_cont = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label8)
        Me.GroupBox1.Controls.Add(Me.txtCODIGO_CONT)
        Me.GroupBox1.Controls.Add(Me.txtCODIGO_EMP)
        Me.GroupBox1.Controls.Add(Me.Label7)
        Me.GroupBox1.Controls.Add(Me.txtNome_Emp)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.mskTelefax_Cont)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.mskCelular_CONT)
        Me.GroupBox1.Controls.Add(Me.Label15)
        Me.GroupBox1.Controls.Add(Me.mskTelefone_CONT)
        Me.GroupBox1.Controls.Add(Me.txtEmail_Cont)
        Me.GroupBox1.Controls.Add(Me.Label14)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.txtDepartamento_Cont)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.txtCargo_cont)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.txtNome_cont)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Size = New System.Drawing.Size(779, 187)
        '
        'btnGravar
        '
        Me.btnGravar.Location = New System.Drawing.Point(683, 205)
        '
        'btnSair
        '
        Me.btnSair.Location = New System.Drawing.Point(739, 205)
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(589, 63)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(56, 16)
        Me.Label8.TabIndex = 67
        Me.Label8.Text = "Código :"
        '
        'txtCODIGO_CONT
        '
        Me.txtCODIGO_CONT.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtCODIGO_CONT.Location = New System.Drawing.Point(655, 60)
        Me.txtCODIGO_CONT.Name = "txtCODIGO_CONT"
        Me.txtCODIGO_CONT.ReadOnly = True
        Me.txtCODIGO_CONT.Size = New System.Drawing.Size(109, 23)
        Me.txtCODIGO_CONT.TabIndex = 66
        '
        'txtCODIGO_EMP
        '
        Me.txtCODIGO_EMP.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtCODIGO_EMP.Location = New System.Drawing.Point(655, 31)
        Me.txtCODIGO_EMP.Name = "txtCODIGO_EMP"
        Me.txtCODIGO_EMP.ReadOnly = True
        Me.txtCODIGO_EMP.Size = New System.Drawing.Size(109, 23)
        Me.txtCODIGO_EMP.TabIndex = 65
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(628, 34)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(21, 16)
        Me.Label7.TabIndex = 64
        Me.Label7.Text = " - "
        '
        'txtNome_Emp
        '
        Me.txtNome_Emp.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtNome_Emp.Location = New System.Drawing.Point(78, 31)
        Me.txtNome_Emp.Name = "txtNome_Emp"
        Me.txtNome_Emp.ReadOnly = True
        Me.txtNome_Emp.Size = New System.Drawing.Size(544, 23)
        Me.txtNome_Emp.TabIndex = 63
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(10, 34)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(67, 16)
        Me.Label6.TabIndex = 62
        Me.Label6.Text = "Empresa :"
        '
        'mskTelefax_Cont
        '
        Me.mskTelefax_Cont.Location = New System.Drawing.Point(655, 147)
        Me.mskTelefax_Cont.Mask = "(000)0000-0000"
        Me.mskTelefax_Cont.Name = "mskTelefax_Cont"
        Me.mskTelefax_Cont.Size = New System.Drawing.Size(109, 23)
        Me.mskTelefax_Cont.TabIndex = 61
        Me.mskTelefax_Cont.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.mskTelefax_Cont.TextMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(587, 150)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(59, 16)
        Me.Label5.TabIndex = 60
        Me.Label5.Text = "Telefax :"
        '
        'mskCelular_CONT
        '
        Me.mskCelular_CONT.Location = New System.Drawing.Point(394, 147)
        Me.mskCelular_CONT.Mask = "(000)0000-0000"
        Me.mskCelular_CONT.Name = "mskCelular_CONT"
        Me.mskCelular_CONT.Size = New System.Drawing.Size(109, 23)
        Me.mskCelular_CONT.TabIndex = 58
        Me.mskCelular_CONT.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.mskCelular_CONT.TextMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(326, 150)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(57, 16)
        Me.Label15.TabIndex = 57
        Me.Label15.Text = "Celular :"
        '
        'mskTelefone_CONT
        '
        Me.mskTelefone_CONT.Location = New System.Drawing.Point(78, 147)
        Me.mskTelefone_CONT.Mask = "(000)0000-0000"
        Me.mskTelefone_CONT.Name = "mskTelefone_CONT"
        Me.mskTelefone_CONT.Size = New System.Drawing.Size(109, 23)
        Me.mskTelefone_CONT.TabIndex = 59
        Me.mskTelefone_CONT.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.mskTelefone_CONT.TextMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        '
        'txtEmail_Cont
        '
        Me.txtEmail_Cont.Location = New System.Drawing.Point(78, 118)
        Me.txtEmail_Cont.Name = "txtEmail_Cont"
        Me.txtEmail_Cont.Size = New System.Drawing.Size(686, 23)
        Me.txtEmail_Cont.TabIndex = 55
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(10, 150)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(67, 16)
        Me.Label14.TabIndex = 56
        Me.Label14.Text = "Telefone :"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(10, 121)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(48, 16)
        Me.Label4.TabIndex = 54
        Me.Label4.Text = "Email :"
        '
        'txtDepartamento_Cont
        '
        Me.txtDepartamento_Cont.Location = New System.Drawing.Point(509, 89)
        Me.txtDepartamento_Cont.Name = "txtDepartamento_Cont"
        Me.txtDepartamento_Cont.Size = New System.Drawing.Size(255, 23)
        Me.txtDepartamento_Cont.TabIndex = 53
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(397, 92)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(98, 16)
        Me.Label3.TabIndex = 52
        Me.Label3.Text = "Departamento :"
        '
        'txtCargo_cont
        '
        Me.txtCargo_cont.Location = New System.Drawing.Point(78, 89)
        Me.txtCargo_cont.Name = "txtCargo_cont"
        Me.txtCargo_cont.Size = New System.Drawing.Size(313, 23)
        Me.txtCargo_cont.TabIndex = 51
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(10, 92)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(51, 16)
        Me.Label2.TabIndex = 50
        Me.Label2.Text = "Cargo :"
        '
        'txtNome_cont
        '
        Me.txtNome_cont.Location = New System.Drawing.Point(78, 60)
        Me.txtNome_cont.Name = "txtNome_cont"
        Me.txtNome_cont.Size = New System.Drawing.Size(505, 23)
        Me.txtNome_cont.TabIndex = 49
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(10, 63)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(50, 16)
        Me.Label1.TabIndex = 48
        Me.Label1.Text = "Nome :"
        '
        'frmCadastroContato
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 16.0!)
        Me.ClientSize = New System.Drawing.Size(803, 250)
        Me.Name = "frmCadastroContato"
        Me.Text = "Cadastro de Contato"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents txtCODIGO_CONT As System.Windows.Forms.TextBox
    Friend WithEvents txtCODIGO_EMP As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents txtNome_Emp As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents mskTelefax_Cont As System.Windows.Forms.MaskedTextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents mskCelular_CONT As System.Windows.Forms.MaskedTextBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents mskTelefone_CONT As System.Windows.Forms.MaskedTextBox
    Friend WithEvents txtEmail_Cont As System.Windows.Forms.TextBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txtDepartamento_Cont As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtCargo_cont As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtNome_cont As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
End Class
