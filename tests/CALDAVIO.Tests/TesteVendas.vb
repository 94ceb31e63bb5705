''' <summary>
''' A árvore de vendas, o projeto e as abas de equipamentos, histórico, concorrentes e cotações.
''' </summary>
Public Class TesteVendas

    ''' <summary>
    ''' xUnit builds a new instance for each test, so every test gets its own company, contact,
    ''' division, products and main window from the constructor.
    ''' </summary>
    Private principal As frmPrincipal
    Private empresa As clsEmpresa
    Private contato As clsContato
    Private divisao As Integer
    Private nomeDivisao As String

    Public Sub New()
        FuncionarioDeTeste()
        empresa = New clsEmpresa With {.CODIGO_EMP = CLng(clsFuncoesGerais.GetCodigo()), .NOME_EMP = NomeUnico("Cliente")}
        empresa.InsertEmpresa()
        contato = New clsContato With {.CODIGO_CONT = CLng(clsFuncoesGerais.GetCodigo()), .CODIGO_EMP = empresa.CODIGO_EMP, .NOME_CONT = "Paula"}
        contato.InsertCONTATO()
        nomeDivisao = NomeUnico("Motores")
        Call New clsDivisao With {.NOME_DIV = nomeDivisao}.InsertDIVISAO()
        ' InsertDIVISAO returns no code, so the new division is taken as the highest CODIGO_DIV.
        divisao = CInt(Valor("SELECT MAX(CODIGO_DIV) FROM TBL_DIVISAO"))
        For Each produto In {"Motor 5cv", "Motor 10cv"}
            ' The name drops the spaces ("Motor5cv") while the description keeps them. The product
            ' grid shows the description, and the 1500 price later appears as the list value.
            Call New clsProduto With {.NOME_PROD = produto.Replace(" ", ""), .DESCR_PROD = produto, .VALORUNITARIO_PROD = 1500, .CODIGO_DIV = divisao, .CODIGO_UNID = 1}.InsertPRODUTO()
        Next
        principal = New frmPrincipal
        Mostra(principal)
    End Sub

    'Projeto gravado pela tela, como no nó "Novo...." da árvore
    Private Function ProjetoNovo(ByVal sistema As String) As frmCadastroVendas
        ' The division, company code and company name are set before Mostra, as the tree's
        ' "Novo...." node does for a new project.
        Dim frm As New frmCadastroVendas With {.CODIGO_DIV = divisao, .Operacao = clsFuncoesGerais.Operacao.Inclusao, .MdiParent = principal}
        frm.txtCodigoEmp.Text = CStr(empresa.CODIGO_EMP)
        frm.txtEmpresa.Text = empresa.NOME_EMP
        Mostra(frm)
        frm.txtSistema.Text = sistema
        ' "Serviço" is stored as CODIGO_TIPO 3.
        frm.cboTipo.Text = "Serviço"
        frm.dtPrevFechamento.Value = #8/20/2027#
        ' Inserting shows no message box, while a later save of the same form reports an
        ' alteration.
        Assert.Empty(Clica(frm.btnGravar))
        Return frm
    End Function

    <Fact>
    Public Sub Arvore_DivisoesProjetosNovoAbrirEExcluir()
        ' InsertPROJETO returns the new project code.
        Dim projeto As Long = New clsProjeto With {.CODIGO_EMP = empresa.CODIGO_EMP, .NOME_PROJ = "Sistema A", .CODIGO_DIV = divisao, .CODIGO_TIPO = 1}.InsertPROJETO()
        Dim frm As New frmConsultaVendas With {.MdiParent = principal}
        Mostra(frm)
        frm.cboEmpresa.SelectedValue = empresa.CODIGO_EMP
        Aperta(frm.btnPesquisa)

        Dim raiz As TreeNode = frm.tvProduto.Nodes(0)
        Assert.Equal(empresa.NOME_EMP, raiz.Text)
        ' The root gets one node for every division in the table, not only those with projects.
        Assert.Equal(CInt(Valor("SELECT COUNT(*) FROM TBL_DIVISAO")), raiz.Nodes.Count)
        Dim noDivisao As TreeNode = raiz.Nodes.Cast(Of TreeNode).Single(Function(n) n.Text = nomeDivisao)
        Assert.Equal({"Sistema A", "Novo...."}, noDivisao.Nodes.Cast(Of TreeNode).Select(Function(n) n.Text))
        ' The project tag uses the "P-<div>-<project>" form that clsFuncoesGerais parses.
        Assert.Equal("P-" & divisao & "-" & projeto, noDivisao.Nodes(0).Tag)
        ' Every division node ends with a "Novo...." node.
        Assert.All(raiz.Nodes.Cast(Of TreeNode), Sub(n) Assert.Equal("Novo....", n.LastNode.Text))

        ' Selecting a project node opens it loaded, with the tabs visible.
        Evento(frm, "tvProduto_AfterSelect", New TreeViewEventArgs(noDivisao.Nodes(0)))
        Dim aberto As frmCadastroVendas = principal.MdiChildren.OfType(Of frmCadastroVendas).Single
        Assert.Equal(CStr(projeto), aberto.txtCodigo.Text)
        Assert.Equal(nomeDivisao, aberto.txtDivisao.Text)
        Assert.Equal("Sistema A", aberto.txtSistema.Text)
        Assert.True(aberto.TabControl1.Visible)
        Fecha(aberto)

        ' Selecting "Novo...." opens an empty form for that division, with the tabs hidden until
        ' the project is saved.
        Evento(frm, "tvProduto_AfterSelect", New TreeViewEventArgs(noDivisao.LastNode))
        Dim novo As frmCadastroVendas = principal.MdiChildren.OfType(Of frmCadastroVendas).Single
        Assert.Equal(divisao, novo.CODIGO_DIV)
        Assert.Equal("", novo.txtCodigo.Text)
        Assert.False(novo.TabControl1.Visible)
        Fecha(novo)

        ' A right click on the root or on a division must not show the context menu; only a
        ' project node does.
        For Each no In {raiz, noDivisao}
            Evento(frm, "tvProduto_NodeMouseClick", New TreeNodeMouseClickEventArgs(no, MouseButtons.Right, 1, 10, 10))
            Assert.False(frm.ContextMenuStrip1.Visible)
        Next
        Evento(frm, "tvProduto_NodeMouseClick", New TreeNodeMouseClickEventArgs(noDivisao.Nodes(0), MouseButtons.Right, 1, 10, 10))
        Assert.True(frm.ContextMenuStrip1.Visible)
        frm.ContextMenuStrip1.Close()
        ' The delete asks for confirmation, which is answered Yes.
        Assert.Equal({"Deseja excluir este registro?"}, Mensagens(Sub() frm.ExcluirToolStripMenuItem.PerformClick(), DialogResult.Yes))
        Assert.Equal(0, CInt(Valor("SELECT COUNT(*) FROM TBL_PROJETO WHERE CODIGO_PROJ = " & projeto)))
        ' The tree is rebuilt after the delete, so the division node is looked up again.
        noDivisao = frm.tvProduto.Nodes(0).Nodes.Cast(Of TreeNode).Single(Function(n) n.Text = nomeDivisao)
        Assert.Equal({"Novo...."}, noDivisao.Nodes.Cast(Of TreeNode).Select(Function(n) n.Text))
        Fecha(frm)
    End Sub

    <Fact>
    Public Sub Projeto_GravarIncluiMostraCodigoEAbasDepoisAltera()
        Dim frm As frmCadastroVendas = ProjetoNovo("Linha de envase")
        ' After the insert the form shows the new code and the tabs.
        Assert.NotEqual("", frm.txtCodigo.Text)
        Assert.True(frm.TabControl1.Visible)
        Dim linha As DataRow = New clsBanco().RetornaDataSet("SELECT * FROM TBL_PROJETO WHERE CODIGO_PROJ = " & frm.txtCodigo.Text).Tables(0).Rows(0)
        Assert.Equal("Linha de envase", linha("NOME_PROJ"))
        Assert.Equal(3, linha("CODIGO_TIPO"))
        Assert.Equal(#8/20/2027#, linha("PREVISAOFECHAMENTO_PROJ"))
        Assert.Equal(divisao, linha("CODIGO_DIV"))

        frm.txtSistema.Text = "Linha de envase 2"
        Assert.Equal({"Registro alterado com sucesso!"}, Clica(frm.btnGravar))
        ' Saving again must update the row, not add a second project for this company.
        Assert.Equal(1, CInt(Valor("SELECT COUNT(*) FROM TBL_PROJETO WHERE CODIGO_EMP = " & empresa.CODIGO_EMP)))
        Assert.Equal("Linha de envase 2", Valor("SELECT NOME_PROJ FROM TBL_PROJETO WHERE CODIGO_PROJ = " & frm.txtCodigo.Text))
        Fecha(frm)
    End Sub

    <Fact>
    Public Sub Equipamentos_PesquisaEscolheTotalIncluiAlteraExclui()
        Dim frm As frmCadastroVendas = ProjetoNovo("Compressores")
        Aperta(frm.btnPesquisaProduto)
        Assert.True(frm.gvProdutos.Visible)
        ' Only this division's two products are listed, in the order they were inserted.
        Assert.Equal({"Motor 5cv", "Motor 10cv"}, frm.gvProdutos.Rows.Cast(Of DataGridViewRow).Select(Function(l) CStr(l.Cells(2).Value)))
        frm.gvProdutos.CurrentCell = frm.gvProdutos.Rows(1).Cells(2)
        ' Double-clicking row 1 picks "Motor 10cv", copies its list price and hides the grid.
        Evento(frm, "gvProdutos_CellDoubleClick", New DataGridViewCellEventArgs(2, 1))
        Assert.Equal("Motor 10cv", frm.txtProduto.Text)
        Assert.Equal(1500, CDbl(frm.txtVlLista.Text))
        Assert.False(frm.gvProdutos.Visible)

        Assert.Equal({"Informe o Valor de Venda"}, Clica(frm.btnIncluiProduto))
        frm.nupQtde.Value = 3
        frm.txtVlVenda.Text = "1200.5"
        ' The total is recomputed on LostFocus: 3 × 1200.5 = 3601.5, formatted as currency.
        Evento(frm, "txtVlVenda_LostFocus", EventArgs.Empty)
        Assert.Equal(FormatCurrency(3601.5), frm.txtSoma.Text)
        ' Adding an item clears the product fields.
        Assert.Empty(Clica(frm.btnIncluiProduto))
        Assert.Equal(1, frm.gvProduto.RowCount)
        Assert.Equal({"Motor 10cv", "3", "1200.5"}, {CStr(frm.gvProduto.Rows(0).Cells(2).Value), CStr(frm.gvProduto.Rows(0).Cells(3).Value), CStr(frm.gvProduto.Rows(0).Cells(4).Value)})
        Assert.Equal("", frm.txtProduto.Text)

        frm.gvProduto.CurrentCell = frm.gvProduto.Rows(0).Cells(2)
        ' Clicking an item loads it back, so the next include updates it: the grid stays at one
        ' row and the quantity becomes 5 both on screen and in the table.
        Evento(frm, "gvProduto_CellClick", New DataGridViewCellEventArgs(2, 0))
        Assert.Equal("Motor 10cv", frm.txtProduto.Text)
        frm.nupQtde.Value = 5
        Assert.Equal({"Registro alterado com sucesso!"}, Clica(frm.btnIncluiProduto))
        Assert.Equal(5, CInt(frm.gvProduto.Rows(0).Cells(3).Value))
        Assert.Equal(5, CInt(Valor("SELECT QTDE_PROD FROM TBL_DETALHEPROJETO WHERE CODIGO_PROJ = " & frm.txtCodigo.Text)))

        frm.gvProduto.CurrentCell = frm.gvProduto.Rows(0).Cells(2)
        Aperta(frm.btnExcluiProduto)
        Assert.Equal(0, frm.gvProduto.RowCount)
        Fecha(frm)
    End Sub

    <Fact>
    Public Sub Historico_ObrigatoriosIncluiAlteraExcluiLimpaENovoContato()
        Dim frm As frmCadastroVendas = ProjetoNovo("Caldeira")
        frm.TabControl1.SelectedTab = frm.TabPage3
        ' Each click reports the first missing field: contact, opportunity, CHECKMATE, then a text
        ' that is too short.
        Assert.Equal({"Informe o Nome de Contato"}, Clica(frm.btnIncluiHistorico))
        frm.cboContato.Text = "Paula"
        Assert.Equal({"Informe a Oportunidade"}, Clica(frm.btnIncluiHistorico))
        frm.cboOPP.Text = "Negociação"
        Assert.Equal({"Informe o CHECKMATE"}, Clica(frm.btnIncluiHistorico))
        frm.cboCheckMate.Text = "Prazo"
        frm.txtHistorico.Text = "Liga"
        Assert.Equal({"Histórico deve ser mais detalhado"}, Clica(frm.btnIncluiHistorico))
        frm.txtHistorico.Text = "Ligação de acompanhamento"
        frm.dtDataHistorico.Value = #5/4/2026#
        Assert.Empty(Clica(frm.btnIncluiHistorico))
        ' The visible columns follow the order returned by SelectHistoricoForGrid.
        Assert.Equal({"Data", "Histórico", "Contato", "Prox. Contato"}, frm.gvHistorico.Columns.Cast(Of DataGridViewColumn).Skip(1).Take(4).Select(Function(c) c.HeaderText))
        Assert.Equal({"Ligação de acompanhamento", "Paula"}, {CStr(frm.gvHistorico.Rows(0).Cells(2).Value), CStr(frm.gvHistorico.Rows(0).Cells(3).Value)})
        Assert.Equal(#5/4/2026#, frm.gvHistorico.Rows(0).Cells(1).Value)
        Assert.Equal("", frm.cboContato.Text)

        frm.gvHistorico.CurrentCell = frm.gvHistorico.Rows(0).Cells(2)
        ' Clicking a row loads the record, so the following include changes it instead of adding a
        ' row.
        Evento(frm, "gvHistorico_CellClick", New DataGridViewCellEventArgs(2, 0))
        Assert.Equal({"Paula", "Negociação", "Prazo"}, {frm.cboContato.Text, frm.cboOPP.Text, frm.cboCheckMate.Text})
        frm.txtHistorico.Text = "Proposta enviada ao cliente"
        Assert.Empty(Clica(frm.btnIncluiHistorico))
        Assert.Equal(1, frm.gvHistorico.RowCount)
        Assert.Equal("Proposta enviada ao cliente", frm.gvHistorico.Rows(0).Cells(2).Value)

        Evento(frm, "gvHistorico_CellClick", New DataGridViewCellEventArgs(2, 0))
        ' Limpa clears the text and lblCodigoHist, dropping the loaded record.
        Aperta(frm.btnLimpaHistorico)
        Assert.Equal({"", ""}, {frm.txtHistorico.Text, frm.lblCodigoHist.Text})
        Evento(frm, "gvHistorico_CellClick", New DataGridViewCellEventArgs(2, 0))
        Aperta(frm.btnExcluiHistorico)
        Assert.Equal(0, frm.gvHistorico.RowCount)

        ' ComDialogo triggers the new-contact dialog with the first action and fills and saves it
        ' with the second.
        ComDialogo(Sub() Aperta(frm.btnNovoContato),
                   Sub(dialogo)
                       Dim novo As frmCadastroContato = DirectCast(dialogo, frmCadastroContato)
                       novo.txtNome_cont.Text = "Rafael"
                       Aperta(novo.btnGravar)
                   End Sub)
        ' The contact list is reloaded and now includes the new contact.
        Assert.Contains(frm.cboContato.Items.Cast(Of DataRowView), Function(l) l("NOME_CONT").Equals("Rafael"))
        Assert.Equal({"Registro alterado com sucesso!"}, Clica(frm.btnGravar))
        ' Saving the project keeps its type at 3.
        Assert.Equal(3, CInt(Valor("SELECT CODIGO_TIPO FROM TBL_PROJETO WHERE CODIGO_PROJ = " & frm.txtCodigo.Text)))
        Fecha(frm)
    End Sub

    <Fact>
    Public Sub Concorrentes_ObrigatoriosIncluiAlteraExclui()
        Dim frm As frmCadastroVendas = ProjetoNovo("Esteira")
        frm.TabControl1.SelectedTab = frm.TabPage2
        Assert.Equal({"Defina um Concorrente"}, Clica(frm.btnIncluiConcorrente))
        frm.cboConcorrente.Text = "Beta Sistemas S.A."
        frm.txtObservacao.Text = "  abc  "
        ' The surrounding spaces do not make this observation long enough.
        Assert.Equal({"Insira uma observação maior"}, Clica(frm.btnIncluiConcorrente))
        frm.txtObservacao.Text = "Preço 10% menor"
        Assert.Empty(Clica(frm.btnIncluiConcorrente))
        Assert.Equal({"Beta Sistemas S.A.", "Preço 10% menor"}, {CStr(frm.gvConcorrente.Rows(0).Cells(1).Value), CStr(frm.gvConcorrente.Rows(0).Cells(2).Value)})
        ' Adding a competitor clears the fields, including the loaded code.
        Assert.Equal({"", ""}, {frm.txtObservacao.Text, frm.lblCodigoConcorrente.Text})

        frm.gvConcorrente.CurrentCell = frm.gvConcorrente.Rows(0).Cells(1)
        ' Clicking the row loads it, so the next include updates that competitor.
        Evento(frm, "gvConcorrente_CellClick", New DataGridViewCellEventArgs(1, 0))
        frm.cboConcorrente.Text = "Gama Comércio Ltda"
        frm.txtObservacao.Text = "Prazo de entrega menor"
        Assert.Empty(Clica(frm.btnIncluiConcorrente))
        Assert.Equal(1, frm.gvConcorrente.RowCount)
        Assert.Equal({"Gama Comércio Ltda", "Prazo de entrega menor"}, {CStr(frm.gvConcorrente.Rows(0).Cells(1).Value), CStr(frm.gvConcorrente.Rows(0).Cells(2).Value)})

        Evento(frm, "gvConcorrente_CellClick", New DataGridViewCellEventArgs(1, 0))
        Aperta(frm.btnExcluiConcorrente)
        Assert.Equal(0, frm.gvConcorrente.RowCount)
        Fecha(frm)
    End Sub

    <Fact>
    Public Sub Cotacoes_IncluiAlteraValorExcluiLimpa()
        Dim frm As frmCadastroVendas = ProjetoNovo("Gerador")
        frm.TabControl1.SelectedTab = frm.TabPage4
        frm.txtCodigoRefCotacao.Text = "COT-1"
        frm.dtDataCotacao.Value = #7/1/2026 3:40:00 PM#
        ' Reference and date alone are not enough; a value is required.
        Assert.Equal({"Informe o Valor da Cotação"}, Clica(frm.btnIncluirCotacao))
        'Valor com centavos numa máquina em português (vírgula decimal)
        Dim cultura As Globalization.CultureInfo = Threading.Thread.CurrentThread.CurrentCulture
        ' The culture is switched to pt-BR so that "2500,5" is read as 2500.5. It is restored in
        ' Finally so later code on this thread keeps its culture.
        Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("pt-BR")
        Try
            frm.txtValorCotacao.Text = "2500,5"
            Evento(frm, "txtValorCotacao_LostFocus", EventArgs.Empty)
            Assert.Empty(Clica(frm.btnIncluirCotacao))
        Finally
            Threading.Thread.CurrentThread.CurrentCulture = cultura
        End Try
        Assert.Equal({"Referência", "Data", "Valor"}, frm.gvCotacao.Columns.Cast(Of DataGridViewColumn).Skip(1).Select(Function(c) c.HeaderText))
        Assert.Equal("COT-1", frm.gvCotacao.Rows(0).Cells(1).Value)
        Assert.Equal(#7/1/2026 3:40:00 PM#, frm.gvCotacao.Rows(0).Cells(2).Value)
        ' The value is compared to two decimal places.
        Assert.Equal(2500.5, CDbl(frm.gvCotacao.Rows(0).Cells(3).Value), 2)
        Assert.Equal("", frm.txtValorCotacao.Text)

        frm.gvCotacao.CurrentCell = frm.gvCotacao.Rows(0).Cells(1)
        ' Clicking the row loads the quote, so the next include changes it instead of adding one.
        Evento(frm, "gvCotacao_CellClick", New DataGridViewCellEventArgs(1, 0))
        Assert.Equal("COT-1", frm.txtCodigoRefCotacao.Text)
        frm.txtValorCotacao.Text = "2300"
        frm.txtCodigoRefCotacao.Text = "COT-1A"
        Assert.Empty(Clica(frm.btnIncluirCotacao))
        Assert.Equal(1, frm.gvCotacao.RowCount)
        Assert.Equal("COT-1A", frm.gvCotacao.Rows(0).Cells(1).Value)
        Assert.Equal(2300, CDbl(frm.gvCotacao.Rows(0).Cells(3).Value), 2)

        Evento(frm, "gvCotacao_CellClick", New DataGridViewCellEventArgs(1, 0))
        ' Novo clears the reference and lblCodigoCot, dropping the loaded quote.
        Aperta(frm.btnNovoCotacao)
        Assert.Equal({"", ""}, {frm.txtCodigoRefCotacao.Text, frm.lblCodigoCot.Text})
        ' The quote is loaded again before Excluir, which removes it.
        Evento(frm, "gvCotacao_CellClick", New DataGridViewCellEventArgs(1, 0))
        Aperta(frm.btnExcluirCotacao)
        Assert.Equal(0, frm.gvCotacao.RowCount)
        Fecha(frm)
    End Sub

End Class
