Imports System.Data.SqlClient

Public Class frmLogin

    ''' <summary>
    ''' Um usuário e senha cadastrados em TBL_FUNCIONARIO guardam o funcionário em
    ''' mdlConfiguracao.intCodigo_Func e abrem a janela principal.
    ''' </summary>
    Private Sub btnEntrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEntrar.Click
        ' Only the user name is required. An empty password is still sent to the query.
        If String.IsNullOrEmpty(txtUsuario.Text) Then
            MessageBox.Show("Informe o Usuário", "Aviso")
            txtUsuario.Focus()
            Exit Sub
        End If

        Dim objFuncionario As New clsFuncionario
        Dim dr As SqlDataReader = objFuncionario.SelectFuncionarioByLogin(txtUsuario.Text, txtSenha.Text)
        ' Read returns True when at least one row matched the pair, and only the first row is
        ' used.
        If dr.Read = True Then
            mdlConfiguracao.intCodigo_Func = CInt(dr("CODIGO_FUNC"))
            ' The reader is closed on both branches before the next step, as soon as its one value
            ' has been read.
            dr.Close()
            frmPrincipal.Show()
            ' Hide rather than Close keeps this form alive while the main window runs.
            Me.Hide()
        Else
            dr.Close()
            MessageBox.Show("Usuário ou senha inválidos", "Aviso")
            txtSenha.Text = ""
            txtSenha.Focus()
        End If
    End Sub

    Private Sub btnSair_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSair.Click
        Application.Exit()
    End Sub

End Class
