' Holds one product's fields and turns them into SQL text for the product table, run through a new
' clsBanco object created inside each method. The grid queries join products to their division and
' unit of measure by code and return a DataSet, while SelectProdutoVlLista reads a single price
' through a data reader. InsertPRODUTO and UpdatePRODUTO build their statements from the private
' fields, so the properties must be set before either is called. Neither reads CODIGO_PROD: the
' update takes its key as an argument and the insert leaves the key column out.
Imports clsBanco

Public Class clsProduto

    Private _CODIGO_PROD As Integer
    Private _NOME_PROD As String
    Private _DESCR_PROD As String
    Private _VALORUNITARIO_PROD As Single
    Private _CODIGO_UNID As Integer
    Private _CODIGO_DIV As Integer
    Private _ATUALIZADO As Boolean
    Private _DATAATUALIZACAO As Date
    Public Property CODIGO_PROD() As Integer
        Get
            Return _CODIGO_PROD
        End Get
        Set(ByVal Value As Integer)
            _CODIGO_PROD = Value
        End Set
    End Property

    Public Property NOME_PROD() As String
        Get
            Return _NOME_PROD
        End Get
        Set(ByVal Value As String)
            _NOME_PROD = Value
        End Set
    End Property

    Public Property DESCR_PROD() As String
        Get
            Return _DESCR_PROD
        End Get
        Set(ByVal Value As String)
            _DESCR_PROD = Value
        End Set
    End Property

    Public Property VALORUNITARIO_PROD() As Single
        Get
            Return _VALORUNITARIO_PROD
        End Get
        Set(ByVal Value As Single)
            _VALORUNITARIO_PROD = Value
        End Set
    End Property

    Public Property CODIGO_UNID() As Integer
        Get
            Return _CODIGO_UNID
        End Get
        Set(ByVal Value As Integer)
            _CODIGO_UNID = Value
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
    'Novos Métodos
    Public Function SelectProdutoforGrid(ByVal intCodigoDivisao As Integer, ByVal strName As String) As DataSet
        ' Lists the products of one division with their unit and division names. The inner joins
        ' drop any product whose unit or division code has no matching row.
        Dim objBanco As New clsBanco
        Dim strSql As String = "SELECT "
        strSql += "P.CODIGO_PROD"
        strSql += ",P.NOME_PROD"
        strSql += ",P.DESCR_PROD"
        strSql += ",P.VALORUNITARIO_PROD"
        strSql += ",U.NOME_UNID"
        strSql += ",D.NOME_DIV"
        strSql += " FROM TBL_PRODUTO AS P"
        strSql += " INNER JOIN TBL_DIVISAO AS D"
        strSql += " ON P.CODIGO_DIV = D.CODIGO_DIV"
        strSql += " INNER JOIN TBL_UNIDADEMEDIDA AS U"
        strSql += " ON P.CODIGO_UNID = U.CODIGO_UNID"
        strSql += " WHERE P.CODIGO_DIV = " & intCodigoDivisao

        ' An empty name skips the filter. Otherwise the text is matched against DESCR_PROD with
        ' LIKE exactly as given, with single quotes doubled so that O'Neil becomes O''Neil. A
        ' caller wanting partial matches has to include % itself.
        If strName <> "" Then
            strSql = strSql & " AND DESCR_PROD LIKE '" & Replace(strName, "'", "''") & "'"
        End If


        Return objBanco.RetornaDataSet(strSql.ToString)
    End Function
    ''' <summary>
    ''' Uses the same columns and joins as SelectProdutoforGrid but has no division or name filter,
    ''' so every product with a valid unit and division comes back.
    ''' </summary>
    Public Function SelectProdutoforGridCompleto() As DataSet
        Dim objBanco As New clsBanco
        Dim strSql As String = "SELECT "
        strSql += "P.CODIGO_PROD"
        strSql += ",P.NOME_PROD"
        strSql += ",P.DESCR_PROD"
        strSql += ",P.VALORUNITARIO_PROD"
        strSql += ",U.NOME_UNID"
        strSql += ",D.NOME_DIV"
        strSql += " FROM TBL_PRODUTO AS P"
        strSql += " INNER JOIN TBL_DIVISAO AS D"
        strSql += " ON P.CODIGO_DIV = D.CODIGO_DIV"
        strSql += " INNER JOIN TBL_UNIDADEMEDIDA AS U"
        strSql += " ON P.CODIGO_UNID = U.CODIGO_UNID"

        Return objBanco.RetornaDataSet(strSql.ToString)
    End Function

    ''' <summary>
    ''' Lists one division's products without the division name column. The join to TBL_DIVISAO is
    ''' still made, so products whose division code has no row are left out.
    ''' </summary>
    Public Function SelectProdutoforGridConsulta(ByVal intCodigoDivisao As Integer) As DataSet
        Dim objBanco As New clsBanco
        Dim strSql As String = "SELECT "
        strSql += "P.CODIGO_PROD"
        strSql += ",P.NOME_PROD"
        strSql += ",P.DESCR_PROD"
        strSql += ",P.VALORUNITARIO_PROD"
        strSql += ",U.NOME_UNID"
        strSql += " FROM TBL_PRODUTO AS P"
        strSql += " INNER JOIN TBL_DIVISAO AS D"
        strSql += " ON P.CODIGO_DIV = D.CODIGO_DIV"
        strSql += " INNER JOIN TBL_UNIDADEMEDIDA AS U"
        strSql += " ON P.CODIGO_UNID = U.CODIGO_UNID"
        strSql += " WHERE P.CODIGO_DIV = " & intCodigoDivisao

        Return objBanco.RetornaDataSet(strSql.ToString)
    End Function

    ''' <summary>
    ''' Returns the unit price of one product, or 0 when no row has that code.
    ''' </summary>
    Public Function SelectProdutoVlLista(ByVal IntCodigo As Integer) As Single
        Dim objBanco As New clsBanco
        Dim strSql As String
        Dim reader As SqlClient.SqlDataReader

        strSql = "SELECT VALORUNITARIO_PROD FROM TBL_PRODUTO WHERE CODIGO_PROD = " & IntCodigo
        reader = objBanco.RetornaDataReader(strSql.ToString)
        Try
            If reader.Read Then
                ' The column value comes back as Object and is converted implicitly to Single on
                ' return.
                Return reader("VALORUNITARIO_PROD")
            Else
                Return 0
            End If
        Finally
            ' Finally closes the reader on both return paths and also when the conversion throws.
            reader.Close()
        End Try

    End Function

    'Select
    Public Function SelectPRODUTO() As DataSet
        ' Returns every column and row of TBL_PRODUTO with no joins, so unit and division appear
        ' only as codes.
        Dim objBanco As New clsBanco
        Dim strSql As String = "SELECT * FROM TBL_PRODUTO"

        Return objBanco.RetornaDataSet(strSql.ToString)
    End Function

    'Delete
    Public Sub DeletePRODUTO(ByVal IntCodigo As Integer)
        ' Deletes by key, and a code that matches no row changes nothing.
        Dim objBanco As New clsBanco
        Dim strSql As String = "DELETE FROM TBL_PRODUTO"
        strSql = strSql & " WHERE CODIGO_PROD  =  " & (IntCodigo)

        objBanco.ExecutaComando(strSql.ToString)
    End Sub

    'Update
    Public Sub UpdatePRODUTO(ByVal IntCodigo As Integer)
        Dim objBanco As New clsBanco

        Dim strSql As String = "UPDATE TBL_PRODUTO" & " " & " SET "

        ' Text fields have their single quotes doubled so each value stays inside one SQL string
        ' literal.
        strSql = strSql & "NOME_PROD" & "= '" & Replace(_NOME_PROD, "'", "''") & "'"
        strSql = strSql & ",DESCR_PROD" & "= '" & Replace(_DESCR_PROD, "'", "''") & "'"
        ' The Single is turned into text using the current culture, then a comma decimal separator
        ' is swapped for a dot, so 12,5 becomes 12.5 in the SQL.
        strSql = strSql & ",VALORUNITARIO_PROD = " & Replace(_VALORUNITARIO_PROD, ",", ".")
        strSql = strSql & ",CODIGO_UNID = " & _CODIGO_UNID
        strSql = strSql & ",CODIGO_DIV = " & _CODIGO_DIV
        ' ATUALIZADO is written as 1 on every update, whatever the ATUALIZADO property holds.
        strSql = strSql & ",ATUALIZADO" & "= " & 1
        ' The date goes in as its default text form inside quotes, so the database has to accept
        ' the format that the current culture produces.
        strSql = strSql & ",DATAATUALIZACAO" & "= '" & _DATAATUALIZACAO & "'"
        ' The row is chosen by the argument; the CODIGO_PROD property is not used here.
        strSql = strSql & " WHERE CODIGO_PROD = " & IntCodigo
        objBanco.ExecutaComando(strSql.ToString)


    End Sub

    'Insert
    Public Sub InsertPRODUTO()
        Dim objBanco As New clsBanco
        Dim strSql As String

        strSql = "INSERT INTO TBL_PRODUTO("
        strSql = strSql & "NOME_PROD"
        strSql = strSql & ",DESCR_PROD"
        strSql = strSql & ",VALORUNITARIO_PROD"
        strSql = strSql & ",CODIGO_UNID"
        strSql = strSql & ",CODIGO_DIV"
        strSql = strSql & ",ATUALIZADO"
        strSql = strSql & ",DATAATUALIZACAO"
        strSql = strSql & ")VALUES("
        ' The values follow the order of the column list above. The key column is absent, so
        ' nothing is taken from CODIGO_PROD.
        strSql = strSql & "'" & Replace(_NOME_PROD, "'", "''") & "'"
        strSql = strSql & ",'" & Replace(_DESCR_PROD, "'", "''") & "'"
        strSql = strSql & "," & Replace(_VALORUNITARIO_PROD, ",", ".")
        strSql = strSql & "," & _CODIGO_UNID
        strSql = strSql & "," & _CODIGO_DIV
        ' As in the update, ATUALIZADO is stored as 1 regardless of the property.
        strSql = strSql & "," & 1
        strSql = strSql & ",'" & _DATAATUALIZACAO & "'"
        strSql = strSql & ")"
        objBanco.ExecutaComando(strSql.ToString)
    End Sub

End Class
