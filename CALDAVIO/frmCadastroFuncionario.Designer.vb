<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmCadastroFuncionario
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
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmCadastroFuncionario))
        Me.txtCodigo_FUNC = New System.Windows.Forms.TextBox
        Me.Label17 = New System.Windows.Forms.Label
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.Label16 = New System.Windows.Forms.Label
        Me.txtEMAIL_FUNC = New System.Windows.Forms.TextBox
        Me.mskCELULAR_FUNC = New System.Windows.Forms.MaskedTextBox
        Me.Label15 = New System.Windows.Forms.Label
        Me.mskTELEFAX_FUNC = New System.Windows.Forms.MaskedTextBox
        Me.mskTELEFONE_FUNC = New System.Windows.Forms.MaskedTextBox
        Me.Label14 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.picCPFInvalido = New System.Windows.Forms.PictureBox
        Me.picCPFValido = New System.Windows.Forms.PictureBox
        Me.txtCPF_FUNC = New System.Windows.Forms.TextBox
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.txtDOC1_FUNC = New System.Windows.Forms.TextBox
        Me.txtDOC2_FUNC = New System.Windows.Forms.TextBox
        Me.Label9 = New System.Windows.Forms.Label
        Me.txtRG_FUNC = New System.Windows.Forms.TextBox
        Me.Label10 = New System.Windows.Forms.Label
        Me.txtESTADO_FUNC = New System.Windows.Forms.TextBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.txtCIDADE_FUNC = New System.Windows.Forms.TextBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.mskCEP_FUNC = New System.Windows.Forms.MaskedTextBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.txtBAIRRO_FUNC = New System.Windows.Forms.TextBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.txtCOMPLEMENTO_FUNC = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.txtENDERECO_FUNC = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.txtNOME_FUNC = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.ErrError = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.txtNUMERO_FUNC = New System.Windows.Forms.TextBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        CType(Me.picCPFInvalido, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picCPFValido, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ErrError, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.txtCodigo_FUNC)
        Me.GroupBox1.Controls.Add(Me.Label17)
        Me.GroupBox1.Controls.Add(Me.GroupBox3)
        Me.GroupBox1.Controls.Add(Me.GroupBox2)
        Me.GroupBox1.Controls.Add(Me.txtESTADO_FUNC)
        Me.GroupBox1.Controls.Add(Me.Label7)
        Me.GroupBox1.Controls.Add(Me.txtCIDADE_FUNC)
        Me.GroupBox1.Controls.Add(Me.Label8)
        Me.GroupBox1.Controls.Add(Me.mskCEP_FUNC)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.txtBAIRRO_FUNC)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.txtNUMERO_FUNC)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.txtCOMPLEMENTO_FUNC)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.txtENDERECO_FUNC)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.txtNOME_FUNC)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Size = New System.Drawing.Size(775, 328)
        '
        'btnGravar
        '
        Me.btnGravar.Location = New System.Drawing.Point(679, 346)
        '
        'btnSair
        '
        Me.btnSair.Location = New System.Drawing.Point(735, 346)
        '
        'txtCodigo_FUNC
        '
        Me.txtCodigo_FUNC.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtCodigo_FUNC.Location = New System.Drawing.Point(672, 29)
        Me.txtCodigo_FUNC.Name = "txtCodigo_FUNC"
        Me.txtCodigo_FUNC.ReadOnly = True
        Me.txtCodigo_FUNC.Size = New System.Drawing.Size(83, 23)
        Me.txtCodigo_FUNC.TabIndex = 31
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(609, 32)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(56, 16)
        Me.Label17.TabIndex = 48
        Me.Label17.Text = "Código :"
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.Label16)
        Me.GroupBox3.Controls.Add(Me.txtEMAIL_FUNC)
        Me.GroupBox3.Controls.Add(Me.mskCELULAR_FUNC)
        Me.GroupBox3.Controls.Add(Me.Label15)
        Me.GroupBox3.Controls.Add(Me.mskTELEFAX_FUNC)
        Me.GroupBox3.Controls.Add(Me.mskTELEFONE_FUNC)
        Me.GroupBox3.Controls.Add(Me.Label14)
        Me.GroupBox3.Controls.Add(Me.Label11)
        Me.GroupBox3.Location = New System.Drawing.Point(352, 154)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(416, 164)
        Me.GroupBox3.TabIndex = 47
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Contatos"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(16, 90)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(48, 16)
        Me.Label16.TabIndex = 34
        Me.Label16.Text = "Email :"
        '
        'txtEMAIL_FUNC
        '
        Me.txtEMAIL_FUNC.Location = New System.Drawing.Point(92, 87)
        Me.txtEMAIL_FUNC.Name = "txtEMAIL_FUNC"
        Me.txtEMAIL_FUNC.Size = New System.Drawing.Size(303, 23)
        Me.txtEMAIL_FUNC.TabIndex = 17
        '
        'mskCELULAR_FUNC
        '
        Me.mskCELULAR_FUNC.Location = New System.Drawing.Point(92, 58)
        Me.mskCELULAR_FUNC.Mask = "(000) 0000-0000"
        Me.mskCELULAR_FUNC.Name = "mskCELULAR_FUNC"
        Me.mskCELULAR_FUNC.Size = New System.Drawing.Size(101, 23)
        Me.mskCELULAR_FUNC.TabIndex = 16
        Me.mskCELULAR_FUNC.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.mskCELULAR_FUNC.TextMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(16, 64)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(57, 16)
        Me.Label15.TabIndex = 31
        Me.Label15.Text = "Celular :"
        '
        'mskTELEFAX_FUNC
        '
        Me.mskTELEFAX_FUNC.Location = New System.Drawing.Point(294, 29)
        Me.mskTELEFAX_FUNC.Mask = "(000) 0000-0000"
        Me.mskTELEFAX_FUNC.Name = "mskTELEFAX_FUNC"
        Me.mskTELEFAX_FUNC.Size = New System.Drawing.Size(101, 23)
        Me.mskTELEFAX_FUNC.TabIndex = 15
        Me.mskTELEFAX_FUNC.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.mskTELEFAX_FUNC.TextMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        '
        'mskTELEFONE_FUNC
        '
        Me.mskTELEFONE_FUNC.Location = New System.Drawing.Point(92, 29)
        Me.mskTELEFONE_FUNC.Mask = "(000) 0000-0000"
        Me.mskTELEFONE_FUNC.Name = "mskTELEFONE_FUNC"
        Me.mskTELEFONE_FUNC.Size = New System.Drawing.Size(101, 23)
        Me.mskTELEFONE_FUNC.TabIndex = 14
        Me.mskTELEFONE_FUNC.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.mskTELEFONE_FUNC.TextMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(226, 32)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(59, 16)
        Me.Label14.TabIndex = 28
        Me.Label14.Text = "Telefax :"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(16, 32)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(67, 16)
        Me.Label11.TabIndex = 26
        Me.Label11.Text = "Telefone :"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.picCPFInvalido)
        Me.GroupBox2.Controls.Add(Me.picCPFValido)
        Me.GroupBox2.Controls.Add(Me.txtCPF_FUNC)
        Me.GroupBox2.Controls.Add(Me.Label12)
        Me.GroupBox2.Controls.Add(Me.Label13)
        Me.GroupBox2.Controls.Add(Me.txtDOC1_FUNC)
        Me.GroupBox2.Controls.Add(Me.txtDOC2_FUNC)
        Me.GroupBox2.Controls.Add(Me.Label9)
        Me.GroupBox2.Controls.Add(Me.txtRG_FUNC)
        Me.GroupBox2.Controls.Add(Me.Label10)
        Me.GroupBox2.Location = New System.Drawing.Point(8, 154)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(338, 164)
        Me.GroupBox2.TabIndex = 46
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Documentos"
        '
        'picCPFInvalido
        '
        Me.picCPFInvalido.Image = CType(resources.GetObject("picCPFInvalido.Image"), System.Drawing.Image)
        Me.picCPFInvalido.Location = New System.Drawing.Point(292, 57)
        Me.picCPFInvalido.Name = "picCPFInvalido"
        Me.picCPFInvalido.Size = New System.Drawing.Size(26, 27)
        Me.picCPFInvalido.TabIndex = 33
        Me.picCPFInvalido.TabStop = False
        Me.picCPFInvalido.Visible = False
        '
        'picCPFValido
        '
        Me.picCPFValido.Image = CType(resources.GetObject("picCPFValido.Image"), System.Drawing.Image)
        Me.picCPFValido.Location = New System.Drawing.Point(292, 57)
        Me.picCPFValido.Name = "picCPFValido"
        Me.picCPFValido.Size = New System.Drawing.Size(26, 27)
        Me.picCPFValido.TabIndex = 32
        Me.picCPFValido.TabStop = False
        Me.picCPFValido.Visible = False
        '
        'txtCPF_FUNC
        '
        Me.txtCPF_FUNC.Location = New System.Drawing.Point(110, 58)
        Me.txtCPF_FUNC.MaxLength = 14
        Me.txtCPF_FUNC.Name = "txtCPF_FUNC"
        Me.txtCPF_FUNC.Size = New System.Drawing.Size(177, 23)
        Me.txtCPF_FUNC.TabIndex = 11
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(6, 119)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(49, 16)
        Me.Label12.TabIndex = 30
        Me.Label12.Text = "Doc.2 :"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(6, 90)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(53, 16)
        Me.Label13.TabIndex = 28
        Me.Label13.Text = "Doc. 1 :"
        '
        'txtDOC1_FUNC
        '
        Me.txtDOC1_FUNC.Location = New System.Drawing.Point(110, 87)
        Me.txtDOC1_FUNC.MaxLength = 20
        Me.txtDOC1_FUNC.Name = "txtDOC1_FUNC"
        Me.txtDOC1_FUNC.Size = New System.Drawing.Size(177, 23)
        Me.txtDOC1_FUNC.TabIndex = 12
        '
        'txtDOC2_FUNC
        '
        Me.txtDOC2_FUNC.Location = New System.Drawing.Point(110, 116)
        Me.txtDOC2_FUNC.MaxLength = 20
        Me.txtDOC2_FUNC.Name = "txtDOC2_FUNC"
        Me.txtDOC2_FUNC.Size = New System.Drawing.Size(177, 23)
        Me.txtDOC2_FUNC.TabIndex = 13
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(6, 32)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(33, 16)
        Me.Label9.TabIndex = 19
        Me.Label9.Text = "RG :"
        '
        'txtRG_FUNC
        '
        Me.txtRG_FUNC.Location = New System.Drawing.Point(110, 29)
        Me.txtRG_FUNC.MaxLength = 15
        Me.txtRG_FUNC.Name = "txtRG_FUNC"
        Me.txtRG_FUNC.Size = New System.Drawing.Size(177, 23)
        Me.txtRG_FUNC.TabIndex = 10
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(6, 61)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(39, 16)
        Me.Label10.TabIndex = 21
        Me.Label10.Text = "CPF :"
        '
        'txtESTADO_FUNC
        '
        Me.txtESTADO_FUNC.Location = New System.Drawing.Point(610, 113)
        Me.txtESTADO_FUNC.MaxLength = 255
        Me.txtESTADO_FUNC.Name = "txtESTADO_FUNC"
        Me.txtESTADO_FUNC.Size = New System.Drawing.Size(145, 23)
        Me.txtESTADO_FUNC.TabIndex = 41
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(550, 116)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(55, 16)
        Me.Label7.TabIndex = 45
        Me.Label7.Text = "Estado :"
        '
        'txtCIDADE_FUNC
        '
        Me.txtCIDADE_FUNC.Location = New System.Drawing.Point(118, 113)
        Me.txtCIDADE_FUNC.MaxLength = 255
        Me.txtCIDADE_FUNC.Name = "txtCIDADE_FUNC"
        Me.txtCIDADE_FUNC.Size = New System.Drawing.Size(426, 23)
        Me.txtCIDADE_FUNC.TabIndex = 39
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(19, 116)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(56, 16)
        Me.Label8.TabIndex = 44
        Me.Label8.Text = "Cidade :"
        '
        'mskCEP_FUNC
        '
        Me.mskCEP_FUNC.Location = New System.Drawing.Point(672, 87)
        Me.mskCEP_FUNC.Mask = "00000-000"
        Me.mskCEP_FUNC.Name = "mskCEP_FUNC"
        Me.mskCEP_FUNC.Size = New System.Drawing.Size(83, 23)
        Me.mskCEP_FUNC.TabIndex = 38
        Me.mskCEP_FUNC.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.mskCEP_FUNC.TextMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(607, 90)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(39, 16)
        Me.Label6.TabIndex = 43
        Me.Label6.Text = "Cep :"
        '
        'txtBAIRRO_FUNC
        '
        Me.txtBAIRRO_FUNC.Location = New System.Drawing.Point(393, 84)
        Me.txtBAIRRO_FUNC.MaxLength = 255
        Me.txtBAIRRO_FUNC.Name = "txtBAIRRO_FUNC"
        Me.txtBAIRRO_FUNC.Size = New System.Drawing.Size(194, 23)
        Me.txtBAIRRO_FUNC.TabIndex = 36
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(333, 87)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(51, 16)
        Me.Label5.TabIndex = 42
        Me.Label5.Text = "Bairro :"
        '
        'txtCOMPLEMENTO_FUNC
        '
        Me.txtCOMPLEMENTO_FUNC.Location = New System.Drawing.Point(118, 84)
        Me.txtCOMPLEMENTO_FUNC.MaxLength = 255
        Me.txtCOMPLEMENTO_FUNC.Name = "txtCOMPLEMENTO_FUNC"
        Me.txtCOMPLEMENTO_FUNC.Size = New System.Drawing.Size(195, 23)
        Me.txtCOMPLEMENTO_FUNC.TabIndex = 34
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(19, 87)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(96, 16)
        Me.Label3.TabIndex = 37
        Me.Label3.Text = "Complemento :"
        '
        'txtENDERECO_FUNC
        '
        Me.txtENDERECO_FUNC.Location = New System.Drawing.Point(118, 55)
        Me.txtENDERECO_FUNC.MaxLength = 255
        Me.txtENDERECO_FUNC.Name = "txtENDERECO_FUNC"
        Me.txtENDERECO_FUNC.Size = New System.Drawing.Size(469, 23)
        Me.txtENDERECO_FUNC.TabIndex = 32
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(19, 58)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(70, 16)
        Me.Label2.TabIndex = 35
        Me.Label2.Text = "Endereço :"
        '
        'txtNOME_FUNC
        '
        Me.txtNOME_FUNC.Location = New System.Drawing.Point(118, 26)
        Me.txtNOME_FUNC.MaxLength = 255
        Me.txtNOME_FUNC.Name = "txtNOME_FUNC"
        Me.txtNOME_FUNC.Size = New System.Drawing.Size(469, 23)
        Me.txtNOME_FUNC.TabIndex = 29
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(19, 29)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(50, 16)
        Me.Label1.TabIndex = 30
        Me.Label1.Text = "Nome :"
        '
        'ErrError
        '
        Me.ErrError.ContainerControl = Me
        '
        'txtNUMERO_FUNC
        '
        Me.txtNUMERO_FUNC.Location = New System.Drawing.Point(672, 55)
        Me.txtNUMERO_FUNC.MaxLength = 10
        Me.txtNUMERO_FUNC.Name = "txtNUMERO_FUNC"
        Me.txtNUMERO_FUNC.Size = New System.Drawing.Size(83, 23)
        Me.txtNUMERO_FUNC.TabIndex = 33
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(609, 58)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(62, 16)
        Me.Label4.TabIndex = 40
        Me.Label4.Text = "Número :"
        '
        'frmCadastroFuncionario
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 16.0!)
        Me.ClientSize = New System.Drawing.Size(799, 391)
        Me.Name = "frmCadastroFuncionario"
        Me.Text = "Cadastro de Funcionário"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        CType(Me.picCPFInvalido, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picCPFValido, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ErrError, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents txtCodigo_FUNC As System.Windows.Forms.TextBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents txtEMAIL_FUNC As System.Windows.Forms.TextBox
    Friend WithEvents mskCELULAR_FUNC As System.Windows.Forms.MaskedTextBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents mskTELEFAX_FUNC As System.Windows.Forms.MaskedTextBox
    Friend WithEvents mskTELEFONE_FUNC As System.Windows.Forms.MaskedTextBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents picCPFInvalido As System.Windows.Forms.PictureBox
    Friend WithEvents picCPFValido As System.Windows.Forms.PictureBox
    Friend WithEvents txtCPF_FUNC As System.Windows.Forms.TextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents txtDOC1_FUNC As System.Windows.Forms.TextBox
    Friend WithEvents txtDOC2_FUNC As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents txtRG_FUNC As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents txtESTADO_FUNC As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents txtCIDADE_FUNC As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents mskCEP_FUNC As System.Windows.Forms.MaskedTextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents txtBAIRRO_FUNC As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txtCOMPLEMENTO_FUNC As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtENDERECO_FUNC As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtNOME_FUNC As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents ErrError As System.Windows.Forms.ErrorProvider
    Friend WithEvents txtNUMERO_FUNC As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label

End Class
