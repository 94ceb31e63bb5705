''' <summary>
''' Produtos, divisões e regiões.
''' </summary>
Public Class TesteCadastros

    'Tecla pelo KeyPress do campo de valor; devolve o texto como ficou
    Private Function Tecla(ByVal frm As frmCadastroProduto, ByVal c As Char) As Boolean
        ' Runs the screen's private KeyPress handler. True means the handler left the key
        ' unhandled, so the field would accept it.
        Dim e As New KeyPressEventArgs(c)
        Evento(frm, "txtValor_KeyPress", e)
        Return Not e.Handled
    End Function

    <Fact>
    Public Sub Produto_ObrigatoriosNaOrdemInclusaoAlteracaoExclusao()
        Dim divisao As String = NomeUnico("Bombas")
        Call New clsDivisao With {.NOME_DIV = divisao}.InsertDIVISAO()
        Dim frm As New frmCadastroProduto
        ' Mostra shows the form and pumps messages so Load fills the combos; a message box shown
        ' on opening is closed.
        Mostra(frm)
        Assert.Contains(frm.cboDivisao.Items.Cast(Of DataRowView), Function(l) l("NOME_DIV").Equals(divisao))
        ' Both sides are sorted, so the order the units come from the database does not matter.
        Assert.Equal({"Unidade", "Peça", "Caixa", "Metro"}.OrderBy(Function(n) n), frm.cboUnidade.Items.Cast(Of DataRowView).Select(Function(l) CStr(l("NOME_UNID"))).OrderBy(Function(n) n))

        ' Each click with a field missing yields exactly one message. Filling one field at a time
        ' walks the order: code, description, value, unit, division.
        Assert.Equal({"Defina o Código do Produto"}, Clica(frm.btnIncluirProduto))
        Dim codigo As String = NomeUnico("BX")
        frm.txtCodigo.Text = codigo
        Assert.Equal({"Defina a Descrição"}, Clica(frm.btnIncluirProduto))
        frm.txtDescricao.Text = "Bomba centrífuga"
        Assert.Equal({"Defina o Valor Unitário"}, Clica(frm.btnIncluirProduto))

        ' The separator comes from the current culture, as in SoNumeros, so these keys work under
        ' any regional setting.
        Dim separador As Char = Globalization.CultureInfo.CurrentCulture.NumberFormat.NumberDecimalSeparator(0)
        Assert.True(Tecla(frm, "1"c))
        Assert.True(Tecla(frm, separador))
        ' A letter is marked handled, so the field discards it.
        Assert.False(Tecla(frm, "x"c))
        frm.txtValor.Text = "1250" & separador & "5"
        ' LostFocus reformats the typed number as currency in the current culture.
        Evento(frm, "txtValor_LostFocus", EventArgs.Empty)
        Assert.Equal(FormatCurrency(1250.5), frm.txtValor.Text)
        Assert.Equal({"Defina a Unidade de Medida"}, Clica(frm.btnIncluirProduto))
        frm.cboUnidade.Text = "Peça"
        Assert.Equal({"Defina a Divisão"}, Clica(frm.btnIncluirProduto))
        frm.cboDivisao.Text = divisao

        ' A successful save clears the fields and reloads the grid.
        Assert.Equal({"Registro gravado com sucesso!"}, Clica(frm.btnIncluirProduto))
        Assert.Equal("", frm.txtCodigo.Text)
        ' Grid columns read here: 1 code, 2 description, 3 value, 4 unit name, 5 division name.
        Dim linha As DataGridViewRow = frm.gvProduto.Rows.Cast(Of DataGridViewRow).Single(Function(l) CStr(l.Cells(1).Value) = codigo)
        Assert.Equal({"Bomba centrífuga", "Peça", divisao}, {linha.Cells(2).Value, linha.Cells(4).Value, linha.Cells(5).Value})
        Assert.Equal(1250.5, CDbl(linha.Cells(3).Value), 3)

        ' Setting CurrentCell does not raise CellClick, so the handler is also invoked directly
        ' with the same row.
        frm.gvProduto.CurrentCell = linha.Cells(1)
        Evento(frm, "gvProduto_CellClick", New DataGridViewCellEventArgs(1, linha.Index))
        Assert.Equal(codigo, frm.txtCodigo.Text)
        Assert.Equal("Peça", frm.cboUnidade.Text)
        Assert.Equal(divisao, frm.cboDivisao.Text)
        frm.txtDescricao.Text = "Bomba submersa"
        ' With a row loaded, the same button updates instead of inserting, as the different
        ' message shows.
        Assert.Equal({"Registro alterado com sucesso!"}, Clica(frm.btnIncluirProduto))
        linha = frm.gvProduto.Rows.Cast(Of DataGridViewRow).Single(Function(l) CStr(l.Cells(1).Value) = codigo)
        Assert.Equal("Bomba submersa", linha.Cells(2).Value)

        frm.gvProduto.CurrentCell = linha.Cells(1)
        ' Clica answers OK to any confirmation the deletion asks for.
        Clica(frm.btnExcluirProduto)
        Assert.DoesNotContain(frm.gvProduto.Rows.Cast(Of DataGridViewRow), Function(l) CStr(l.Cells(1).Value) = codigo)
        ' Sair closes the non-modal form, which disposes it.
        Aperta(frm.btnSair)
        Assert.True(frm.IsDisposed)
    End Sub

    <Fact>
    Public Sub Divisao_IncluiRenomeiaExcluiLimpa()
        Dim frm As New frmCadastroDivisao
        Mostra(frm)
        ' An empty name is rejected on save, and an empty selection on delete.
        Assert.Equal({"Defina o nome da Divisão"}, Clica(frm.btnIncluirDivisao))
        Assert.Equal({"Defina um registro para exclusão!"}, Clica(frm.btnExcluirDivisao))
        Dim nome As String = NomeUnico("Válvulas")
        frm.txtDescricao.Text = nome
        Assert.Equal({"Registro gravado com sucesso!"}, Clica(frm.btnIncluirDivisao))
        Assert.Equal("", frm.txtDescricao.Text)
        Dim linha As DataGridViewRow = frm.gvDivisao.Rows.Cast(Of DataGridViewRow).Single(Function(l) CStr(l.Cells(1).Value) = nome)
        Assert.Equal("Divisão", frm.gvDivisao.Columns(1).HeaderText)

        frm.gvDivisao.CurrentCell = linha.Cells(1)
        Evento(frm, "gvDivisao_CellClick", New DataGridViewCellEventArgs(1, linha.Index))
        Assert.Equal(nome, frm.txtDescricao.Text)
        ' Limpar discards the loaded record. The row is clicked again so the rename applies to an
        ' existing record.
        Aperta(frm.btnLimpar)
        Assert.Equal("", frm.txtDescricao.Text)
        Evento(frm, "gvDivisao_CellClick", New DataGridViewCellEventArgs(1, linha.Index))
        frm.txtDescricao.Text = nome & " Inox"
        Assert.Equal({"Registro alterado com sucesso!"}, Clica(frm.btnIncluirDivisao))
        linha = frm.gvDivisao.Rows.Cast(Of DataGridViewRow).Single(Function(l) CStr(l.Cells(1).Value) = nome & " Inox")

        frm.gvDivisao.CurrentCell = linha.Cells(1)
        Evento(frm, "gvDivisao_CellClick", New DataGridViewCellEventArgs(1, linha.Index))
        ' Deleting a division shows no message box at all.
        Assert.Empty(Clica(frm.btnExcluirDivisao))
        ' StartsWith catches both the original and the renamed name.
        Assert.DoesNotContain(frm.gvDivisao.Rows.Cast(Of DataGridViewRow), Function(l) CStr(l.Cells(1).Value).StartsWith(nome))
        Aperta(frm.btnSair)
        Assert.True(frm.IsDisposed)
    End Sub

    <Fact>
    Public Sub Regiao_IncluiRenomeiaExcluiLimpa()
        Dim frm As New frmCadastroRegiao
        Mostra(frm)
        Assert.Equal({"Defina o nome da Região"}, Clica(frm.btnIncluirRegiao))
        Dim nome As String = NomeUnico("Nordeste")
        frm.txtDescricao.Text = nome
        Assert.Equal({"Registro gravado com sucesso!"}, Clica(frm.btnIncluirRegiao))
        Dim linha As DataGridViewRow = frm.gvRegiao.Rows.Cast(Of DataGridViewRow).Single(Function(l) CStr(l.Cells(1).Value) = nome)
        Assert.Equal("Região", frm.gvRegiao.Columns(1).HeaderText)

        frm.gvRegiao.CurrentCell = linha.Cells(1)
        Evento(frm, "gvRegiao_CellClick", New DataGridViewCellEventArgs(1, linha.Index))
        frm.txtDescricao.Text = nome & " Sul"
        Assert.Equal({"Registro alterado com sucesso!"}, Clica(frm.btnIncluirRegiao))
        linha = frm.gvRegiao.Rows.Cast(Of DataGridViewRow).Single(Function(l) CStr(l.Cells(1).Value) = nome & " Sul")

        frm.gvRegiao.CurrentCell = linha.Cells(1)
        Evento(frm, "gvRegiao_CellClick", New DataGridViewCellEventArgs(1, linha.Index))
        ' Limpar must empty the field; the row is clicked again so the delete has a record to act
        ' on.
        Aperta(frm.btnLimpar)
        Assert.Equal("", frm.txtDescricao.Text)
        Evento(frm, "gvRegiao_CellClick", New DataGridViewCellEventArgs(1, linha.Index))
        Clica(frm.btnExcluirRegiao)
        Assert.DoesNotContain(frm.gvRegiao.Rows.Cast(Of DataGridViewRow), Function(l) CStr(l.Cells(1).Value).StartsWith(nome))
        Aperta(frm.btnSair)
        Assert.True(frm.IsDisposed)
    End Sub

End Class
