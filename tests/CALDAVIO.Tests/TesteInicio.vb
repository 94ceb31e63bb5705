Imports System.IO

''' <summary>
''' A primeira tela, o cadastro do cliente, o login e a janela principal.
''' </summary>
Public Class TesteInicio

    <Fact>
    Public Sub Inicio_SemConfig_MostraCadastroDeCliente_ComConfig_MostraLogin()
        ' With no config file, TelaInicial returns the client registration; with any config
        ' present it returns the login.
        File.Delete(mdlConfiguracao.ArquivoConfig())
        Dim primeira As Form = mdlConfiguracao.TelaInicial()
        Assert.IsType(Of frmCliente)(primeira)
        Assert.Equal("Cadastro de Cliente", primeira.Text)
        File.WriteAllText(mdlConfiguracao.ArquivoConfig(), "[Cliente]:X")
        Try
            Assert.IsType(Of frmLogin)(mdlConfiguracao.TelaInicial())
        Finally
            ' The file is removed even when the assert fails, so other tests start without a
            ' config.
            File.Delete(mdlConfiguracao.ArquivoConfig())
        End Try
    End Sub

    <Fact>
    Public Sub Cliente_CamposObrigatoriosNaOrdem_ESenhasDiferentes()
        File.Delete(mdlConfiguracao.ArquivoConfig())
        Dim frm As New frmCliente
        Mostra(frm)
        ' Each click reports only the first missing field, so the fields are filled one at a time
        ' in the checked order: client, user, password, confirmation.
        Assert.Equal({"Informe o nome do Cliente / Empresa"}, Clica(frm.btnGravar))
        frm.txtCliente.Text = "Cliente"
        Assert.Equal({"Defina um Usuário"}, Clica(frm.btnGravar))
        frm.txtUsuario.Text = "dono"
        Assert.Equal({"Digite uma Senha"}, Clica(frm.btnGravar))
        frm.txtSenha.Text = "abc"
        Assert.Equal({"Confirme a senha digitada"}, Clica(frm.btnGravar))
        ' The confirmation differs by one character, which must be rejected.
        frm.txtConfirmaSenha.Text = "abd"
        Assert.Equal({"Senhas não conferem Digite Novamente"}, Clica(frm.btnGravar))
        ' No failed save may write the config file.
        Assert.False(File.Exists(mdlConfiguracao.ArquivoConfig()))
        frm.btnSair.PerformClick()
        Assert.True(frm.IsDisposed)
    End Sub

    <Fact>
    Public Sub Cliente_Gravar_EscreveConfigCriaDonoEAbreLogin()
        File.Delete(mdlConfiguracao.ArquivoConfig())
        Dim usuario As String = NomeUnico("dono")
        Dim frm As New frmCliente
        Mostra(frm)
        frm.txtCliente.Text = "Alfa Vendas Ltda"
        frm.txtContato.Text = "Maria Dona"
        frm.txtUsuario.Text = usuario
        frm.txtSenha.Text = "s3nha"
        frm.txtConfirmaSenha.Text = "s3nha"
        Try
            ' A successful save shows no message box.
            Assert.Empty(Clica(frm.btnGravar))
            Dim config As String = File.ReadAllText(mdlConfiguracao.ArquivoConfig())
            Assert.Contains("[Cliente]:Alfa Vendas Ltda", config)
            ' The user line has a padded label, and the plain password must not be written to the
            ' file.
            Assert.Contains("[Usuario]      :" & usuario, config)
            Assert.DoesNotContain("s3nha", config)
            ' Saving also creates an employee with cargo 4, named after the contact field.
            Assert.Equal(4, CInt(Valor("SELECT CODIGO_CARGO FROM TBL_FUNCIONARIO WHERE USER_FUNC = '" & usuario & "'")))
            Assert.Equal("Maria Dona", Valor("SELECT NOME_FUNC FROM TBL_FUNCIONARIO WHERE USER_FUNC = '" & usuario & "'"))
            ' Login opens with the new user filled in, and the client form is hidden.
            Assert.True(Telas.frmLogin.Visible)
            Assert.Equal(usuario, Telas.frmLogin.txtUsuario.Text)
            Assert.False(frm.Visible)
        Finally
            File.Delete(mdlConfiguracao.ArquivoConfig())
            ' The shared login instance is hidden again so that later tests start with it closed.
            Telas.frmLogin.Hide()
        End Try
    End Sub

    <Fact>
    Public Sub Login_ParCertoAbrePrincipal_ParErradoOuUsuarioVazioAvisa()
        ' A user with a known password is inserted straight into the table.
        Dim codigo As Integer = CInt(clsFuncoesGerais.GetCodigo())
        Dim usuario As String = NomeUnico("usr")
        With New clsFuncionario
            .CODIGO_FUNC = codigo
            .NOME_FUNC = "Teste"
            .USER_FUNC = usuario
            .PASSWORD_FUNC = "abc"
            .InsertFUNCIONARIO()
        End With
        Dim frm As New frmLogin
        Mostra(frm)
        ' An empty user is rejected before any password check.
        Assert.Equal({"Informe o Usuário"}, Clica(frm.btnEntrar))
        frm.txtUsuario.Text = usuario
        frm.txtSenha.Text = "xyz"
        Assert.Equal({"Usuário ou senha inválidos"}, Clica(frm.btnEntrar))
        ' A wrong password must not open the main window.
        Assert.False(Telas.frmPrincipal.Visible)
        frm.txtSenha.Text = "abc"
        Assert.Empty(Clica(frm.btnEntrar))
        ' A successful login stores the employee code in intCodigo_Func.
        Assert.Equal(codigo, mdlConfiguracao.intCodigo_Func)
        Assert.True(Telas.frmPrincipal.Visible)
        Assert.False(frm.Visible)
        ' The shared main window is hidden so its state does not carry into other tests.
        Telas.frmPrincipal.Hide()
    End Sub

    <Fact>
    Public Sub Principal_MenuAbreCadaTelaDentroDela()
        FuncionarioDeTeste()
        Dim principal As New frmPrincipal
        Mostra(principal)
        ' Each menu item is paired with the shared form instance it should open.
        Dim menu As New Dictionary(Of ToolStripMenuItem, Form) From {
            {principal.EmpresasToolStripMenuItem, Telas.frmConsultaEmpresa},
            {principal.FuncionariosToolStripMenuItem, Telas.frmConsultaFuncionario},
            {principal.ProdutosToolStripMenuItem, Telas.frmCadastroProduto},
            {principal.DivisoesToolStripMenuItem, Telas.frmCadastroDivisao},
            {principal.RegioesToolStripMenuItem, Telas.frmCadastroRegiao},
            {principal.VendasToolStripMenuItem, Telas.frmConsultaVendas}}
        For Each item In menu
            ' The returned messages are ignored; only the parent and visibility of each form are
            ' checked.
            Mensagens(Sub() item.Key.PerformClick())
            Assert.Same(principal, item.Value.MdiParent)
            Assert.True(item.Value.Visible, item.Value.Name)
        Next
        ' Six children show that each item opened a distinct form.
        Assert.Equal(6, principal.MdiChildren.Length)
        For Each filha As Form In principal.MdiChildren
            filha.Close()
        Next
        principal.Dispose()
    End Sub

End Class
