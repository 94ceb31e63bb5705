Imports clsBanco.clsBanco

''' <summary>
''' Holds one row of TBL_CHECKMATE, used by list screens and by the drop-down.
''' </summary>
Public Class clsCheckMate

#Region "Atributos"

    'Cria uma variável para cada atributo
    Private _CODIGO_CHECK As Integer
    Private _NOME_CHECK As String

#End Region

#Region "Construtor"

#End Region

#Region "Propriedades"
    'Cria uma propiedade pra cada atributo
    Public Property CODIGO_CHECK() As Integer
        Get
            Return _CODIGO_CHECK
        End Get
        Set(ByVal value As Integer)
            _CODIGO_CHECK = value
        End Set
    End Property

    Public Property NOME_CHECK() As String
        Get
            Return _NOME_CHECK
        End Get
        Set(ByVal value As String)
            _NOME_CHECK = value
        End Set
    End Property

#End Region

#Region "Métodos"


    'Retorna todos os checks
    Public Function SelectCHECKMATE() As DataSet
        Dim objBanco As New clsBanco

        Dim varSQL As String = "SELECT * FROM TBL_CHECKMATE"
        Return objBanco.RetornaDataSet(varSQL.ToString)
    End Function

    'Retorna os checks para o combo
    Public Function SelectCheckMateForCombo() As DataSet
        Dim objBanco As New clsBanco

        ' Only the two columns the combo binds to are fetched, ordered by code rather than by
        ' name.
        Dim varSQL As String = "SELECT CODIGO_CHECK, NOME_CHECK FROM TBL_CHECKMATE ORDER BY CODIGO_CHECK"
        Return objBanco.RetornaDataSet(varSQL.ToString)
    End Function

    'Deleta um elemento da TBL_CHECKMATE 
    Public Sub DeleteCheckMate(ByVal IntCodigo As Integer)

        'cria o objeto de banco
        Dim objBanco As New clsBanco

        'cria e monta a string de comando
        Dim varSQL As String = "DELETE FROM TBL_CheckMate"
        ' A code with no matching row deletes nothing.
        varSQL &= " WHERE CODIGO_CHECK  =  " & IntCodigo


        'executa o comando
        objBanco.ExecutaComando(varSQL.ToString)

    End Sub

    'Atualiza dados da TBL_CHECKMATE 
    Public Sub UpdateCheckMate(ByVal IntCodigo As Integer)
        'cria o objeto de commi
        Dim objBanco As New clsBanco

        'cria e monta a string de comando
        Dim varSQL As String = "UPDATE TBL_CheckMate  SET "
        ' Quotes are doubled so a name like it's stays one literal. An unset name becomes an empty
        ' string, not NULL.
        varSQL &= "NOME_CHECK= '" & Replace(_NOME_CHECK, "'", "''") & "'"
        ' The row is chosen by the parameter; the CODIGO_CHECK property is never read here.
        varSQL &= " WHERE CODIGO_CHECK = " & IntCodigo


        'executa o comando
        objBanco.ExecutaComando(varSQL.ToString)


    End Sub

    'Insere dados na TBL_CHECKMATE (INSERT)
    Public Sub InsertCheckMate()
        'cria o objeto de banco
        Dim objBanco As New clsBanco
        'cria e monta a string de comando
        Dim varSQL As String = "INSERT INTO TBL_CHECKMATE("
        ' The code column is left out, so the database assigns it.
        varSQL &= "NOME_CHECK"
        varSQL &= ")VALUES("
        varSQL &= "'" & Replace(_NOME_CHECK, "'", "''") & "'"
        varSQL &= ")"


        'executa o comando
        objBanco.ExecutaComando(varSQL.ToString)


    End Sub


#End Region


End Class
