Imports System.Text
Imports System.IO
Public Class frmCliente
    Inherits frmCadastro

    ''' <summary>
    ''' Saves the client setup only when the client name, user, password and confirmation are all
    ''' filled in and the two passwords match. Each failed check shows a message and puts focus on
    ''' the offending field. On success it opens the login form whatever happened with the file.
    ''' </summary>
    Private Sub btnGravar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGravar.Click
        Dim strConfig As New StringBuilder

        ' The checks run in order: client, user, password, confirmation, then matching. Only the
        ' first failing one is reported.
        If Not String.IsNullOrEmpty(txtCliente.Text) Then
            If Not String.IsNullOrEmpty(txtUsuario.Text) Then
                If Not String.IsNullOrEmpty(txtSenha.Text) Then
                    If Not String.IsNullOrEmpty(txtConfirmaSenha.Text) Then

                        If txtSenha.Text = txtConfirmaSenha.Text Then

                            ' The path drops a "\bin\Debug" segment so that a run from the debug
                            ' output folder uses the project folder; elsewhere it is the
                            ' application folder. If config.txt already exists, nothing is
                            ' written, no employee is inserted, and flow goes straight to the
                            ' login form.
                            If Not IO.File.Exists(My.Application.Info.DirectoryPath.Replace("\bin\Debug", "") & "\config.txt") Then

                                ' Creating and immediately closing the file releases its handle,
                                ' so the StreamWriter opened later can reopen the same path; that
                                ' writer overwrites the empty file.
                                Dim sw As StreamWriter = IO.File.CreateText(My.Application.Info.DirectoryPath.Replace("\bin\Debug", "") & "\config.txt")

                                sw.Close()
                                ' Each field is appended as a bracketed label, a colon, the value
                                ' and a newline. The same value is copied into a variable used
                                ' outside this form. Optional fields may be empty and are still
                                ' written.
                                strConfig.Append("[Cliente]:" & txtCliente.Text.ToString & vbNewLine)
                                strEmpresaCliente = txtCliente.Text
                                strConfig.Append("[Endereco]     :" & txtEndereco.Text & vbNewLine)
                                strEnderecoCliente = txtEndereco.Text
                                strConfig.Append("[Numero]       :" & txtNumero.Text & vbNewLine)
                                strNumeroCliente = txtNumero.Text
                                strConfig.Append("[Complemento]  :" & txtComplemento.Text & vbNewLine)
                                strComplementoCliente = txtComplemento.Text
                                strConfig.Append("[Bairro]       :" & txtBairro.Text & vbNewLine)
                                strBairroCliente = txtBairro.Text
                                strConfig.Append("[Cep]          :" & mskCep.Text & vbNewLine)
                                strCEPCliente = mskCep.Text
                                strConfig.Append("[Cidade]       :" & txtCidade.Text & vbNewLine)
                                strCidadeCliente = txtCidade.Text
                                strConfig.Append("[Estado]       :" & txtEstado.Text & vbNewLine)
                                StrEstadoCliente = txtEstado.Text
                                strConfig.Append("[CNPJ]         :" & mskCNPJ.Text & vbNewLine)
                                strCNPJCliente = mskCNPJ.Text
                                strConfig.Append("[IE]           :" & txtIE.Text & vbNewLine)
                                strIECliente = txtIE.Text
                                strConfig.Append("[IM]           :" & txtIM.Text & vbNewLine)
                                strIMCliente = txtIM.Text
                                strConfig.Append("[Contato]      :" & txtContato.Text & vbNewLine)
                                ' The contact name goes into strNomeUser, not a client-specific
                                ' variable.
                                strNomeUser = txtContato.Text
                                strConfig.Append("[Email]        :" & txtEmail.Text & vbNewLine)
                                strEmailCliente = txtEmail.Text
                                strConfig.Append("[Telefone]     :" & mskTelefone.Text & vbNewLine)
                                strTelefoneCliente = mskTelefone.Text
                                strConfig.Append("[Celular]      :" & mskCelular.Text & vbNewLine)
                                strCelularCliente = mskCelular.Text
                                strConfig.Append("[Usuario]      :" & txtUsuario.Text & vbNewLine)
                                strUserCliente = txtUsuario.Text
                                ' The file stores ResumoSenha's result for both password fields,
                                ' while the variables below keep the raw text.
                                strConfig.Append("[Senha]        :" & ResumoSenha(txtSenha.Text) & vbNewLine)
                                strSenhaCliente = txtSenha.Text
                                strConfig.Append("[ConfirmaSenha]:" & ResumoSenha(txtConfirmaSenha.Text) & vbNewLine)
                                strConfirmaSenhaCliente = txtConfirmaSenha.Text
                                Dim sw1 As New StreamWriter(My.Application.Info.DirectoryPath.Replace("\bin\Debug", "") & "\config.txt")
                                ' WriteLine on the StringBuilder writes its text plus one more
                                ' line break. The file therefore ends with an empty line after the
                                ' last entry.
                                sw1.WriteLine(strConfig)
                                sw1.Close()
                                ' Adds the contact as an employee, using the same user name and
                                ' password as the config file, with position code 4. This happens
                                ' only on the first setup, since it sits inside the file-missing
                                ' branch.
                                With New clsFuncionario
                                    .CODIGO_CARGO = 4
                                    .NOME_FUNC = txtContato.Text
                                    .USER_FUNC = txtUsuario.Text
                                    .PASSWORD_FUNC = txtSenha.Text
                                    .InsertFUNCIONARIO()
                                End With
                            End If
                            ' The login form is shown and pre-filled with the chosen user name.
                            frmLogin.Show()
                            If txtUsuario.Text <> "" Then
                                frmLogin.txtUsuario.Text = txtUsuario.Text
                            End If
                            ' The setup form is hidden rather than closed, so its instance and
                            ' field values stay alive after login opens.
                            Me.Hide()
                        Else
                            MessageBox.Show("Senhas não conferem Digite Novamente")
                            txtSenha.Focus()
                        End If
                    Else
                        MessageBox.Show("Confirme a senha digitada")
                        txtConfirmaSenha.Focus()
                    End If
                Else
                    MessageBox.Show("Digite uma Senha")
                    txtSenha.Focus()
                End If
            Else
                MessageBox.Show("Defina um Usuário")
                txtUsuario.Focus()
            End If
        Else
            MessageBox.Show("Informe o nome do Cliente / Empresa")
            txtCliente.Focus()
        End If

    End Sub

    ''' <summary>
    ''' Closes only this form and does not save anything that was typed.
    ''' </summary>
    Private Sub btnSair_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSair.Click
        Me.Close()
    End Sub
End Class
