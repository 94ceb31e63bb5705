''' <summary>
''' Edits one sales project, inheriting from frmCadastro. The project header (company, name, type,
''' expected closing date) is saved through clsProjeto, and four tabs edit the project's child rows:
''' equipment lines, contact history, quotations and competitors. Every child row is keyed by the
''' project code in txtCodigo, and any non-empty value written there, including the one returned by
''' the first save, reloads all four grids. Each tab works the same way: clicking a grid row copies
''' its values and hidden key into the editor controls and a label; the include button then updates
''' when that label holds a key and inserts when it is empty; finally the grid is reloaded and the
''' editor cleared. The combos are filtered by txtCodigoEmp, and the product lookup grid by
''' CODIGO_DIV.
''' </summary>
Public Class frmCadastroVendas
    Inherits frmCadastro

    ''' <summary>
    ''' Division code. It filters the product lookup in CarregaGridProdutoConsulta and is stored as
    ''' the project's division in btnGravar_Click.
    ''' </summary>
    Private _CODIGO_DIV As Int32
    Private _NOME_DIV As String
    ''' <summary>
    ''' Form mode. btnGravar_Click sets it to Alteracao once the first insert has produced a project
    ''' code.
    ''' </summary>
    Private _operacao As clsFuncoesGerais.Operacao
    Private _Codigo_Proj As Long
#Region "Propriedade"
    ''' <summary>
    ''' Integer view of _CODIGO_DIV. It must be set before the product search or a save, since both
    ''' read it.
    ''' </summary>
    Property CODIGO_DIV() As Integer
        Get
            Return _CODIGO_DIV
        End Get
        Set(ByVal value As Integer)
            _CODIGO_DIV = value
        End Set
    End Property

    Property NOME_DIV() As String
        Get
            Return _NOME_DIV
        End Get
        Set(ByVal value As String)
            _NOME_DIV = value
        End Set
    End Property
    ''' <summary>
    ''' Exposes _operacao. It changes to Alteracao after the first successful insert of the project.
    ''' </summary>
    Property Operacao() As clsFuncoesGerais.Operacao
        Get
            Return _operacao
        End Get
        Set(ByVal value As clsFuncoesGerais.Operacao)
            _operacao = value
        End Set
    End Property

    Property Codigo_Proj() As Long
        Get
            Return _Codigo_Proj
        End Get
        Set(ByVal value As Long)
            _Codigo_Proj = value
        End Set
    End Property
#End Region
    Private Sub btnSair_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSair.Click
        Close()
    End Sub

    ''' <summary>
    ''' Filters keystrokes in the quotation value box. The character code goes through SoNumeros,
    ''' and a result of 0 marks the key as handled so it never reaches the text box.
    ''' </summary>
    Private Sub txtValorCotacao_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtValorCotacao.KeyPress
        '   Verifica se é digito
        Dim tecla As Int16

        tecla = CShort(Asc(e.KeyChar))
        tecla = SoNumeros(tecla)

        If tecla = 0 Then
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Once focus leaves, a numeric entry is rewritten with FormatCurrency, which follows the
    ''' machine's regional currency settings. Non-numeric text is left as typed.
    ''' </summary>
    Private Sub txtValorCotacao_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtValorCotacao.LostFocus
        If IsNumeric(txtValorCotacao.Text) Then
            Try
                txtValorCotacao.Text = FormatCurrency(txtValorCotacao.Text)
            Catch ex As Exception
                Throw ex
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Same key filter as txtValorCotacao_KeyPress, applied to the sale value box.
    ''' </summary>
    Private Sub txtVlVenda_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtVlVenda.KeyPress
        '   Verifica se é digito
        Dim tecla As Int16

        tecla = CShort(Asc(e.KeyChar))
        tecla = SoNumeros(tecla)

        If tecla = 0 Then
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Rewrites a numeric sale value as currency when focus leaves. The rewrite fires
    ''' txtVlVenda_TextChanged, which recomputes txtSoma.
    ''' </summary>
    Private Sub txtVlVenda_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtVlVenda.LostFocus
        If IsNumeric(txtVlVenda.Text) Then
            Try
                txtVlVenda.Text = FormatCurrency(txtVlVenda.Text)
            Catch ex As Exception
                Throw ex
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Checks the product name, then the product code, then the sale value. The first empty one
    ''' shows a warning, receives focus and ends the handler, so nothing is saved. The product code
    ''' check shows the same equipment message as the name check.
    ''' </summary>
    Private Sub btnIncluiProduto_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnIncluiProduto.Click
        Dim objDetProj As clsDetalheProjeto
        If txtProduto.Text <> "" Then
            If txtCodigoProduto.Text <> "" Then
                If txtVlVenda.Text <> "" Then
                    objDetProj = New clsDetalheProjeto
                    With objDetProj
                        ' txtCodigo must already hold the project code, which is only true after
                        ' btnGravar_Click has inserted or loaded the project.
                        .CODIGO_PROJ = CLng(txtCodigo.Text)
                        .CODIGO_PROD = CInt(txtCodigoProduto.Text)
                        ' NumericUpDown.Value is Decimal and is converted to the Int32 quantity
                        ' the detail row stores.
                        .QTDE_PROD = Convert.ToInt32(nupQtde.Value)
                        .VLUNITARIO_PROD = CSng(txtVlVenda.Text)

                        ' An empty lblCodigoDetalheProjeto means a new detail row. Both branches
                        ' then reload gvProduto and clear the edit fields.
                        If lblCodigoDetalheProjeto.Text = "" Then
                            .InsertDETALHEPROJETO()
                        Else
                            ' The key is set on the object and also passed to the update call.
                            .CODIGO_DETPROJ = CInt(lblCodigoDetalheProjeto.Text)
                            .UpdateDETALHEPROJETO(CInt(lblCodigoDetalheProjeto.Text))
                            MessageBox.Show("Registro alterado com sucesso!", "Aviso")
                        End If
                        ' CarregaGridProduto already ends by calling LimpaProdutos, so the editor
                        ' is cleared after both insert and update.
                        CarregaGridProduto()
                        LimpaProdutos()

                    End With
                Else
                    MessageBox.Show("Informe o Valor de Venda", "Aviso")
                    txtVlVenda.Focus()
                    Exit Sub
                End If
            Else
                MessageBox.Show("Informe o Equipamento", "Aviso")
                txtProduto.Focus()
                Exit Sub
            End If
        Else
            MessageBox.Show("Informe o Equipamento", "Aviso")
            txtProduto.Focus()
            Exit Sub
        End If
    End Sub

    ''' <summary>
    ''' Loads the project's equipment lines into gvProduto. The columns are read by position: 0 is
    ''' the detail key (hidden, used by edit and delete), 2 the name, 3 the quantity, 4 the unit
    ''' price, and 6 the product code (hidden, copied back into txtCodigoProduto).
    ''' </summary>
    Private Sub CarregaGridProduto()
        Dim objDetPro As New clsDetalheProjeto
        Dim ds As DataSet
        ds = objDetPro.SelectDetalheProjetoforGrid(CLng(txtCodigo.Text))
        With gvProduto
            .DataSource = ds.Tables(0)
            .Columns(0).Visible = False
            .Columns(1).HeaderText = "Código"
            .Columns(2).HeaderText = "Equipamento"
            .Columns(3).HeaderText = "Quantidade"
            .Columns(4).HeaderText = "Unitário"
            ' The custom format groups thousands using the current culture's separators. For
            ' example, 1234.5 shows as 1.234,50 under a comma-decimal culture.
            .Columns(4).DefaultCellStyle.Format = "#,###,##0.00"
            .Columns(5).HeaderText = "Unidade"
            .Columns(6).Visible = False
        End With

        ' Clears the editor so that a selection from the previous grid contents cannot be saved
        ' against a reloaded list.
        LimpaProdutos()
    End Sub

    ''' <summary>
    ''' Rebinds the five combos. The contact list is filtered by the company in txtCodigoEmp, so
    ''' CLng needs a numeric company code there. The code runs on load, whenever the company code
    ''' changes, and after a new contact is created.
    ''' </summary>
    Private Sub PreencheCombo()
        Dim objTipo As New clsTipo
        'cboTipo
        With cboTipo
            ' cboTipo gets no SelectedIndex = -1, so it keeps whatever item the binding selects.
            ' The other four combos start empty.
            .DataSource = objTipo.SelectTipo.Tables(0)
            .DisplayMember = "NOME_TIPO"
            .ValueMember = "CODIGO_TIPO"

        End With
        'Contato
        Dim objContato As New clsContato
        With cboContato
            .DataSource = objContato.SelectContatoForCombo(CLng(txtCodigoEmp.Text)).Tables(0)
            .DisplayMember = "NOME_CONT"
            .ValueMember = "CODIGO_CONT"
            ' An empty selection leaves Text blank, which is what btnIncluiHistorico_Click and
            ' btnIncluiConcorrente_Click test to require a choice.
            .SelectedIndex = -1
        End With
        'OPP
        Dim objClassi As New clsClassificacao
        With cboOPP
            .DataSource = objClassi.SelectclassificacaoforCombo.Tables(0)
            .DisplayMember = "NOME_CLASS"
            .ValueMember = "CODIGO_CLASS"
            .SelectedIndex = -1
        End With
        'CheckMate
        Dim objCheck As New clsCheckMate
        With cboCheckMate
            .DataSource = objCheck.SelectCheckMateForCombo().Tables(0)
            .DisplayMember = "NOME_CHECK"
            .ValueMember = "CODIGO_CHECK"
            .SelectedIndex = -1
        End With
        'Concorrente
        Dim objConcorrente As New clsConcorrente
        With cboConcorrente
            .DataSource = objConcorrente.SelectConcorrenteForCombo().Tables(0)
            .DisplayMember = "NOME_CONC"
            .ValueMember = "CODIGO_CONC"
            .SelectedIndex = -1
        End With
    End Sub

    ''' <summary>
    ''' Clicking the form surface hides the floating product lookup grid. The tab control, tab page
    ''' and group box handlers below do the same.
    ''' </summary>
    Private Sub frmCadastroVendas_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Click
        gvProdutos.Visible = False
    End Sub

    Private Sub frmCadastroVendas_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        PreencheCombo()
        ' The next contact date defaults to one week from today. LimpaHistorico restores the same
        ' default.
        dtProxContatoHist.Value = Date.Now.AddDays(7)
    End Sub

    Private Sub btnPesquisaProduto_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPesquisaProduto.Click
        CarregaGridProdutoConsulta()
    End Sub

    ''' <summary>
    ''' Shows gvProdutos as a pop-up lookup of the products for division CODIGO_DIV. Column 0 holds
    ''' the product code, 2 the name, 3 the unit price and 4 the unit.
    ''' </summary>
    Private Sub CarregaGridProdutoConsulta()
        Dim objProduto As New clsProduto
        Dim ds As DataSet
        ds = objProduto.SelectProdutoforGridConsulta(CODIGO_DIV)
        With gvProdutos
            .Visible = True
            .DataSource = ds.Tables(0)
            .Columns(0).Visible = False
            .Columns(1).HeaderText = "Código"
            .Columns(2).HeaderText = "Equipamento"
            ' Sets the name column to a third of the grid width. For example, a 600-pixel grid
            ' gives a 200-pixel column.
            .Columns(2).Width = CInt(.Width / 3)
            .Columns(3).HeaderText = "Valor Unitário"
            .Columns(3).DefaultCellStyle.Format = "#,###,##0.00"
            .Columns(4).HeaderText = "Unidade"
        End With
    End Sub

    ''' <summary>
    ''' Double-clicking a product copies it into the item editor and hides the lookup.
    ''' </summary>
    Private Sub gvProdutos_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles gvProdutos.CellDoubleClick
        txtProduto.Text = gvProdutos.CurrentRow.Cells(2).Value
        ' Writing txtCodigoProduto fires txtCodigoProduto_TextChanged, which fills txtVlLista with
        ' the list price formatted as currency. The next line then overwrites it with the grid's
        ' raw value, so the grid value is what remains.
        txtCodigoProduto.Text = gvProdutos.CurrentRow.Cells(0).Value
        txtVlLista.Text = gvProdutos.CurrentRow.Cells(3).Value
        gvProdutos.Visible = False
    End Sub

    Private Sub TabControl1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles TabControl1.Click
        gvProdutos.Visible = False
    End Sub

    Private Sub TabPage1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles TabPage1.Click
        gvProdutos.Visible = False
    End Sub

    Private Sub GroupBox1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GroupBox1.Click
        gvProdutos.Visible = False
    End Sub

    Private Sub btnNovo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNovo.Click
        LimpaProdutos()
    End Sub

    ''' <summary>
    ''' Resets the item editor. Emptying lblCodigoDetalheProjeto makes the next include an insert.
    ''' txtVlVenda is emptied before nupQtde is set to 1, so neither change handler computes a
    ''' total.
    ''' </summary>
    Private Sub LimpaProdutos()
        txtProduto.Text = ""
        txtVlLista.Text = ""
        txtVlVenda.Text = ""
        txtSoma.Text = ""
        nupQtde.Value = 1
        txtCodigoProduto.Text = ""
        lblCodigoDetalheProjeto.Text = ""
    End Sub

    ''' <summary>
    ''' Recomputes the line total from the quantity and the sale value on each change. Empty text
    ''' and "0,00" are skipped. For example, quantity 3 and "10,50" read under a comma-decimal
    ''' culture give 31,5, shown as currency.
    ''' </summary>
    Private Sub txtVlVenda_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtVlVenda.TextChanged
        If txtVlVenda.Text <> "" And txtVlVenda.Text <> "0,00" Then
            txtSoma.Text = FormatCurrency(CalculodeEquipamento(nupQtde.Value, CSng(txtVlVenda.Text)))
        End If
    End Sub

    ''' <summary>
    ''' Recomputes the total when the quantity changes. The check on txtVlVenda skips the case where
    ''' no value has been entered yet.
    ''' </summary>
    Private Sub nupQtde_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles nupQtde.ValueChanged
        If nupQtde.Value >= 1 And txtVlVenda.Text <> "" Then
            txtSoma.Text = FormatCurrency(CalculodeEquipamento(nupQtde.Value, CSng(txtVlVenda.Text)))
        End If
    End Sub

    ''' <summary>
    ''' Returns quantity times unit value, for example 2 × 150 = 300. A negative value or a quantity
    ''' below 1 shows a warning, moves focus to the offending control and exits, so the function
    ''' returns Single's default of 0.
    ''' </summary>
    Private Function CalculodeEquipamento(ByVal IntQuantidade As Integer, ByVal sngVlVenda As Single) As Single
        If IntQuantidade >= 1 Then
            If sngVlVenda >= 0 Then
                CalculodeEquipamento = (sngVlVenda * IntQuantidade)
            Else
                MessageBox.Show("Valor de Venda deve ser maior que 0 (Zero) ", "Aviso")
                txtVlVenda.Focus()
                Exit Function
            End If
        Else
            MessageBox.Show("Quantidade deve ser maior que 0 (Zero) ", "Aviso")
            nupQtde.Focus()
            Exit Function
        End If
    End Function

    ''' <summary>
    ''' This handler is how the four grids get filled, both when a caller supplies an existing
    ''' project code and after btnGravar_Click writes a newly inserted code. Each loader runs CLng
    ''' on this text.
    ''' </summary>
    Private Sub txtCodigo_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtCodigo.TextChanged
        If txtCodigo.Text <> "" Then
            CarregaGridProduto()
            CarregaGridHistorico()
            CarregaGridCotacao()
            CarregaGridConcorrente()
        End If
    End Sub

    ''' <summary>
    ''' Loads the clicked equipment line into the editor and puts its key in
    ''' lblCodigoDetalheProjeto, so btnIncluiProduto_Click updates that row instead of inserting a
    ''' new one.
    ''' </summary>
    Private Sub gvProduto_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles gvProduto.CellClick
        If gvProduto.RowCount >= 1 Then
            With gvProduto
                txtProduto.Text = .CurrentRow.Cells(2).Value
                ' This assignment fires txtCodigoProduto_TextChanged, which refreshes txtVlLista
                ' from the database.
                txtCodigoProduto.Text = .CurrentRow.Cells(6).Value
                nupQtde.Value = CInt(.CurrentRow.Cells(3).Value)
                ' The value is set after the quantity, so the total computed by
                ' txtVlVenda_TextChanged uses both new values. The earlier ValueChanged call may
                ' have used the previous sale value.
                txtVlVenda.Text = FormatCurrency(.CurrentRow.Cells(4).Value)
                lblCodigoDetalheProjeto.Text = .CurrentRow.Cells(0).Value
            End With
        End If
    End Sub

    Private Sub txtCodigoProduto_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtCodigoProduto.TextChanged
        If txtCodigoProduto.Text <> "" Then
            Dim objProduto As New clsProduto
            txtVlLista.Text = FormatCurrency(objProduto.SelectProdutoVlLista(CInt(txtCodigoProduto.Text)))
        End If
    End Sub

    ''' <summary>
    ''' Deletes the selected grid row by its key in column 0, without asking for confirmation. The
    ''' reload then clears the editor.
    ''' </summary>
    Private Sub btnExcluiProduto_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnExcluiProduto.Click
        If gvProduto.RowCount >= 1 Then
            Dim objDetProj As New clsDetalheProjeto
            objDetProj.DeleteDETALHEPROJETO(CInt(gvProduto.CurrentRow.Cells(0).Value))
            CarregaGridProduto()
        End If
    End Sub

    ''' <summary>
    ''' Every change of the company code rebinds all combos, which clears the contact, OPP,
    ''' CheckMate and competitor selections.
    ''' </summary>
    Private Sub txtCodigoEmp_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtCodigoEmp.TextChanged
        PreencheCombo()
    End Sub

    ''' <summary>
    ''' Sending F4 opens the drop-down list as soon as the combo gets focus. cboOPP and cboCheckMate
    ''' below do the same.
    ''' </summary>
    Private Sub cboContato_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboContato.GotFocus
        SendKeys.Send("{F4}")
    End Sub

    ''' <summary>
    ''' The checks run in order: contact, OPP, CheckMate, then a history text of at least five
    ''' characters. For example, "Ligou" passes and "Liga" is refused. Each failure warns, focuses
    ''' the control and exits.
    ''' </summary>
    Private Sub btnIncluiHistorico_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnIncluiHistorico.Click
        Dim objHist As clsHistorico
        If cboContato.Text <> "" Then
            If cboOPP.Text <> "" Then
                If cboCheckMate.Text <> "" Then
                    If txtHistorico.Text <> "" And Len(txtHistorico.Text) > 4 Then
                        objHist = New clsHistorico
                        With objHist
                            .CODIGO_PROJ = CLng(txtCodigo.Text)
                            ' The checks above test the combos' Text, but the saved codes come
                            ' from SelectedValue.
                            .CODIGO_CONT = CLng(cboContato.SelectedValue)
                            .CODIGO_CLASS = CInt(cboOPP.SelectedValue)
                            .CODIGO_CHECK = CInt(cboCheckMate.SelectedValue)
                            .HISTORICO_HIST = txtHistorico.Text
                            .PROXCONTATO_HIST = dtProxContatoHist.Value
                            ' The history date is read back by parsing the picker's displayed text
                            ' with CDate.
                            .DATA_HIST = CDate(dtDataHistorico.Text)
                            .ATIVO = True

                            ' A key in lblCodigoHist, set by gvHistorico_CellClick, turns the save
                            ' into an update of that history row.
                            If lblCodigoHist.Text <> "" Then
                                .CODIGO_HIST = CInt(lblCodigoHist.Text)
                                .UpdateHISTORICO(CInt(lblCodigoHist.Text))
                            Else
                                .InsertHISTORICO()
                            End If
                            CarregaGridHistorico()
                        End With
                        LimpaHistorico()
                    Else
                        MessageBox.Show("Histórico deve ser mais detalhado", "Aviso")
                        txtHistorico.Focus()
                        Exit Sub
                    End If
                Else
                    MessageBox.Show("Informe o CHECKMATE", "Aviso")
                    cboCheckMate.Focus()
                    Exit Sub
                End If
            Else
                MessageBox.Show("Informe a Oportunidade", "Aviso")
                cboOPP.Focus()
                Exit Sub
            End If
        Else
            MessageBox.Show("Informe o Nome de Contato", "Aviso")
            cboContato.Focus()
            Exit Sub
        End If
    End Sub

    ''' <summary>
    ''' Loads the project's history into gvHistorico. Column 0 is the key, 1 the date, 2 the text, 3
    ''' the contact, and 4 the next contact date. Columns 5 and 6 are hidden but read by
    ''' gvHistorico_CellClick as the OPP and CheckMate names.
    ''' </summary>
    Private Sub CarregaGridHistorico()
        Dim objHist As New clsHistorico
        Dim ds As DataSet
        ds = objHist.SelectHistoricoForGrid(CLng(txtCodigo.Text))
        With gvHistorico
            .Visible = True
            .DataSource = ds.Tables(0)
            .Columns(0).Visible = False
            .Columns(1).HeaderText = "Data"
            .Columns(1).DefaultCellStyle.Format = "dd/MM/yyyy"
            .Columns(2).HeaderText = "Histórico"
            .Columns(3).HeaderText = "Contato"
            .Columns(4).HeaderText = "Prox. Contato"
            .Columns(4).DefaultCellStyle.Format = "dd/MM/yyyy"
            .Columns(5).Visible = False
            .Columns(6).Visible = False
        End With
    End Sub

    ''' <summary>
    ''' Restores a history entry. The combos are set by Text, that is, by display name, and the key
    ''' goes to lblCodigoHist so the next save updates this row.
    ''' </summary>
    Private Sub gvHistorico_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles gvHistorico.CellClick
        If gvHistorico.RowCount >= 1 Then
            With gvHistorico
                dtDataHistorico.Value = CDate(.CurrentRow.Cells(1).Value)
                cboContato.Text = .CurrentRow.Cells(3).Value
                cboOPP.Text = .CurrentRow.Cells(5).Value
                cboCheckMate.Text = .CurrentRow.Cells(6).Value
                dtProxContatoHist.Value = CDate(.CurrentRow.Cells(4).Value)
                lblCodigoHist.Text = .CurrentRow.Cells(0).Value
                txtHistorico.Text = .CurrentRow.Cells(2).Value
            End With
        End If
    End Sub

    ''' <summary>
    ''' Returns the history editor to its defaults: today, a follow-up one week later, no combo
    ''' selections, and no key, so the next save inserts.
    ''' </summary>
    Private Sub LimpaHistorico()
        dtDataHistorico.Value = Date.Now
        dtProxContatoHist.Value = Date.Now.AddDays(7)
        cboContato.SelectedIndex = -1
        cboOPP.SelectedIndex = -1
        cboCheckMate.SelectedIndex = -1
        txtHistorico.Text = ""
        lblCodigoHist.Text = ""
    End Sub

    Private Sub btnLimpaHistorico_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLimpaHistorico.Click
        LimpaHistorico()
    End Sub

    ''' <summary>
    ''' Deletes only an entry that was picked from the grid, because the key comes from
    ''' lblCodigoHist, not from the current row.
    ''' </summary>
    Private Sub btnExcluiHistorico_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExcluiHistorico.Click
        If lblCodigoHist.Text <> "" Then
            Dim objHist As New clsHistorico
            objHist.DeleteHISTORICO(CInt(lblCodigoHist.Text))
            CarregaGridHistorico()
            LimpaHistorico()
        End If
    End Sub

    Private Sub btnIncluirCotacao_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnIncluirCotacao.Click
        ' Only the value is checked here: txtValorCotacao must hold a number CSng can read, and
        ' txtCodigo a project code. Every quotation is saved with APROVADO_COT = True.
        If Not IsNumeric(txtValorCotacao.Text) Then
            MessageBox.Show("Informe o Valor da Cotação", "Aviso")
            txtValorCotacao.Focus()
            Exit Sub
        End If
        Dim objCot As New clsCotacao
        With objCot
            .CODIGO_PROJ = CLng(txtCodigo.Text)
            .REFERENCIA_COT = txtCodigoRefCotacao.Text
            .DATA_COT = dtDataCotacao.Value
            .VALOR_COT = CSng(txtValorCotacao.Text)
            .APROVADO_COT = True
            ' A key in lblCodigoCot, set by gvCotacao_CellClick, makes the save an update of that
            ' quotation.
            If lblCodigoCot.Text <> "" Then
                .CODIGO_COT = CInt(lblCodigoCot.Text)
                .UpdateCOTACAO(CInt(lblCodigoCot.Text))
            Else
                .InsertCOTACAO()
            End If
            CarregaGridCotacao()
            LimpaCotacao()
        End With
    End Sub

    ''' <summary>
    ''' Loads the project's quotations. Column 0 is the key (hidden), 1 the reference, 2 the date
    ''' and 3 the value.
    ''' </summary>
    Private Sub CarregaGridCotacao()
        Dim objCot As New clsCotacao
        With gvCotacao
            .DataSource = objCot.SelectCotacaoForGrid(CLng(txtCodigo.Text)).Tables(0)
            .Columns(0).Visible = False
            .Columns(1).HeaderText = "Referência"
            .Columns(2).HeaderText = "Data"
            .Columns(3).HeaderText = "Valor"
            .Columns(3).DefaultCellStyle.Format = "#,###,##0.00"
        End With
    End Sub

    Private Sub gvCotacao_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles gvCotacao.CellClick
        If gvCotacao.RowCount >= 1 Then
            With gvCotacao
                txtCodigoRefCotacao.Text = .CurrentRow.Cells(1).Value
                dtDataCotacao.Value = CDate(.CurrentRow.Cells(2).Value)
                ' The value is copied unformatted. It becomes currency only once txtValorCotacao
                ' loses focus.
                txtValorCotacao.Text = .CurrentRow.Cells(3).Value
                lblCodigoCot.Text = .CurrentRow.Cells(0).Value
            End With
        End If
    End Sub

    ''' <summary>
    ''' Clears the quotation editor and resets its date to now. The empty label makes the next save
    ''' an insert.
    ''' </summary>
    Private Sub LimpaCotacao()
        txtCodigoRefCotacao.Text = ""
        dtDataCotacao.Value = Date.Now
        txtValorCotacao.Text = ""
        lblCodigoCot.Text = ""
    End Sub

    ''' <summary>
    ''' Deletes the quotation whose key was loaded into lblCodigoCot by a grid click. The editor is
    ''' then reset.
    ''' </summary>
    Private Sub btnExcluirCotacao_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExcluirCotacao.Click
        If lblCodigoCot.Text <> "" Then
            Dim objCot As New clsCotacao
            objCot.DeleteCOTACAO(CInt(lblCodigoCot.Text))
            CarregaGridCotacao()
            LimpaCotacao()
        End If
    End Sub

    Private Sub btnNovoCotacao_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNovoCotacao.Click
        LimpaCotacao()
    End Sub

    Private Sub cboOPP_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboOPP.GotFocus
        SendKeys.Send("{F4}")
    End Sub

    Private Sub cboCheckMate_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboCheckMate.GotFocus
        SendKeys.Send("{F4}")
    End Sub

    ''' <summary>
    ''' Requires a competitor and an observation longer than four characters after trimming; for
    ''' example, "  ok  " trims to length 2 and is refused. The untrimmed text is what gets saved,
    ''' stamped with the current time as DATAATUALIZACAO.
    ''' </summary>
    Private Sub btnIncluiConcorrente_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnIncluiConcorrente.Click
        Dim objDetConc As clsDetalheProjetoConcorrente
        If Not String.IsNullOrEmpty(cboConcorrente.Text) Then
            If Len(txtObservacao.Text.Trim) > 4 Then
                objDetConc = New clsDetalheProjetoConcorrente
                With objDetConc
                    .CODIGO_CONC = CInt(cboConcorrente.SelectedValue)
                    .CODIGO_PROJ = CLng(txtCodigo.Text)
                    .OBSERVACAO_DETCONC = txtObservacao.Text
                    .DATAATUALIZACAO = Date.Now
                    ' Unlike the other tabs, the key is only passed to the update call and is not
                    ' assigned to a property.
                    If Not String.IsNullOrEmpty(lblCodigoConcorrente.Text) Then
                        .UpdateDetalheProjetoConcorrente(CInt(lblCodigoConcorrente.Text))
                    Else
                        .InsertDetalheprojetoConcorrente()
                    End If
                    CarregaGridConcorrente()
                    LimpacontroleConcorrente()
                End With
            Else
                MsgBox("Insira uma observação maior")
                txtObservacao.Focus()
                Exit Sub
            End If
        Else
            MsgBox("Defina um Concorrente")
            cboConcorrente.Focus()
            Exit Sub
        End If
    End Sub

    ''' <summary>
    ''' Loads the project's competitor notes. Column 0 is the key (hidden), 1 the competitor name
    ''' and 2 the observation.
    ''' </summary>
    Private Sub CarregaGridConcorrente()
        Dim objdetconc As New clsDetalheProjetoConcorrente
        With gvConcorrente
            .DataSource = objdetconc.SelectdetalheProjetoConcorrenteForGrid(CLng(txtCodigo.Text)).Tables(0)
            .Columns(0).Visible = False
            .Columns(1).HeaderText = "Concorrente"
            .Columns(2).HeaderText = "Observação"

        End With
    End Sub

    ''' <summary>
    ''' Clears the competitor editor. The empty label makes the next save an insert.
    ''' </summary>
    Private Sub LimpacontroleConcorrente()
        cboConcorrente.SelectedIndex = -1
        txtObservacao.Text = ""
        lblCodigoConcorrente.Text = ""
    End Sub

    ''' <summary>
    ''' Deletes the competitor note whose key a grid click put in lblCodigoConcorrente, then reloads
    ''' the grid and clears the editor.
    ''' </summary>
    Private Sub btnExcluiConcorrente_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExcluiConcorrente.Click
        If Not String.IsNullOrEmpty(lblCodigoConcorrente.Text) Then
            Dim objDetProjct As New clsDetalheProjetoConcorrente
            objDetProjct.DeleteDetalheProjectoConcorrente(CLng(lblCodigoConcorrente.Text))
            CarregaGridConcorrente()
            LimpacontroleConcorrente()
        End If
    End Sub

    ''' <summary>
    ''' Selects the competitor by display name, fills in the observation and stores the key, so the
    ''' next save updates this note.
    ''' </summary>
    Private Sub gvConcorrente_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles gvConcorrente.CellClick
        If gvConcorrente.RowCount >= 1 Then
            cboConcorrente.Text = gvConcorrente.CurrentRow.Cells(1).Value
            txtObservacao.Text = gvConcorrente.CurrentRow.Cells(2).Value
            lblCodigoConcorrente.Text = gvConcorrente.CurrentRow.Cells(0).Value
        End If
    End Sub

    ''' <summary>
    ''' Saves the project. An empty txtCodigo means the project has not been inserted yet.
    ''' </summary>
    Private Sub btnGravar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGravar.Click
        Dim objProj As New clsProjeto
        With objProj
            .CODIGO_EMP = CLng(txtCodigoEmp.Text)
            .NOME_PROJ = txtSistema.Text
            .CODIGO_DIV = CODIGO_DIV
            .CODIGO_TIPO = CInt(cboTipo.SelectedValue)
            ' The expected closing date is parsed from the picker's displayed text.
            .PREVISAOFECHAMENTO = CDate(dtPrevFechamento.Text)
            .ATIVO = True
            If txtCodigo.Text <> "" Then
                .UpdatePROJETO(CLng(txtCodigo.Text))
                MessageBox.Show("Registro alterado com sucesso!", "Aviso")
            Else
                ' InsertPROJETO returns the new project code. Writing it into txtCodigo fires
                ' txtCodigo_TextChanged, which loads the four grids for the new project before the
                ' mode switches and the tabs appear.
                txtCodigo.Text = .InsertPROJETO.ToString
                Operacao = clsFuncoesGerais.Operacao.Alteracao
                ' The child-row tabs are shown only after a project code exists, because every tab
                ' saves its rows under txtCodigo.
                TabControl1.Visible = True
            End If
        End With
    End Sub

    ''' <summary>
    ''' Opens the contact form modally for the current company, then refills the combos so a new
    ''' contact can be picked. Refilling clears the selections in the contact, OPP, CheckMate and
    ''' competitor combos; the project type is put back.
    ''' </summary>
    Private Sub btnNovoContato_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNovoContato.Click
        ' PreencheCombo rebinds cboTipo, so the current type must be captured before the refill.
        Dim objTipo As Object = cboTipo.SelectedValue
        Dim objCont As New frmCadastroContato
        With objCont
            .txtNome_Emp.Text = txtEmpresa.Text
            .txtCODIGO_EMP.Text = txtCodigoEmp.Text
            .Operacao = clsFuncoesGerais.Operacao.Inclusao
            ' ShowDialog blocks until the contact form closes, so the refill below sees any
            ' contact it saved.
            .ShowDialog()
        End With
        PreencheCombo()
        cboTipo.SelectedValue = objTipo
    End Sub

    Dim strProduto As String = ""
    Private Sub txtCotacao_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtCotacao.TextChanged

    End Sub
End Class
