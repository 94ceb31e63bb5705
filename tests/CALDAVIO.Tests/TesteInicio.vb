Imports System.IO

Public Class TesteInicio

    <Fact>
    Public Sub Funcionario_Login_ConfereUsuarioESenha()
        Dim usuario As String = NomeUnico("usr")
        With New clsFuncionario
            .CODIGO_FUNC = CInt(clsFuncoesGerais.GetCodigo())
            .NOME_FUNC = "Teste"
            .USER_FUNC = usuario
            .PASSWORD_FUNC = "abc"
            .InsertFUNCIONARIO()
        End With
        Dim frm As New frmLogin
        Mostra(frm)
        frm.txtUsuario.Text = usuario
        frm.txtSenha.Text = "xyz"
        Assert.Equal({"Usuário ou senha inválidos"}, Clica(frm.btnEntrar))
        Console.WriteLine(My.Application.Info.DirectoryPath)
        frm.Close()
    End Sub

End Class
