Imports System.Reflection

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Apoio dos testes: as caixas de mensagem que as telas abrem são lidas e respondidas, para que o
''' teste não pare nelas; nomes únicos para os registros; leitura direta de um valor do banco.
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
        Return Mensagens(Sub() botao.PerformClick(), resposta)
    End Function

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

    Public Sub Mostra(ByVal frm As Form)
        frm.Show()
        Application.DoEvents()
    End Sub

End Module
