''' <summary>
''' Janela principal (MDI): o menu abre dentro dela as telas que nenhuma outra abre, pelas
''' instâncias padrão. Fechá-la encerra o programa.
''' </summary>
Public Class frmPrincipal

    ''' <summary>
    ''' Every menu handler goes through here. Setting MdiParent before Show keeps the screen inside
    ''' this window. Activate brings it to the front, which also covers a default instance that an
    ''' earlier click already opened.
    ''' </summary>
    Private Sub AbreTela(ByVal frm As Form)
        frm.MdiParent = Me
        frm.Show()
        frm.Activate()
    End Sub

    Private Sub EmpresasToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EmpresasToolStripMenuItem.Click
        ' The menu passes the My.Forms default instance, so clicking twice reuses the same screen.
        ' Once that screen is closed and disposed, the next access creates a fresh instance.
        AbreTela(frmConsultaEmpresa)
    End Sub

    Private Sub FuncionariosToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FuncionariosToolStripMenuItem.Click
        AbreTela(frmConsultaFuncionario)
    End Sub

    Private Sub ProdutosToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ProdutosToolStripMenuItem.Click
        AbreTela(frmCadastroProduto)
    End Sub

    Private Sub DivisoesToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DivisoesToolStripMenuItem.Click
        AbreTela(frmCadastroDivisao)
    End Sub

    Private Sub RegioesToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RegioesToolStripMenuItem.Click
        AbreTela(frmCadastroRegiao)
    End Sub

    Private Sub VendasToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VendasToolStripMenuItem.Click
        AbreTela(frmConsultaVendas)
    End Sub

    Private Sub SairToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SairToolStripMenuItem.Click
        ' Closing here raises FormClosed below, so Sair and the window's own close button end the
        ' program the same way.
        Me.Close()
    End Sub

    Private Sub frmPrincipal_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Application.Exit closes every other open form and ends the message loop. It is needed
        ' because Application.Run in Sub Main started the login or client screen, not this window.
        Application.Exit()
    End Sub

End Class
