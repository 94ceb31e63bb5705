Imports System.Globalization

''' <summary>
''' As regras de clsFuncoesGerais, valida_CNPJ_CPF, SoNumeros e clsHistorico, o estado de entrega
''' de clsEmpresa e a edição do contato.
''' </summary>
Public Class TesteFuncoes

    <Fact>
    Public Sub GetCodigo_NumericoNovoACadaChamada_CabeEmInteger()
        Dim primeiro As String = clsFuncoesGerais.GetCodigo()
        Dim segundo As String = clsFuncoesGerais.GetCodigo()
        ' Each call returns a new, larger number, and Integer.Parse throws if the value goes
        ' beyond Integer's range.
        Assert.NotEqual(primeiro, segundo)
        Assert.True(Integer.Parse(segundo) > Integer.Parse(primeiro))
    End Sub

    <Fact>
    Public Sub Tags_DivisaoProjetoENome_ParaCadaTipoDeTag()
        Dim divisao As New clsDivisao With {.NOME_DIV = NomeUnico("Divisão")}
        divisao.InsertDIVISAO()
        ' InsertDIVISAO returns nothing, so the new code is taken as the highest CODIGO_DIV.
        Dim codigo As Integer = CInt(Valor("SELECT MAX(CODIGO_DIV) FROM TBL_DIVISAO"))

        ' Three tag forms carry the division: "D<div>", "P-<div>-<project>" and "N-<div>". With
        ' division 12, "P-12-987" gives "12".
        Assert.Equal(CStr(codigo), clsFuncoesGerais.RetornaDivisao("D" & codigo))
        Assert.Equal(CStr(codigo), clsFuncoesGerais.RetornaDivisao("P-" & codigo & "-987"))
        Assert.Equal(CStr(codigo), clsFuncoesGerais.RetornaDivisao("N-" & codigo))

        ' Only a "P-" tag yields a project code, for example "P-12-987" gives "987". Tags without
        ' that form come back as given, except that "N-" gives an empty string.
        Assert.Equal("987", clsFuncoesGerais.RetornaCodigoProjeto("P-" & codigo & "-987"))
        Assert.Equal("E", clsFuncoesGerais.RetornaCodigoProjeto("E"))
        Assert.Equal("D" & codigo, clsFuncoesGerais.RetornaCodigoProjeto("D" & codigo))
        Assert.Equal("", clsFuncoesGerais.RetornaCodigoProjeto("N-" & codigo))

        ' The division name is found from the code in the tag, for both the "N-" and the "P-"
        ' form.
        Assert.Equal(divisao.NOME_DIV, clsFuncoesGerais.RetornaNomeDivisao("N-" & codigo))
        Assert.Equal(divisao.NOME_DIV, clsFuncoesGerais.RetornaNomeDivisao("P-" & codigo & "-987"))
    End Sub

    ''' <summary>
    ''' By the usual CPF rule, 529982247 weighted 10 down to 2 sums to 295, and 295 mod 11 is 9, so
    ''' 11 - 9 gives 2. With 2 appended and weights 11 down to 2 the sum is 347, and 347 mod 11 is
    ''' 6, which gives 5, so -25 is valid. For 123456789 the digits work out to 09, so -00 is not.
    ''' </summary>
    <Theory>
    <InlineData("529.982.247-25", True)>
    <InlineData("111.444.777-35", True)>
    <InlineData("529.982.247-24", False)>
    <InlineData("123.456.789-00", False)>
    Public Sub Cpf_DigitosVerificadores(ByVal cpf As String, ByVal valido As Boolean)
        Dim validador As New valida_CNPJ_CPF With {.cpf = cpf}
        Assert.Equal(valido, validador.isCpfValido)
    End Sub

    <Fact>
    Public Sub SoNumeros_AceitaDigitoBackspaceESeparadorDecimal()
        ' The accepted decimal separator depends on the current culture, for example "," under
        ' pt-BR.
        Dim separador As Char = CultureInfo.CurrentCulture.NumberFormat.NumberDecimalSeparator(0)
        ' An accepted key comes back as its own code as a Short, and a rejected key comes back as
        ' 0. Backspace (8) is accepted, while letters and the minus sign are not.
        Assert.Equal(CShort(AscW("7"c)), SoNumeros(AscW("7"c)))
        Assert.Equal(8S, SoNumeros(8))
        Assert.Equal(CShort(AscW(separador)), SoNumeros(AscW(separador)))
        Assert.Equal(0S, SoNumeros(AscW("a"c)))
        Assert.Equal(0S, SoNumeros(AscW("-"c)))
    End Sub

    <Fact>
    Public Sub Historico_GridNaOrdemQueATelaLe()
        ' A real contact is inserted so that the grid query can return the contact's name.
        Dim contato As New clsContato With {.CODIGO_CONT = CLng(clsFuncoesGerais.GetCodigo()), .CODIGO_EMP = 1, .NOME_CONT = NomeUnico("Contato")}
        contato.InsertCONTATO()
        Dim projeto As Long = CLng(clsFuncoesGerais.GetCodigo())
        With New clsHistorico
            .CODIGO_PROJ = projeto
            .CODIGO_CONT = contato.CODIGO_CONT
            ' Class 3 and check 2 are shown in the grid as "Proposta" and "Autoridade".
            .CODIGO_CLASS = 3
            .CODIGO_CHECK = 2
            .DATA_HIST = #3/10/2026#
            .PROXCONTATO_HIST = #3/17/2026 2:30:00 PM#
            .HISTORICO_HIST = "Visita ao cliente"
            .ATIVO = True
            .InsertHISTORICO()
        End With
        ' Column 0 is skipped. Columns 1 to 6 are date, text, contact name, next contact, class
        ' and check, the positions the screen reads.
        Dim linha As DataRow = New clsHistorico().SelectHistoricoForGrid(projeto).Tables(0).Rows(0)
        Assert.Equal(#3/10/2026#, linha(1))
        Assert.Equal("Visita ao cliente", linha(2))
        Assert.Equal(contato.NOME_CONT, linha(3))
        Assert.Equal(#3/17/2026 2:30:00 PM#, linha(4))
        Assert.Equal("Proposta", linha(5))
        Assert.Equal("Autoridade", linha(6))
    End Sub

    <Fact>
    Public Sub Empresa_EstadoDeEntrega_GravadoELido()
        Dim empresa As New clsEmpresa With {.CODIGO_EMP = CLng(clsFuncoesGerais.GetCodigo()), .NOME_EMP = NomeUnico("Empresa"), .ESTADOENTREGA_EMP = "MG"}
        empresa.InsertEmpresa()
        Assert.Equal("MG", Valor("SELECT ESTADOENTREGA_EMP FROM TBL_EMPRESA WHERE CODIGO_EMP = " & empresa.CODIGO_EMP))
        empresa.ESTADOENTREGA_EMP = "RS"
        ' Update takes the code as an argument and must write the changed delivery state too.
        empresa.UpdateEmpresa(empresa.CODIGO_EMP)
        Assert.Equal("RS", Valor("SELECT ESTADOENTREGA_EMP FROM TBL_EMPRESA WHERE CODIGO_EMP = " & empresa.CODIGO_EMP))
    End Sub

    <Fact>
    Public Sub Contato_AlterarMostraOContatoEscolhido()
        Dim empresa As Long = CLng(clsFuncoesGerais.GetCodigo())
        ' Two contacts share one company so that the test can tell whether the form opened and
        ' saved the chosen one or the first.
        Dim primeiro As New clsContato With {.CODIGO_CONT = CLng(clsFuncoesGerais.GetCodigo()), .CODIGO_EMP = empresa, .NOME_CONT = "Ana", .CARGO_CONT = "Compras"}
        primeiro.InsertCONTATO()
        Dim segundo As New clsContato With {.CODIGO_CONT = CLng(clsFuncoesGerais.GetCodigo()), .CODIGO_EMP = empresa, .NOME_CONT = "Bruno", .CARGO_CONT = "Diretor"}
        segundo.InsertCONTATO()
        Dim frm As New frmCadastroContato With {.Codigo = segundo.CODIGO_CONT, .Operacao = clsFuncoesGerais.Operacao.Alteracao}
        ' The company code is filled before Mostra so it is already in place when the form loads.
        frm.txtCODIGO_EMP.Text = CStr(empresa)
        Mostra(frm)
        Assert.Equal("Bruno", frm.txtNome_cont.Text)
        Assert.Equal("Diretor", frm.txtCargo_cont.Text)
        frm.txtCargo_cont.Text = "Presidente"
        Assert.Equal({"Registro alterado com sucesso!"}, Clica(frm.btnGravar))
        Assert.Equal("Presidente", Valor("SELECT CARGO_CONT FROM TBL_CONTATO WHERE CODIGO_CONT = " & segundo.CODIGO_CONT))
        ' The other contact's row must keep its old cargo.
        Assert.Equal("Compras", Valor("SELECT CARGO_CONT FROM TBL_CONTATO WHERE CODIGO_CONT = " & primeiro.CODIGO_CONT))
    End Sub

End Class
