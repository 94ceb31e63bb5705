Imports System.Reflection
Imports System.Data.SqlClient

''' <summary>
''' O clsBanco, as classes de dados e o relatório contra o substituto do SQL Server.
''' </summary>
Public Class TesteBanco

    ''' <summary>
    ''' Insert, Select, Update e Delete de cada classe de tabela auxiliar, pelo campo marca.
    ''' </summary>
    <Theory>
    <InlineData("clsCargo", "NOME_CARGO")>
    <InlineData("clsCheckMate", "NOME_CHECK")>
    <InlineData("clsClassificacao", "NOME_CLASS")>
    <InlineData("clsConcorrente", "NOME_CONC")>
    <InlineData("clsContatoCorp", "NOME_CONT")>
    <InlineData("clsCorporativo", "NOME_CORP")>
    <InlineData("clsDetalhePedido", "QTDE_DETPED")>
    <InlineData("clsSegmento", "NOME_SEG")>
    <InlineData("clsTier", "NOME_TIER")>
    <InlineData("clsTipo", "NOME_TIPO")>
    <InlineData("clsUnidadeMedida", "NOME_UNID")>
    Public Sub ClasseDeDados_IncluiLeAlteraExclui(ByVal classe As String, ByVal marca As String)
        ' The class is found by name in the program's assembly, so each InlineData row must name a
        ' class in the CALDAVIO namespace.
        Dim tipo As Type = GetType(clsCargo).Assembly.GetType("CALDAVIO." & classe)
        ' Picks the single public method whose name starts with the verb. For Select it takes only
        ' the parameterless one without "FOR" in its name, which excludes the by-ID and grid
        ' variants. Single fails the test if there are none or several.
        Dim Metodo = Function(prefixo As String) tipo.GetMethods.Single(Function(m) m.Name.StartsWith(prefixo) AndAlso
                                                                     (prefixo <> "Select" OrElse (m.GetParameters.Length = 0 AndAlso Not m.Name.ToUpper.Contains("FOR"))))
        Dim propriedade As PropertyInfo = tipo.GetProperty(marca)
        ' The marker must differ between runs: string markers get NomeUnico, numeric ones a code
        ' from GetCodigo.
        Dim Novo = Function() As Object
                       If propriedade.PropertyType Is GetType(String) Then Return NomeUnico("Teste")
                       Return CInt(clsFuncoesGerais.GetCodigo())
                   End Function
        ' Re-reads the whole table through a fresh instance and keeps rows whose marker equals the
        ' value. Equals compares boxed values, so the column type must match the marker's type.
        Dim Linhas = Function(valorMarca As Object) DirectCast(Metodo("Select").Invoke(Activator.CreateInstance(tipo), Nothing), DataSet).
                                                   Tables(0).Rows.Cast(Of DataRow).Where(Function(l) l(marca).Equals(valorMarca)).ToList

        Dim objeto As Object = Activator.CreateInstance(tipo)
        Dim primeiro As Object = Novo()
        propriedade.SetValue(objeto, primeiro)
        Metodo("Insert").Invoke(objeto, Nothing)
        ' Column 0 is taken as the generated key, and Single proves the insert produced exactly
        ' one row with this marker.
        Dim codigo As Integer = CInt(Linhas(primeiro).Single()(0))

        Dim segundo As Object = Novo()
        propriedade.SetValue(objeto, segundo)
        ' Update and Delete receive the key as their only argument. The field values travel on the
        ' same object used for the insert.
        Metodo("Update").Invoke(objeto, New Object() {codigo})
        ' The old marker must vanish and the new one appear under the same key, proving an update
        ' in place rather than a second insert.
        Assert.Empty(Linhas(primeiro))
        Assert.Equal(codigo, CInt(Linhas(segundo).Single()(0)))

        Metodo("Delete").Invoke(objeto, New Object() {codigo})
        Assert.Empty(Linhas(segundo))
    End Sub

    <Fact>
    Public Sub SelectsAuxiliares_DivisaoEmpresaProdutoProjeto()
        Dim divisao As New clsDivisao With {.NOME_DIV = NomeUnico("Divisão")}
        divisao.InsertDIVISAO()
        ' MAX is read as the new division's code; test parallelization is disabled, so no other
        ' insert runs in between.
        Dim codigoDivisao As Integer = CInt(Valor("SELECT MAX(CODIGO_DIV) FROM TBL_DIVISAO"))
        Assert.Equal(divisao.NOME_DIV, New clsDivisao().SelectDivisaoByID(codigoDivisao))
        ' An unknown ID yields an empty string, not an exception.
        Assert.Equal("", New clsDivisao().SelectDivisaoByID(-1))
        Assert.Contains(New clsDivisao().SelectDIVISAO().Tables(0).Rows.Cast(Of DataRow), Function(l) l("NOME_DIV").Equals(divisao.NOME_DIV))

        Dim empresa As New clsEmpresa With {.CODIGO_EMP = CLng(clsFuncoesGerais.GetCodigo()), .NOME_EMP = NomeUnico("Empresa")}
        empresa.InsertEmpresa()
        Dim empresas As DataTable = New clsEmpresa().SelectEmpresa().Tables(0)
        ' SelectEmpresa returns exactly code and name, in that order.
        Assert.Equal({"CODIGO_EMP", "NOME_EMP"}, empresas.Columns.Cast(Of DataColumn).Select(Function(c) c.ColumnName))
        Assert.Contains(empresas.Rows.Cast(Of DataRow), Function(l) l("NOME_EMP").Equals(empresa.NOME_EMP))

        Dim produto As New clsProduto With {.NOME_PROD = "P-1", .DESCR_PROD = "Bomba d'água", .VALORUNITARIO_PROD = 10.5, .CODIGO_DIV = codigoDivisao, .CODIGO_UNID = 1}
        produto.InsertPRODUTO()
        ' Filters by division and description. The apostrophe in the text has to survive the
        ' query.
        Dim filtrados As DataTable = New clsProduto().SelectProdutoforGrid(codigoDivisao, "Bomba d'água").Tables(0)
        Assert.Equal("Bomba d'água", filtrados.Rows.Cast(Of DataRow).Single()("DESCR_PROD"))
        Assert.Equal(10.5, CDbl(filtrados.Rows(0)("VALORUNITARIO_PROD")), 3)
        Assert.Empty(New clsProduto().SelectProdutoforGrid(codigoDivisao, "Outro").Tables(0).Rows)
        Assert.Equal(10.5, New clsProduto().SelectProdutoVlLista(CInt(filtrados.Rows(0)("CODIGO_PROD"))), 3)
        ' An unknown product gives 0 as a Single.
        Assert.Equal(0.0F, New clsProduto().SelectProdutoVlLista(-1))

        Dim projeto As New clsProjeto With {.CODIGO_EMP = empresa.CODIGO_EMP, .NOME_PROJ = "Sistema", .CODIGO_DIV = codigoDivisao, .CODIGO_TIPO = 1, .PREVISAOFECHAMENTO = #6/30/2027#}
        Dim codigoProjeto As Long = projeto.InsertPROJETO()
        ' InsertPROJETO returns the new key, so no MAX query is needed here.
        Dim lido As DataRow = New clsProjeto().SelectPROJETO().Tables(0).Rows.Cast(Of DataRow).Single(Function(l) CLng(l("CODIGO_PROJ")) = codigoProjeto)
        Assert.Equal(#6/30/2027#, lido("PREVISAOFECHAMENTO_PROJ"))
    End Sub

    <Fact>
    Public Sub Relatorio_UmaLinhaPorEquipamentoDoProjeto()
        Dim empresa As New clsEmpresa With {.CODIGO_EMP = CLng(clsFuncoesGerais.GetCodigo()), .NOME_EMP = NomeUnico("Relatório"),
                                            .CONTATOFATUR_EMP = "Carla", .TELEFONEFATUR_EMP = "1133334444"}
        empresa.InsertEmpresa()
        ' The report is expected to label this project's type as "Locação", as asserted at the
        ' end.
        Dim projeto As Long = New clsProjeto With {.CODIGO_EMP = empresa.CODIGO_EMP, .NOME_PROJ = "Linha", .CODIGO_DIV = 1, .CODIGO_TIPO = 2}.InsertPROJETO()
        For Each nome In {"Motor", "Painel"}
            Call New clsProduto With {.NOME_PROD = nome, .DESCR_PROD = nome, .CODIGO_DIV = 1, .CODIGO_UNID = 1}.InsertPRODUTO()
            Dim codigoProduto As Integer = CInt(Valor("SELECT MAX(CODIGO_PROD) FROM TBL_PRODUTO"))
            Call New clsDetalheProjeto With {.CODIGO_PROJ = projeto, .CODIGO_PROD = codigoProduto, .QTDE_PROD = 2, .VLUNITARIO_PROD = 100}.InsertDETALHEPROJETO()
        Next

        Dim linhas As New List(Of String)
        ' The reader covers every company. Rows are kept by the unique company name, so data from
        ' other tests does not change the result.
        Dim dr As SqlDataReader = New clsRelatorios().SelectEmpresaContatoEquipamentos()
        While dr.Read
            If dr("NOME_EMP").Equals(empresa.NOME_EMP) Then
                linhas.Add(String.Join("|", dr("CONTATOFATUR_EMP"), dr("TELEFONEFATUR_EMP"), dr("NOME_PROD"), dr("TIPO")))
            End If
        End While
        dr.Close()
        ' One line per product detail of the project, each repeating the billing contact and
        ' phone. Sorting makes the insertion order irrelevant.
        Assert.Equal({"Carla|1133334444|Motor|Locação", "Carla|1133334444|Painel|Locação"}, linhas.OrderBy(Function(l) l))
    End Sub

    <Fact>
    Public Sub Master_ConsultaNoCatalogoMaster()
        ' RetornaDataReaderMaster runs against the master catalog, not the program's database.
        Dim dr As SqlDataReader = New clsBanco().RetornaDataReaderMaster("SELECT DB_NAME() AS CATALOGO")
        Assert.True(dr.Read)
        Assert.Equal("master", dr("CATALOGO"))
        dr.Close()
    End Sub

    <Fact>
    Public Sub Parametros_ChegamComOsTiposDoPrograma_EErroViraSqlException()
        Dim banco As New clsBanco
        Dim nome As String = NomeUnico("O'Neil")
        ' The parameters carry a Long, a date with seconds, a Decimal and a Boolean. Each must
        ' come back with the same value, and the name with an apostrophe needs no quoting.
        banco.ExecutaComando("INSERT INTO TBL_COTACAO(CODIGO_PROJ, REFERENCIA_COT, DATA_COT, VALOR_COT, APROVADO_COT) VALUES(@P, @R, @D, @V, @A)",
                             New SqlParameter("@P", 123456789012L), New SqlParameter("@R", nome), New SqlParameter("@D", #12/31/2026 11:45:30 PM#),
                             New SqlParameter("@V", 1234.56D), New SqlParameter("@A", True))
        ' Searching with the upper-cased name must still find the row, so the test relies on a
        ' case-insensitive comparison in the database.
        Dim linha As DataRow = banco.RetornaDataSet("SELECT CODIGO_PROJ, DATA_COT, VALOR_COT, APROVADO_COT FROM TBL_COTACAO WHERE REFERENCIA_COT = @R",
                                                   New SqlParameter("@R", nome.ToUpper)).Tables(0).Rows(0)
        Assert.Equal(123456789012L, linha("CODIGO_PROJ"))
        Assert.Equal(#12/31/2026 11:45:30 PM#, linha("DATA_COT"))
        Assert.Equal(1234.56, CDbl(linha("VALOR_COT")), 3)
        Assert.Equal(True, linha("APROVADO_COT"))

        ' Errors reach the caller as SqlException, with the server message naming the missing
        ' table.
        Dim erro As SqlException = Assert.Throws(Of SqlException)(Sub() banco.ExecutaComando("UPDATE TBL_INEXISTENTE SET X = 1"))
        Assert.Contains("TBL_INEXISTENTE", erro.Message)
        ' An invalid date string rejected by the server also surfaces as SqlException.
        Assert.Throws(Of SqlException)(Sub() banco.ExecutaComando("INSERT INTO TBL_COTACAO(DATA_COT) VALUES('32/13/2026')"))
    End Sub

End Class
