''' <summary>
''' Consulta de empresas, cadastro de empresa e cadastro de contato.
''' </summary>
Public Class TesteEmpresas

    ''' <summary>
    ''' The code comes from GetCodigo and is returned for later lookups. City and state fill the
    ''' consulta grid columns.
    ''' </summary>
    Private Function NovaEmpresa(ByVal nome As String) As Long
        Dim empresa As New clsEmpresa With {.CODIGO_EMP = CLng(clsFuncoesGerais.GetCodigo()), .NOME_EMP = nome, .CIDADEFATUR_EMP = "Campinas", .ESTADOFATUR_EMP = "SP"}
        empresa.InsertEmpresa()
        Return empresa.CODIGO_EMP
    End Function

    <Fact>
    Public Sub ConsultaEmpresa_PesquisaPorPrefixo_NovoAlterarExcluir()
        ' The unique prefix makes the search return exactly the two companies created here.
        Dim prefixo As String = NomeUnico("Pref")
        Dim primeira As Long = NovaEmpresa(prefixo & " Alfa")
        NovaEmpresa(prefixo & " Beta")
        Dim principal As New frmPrincipal
        ' As an MDI child of principal, the forms it opens join principal.MdiChildren, where the
        ' test finds them.
        Dim frm As New frmConsultaEmpresa With {.MdiParent = principal}
        Mostra(principal)
        Mostra(frm)

        frm.txtPesquisa.Text = prefixo
        Aperta(frm.btnPesquisa)
        Assert.Equal(2, frm.gvPesquisa.RowCount)
        ' Column 0 holds the hidden code; the visible columns follow it.
        Assert.Equal({"Empresa", "Cidade", "Estado"}, frm.gvPesquisa.Columns.Cast(Of DataGridViewColumn).Skip(1).Select(Function(c) c.HeaderText))
        Assert.False(frm.gvPesquisa.Columns(0).Visible)
        ' An empty search lists all companies, so at least the two created here.
        frm.txtPesquisa.Text = ""
        Aperta(frm.btnPesquisa)
        Assert.True(frm.gvPesquisa.RowCount >= 2)

        frm.txtPesquisa.Text = prefixo
        Aperta(frm.btnPesquisa)
        ' Novo opens the company screen in inclusion mode. Single works because each opened screen
        ' is closed before the next.
        Aperta(frm.btnNovo)
        Dim nova As frmCadastroEmpresa = principal.MdiChildren.OfType(Of frmCadastroEmpresa).Single
        Assert.Equal(clsFuncoesGerais.Operacao.Inclusao, nova.Operacao)
        nova.Close()

        ' Row 0 is expected to be the Alfa company, as the code check below confirms.
        frm.gvPesquisa.CurrentCell = frm.gvPesquisa.Rows(0).Cells(1)
        Aperta(frm.btnAlterar)
        Dim alterar As frmCadastroEmpresa = principal.MdiChildren.OfType(Of frmCadastroEmpresa).Single
        Assert.Equal(primeira, alterar.Codigo)
        Assert.Equal(prefixo & " Alfa", alterar.txtNOME_EMP.Text)
        alterar.Close()

        ' Excluir removes the company in the current row and re-runs the search, leaving only
        ' Beta.
        Assert.Equal({"Registro excluído!"}, Clica(frm.btnExcluir))
        Assert.Equal(1, frm.gvPesquisa.RowCount)
        Assert.Equal(prefixo & " Beta", frm.gvPesquisa.Rows(0).Cells(1).Value)
        Aperta(frm.btnSair)
        Assert.True(frm.IsDisposed)
        principal.Dispose()
    End Sub

    <Fact>
    Public Sub CadastroEmpresa_ObrigatoriosInclusaoAlteracaoECarga()
        ' Sets the logged-in employee, which the save must record in the company row.
        Dim funcionario As Integer = FuncionarioDeTeste()
        Dim principal As New frmPrincipal
        Mostra(principal)
        Dim frm As New frmCadastroEmpresa With {.Operacao = clsFuncoesGerais.Operacao.Inclusao, .MdiParent = principal}
        Mostra(frm)
        ' Contacts need a saved company code, so the button stays off until the first save.
        Assert.False(frm.btnNovoContato.Enabled)
        ' Required fields are checked in order: name, corporativo, segmento, região, tier.
        Assert.Equal({"Defina o nome da Empresa"}, Clica(frm.btnGravar))
        frm.txtNOME_EMP.Text = NomeUnico("Gama Indústria")
        Assert.Equal({"Informe o CORPORATIVO"}, Clica(frm.btnGravar))
        frm.CboCorporativo.SelectedIndex = 0
        Assert.Equal({"Informe o SEGMENTO"}, Clica(frm.btnGravar))
        frm.cboSegmento.SelectedIndex = 1
        Assert.Equal({"Informe a REGIÃO"}, Clica(frm.btnGravar))
        ' The region table may be empty, so one region is inserted and the combo rebound.
        If frm.CboRegiao.Items.Count = 0 Then
            Call New clsRegiao With {.NOME_REG = "Sudeste"}.InsertREGIAO()
            frm.CboRegiao.DataSource = New clsRegiao().SelectREGIAO.Tables(0)
        End If
        frm.CboRegiao.SelectedIndex = 0
        Assert.Equal({"Informe o TIER"}, Clica(frm.btnGravar))
        ' Index 2 needs at least three tiers loaded.
        frm.cboTier.SelectedIndex = 2
        frm.txtEnderecoFatur_Emp.Text = "Rua das Flores"
        frm.txtNumeroFatur_EMP.Text = "100"
        frm.txtCidadeFatur_EMP.Text = "Campinas"
        frm.txtEstadoFatur_EMP.Text = "SP"
        frm.txtEstadoEntrega_EMP.Text = "MG"

        ' The first save fills the code box, and the next save updates that same company.
        Assert.Equal({"Registro gravado com sucesso!"}, Clica(frm.btnGravar))
        Dim codigo As Long = CLng(frm.txtCODIGO_EMP.Text)
        Assert.Equal(funcionario, CInt(Valor("SELECT CODIGO_FUNC FROM TBL_EMPRESA WHERE CODIGO_EMP = " & codigo)))
        Assert.True(frm.btnNovoContato.Enabled)
        frm.txtCidadeFatur_EMP.Text = "Sorocaba"
        Assert.Equal({"Registro alterado com sucesso!"}, Clica(frm.btnGravar))
        ' A count of 1 shows the second save did not insert a duplicate.
        Assert.Equal(1, CInt(Valor("SELECT COUNT(*) FROM TBL_EMPRESA WHERE NOME_EMP = '" & frm.txtNOME_EMP.Text & "'")))

        ' The map screen builds its street from address and number and uses the changed city.
        ' EnderecoMapa holds the escaped full address.
        Aperta(frm.btnMapa)
        Dim mapa As frmGoogleMaps = principal.MdiChildren.OfType(Of frmGoogleMaps).Single
        Assert.Equal("Rua das Flores, 100", mapa.txtRua.Text)
        Assert.Equal("Sorocaba", mapa.txtCidade.Text)
        Assert.Contains(Uri.EscapeDataString("Rua das Flores, 100, Sorocaba, SP"), mapa.EnderecoMapa)
        mapa.Close()
        frm.Close()

        ' Opening in alteration mode with the code loads the saved record, including the delivery
        ' state.
        Dim edicao As New frmCadastroEmpresa With {.Operacao = clsFuncoesGerais.Operacao.Alteracao, .Codigo = codigo, .MdiParent = principal}
        Mostra(edicao)
        Assert.Equal("Sorocaba", edicao.txtCidadeFatur_EMP.Text)
        Assert.Equal("MG", edicao.txtEstadoEntrega_EMP.Text)
        Assert.Equal(frm.cboTier.Text, edicao.cboTier.Text)
        Assert.Equal(frm.CboCorporativo.Text, edicao.CboCorporativo.Text)

        ' The finder grid lists corporativos. A double-click copies the chosen one into the combo
        ' and hides the grid.
        Aperta(edicao.btnLocalizaCorporativo)
        Assert.True(edicao.gdCorporativo.Visible)
        edicao.gdCorporativo.CurrentCell = edicao.gdCorporativo.Rows(1).Cells(1)
        Evento(edicao, "gdCorporativo_CellDoubleClick", New DataGridViewCellEventArgs(1, 1))
        Assert.Equal(edicao.gdCorporativo.Rows(1).Cells(1).Value, edicao.CboCorporativo.Text)
        Assert.False(edicao.gdCorporativo.Visible)
        edicao.Close()
        principal.Dispose()
    End Sub

    <Fact>
    Public Sub Contatos_NovoPeloCadastroDeEmpresa_AlterarEExcluir()
        Dim codigo As Long = NovaEmpresa(NomeUnico("Delta"))
        Dim principal As New frmPrincipal
        Mostra(principal)
        Dim frm As New frmCadastroEmpresa With {.Operacao = clsFuncoesGerais.Operacao.Alteracao, .Codigo = codigo, .MdiParent = principal}
        Mostra(frm)

        For Each nome In {"", "Ana", "Bruno"}
            ' Novo contato opens the contact screen modally; ComDialogo hands it to the lambda,
            ' which fills and saves it.
            Dim avisos As List(Of String) = ComDialogo(Sub() Aperta(frm.btnNovoContato),
                                                       Sub(dialogo)
                                                           Dim contato As frmCadastroContato = DirectCast(dialogo, frmCadastroContato)
                                                           Assert.Equal(frm.txtNOME_EMP.Text, contato.txtNome_Emp.Text)
                                                           contato.txtNome_cont.Text = nome
                                                           contato.txtCargo_cont.Text = "Compras"
                                                           Aperta(contato.btnGravar)
                                                           ' A successful save closes the dialog. Sair is only
                                                           ' needed when validation kept it open.
                                                           If Not contato.IsDisposed Then Aperta(contato.btnSair)
                                                       End Sub)
            ' An empty name saves nothing and shows no message box, so the expected list is empty.
            Assert.Equal(If(nome = "", {}, {"Registro gravado com sucesso!"}), avisos)
        Next
        ' Only the two named contacts appear in the reloaded grid.
        Assert.Equal({"Ana", "Bruno"}, frm.gvContato.Rows.Cast(Of DataGridViewRow).Select(Function(l) CStr(l.Cells(1).Value)).OrderBy(Function(n) n))

        Dim linhaBruno As DataGridViewRow = frm.gvContato.Rows.Cast(Of DataGridViewRow).Single(Function(l) CStr(l.Cells(1).Value) = "Bruno")
        frm.gvContato.CurrentCell = linhaBruno.Cells(1)
        ' Alterar opens the contact screen as an MDI child, not modally. The grid is reloaded
        ' explicitly after the save.
        Aperta(frm.btnAlterar)
        Dim edicao As frmCadastroContato = principal.MdiChildren.OfType(Of frmCadastroContato).Single
        Assert.Equal("Bruno", edicao.txtNome_cont.Text)
        edicao.txtNome_cont.Text = "Bruno Lima"
        Assert.Equal({"Registro alterado com sucesso!"}, Clica(edicao.btnGravar))
        frm.CarregaGridContato(codigo)
        Assert.Contains(frm.gvContato.Rows.Cast(Of DataGridViewRow), Function(l) CStr(l.Cells(1).Value) = "Bruno Lima")

        frm.gvContato.CurrentCell = frm.gvContato.Rows(0).Cells(1)
        ' Excluir deletes the contact in the current row, leaving one row.
        Assert.Equal({"Regitro excluído"}, Clica(frm.btnExcluir))
        Assert.Equal(1, frm.gvContato.RowCount)
        frm.Close()
        principal.Dispose()
    End Sub

End Class
