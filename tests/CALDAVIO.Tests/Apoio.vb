Imports System.Reflection

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Apoio dos testes: as caixas de mensagem e as janelas modais que as telas abrem são lidas e
''' respondidas, para que o teste não pare nelas; cliques e eventos das telas; nomes únicos para os
''' registros; leitura direta de um valor do banco; o funcionário logado dos testes.
''' </summary>
Module Apoio

    ''' <summary>
    ''' Executa a ação e devolve o texto de cada caixa de mensagem aberta nela, respondida com
    ''' resposta.
    ''' </summary>
    Public Function Mensagens(ByVal acao As Action, Optional ByVal resposta As DialogResult = DialogResult.OK) As List(Of String)
        Dim textos As New List(Of String)
        Dim relogio As New Timer With {.Interval = 50}
        AddHandler relogio.Tick, Sub()
                                     For Each frm As Form In Application.OpenForms.Cast(Of Form).ToArray
                                         If frm.GetType.Name = "MessageBoxForm" AndAlso frm.Visible Then
                                             textos.Add(CStr(frm.GetType.GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(frm)))
                                             frm.DialogResult = resposta
                                             frm.Close()
                                         End If
                                     Next
                                 End Sub
        relogio.Start()
        Try
            acao()
        Finally
            relogio.Stop()
            relogio.Dispose()
        End Try
        Return textos
    End Function

    Public Function Clica(ByVal botao As Button, Optional ByVal resposta As DialogResult = DialogResult.OK) As List(Of String)
        Return Mensagens(Sub() Aperta(botao), resposta)
    End Function

    'Clique no botão, ainda que ele esteja numa aba que não está à vista
    Public Sub Aperta(ByVal botao As Button)
        GetType(Button).GetMethod("OnClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(botao, New Object() {EventArgs.Empty})
    End Sub

    Public Function NomeUnico(ByVal prefixo As String) As String
        Return prefixo & " " & clsFuncoesGerais.GetCodigo()
    End Function

    Public Function Valor(ByVal sql As String) As Object
        Dim dr As SqlClient.SqlDataReader = New clsBanco().RetornaDataReader(sql)
        Try
            If dr.Read Then Return dr(0)
            Return Nothing
        Finally
            dr.Close()
        End Try
    End Function

    'Abre a tela; uma mensagem que ela mostre ao abrir é fechada
    Public Function Mostra(ByVal frm As Form) As List(Of String)
        Return Mensagens(Sub()
                             frm.Show()
                             Application.DoEvents()
                         End Sub)
    End Function

    ''' <summary>
    ''' Chama um tratador de evento privado da tela, como o WinForms faria.
    ''' </summary>
    Public Sub Evento(ByVal alvo As Object, ByVal metodo As String, ByVal e As EventArgs)
        alvo.GetType.GetMethod(metodo, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(alvo, New Object() {alvo, e})
    End Sub

    ''' <summary>
    ''' Executa a ação; cada janela modal (não caixa de mensagem) que ela abrir é entregue a
    ''' aoAbrir, que deve fechá-la.
    ''' </summary>
    Public Function ComDialogo(ByVal acao As Action, ByVal aoAbrir As Action(Of Form)) As List(Of String)
        Dim tratadas As New HashSet(Of Form)
        Dim relogio As New Timer With {.Interval = 100}
        AddHandler relogio.Tick, Sub()
                                     For Each frm As Form In Application.OpenForms.Cast(Of Form).ToArray
                                         If frm.Modal AndAlso frm.Visible AndAlso frm.GetType.Name <> "MessageBoxForm" AndAlso tratadas.Add(frm) Then
                                             aoAbrir(frm)
                                         End If
                                     Next
                                 End Sub
        relogio.Start()
        Try
            Return Mensagens(acao)
        Finally
            relogio.Stop()
            relogio.Dispose()
        End Try
    End Function

    'Funcionário logado dos testes das telas
    Public Function FuncionarioDeTeste() As Integer
        Dim codigo As Integer = CInt(clsFuncoesGerais.GetCodigo())
        With New clsFuncionario
            .CODIGO_FUNC = codigo
            .CODIGO_CARGO = 1
            .NOME_FUNC = NomeUnico("Vendedor")
            .USER_FUNC = NomeUnico("usr")
            .PASSWORD_FUNC = "abc"
            .InsertFUNCIONARIO()
        End With
        mdlConfiguracao.intCodigo_Func = codigo
        Return codigo
    End Function

    'As instâncias padrão das telas do programa (My.Forms)
    Public ReadOnly Property Telas() As Global.CALDAVIO.My.MyProject.MyForms
        Get
            Return Global.CALDAVIO.My.MyProject.Forms
        End Get
    End Property

    'Fecha a tela; uma mensagem que a validação mostre ao sair é fechada
    Public Function Fecha(ByVal frm As Form) As List(Of String)
        Return Mensagens(Sub() frm.Close())
    End Function

End Module
