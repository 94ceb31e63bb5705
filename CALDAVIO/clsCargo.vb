Imports clsBanco.clsBanco

''' <summary>
''' Holds one row of TBL_CARGO. Each method builds its own clsBanco, so the object keeps no database
''' object between calls.
''' </summary>
Public Class clsCargo

#Region "Atributos"

    'Cria uma variável para cada atributo
    Private _CODIGO_CARGO As Integer
    Private _NOME_CARGO As String

#End Region

#Region "Construtor"

#End Region

#Region "Propriedades"
    'Cria uma propiedade pra cada atributo
    Public Property CODIGO_CARGO() As Integer
        Get
            Return _CODIGO_CARGO
        End Get
        Set(ByVal value As Integer)
            _CODIGO_CARGO = value
        End Set
    End Property

    Public Property NOME_CARGO() As String
        Get
            Return _NOME_CARGO
        End Get
        Set(ByVal value As String)
            _NOME_CARGO = value
        End Set
    End Property

#End Region

#Region "Métodos"


    'Retorna todos os cargos
    Public Function SelectCARGO() As DataSet
        Dim objBanco As New clsBanco

        Dim varSQL As String = "SELECT * FROM TBL_CARGO"
        Return objBanco.RetornaDataSet(varSQL.ToString)
    End Function

    'Deleta um elemento da TBL_CARGO 
    Public Sub DeleteCARGO(ByVal IntCodigo As Integer)

        'cria o objeto de banco
        Dim objBanco As New clsBanco

        'cria e monta a string de comando
        Dim varSQL As String = "DELETE FROM TBL_CARGO"
        ' The code is an Integer, so it goes in unquoted. A code with no matching row deletes
        ' nothing.
        varSQL &= " WHERE CODIGO_CARGO  =  " & IntCodigo


        'executa o comando
        objBanco.ExecutaComando(varSQL.ToString)

    End Sub

    'Atualiza dados da TBL_CARGO 
    Public Sub UpdateCARGO(ByVal IntCodigo As Integer)
        'cria o objeto de commi
        Dim objBanco As New clsBanco

        'cria e monta a string de comando
        Dim varSQL As String = "UPDATE TBL_CARGO  SET "
        ' Doubling each single quote keeps the value inside one literal, so it's becomes it''s. An
        ' unset name is written as an empty string, not NULL.
        varSQL &= "NOME_CARGO= '" & Replace(_NOME_CARGO, "'", "''") & "'"
        varSQL &= " WHERE CODIGO_CARGO = " & IntCodigo


        'executa o comando
        objBanco.ExecutaComando(varSQL.ToString)


    End Sub

    'Insere dados na TBL_CARGO (INSERT)
    Public Sub InsertCARGO()
        'cria o objeto de banco
        Dim objBanco As New clsBanco
        'cria e monta a string de comando
        Dim varSQL As String = "INSERT INTO TBL_CARGO("
        ' CODIGO_CARGO is not listed, so the database supplies it and the property is ignored
        ' here.
        varSQL &= "NOME_CARGO"
        varSQL &= ")VALUES("
        varSQL &= "'" & Replace(_NOME_CARGO, "'", "''") & "'"
        varSQL &= ")"


        'executa o comando
        objBanco.ExecutaComando(varSQL.ToString)


    End Sub


#End Region


End Class
