''' <summary>
''' Funções gerais: a operação das telas de cadastro, códigos novos e a leitura das tags da árvore
''' de vendas ("E", "D&lt;divisão&gt;", "P-&lt;divisão&gt;-&lt;projeto&gt;" e "N-&lt;divisão&gt;").
''' </summary>
Public Class clsFuncoesGerais

    Public Enum Operacao
        Inclusao
        Alteracao
    End Enum

    Private Shared _UltimoCodigo As Integer

    ''' <summary>
    ''' Código novo a cada chamada: os segundos desde 01/01/2000, ou o último código mais um quando
    ''' duas chamadas caem no mesmo segundo. Cabe num Integer até 2068.
    ''' </summary>
    Public Shared Function GetCodigo() As String
        Dim intCodigo As Integer = CInt((Date.UtcNow - New Date(2000, 1, 1)).TotalSeconds)
        SyncLock GetType(clsFuncoesGerais)
            If intCodigo <= _UltimoCodigo Then
                intCodigo = _UltimoCodigo + 1
            End If
            _UltimoCodigo = intCodigo
        End SyncLock
        Return intCodigo.ToString
    End Function

    'Divisão das tags D, P e N
    Public Shared Function RetornaDivisao(ByVal strTag As String) As String
        If Mid(strTag, 1, 1) = "D" Then
            Return Mid(strTag, 2)
        End If
        Dim partes() As String = strTag.Split("-"c)
        If partes.Length > 1 Then
            Return partes(1)
        End If
        Return ""
    End Function

    'Projeto da tag P; as tags E e D voltam como estão e a tag N volta vazia
    Public Shared Function RetornaCodigoProjeto(ByVal strTag As String) As String
        Select Case Mid(strTag, 1, 1)
            Case "P"
                Return strTag.Split("-"c)(2)
            Case "N"
                Return ""
            Case Else
                Return strTag
        End Select
    End Function

    Public Shared Function RetornaNomeDivisao(ByVal strTag As String) As String
        Dim objDivisao As New clsDivisao
        Return objDivisao.SelectDivisaoByID(CInt(RetornaDivisao(strTag)))
    End Function

End Class
