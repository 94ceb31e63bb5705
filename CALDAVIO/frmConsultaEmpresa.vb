''' <summary>
''' Searches companies by name into a grid, and from the selected row either opens the company edit
''' form or deletes the company. Carregagrid fills the grid. The hidden first column holds the
''' company code, which Alterar and the delete handler read from the current row. Edit forms open
''' modelessly under this form's MDI parent. After a delete the grid is reloaded.
''' </summary>
Public Class frmConsultaEmpresa

    Private Sub btnPesquisa_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPesquisa.Click
        Call Carregagrid()
    End Sub
    Public Sub Carregagrid()
        Try
            Dim oEmp As New clsEmpresa
            ' Only the first table of the result is bound, and the header and visibility settings
            ' below depend on its column order: code, then name, city and state.
            gvPesquisa.DataSource = oEmp.SelectEmpresaByName(Me.txtPesquisa.Text).Tables(0)

            gvPesquisa.Columns(1).HeaderText = "Empresa"
            gvPesquisa.Columns(2).HeaderText = "Cidade"
            gvPesquisa.Columns(3).HeaderText = "Estado"
            ' The code column is hidden but still read as the record key by Alterar and the delete
            ' handler.
            gvPesquisa.Columns(0).Visible = False
            gvPesquisa.Focus()
        Catch excp As Exception
            MsgBox("Descrição do Erro : " & Err.Description & vbCrLf & "Erro Nr." & Err.Number, MsgBoxStyle.Information, "Aviso")
        End Try
    End Sub

    Private Sub btnNovo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNovo.Click
        With New frmCadastroEmpresa
            .Operacao = clsFuncoesGerais.Operacao.Inclusao
            .MdiParent = Me.MdiParent
            .Show()

        End With
    End Sub

    Private Sub frmConsultaEmpresa_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Pressing Enter anywhere on the form, including in the search box, runs the search.
        Me.AcceptButton = Me.btnPesquisa
    End Sub

    Private Sub btnAlterar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAlterar.Click
        Call Alterar()
    End Sub

    Private Sub btnExcluir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExcluir.Click
        If Me.gvPesquisa.RowCount >= 1 Then
            Dim lCodigo As Long
            Dim oEmpresa As clsEmpresa

            ' The RowCount check above ensures a current row exists before its key is read.
            lCodigo = Me.gvPesquisa.CurrentRow.Cells(0).Value
            oEmpresa = New clsEmpresa()
            With oEmpresa
                .DeleteEmpresa(lCodigo)
                MessageBox.Show("Registro excluído!", "Aviso", MessageBoxButtons.OK, MessageBoxIcon.Asterisk, MessageBoxDefaultButton.Button1, MessageBoxOptions.DefaultDesktopOnly)
                ' Reloads with the same search text so the deleted company drops out of the grid.
                Call Carregagrid()
            End With
        End If

    End Sub

    ''' <summary>
    ''' Clicking any cell of a row opens the edit form for that row; a header click opens nothing.
    ''' </summary>
    Private Sub gvPesquisa_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles gvPesquisa.CellClick
        If e.RowIndex >= 0 Then
            Call Alterar()
        End If
    End Sub
    Private Sub Alterar()
        If Me.gvPesquisa.RowCount >= 1 Then
            Dim lCodigo As Long
            lCodigo = Me.gvPesquisa.CurrentRow.Cells(0).Value
            ' Show is modeless, so this grid is not refreshed after an edit until the next search.
            With New frmCadastroEmpresa()
                .Operacao = clsFuncoesGerais.Operacao.Alteracao
                .Codigo = lCodigo
                .MdiParent = Me.MdiParent
                .Show()

            End With
        End If

    End Sub

    Private Sub btnSair_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSair.Click
        Me.Close()
    End Sub
End Class
