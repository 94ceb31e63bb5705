Imports System.IO

''' <summary>
''' Os DataSets tipados criados, preenchidos, gravados e lidos de volta em XML.
''' </summary>
Public Class TesteDataSets

    ''' <summary>
    ''' Writing the schema lets the empty instance of the same typed class read the columns back
    ''' with their types; the New constraint makes that instance creatable.
    ''' </summary>
    Private Function IdaEVolta(Of T As {DataSet, New})(ByVal origem As T) As T
        Dim xml As New StringWriter
        origem.WriteXml(xml, XmlWriteMode.WriteSchema)
        Dim lido As New T
        lido.ReadXml(New StringReader(xml.ToString))
        Return lido
    End Function

    <Fact>
    Public Sub DataSetsTipados_GravamELeemXml()
        Dim piramide As New CalriRo
        ' The two rows differ in every column, so a swapped row or column would show in the
        ' checks.
        piramide.ViewPiramide.AddViewPiramideRow("Ana", "Alfa Ltda", "Campinas", "SP", "Linha 1", "Proposta", "Motor", 3, 1200, "Venda", "Prazo")
        piramide.ViewPiramide.AddViewPiramideRow("Beto", "Beta S.A.", "Recife", "PE", "Linha 2", "Fechamento", "Painel", 1, 800, "Serviço", "Orçamento")
        Dim piramideLida As CalriRo = IdaEVolta(piramide)
        Assert.Equal(2, piramideLida.ViewPiramide.Count)
        ' XML keeps row order: index 1 is the second row added.
        Assert.Equal("Beta S.A.", piramideLida.ViewPiramide(1).Empresa)
        Assert.Equal(3, piramideLida.ViewPiramide(0).Quantidade)

        Dim carteira As New JalmeVan
        carteira.View_EmpresabyFuncionario.AddView_EmpresabyFuncionarioRow(10D, "Ana", "Alfa Ltda", "Alfa", "Rua A", "100", "Campinas", "SP", "Carla", "carla@alfa.com.br")
        Dim carteiraLida As JalmeVan = IdaEVolta(carteira)
        Assert.Equal("carla@alfa.com.br", carteiraLida.View_EmpresabyFuncionario(0).Email)
        ' The Decimal key must round-trip unchanged.
        Assert.Equal(10D, carteiraLida.View_EmpresabyFuncionario(0).CODIGO_EMP)

        Dim contatos As New dsContatobyEmpresa
        ' Mixes an empty string, two Booleans and a date, so each type is checked after reading
        ' back.
        contatos.View_ContatoByEmpresa.AddView_ContatoByEmpresaRow("Alfa Ltda", 7D, 10D, "Carla", "Compras", "Gerente", "1133334444", "11999998888", "", "carla@alfa.com.br", True, False, #3/2/2026#)
        Dim contatosLidos As dsContatobyEmpresa = IdaEVolta(contatos)
        Assert.Equal("Carla", contatosLidos.View_ContatoByEmpresa(0).NOME_CONT)
        Assert.Equal(#3/2/2026#, contatosLidos.View_ContatoByEmpresa(0).DATAATUALIZACAO)
        ' The Boolean returns typed as False, not as text.
        Assert.False(contatosLidos.View_ContatoByEmpresa(0).ATUALIZADO)
    End Sub

End Class
