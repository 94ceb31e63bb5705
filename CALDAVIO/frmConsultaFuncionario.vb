' Searches employees by the text in the search box, lists them in a grid, and lets the user add,
' edit or delete one. Searching binds the grid to data from clsFuncionario. Editing and deleting
' both read the record code from the hidden first column of the current row. New and edit open
' frmCadastroFuncionario inside this form's MDI parent, and a delete reloads the grid.
Imports System.Windows.Forms.DataGridView

Imports System.Windows.Forms

Public Class frmConsultaFuncionario


#Region "Evento click btnPesquisa"
    Private Sub btnPesquisa_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnPesquisa.Click
        Carregagrid()
    End Sub
#End Region

#Region "Carrega grid"
    ''' <summary>
    ''' Binds the first returned table. The header renames assume at least five columns, with the
    ''' key at index 0; that column is hidden but still read by Alterar and the delete handler.
    ''' </summary>
    Sub Carregagrid()
        Try
            Dim cFuncionario As New clsFuncionario
            gvPesquisa.DataSource = cFuncionario.SelectFUNCIONARIOFORgrid(txtPesquisa.Text).Tables(0)
            gvPesquisa.Columns(1).HeaderText = "Cargo"
            gvPesquisa.Columns(2).HeaderText = "Funcionário"
            gvPesquisa.Columns(3).HeaderText = "Cidade"
            gvPesquisa.Columns(4).HeaderText = "Estado"
            gvPesquisa.Columns(0).Visible = False
            gvPesquisa.Focus()

        Catch ex As Exception
            ' Any failure while loading or relabelling lands here and shows the error text and
            ' number. The grid keeps its previous binding.
            MsgBox("Descrição do Erro : " & Err.Description & vbNewLine & _
                     "Erro Nr." & Err.Number, MsgBoxStyle.Information, "Aviso")
        End Try
    End Sub
#End Region

#Region "Evento click novo"
    Private Sub btnNovo_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnNovo.Click
        ' Opens in Inclusao mode with no Codigo set, so the form starts a new record.
        With New frmCadastroFuncionario
            .Operacao = clsFuncoesGerais.Operacao.Inclusao
            .MdiParent = Me.MdiParent
            .Show()
        End With
    End Sub
#End Region

#Region "Evento load form"
    Private Sub frmConsultaFuncionario_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        ' Pressing Enter on the form runs the search.
        Me.AcceptButton = btnPesquisa
    End Sub
#End Region

#Region "Evento click btnAlterar"
    Private Sub btnAlterar_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnAlterar.Click
        Alterar()
    End Sub
#End Region

#Region "Evento click btnExcluir"
    Private Sub btnExcluir_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnExcluir.Click
        If gvPesquisa.RowCount >= 1 Then
            Dim CodigoSelecionado As Long
            ' Reads the record code from hidden column 0 and converts it to Long implicitly.
            CodigoSelecionado = gvPesquisa.CurrentRow.Cells(0).Value

            With New clsFuncionario
                .DeleteFUNCIONARIO(CodigoSelecionado)
                MessageBox.Show("Registro excluído!", "Aviso", _
                                    MessageBoxButtons.OK, MessageBoxIcon.Information, _
                                    MessageBoxDefaultButton.Button1, MessageBoxOptions.DefaultDesktopOnly)
                ' Reloads with the same search text so the deleted row drops out.
                CarregaGrid()
            End With

        End If

    End Sub
#End Region

#Region "Evento CellClick grid"
    Private Sub gvPesquisa_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles gvPesquisa.CellClick
        ' A click on a column header (RowIndex -1) opens nothing.
        If e.RowIndex >= 0 Then
            Alterar()
        End If
    End Sub
#End Region

#Region "Function Alterar"
    ''' <summary>
    ''' Called by both the edit button and a row click. An empty grid opens nothing.
    ''' </summary>
    Private Sub Alterar()
        If gvPesquisa.RowCount >= 1 Then
            Dim CodigoSelecionado As Long
            CodigoSelecionado = gvPesquisa.CurrentRow.Cells(0).Value

            With New frmCadastroFuncionario
                .Operacao = clsFuncoesGerais.Operacao.Alteracao
                .Codigo = CodigoSelecionado
                .MdiParent = Me.MdiParent
                .Show()
            End With
        End If
    End Sub
#End Region

    ''' <summary>
    ''' Closes only this query form.
    ''' </summary>
    Private Sub btnSair_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSair.Click
        Me.Close()
    End Sub
End Class
