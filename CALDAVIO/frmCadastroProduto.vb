' Maintains product records on a Windows Forms screen. On load it fills the division and unit
' combos and the grid from datasets returned by clsDivisao, clsUnidadeMedida and clsProduto.
' Clicking a grid row copies that row into the edit controls, with the hidden record key going
' into lblCodigo. Saving updates that record when lblCodigo holds a key and inserts a new one when
' it is empty. Every save or delete reloads the grid and clears the controls, which empties
' lblCodigo and puts the form back into insert mode.
Imports clsBanco

Public Class frmCadastroProduto

    Private Sub CarregaGrid()
        ' The old columns are removed before rebinding so the header settings below apply to the
        ' new column set. They are set by position, so at least six columns are needed. Column 0
        ' is the record key, hidden here but read by the delete and row-click handlers.
        gvProduto.Columns.Clear()

        Dim produto As New clsProduto
        Dim ds As DataSet = produto.SelectProdutoforGridCompleto

        With gvProduto
            .DataSource = ds.Tables(0)
            .Columns(0).Visible = False
            .Columns(1).HeaderText = "Código"
            .Columns(2).HeaderText = "Descrição"
            .Columns(3).HeaderText = "Valor"
            .Columns(4).HeaderText = "Unidade"
            .Columns(5).HeaderText = "Divisão"
        End With
    End Sub

    Private Sub PreencheCombo()
        Dim divisao As New clsDivisao
        Dim unidade As New clsUnidadeMedida

        With cboDivisao
            .DataSource = divisao.SelectDIVISAOForCombo().Tables(0)
            .DisplayMember = "NOME_DIV"
            .ValueMember = "CODIGO_DIV"
            ' An index of -1 leaves the combo blank, so the save button's empty-text check makes
            ' the user pick a value.
            .SelectedIndex = -1
        End With

        With cboUnidade
            .DataSource = unidade.SelectUNIDADEMEDIDA().Tables(0)
            .DisplayMember = "NOME_UNID"
            .ValueMember = "CODIGO_UNID"
            .SelectedIndex = -1
        End With
    End Sub

    Private Sub frmCadastroProduto_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        PreencheCombo()
        CarregaGrid()
    End Sub

    Private Sub txtValor_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtValor.KeyPress
        Dim tecla As Short = Asc(e.KeyChar)

        ' A returned 0 marks the key as rejected, and setting Handled drops it before it reaches
        ' the text box.
        tecla = SoNumeros(tecla)

        If tecla = 0 Then
            e.Handled = True
        End If
    End Sub

    Private Sub txtValor_LostFocus(sender As Object, e As EventArgs) Handles txtValor.LostFocus
        If IsNumeric(txtValor.Text) = True Then
            Try
                ' The number is shown in the current culture's currency format. The save handler
                ' still passes this text through IsNumeric and CSng.
                txtValor.Text = FormatCurrency(txtValor.Text)
            Catch ex As Exception
                Throw ex
            End Try
        End If
    End Sub

    Private Sub btnIncluirProduto_Click(sender As Object, e As EventArgs) Handles btnIncluirProduto.Click

        ' Fields are checked in screen order. The first empty one, or a Valor that is not a
        ' number, shows its message and gets focus.
        If String.IsNullOrEmpty(txtCodigo.Text) = False Then
            If String.IsNullOrEmpty(txtDescricao.Text) = False Then
                If IsNumeric(txtValor.Text) Then
                    If String.IsNullOrEmpty(cboUnidade.Text) = False Then
                        If String.IsNullOrEmpty(cboDivisao.Text) = False Then
                            Dim produto As New clsProduto

                            With produto
                                .NOME_PROD = txtCodigo.Text
                                .DESCR_PROD = txtDescricao.Text
                                .VALORUNITARIO_PROD = CSng(txtValor.Text)
                                .CODIGO_DIV = CInt(cboDivisao.SelectedValue)
                                .CODIGO_UNID = CInt(cboUnidade.SelectedValue)

                                ' A key in lblCodigo, left there by a grid click, picks update
                                ' over insert.
                                If String.IsNullOrEmpty(lblCodigo.Text) = False Then
                                    .UpdatePRODUTO(CInt(lblCodigo.Text))
                                    MsgBox("Registro alterado com sucesso!")
                                Else
                                    .InsertPRODUTO()
                                    MsgBox("Registro gravado com sucesso!")
                                End If

                                ' The grid is reloaded before the controls are cleared, so it
                                ' shows the saved row. Clearing also empties lblCodigo, so the
                                ' next save inserts.
                                CarregaGrid()
                                LimpaControle()
                            End With
                        Else
                            MsgBox("Defina a Divisão")
                            cboDivisao.Focus()
                        End If
                    Else
                        MsgBox("Defina a Unidade de Medida")
                        cboUnidade.Focus()
                    End If

                Else
                    MsgBox("Defina o Valor Unitário")
                    txtValor.Focus()
                End If
            Else
                MsgBox("Defina a Descrição")
                txtDescricao.Focus()
            End If


        Else
            MsgBox("Defina o Código do Produto")
            txtCodigo.Focus()
        End If
    End Sub

    Private Sub LimpaControle()

        lblCodigo.Text = ""
        txtCodigo.Text = ""
        txtDescricao.Text = ""
        txtValor.Text = ""
        cboDivisao.SelectedIndex = -1
        cboUnidade.SelectedIndex = -1

    End Sub

    Private Sub btnExcluirProduto_Click(sender As Object, e As EventArgs) Handles btnExcluirProduto.Click
        ' The check keeps CurrentRow from being read on an empty grid. The row under the current
        ' cell is deleted by its key in column 0.
        If gvProduto.RowCount >= 1 Then

            Dim produto As New clsProduto

            With produto
                .DeletePRODUTO(CInt(gvProduto.CurrentRow.Cells(0).Value))
                CarregaGrid()
                LimpaControle()
            End With
        End If
    End Sub

    Private Sub gvProduto_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles gvProduto.CellClick
        If gvProduto.RowCount >= 1 Then

            With gvProduto.CurrentRow
                lblCodigo.Text = CStr(.Cells(0).Value)
                txtCodigo.Text = CStr(.Cells(1).Value)
                txtDescricao.Text = CStr(.Cells(2).Value)
                txtValor.Text = CStr(.Cells(3).Value)
                ' The combos are set by Text, which selects the item whose display name matches,
                ' so SelectedValue follows for the next save.
                cboUnidade.Text = CStr(.Cells(4).Value)
                cboDivisao.Text = CStr(.Cells(5).Value)
            End With
        End If
    End Sub

    Private Sub btnSair_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSair.Click
        ' Closing discards any unsaved edits without a prompt.
        Me.Close()
    End Sub
End Class
