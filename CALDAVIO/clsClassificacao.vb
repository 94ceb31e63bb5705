Imports clsBanco.clsBanco
''' <summary>
''' Holds one rating row. Both insert and update write DATAATUALIZACAO, so it must be set before
''' either call.
''' </summary>
Public Class clsClassificacao

#Region "Atributos"

    'Cria uma variável para cada atributo
    Private _CODIGO_CLASS As Integer
    Private _NOME_CLASS As String
    Private _ATUALIZADO As Boolean
    Private _DATAATUALIZACAO As Date

#End Region

#Region "Construtor"

#End Region

#Region "Propriedades"
    'Cria uma propiedade pra cada atributo
    Public Property CODIGO_CLASS() As Integer
        Get
            Return _CODIGO_CLASS
        End Get
        Set(ByVal value As Integer)
            _CODIGO_CLASS = value
        End Set
    End Property

    Public Property NOME_CLASS() As String
        Get
            Return _NOME_CLASS
        End Get
        Set(ByVal value As String)
            _NOME_CLASS = value
        End Set
    End Property

    Public Property ATUALIZADO() As Boolean
        Get
            Return _ATUALIZADO
        End Get
        Set(ByVal value As Boolean)
            _ATUALIZADO = value
        End Set
    End Property

    Public Property DATAATUALIZACAO() As Date
        Get
            Return _DATAATUALIZACAO
        End Get
        Set(ByVal value As Date)
            _DATAATUALIZACAO = value
        End Set
    End Property

#End Region

#Region "Métodos"


    'Retorna todas as classificações
    Public Function SelectCLASSIFICACAO() As DataSet
        Dim objBanco As New clsBanco

        Dim varSQL As String = "SELECT * FROM TBL_CLASSIFICACAO"
        Return objBanco.RetornaDataSet(varSQL.ToString)
    End Function

    Public Function SelectclassificacaoforCombo() As DataSet
        Dim objBanco As New clsBanco

        ' Only codes up to 5 reach the combo. Higher codes stay in the table and still come back
        ' from SelectCLASSIFICACAO.
        Dim varSQL As String = "SELECT CODIGO_CLASS, NOME_CLASS FROM TBL_CLASSIFICACAO WHERE CODIGO_CLASS <= 5 ORDER BY CODIGO_CLASS"
        Return objBanco.RetornaDataSet(varSQL.ToString)
    End Function
    'Deleta um elemento da TBL_CLASSIFICACAO 
    Public Sub DeleteClassificacao(ByVal IntCodigo As Integer)

        'cria o objeto de banco
        Dim objBanco As New clsBanco

        'cria e monta a string de comando
        Dim varSQL As String = "DELETE FROM TBL_CLASSIFICACAO"
        varSQL &= " WHERE CODIGO_CLASS  =  " & IntCodigo


        'executa o comando
        objBanco.ExecutaComando(varSQL.ToString)

    End Sub

    'Atualiza dados da TBL_CLASSIFICACAO 
    Public Sub UpdateCLASSIFICACAO(ByVal IntCodigo As Integer)
        'cria o objeto de commi
        Dim objBanco As New clsBanco

        'cria e monta a string de comando
        Dim varSQL As String = "UPDATE TBL_CLASSIFICACAO  SET "
        varSQL &= "NOME_CLASS= '" & Replace(_NOME_CLASS, "'", "''") & "'"
        ' ATUALIZADO is always written as 1; the ATUALIZADO property is not read.
        varSQL &= ",ATUALIZADO= " & 1
        ' The Date is turned into text in the current culture's format. The server must read day
        ' and month in that same order.
        varSQL &= ",DATAATUALIZACAO= '" & _DATAATUALIZACAO & "'"
        varSQL &= " WHERE CODIGO_CLASS = " & IntCodigo


        'executa o comando
        objBanco.ExecutaComando(varSQL.ToString)


    End Sub

    'Insere dados na TBL_CLASSIFICACAO (INSERT)
    Public Sub InsertCLASSIFICACAO()
        'cria o objeto de banco
        Dim objBanco As New clsBanco
        'cria e monta a string de comando
        Dim varSQL As String = "INSERT INTO TBL_CLASSIFICACAO("
        ' Column names and values are matched by position, so a new column must be added to both
        ' lists in the same place.
        varSQL &= "NOME_CLASS"
        varSQL &= ",ATUALIZADO"
        varSQL &= ",DATAATUALIZACAO"
        varSQL &= ")VALUES("
        varSQL &= "'" & Replace(_NOME_CLASS, "'", "''") & "'"
        varSQL &= "," & 1
        varSQL &= ",'" & _DATAATUALIZACAO & "'"
        varSQL &= ")"


        'executa o comando
        objBanco.ExecutaComando(varSQL.ToString)


    End Sub

#End Region

End Class
