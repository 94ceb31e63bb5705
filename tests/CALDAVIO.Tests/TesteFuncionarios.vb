Imports System.ComponentModel

''' <summary>
''' Consulta e cadastro de funcionários.
''' </summary>
Public Class TesteFuncionarios

    'Digita o texto tecla a tecla, pelo KeyPress da tela, como o usuário faria
    Private Sub Digita(ByVal frm As frmCadastroFuncionario, ByVal texto As String)
        For Each tecla As Char In texto
            Dim e As New KeyPressEventArgs(tecla)
            Evento(frm, "txtCPF_FUNC_KeyPress", e)
            ' The KeyPress handler formats the CPF itself, so a key is appended only when the
            ' handler leaves it unhandled, the same way a TextBox would insert it.
            If Not e.Handled Then frm.txtCPF_FUNC.AppendText(tecla)
        Next
    End Sub

    <Fact>
    Public Sub CadastroFuncionario_NomeObrigatorioCpfInclusaoEAlteracao()
        Dim principal As New frmPrincipal
        Mostra(principal)
        Dim frm As New frmCadastroFuncionario With {.Operacao = clsFuncoesGerais.Operacao.Inclusao, .MdiParent = principal}
        Mostra(frm)
        ' With no name typed, saving shows no message box; the error appears next to the name
        ' field instead.
        Assert.Empty(Clica(frm.btnGravar))
        Assert.Equal("Digite o nome do Funionario", frm.ErrError.GetError(frm.txtNOME_FUNC))

        ' Only digits are typed here, so the dots and the dash in the expected text must come from
        ' the KeyPress handler.
        Digita(frm, "52998224725")
        Assert.Equal("529.982.247-25", frm.txtCPF_FUNC.Text)
        ' The validity icons change only when Validating runs; typing alone does not update them.
        Evento(frm, "txtCPF_FUNC_Validating", New CancelEventArgs)
        Assert.True(frm.picCPFValido.Visible)
        Assert.False(frm.picCPFInvalido.Visible)
        ' The field is cleared first so the handler formats the next input from an empty text.
        frm.txtCPF_FUNC.Text = ""
        ' The letter x is swallowed, leaving the digits 52998224724. By the usual CPF check-digit
        ' rule these should end in 25, so this number is invalid.
        Digita(frm, "5299822472x4")
        Assert.Equal("529.982.247-24", frm.txtCPF_FUNC.Text)
        Evento(frm, "txtCPF_FUNC_Validating", New CancelEventArgs)
        Assert.False(frm.picCPFValido.Visible)
        Assert.True(frm.picCPFInvalido.Visible)
        ' A partial CPF fails the format check and produces a message, not the invalid icon.
        frm.txtCPF_FUNC.Text = "529.982"
        Assert.Equal({"Informe um valor válido para CPF.(Formato: 999.999.999-99)"}, Mensagens(Sub() Evento(frm, "txtCPF_FUNC_Validating", New CancelEventArgs)))
        ' The field is reset to a valid CPF so that the save below passes validation.
        frm.txtCPF_FUNC.Text = "529.982.247-25"

        Dim nome As String = NomeUnico("Carlos")
        frm.txtNOME_FUNC.Text = nome
        frm.txtCIDADE_FUNC.Text = "Recife"
        frm.mskTELEFONE_FUNC.Text = "08133334444"
        ' Saving clears the name error that the first attempt set.
        Assert.Equal({"Registro gravado com sucesso!"}, Clica(frm.btnGravar))
        Assert.Equal("", frm.ErrError.GetError(frm.txtNOME_FUNC))
        ' The generated code is read back by name, which relies on the name from NomeUnico
        ' matching only this record.
        Dim codigo As Integer = CInt(Valor("SELECT CODIGO_FUNC FROM TBL_FUNCIONARIO WHERE NOME_FUNC = '" & nome & "'"))
        ' Saving also leaves the open consulta screen listing the new employee, with the name in
        ' column 2.
        Assert.Contains(Telas.frmConsultaFuncionario.gvPesquisa.Rows.Cast(Of DataGridViewRow), Function(l) CStr(l.Cells(2).Value) = nome)

        ' User, password and e-mail are written straight to the table because this form does not
        ' fill them. The asserts after the alteration then show that saving keeps them, and the
        ' NULL fax shows that loading handles an empty column.
        Call New clsBanco().ExecutaComando("UPDATE TBL_FUNCIONARIO SET USER_FUNC = 'carlos', PASSWORD_FUNC = 'x1', TELEFAX_FUNC = NULL, EMAIL_FUNC = 'carlos@caldas.com' WHERE CODIGO_FUNC = " & codigo)
        Dim edicao As New frmCadastroFuncionario With {.Operacao = clsFuncoesGerais.Operacao.Alteracao, .Codigo = codigo, .MdiParent = principal}
        ' Opening in Alteracao loads the record by Codigo and must show no message box.
        Assert.Empty(Mostra(edicao))
        Assert.Equal("carlos@caldas.com", edicao.txtEMAIL_FUNC.Text)
        Assert.Equal(nome, edicao.txtNOME_FUNC.Text)
        Assert.Equal("Recife", edicao.txtCIDADE_FUNC.Text)
        Assert.Equal("529.982.247-25", edicao.txtCPF_FUNC.Text)
        Assert.Equal("08133334444", edicao.mskTELEFONE_FUNC.Text)
        edicao.txtCIDADE_FUNC.Text = "Olinda"
        Assert.Equal({"Registro alterado com sucesso!"}, Clica(edicao.btnGravar))
        ' The whole row is read back, which confirms the changed city and also the untouched login
        ' columns.
        Dim linha As DataRow = New clsBanco().RetornaDataSet("SELECT * FROM TBL_FUNCIONARIO WHERE CODIGO_FUNC = " & codigo).Tables(0).Rows(0)
        Assert.Equal("Olinda", linha("CIDADE_FUNC"))
        Assert.Equal("carlos", linha("USER_FUNC"))
        Assert.Equal("x1", linha("PASSWORD_FUNC"))
        ' The consulta screen refreshed by the save is closed here so later tests do not find it
        ' open.
        Fecha(Telas.frmConsultaFuncionario)
        principal.Dispose()
    End Sub

    <Fact>
    Public Sub ConsultaFuncionario_PesquisaNovoAlterarExcluir()
        Dim prefixo As String = NomeUnico("Func")
        For Each nome In {" Ana", " Beto"}
            ' Two employees are inserted directly, both with cargo 2, which the grid shows as
            ' "Gerente de Vendas". The leading space gives names such as prefix + " Ana".
            Call New clsFuncionario With {.CODIGO_FUNC = CInt(clsFuncoesGerais.GetCodigo()), .CODIGO_CARGO = 2, .NOME_FUNC = prefixo & nome, .CIDADE_FUNC = "Natal", .ESTADO_FUNC = "RN"}.InsertFUNCIONARIO()
        Next
        Dim principal As New frmPrincipal
        Mostra(principal)
        Dim frm As New frmConsultaFuncionario With {.MdiParent = principal}
        Mostra(frm)
        frm.txtPesquisa.Text = prefixo
        ' Searching by the shared prefix should find only these two, with Ana in row 0 and Beto in
        ' row 1.
        Aperta(frm.btnPesquisa)
        Assert.Equal(2, frm.gvPesquisa.RowCount)
        Assert.Equal({"Cargo", "Funcionário", "Cidade", "Estado"}, frm.gvPesquisa.Columns.Cast(Of DataGridViewColumn).Skip(1).Select(Function(c) c.HeaderText))
        ' Column 0 is hidden, so the visible headers start at index 1.
        Assert.False(frm.gvPesquisa.Columns(0).Visible)
        Assert.Equal({"Gerente de Vendas", prefixo & " Ana", "Natal", "RN"}, frm.gvPesquisa.Rows(0).Cells.Cast(Of DataGridViewCell).Skip(1).Select(Function(c) CStr(c.Value)))

        Aperta(frm.btnNovo)
        ' Single requires exactly one cadastro child, so each opened cadastro is closed before the
        ' next button is tested.
        Assert.Equal(clsFuncoesGerais.Operacao.Inclusao, principal.MdiChildren.OfType(Of frmCadastroFuncionario).Single.Operacao)
        Fecha(principal.MdiChildren.OfType(Of frmCadastroFuncionario).Single)

        ' Alterar and Excluir act on the current row, so row 1 (Beto) is made current.
        frm.gvPesquisa.CurrentCell = frm.gvPesquisa.Rows(1).Cells(2)
        Aperta(frm.btnAlterar)
        Assert.Equal(prefixo & " Beto", principal.MdiChildren.OfType(Of frmCadastroFuncionario).Single.txtNOME_FUNC.Text)
        Fecha(principal.MdiChildren.OfType(Of frmCadastroFuncionario).Single)

        ' Beto is still the current row, so he is the one deleted and the grid is refreshed down
        ' to Ana alone.
        Assert.Equal({"Registro excluído!"}, Clica(frm.btnExcluir))
        Assert.Equal(1, frm.gvPesquisa.RowCount)
        Assert.Equal(prefixo & " Ana", frm.gvPesquisa.Rows(0).Cells(2).Value)
        Aperta(frm.btnSair)
        ' Sair disposes the form instead of only hiding it.
        Assert.True(frm.IsDisposed)
        principal.Dispose()
    End Sub

End Class
