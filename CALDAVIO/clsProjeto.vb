Imports clsBanco

''' <summary>
''' Holds one TBL_PROJETO row. Methods build SQL text and run it through clsBanco.
''' </summary>
Public Class clsProjeto

    Private _CODIGO_PROJ As Long
    Private _CODIGO_EMP As Long
    Private _NOME_PROJ As String
    ''' <summary>
    ''' Neither InsertPROJETO nor UpdatePROJETO writes this field, so setting CODIGO_CLASS has no
    ''' effect on stored rows.
    ''' </summary>
    Private _CODIGO_CLASS As Integer
    Private _CODIGO_DIV As Integer
    Private _CODIGO_TIPO As Integer
    ''' <summary>
    ''' A Date left unset holds DateTime.MinValue, and the SQL methods write that value as quoted
    ''' text like any other date.
    ''' </summary>
    Private _PREVISAOFECHAMENTO_PROJ As Date
    Private _DATA_PROJ As Date
    Private _ATIVO As Boolean
    Private _ATUALIZADO As Boolean
    ''' <summary>
    ''' The class never sets this to the current time itself; the SQL methods write whatever the
    ''' caller assigned.
    ''' </summary>
    Private _DATAATUALIZACAO As Date

    Public Property CODIGO_PROJ() As Long
        Get
            Return _CODIGO_PROJ
        End Get
        Set(ByVal Value As Long)
            _CODIGO_PROJ = Value
        End Set
    End Property

    Public Property CODIGO_EMP() As Long
        Get
            Return _CODIGO_EMP
        End Get
        Set(ByVal Value As Long)
            _CODIGO_EMP = Value
        End Set
    End Property

    Public Property NOME_PROJ() As String
        Get
            Return _NOME_PROJ
        End Get
        Set(ByVal Value As String)
            _NOME_PROJ = Value
        End Set
    End Property

    Public Property CODIGO_CLASS() As Integer
        Get
            Return _CODIGO_CLASS
        End Get
        Set(ByVal Value As Integer)
            _CODIGO_CLASS = Value
        End Set
    End Property

    Public Property CODIGO_DIV() As Integer
        Get
            Return _CODIGO_DIV
        End Get
        Set(ByVal Value As Integer)
            _CODIGO_DIV = Value
        End Set
    End Property

    Public Property CODIGO_TIPO() As Integer
        Get
            Return _CODIGO_TIPO
        End Get
        Set(ByVal Value As Integer)
            _CODIGO_TIPO = Value
        End Set
    End Property

    ''' <summary>
    ''' The property name drops the _PROJ suffix, but the SQL methods write it to the column
    ''' PREVISAOFECHAMENTO_PROJ.
    ''' </summary>
    Public Property PREVISAOFECHAMENTO() As Date
        Get
            Return _PREVISAOFECHAMENTO_PROJ
        End Get
        Set(ByVal Value As Date)
            _PREVISAOFECHAMENTO_PROJ = Value
        End Set
    End Property

    Public Property DATA_PROJ() As Date
        Get
            Return _DATA_PROJ
        End Get
        Set(ByVal Value As Date)
            _DATA_PROJ = Value
        End Set
    End Property

    Public Property ATIVO() As Boolean
        Get
            Return _ATIVO
        End Get
        Set(ByVal Value As Boolean)
            _ATIVO = Value
        End Set
    End Property

    Public Property ATUALIZADO() As Boolean
        Get
            Return _ATUALIZADO
        End Get
        Set(ByVal Value As Boolean)
            _ATUALIZADO = Value
        End Set
    End Property

    Public Property DATAATUALIZACAO() As Date
        Get
            Return _DATAATUALIZACAO
        End Get
        Set(ByVal Value As Date)
            _DATAATUALIZACAO = Value
        End Set
    End Property

    'Select
    Public Function SelectPROJETO() As DataSet
        Dim objBanco As New clsBanco
        ' No WHERE clause, so every project of every company and division is returned, with all
        ' columns in table order.
        Dim strSql As String = "SELECT * FROM TBL_PROJETO"

        Return objBanco.RetornaDataSet(strSql.ToString)
    End Function
    'novos métodos
    Public Function SelectProjetoforTreeview(ByVal intCodigoEMP As Long, ByVal intCodigodIV As Integer) As SqlClient.SqlDataReader
        Dim Reader As SqlClient.SqlDataReader
        Dim objBanco As New clsBanco
        Dim strSql As String = ""
        strSql += "SELECT "
        strSql += "CODIGO_PROJ"
        strSql += ",NOME_PROJ "
        strSql += ",CODIGO_DIV"
        strSql += " FROM TBL_PROJETO "
        ' Both filters must match, so a project is listed only under its own company and division
        ' pair. The Long and Integer codes are appended as plain digits without quotes.
        strSql += " WHERE  CODIGO_EMP = " & intCodigoEMP
        strSql += " AND  CODIGO_DIV = " & intCodigodIV

        Reader = objBanco.RetornaDataReader(strSql.ToString)
        Return Reader

    End Function
    'Delete
    Public Sub DeletePROJETO(ByVal IntCodigo As Long)
        Dim objBanco As New clsBanco
        Dim strSql As String = "DELETE FROM TBL_PROJETO"
        ' A code with no matching row deletes nothing.
        strSql = strSql & " WHERE CODIGO_PROJ  =  " & IntCodigo

        objBanco.ExecutaComando(strSql.ToString)
    End Sub

    'Update
    Public Sub UpdatePROJETO(ByVal IntCodigo As Long)
        Dim objBanco As New clsBanco

        Dim strSql As String = "UPDATE TBL_PROJETO" & " " & " SET "

        ' CODIGO_CLASS is not part of this update and keeps its stored value.
        strSql = strSql & "CODIGO_EMP = " & _CODIGO_EMP
        ' Doubling each quote keeps a name such as d'agua inside one SQL literal. Without it the
        ' quote would end the string and break the statement.
        strSql = strSql & ",NOME_PROJ" & "= '" & Replace(_NOME_PROJ, "'", "''") & "'"
        strSql = strSql & ",CODIGO_DIV = " & _CODIGO_DIV
        strSql = strSql & ",CODIGO_TIPO = " & _CODIGO_TIPO
        ' Both dates are written as culture-formatted text inside quotes, so the server must read
        ' that format.
        strSql = strSql & ",PREVISAOFECHAMENTO_PROJ = '" & _PREVISAOFECHAMENTO_PROJ & "'"
        strSql = strSql & ",DATA_PROJ" & "= '" & _DATA_PROJ & "'"
        ' ATIVO and ATUALIZADO are always set to 1, whatever the properties hold.
        strSql = strSql & ",ATIVO" & "= " & 1
        strSql = strSql & ",ATUALIZADO" & "= " & 1
        strSql = strSql & ",DATAATUALIZACAO" & "= '" & _DATAATUALIZACAO & "'"
        ' The row is chosen by the IntCodigo argument, not by the CODIGO_PROJ property, so the
        ' property's value never decides which row is updated.
        strSql = strSql & " WHERE CODIGO_PROJ = " & IntCodigo

        objBanco.ExecutaComando(strSql.ToString)

    End Sub

    'Insert
    Public Function InsertPROJETO() As Long
        Dim objBanco As New clsBanco
        ' The key is taken once and used for both the INSERT and the return value, so the caller
        ' gets the key that was written.
        Dim Codigo As String = clsFuncoesGerais.GetCodigo
        Dim strSql As String

        ' The column list and the VALUES list below are matched by position, so adding or moving a
        ' column means changing both lists in the same order.
        strSql = "INSERT INTO TBL_PROJETO("
        strSql = strSql & "CODIGO_PROJ"
        strSql = strSql & ",CODIGO_EMP"
        strSql = strSql & ",NOME_PROJ"
        strSql = strSql & ",CODIGO_DIV"
        strSql = strSql & ",CODIGO_TIPO"
        strSql = strSql & ",PREVISAOFECHAMENTO_PROJ"
        strSql = strSql & ",DATA_PROJ"
        strSql = strSql & ",ATIVO"
        strSql = strSql & ",ATUALIZADO"
        strSql = strSql & ",DATAATUALIZACAO"
        strSql = strSql & ")VALUES("
        ' Appended without quotes, so GetCodigo must return numeric text. The same text is
        ' converted to Long on return.
        strSql = strSql & Codigo
        ' CODIGO_CLASS is absent from both lists, so a new row gets whatever the table gives that
        ' column.
        strSql = strSql & "," & _CODIGO_EMP
        strSql = strSql & ",'" & Replace(_NOME_PROJ, "'", "''") & "'"
        strSql = strSql & "," & _CODIGO_DIV
        strSql = strSql & "," & _CODIGO_TIPO
        strSql = strSql & ",'" & _PREVISAOFECHAMENTO_PROJ & "'"
        strSql = strSql & ",'" & _DATA_PROJ & "'"
        ' ATIVO and ATUALIZADO always start as 1.
        strSql = strSql & "," & 1
        strSql = strSql & "," & 1
        strSql = strSql & ",'" & _DATAATUALIZACAO & "'"
        strSql = strSql & ")"
        ' The INSERT runs before the return value is converted, so the row is already written when
        ' the key text becomes a Long.
        objBanco.ExecutaComando(strSql.ToString)
        ' Callers can pass this key to UpdatePROJETO or DeletePROJETO, since both select the row
        ' by CODIGO_PROJ.
        Return Codigo
    End Function
End Class
