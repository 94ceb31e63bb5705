' Holds one product line of a project in TBL_DETALHEPROJETO and builds SQL from it for clsBanco.
' SelectDetalheProjetoforGrid joins each line to its product and unit-of-measure names for
' display, while the insert and update methods write the field values back. The unit price is a
' Single and gets the same comma-to-period swap used for decimal values elsewhere. The two write
' methods differ in whether CODIGO_UNID is stored.
Imports clsBanco
Public Class clsDetalheProjeto
    Private _CODIGO_DETPROJ As Integer
    Private _CODIGO_PROJ As Long
    Private _CODIGO_PROD As Integer
    Private _QTDE_PROD As Integer
    Private _VLUNITARIO_PROD As Single
    ''' <summary>
    ''' Only UpdateDETALHEPROJETO writes this value; InsertDETALHEPROJETO leaves CODIGO_UNID out of
    ''' its column list.
    ''' </summary>
    Private _CODIGO_UNID As Integer
    Private _ATUALIZADO As Boolean
    Private _DATAATUALIZACAO As Date

    Property CODIGO_DETPROJ() As Integer
        Get
            CODIGO_DETPROJ = _CODIGO_DETPROJ
        End Get
        Set(ByVal Value As Integer)
            _CODIGO_DETPROJ = Value

        End Set
    End Property
    Property CODIGO_PROJ() As Long
        Get
            CODIGO_PROJ = _CODIGO_PROJ
        End Get
        Set(ByVal Value As Long)
            _CODIGO_PROJ = Value

        End Set
    End Property
    Property CODIGO_PROD() As Integer
        Get
            CODIGO_PROD = _CODIGO_PROD
        End Get
        Set(ByVal Value As Integer)
            _CODIGO_PROD = Value

        End Set
    End Property
    Property QTDE_PROD() As Integer
        Get
            QTDE_PROD = _QTDE_PROD
        End Get
        Set(ByVal Value As Integer)
            _QTDE_PROD = Value

        End Set
    End Property
    Property VLUNITARIO_PROD() As Single
        Get
            VLUNITARIO_PROD = _VLUNITARIO_PROD
        End Get
        Set(ByVal Value As Single)
            _VLUNITARIO_PROD = Value

        End Set
    End Property

    Property CODIGO_UNID() As Integer
        Get
            CODIGO_UNID = _CODIGO_UNID
        End Get
        Set(ByVal Value As Integer)
            _CODIGO_UNID = Value

        End Set
    End Property
    Property ATUALIZADO() As Boolean
        Get
            ATUALIZADO = _ATUALIZADO
        End Get
        Set(ByVal Value As Boolean)
            _ATUALIZADO = Value

        End Set
    End Property
    Property DATAATUALIZACAO() As Date
        Get
            DATAATUALIZACAO = _DATAATUALIZACAO
        End Get
        Set(ByVal Value As Date)
            _DATAATUALIZACAO = Value

        End Set
    End Property

    Public Function SelectDetalheProjeto() As DataSet
        Dim objBanco As New clsBanco
        Dim strSQL As String

        strSQL = "SELECT * FROM TBL_DETALHEPROJETO"

        SelectDetalheProjeto = objBanco.RetornaDataSet(strSQL.ToString)

    End Function
    ''' <summary>
    ''' Returns one row per line of project lngCodigo, with product name and description, quantity,
    ''' unit price, unit name and product key. Both joins are INNER, so a line is dropped if its
    ''' product, or its product's unit, has no match.
    ''' </summary>
    Public Function SelectDetalheProjetoforGrid(ByVal lngCodigo As Long) As Data.DataSet
        Dim objBanco As New clsBanco
        Dim strSQL As String
        strSQL = "SELECT "
        strSQL = strSQL & "D.CODIGO_DETPROJ"
        strSQL = strSQL & ",P.NOME_PROD"
        strSQL = strSQL & ",P.DESCR_PROD"
        strSQL = strSQL & ",D.QTDE_PROD"
        strSQL = strSQL & ",D.VLUNITARIO_PROD"
        strSQL = strSQL & ",U.NOME_UNID"
        strSQL = strSQL & ",P.CODIGO_PROD"
        strSQL = strSQL & " FROM TBL_DETALHEPROJETO AS D "
        strSQL = strSQL & " INNER JOIN TBL_PRODUTO AS P"
        strSQL = strSQL & " ON D.CODIGO_PROD = P.CODIGO_PROD"
        ' The unit name is taken through the product's CODIGO_UNID, not the line's own CODIGO_UNID
        ' column, so the grid shows the product's unit even when the line stores a different one.
        strSQL = strSQL & " INNER JOIN TBL_UNIDADEMEDIDA AS U"
        strSQL = strSQL & " ON P.CODIGO_UNID = U.CODIGO_UNID"
        strSQL = strSQL & " WHERE D.CODIGO_PROJ = " & lngCodigo
        SelectDetalheProjetoforGrid = objBanco.RetornaDataSet(strSQL.ToString)
    End Function
    ''' <summary>
    ''' Deletes one line by CODIGO_DETPROJ; the Integer key needs no quotes.
    ''' </summary>
    Public Sub DeleteDETALHEPROJETO(ByVal IntCodigo As Integer)
        Dim objBanco As New clsBanco
        Dim strSQL As String

        strSQL = "DELETE FROM TBL_DETALHEPROJETO"
        strSQL = strSQL & " WHERE CODIGO_DETPROJ  =  " & IntCodigo


        objBanco.ExecutaComando(strSQL.ToString)

    End Sub
    Public Sub UpdateDETALHEPROJETO(ByVal IntCodigo As Integer)
        Dim objBanco As New clsBanco
        Dim strSQL As String

        strSQL = "UPDATE TBL_DETALHEPROJETO "
        strSQL = strSQL & " SET "
        strSQL = strSQL & "CODIGO_PROJ = " & _CODIGO_PROJ
        strSQL = strSQL & ",CODIGO_PROD = " & _CODIGO_PROD
        strSQL = strSQL & ",QTDE_PROD = " & _QTDE_PROD
        ' The Single is formatted under the current culture, then its comma becomes a period, so
        ' 3,25 is sent as 3.25.
        strSQL = strSQL & ",VLUNITARIO_PROD = " & Replace(_VLUNITARIO_PROD, ",", ".")
        strSQL = strSQL & ",CODIGO_UNID = " & _CODIGO_UNID
        ' ATUALIZADO is forced to 1 whatever the property holds.
        strSQL = strSQL & ",ATUALIZADO= " & 1
        strSQL = strSQL & ",DATAATUALIZACAO= '" & _DATAATUALIZACAO & "'"
        strSQL = strSQL & " WHERE CODIGO_DETPROJ = " & IntCodigo
        objBanco.ExecutaComando(strSQL.ToString)
    End Sub
    ''' <summary>
    ''' Six columns against six values in the same order. CODIGO_UNID is not among them, so a new
    ''' line's unit column gets the table's default or NULL.
    ''' </summary>
    Public Sub InsertDETALHEPROJETO()
        Dim objBanco As New clsBanco
        Dim strSQL As String

        strSQL = "INSERT INTO TBL_DETALHEPROJETO("
        strSQL = strSQL & "CODIGO_PROJ"
        strSQL = strSQL & ",CODIGO_PROD"
        strSQL = strSQL & ",QTDE_PROD"
        strSQL = strSQL & ",VLUNITARIO_PROD"
        strSQL = strSQL & ",ATUALIZADO"
        strSQL = strSQL & ",DATAATUALIZACAO"
        strSQL = strSQL & ")VALUES("
        strSQL = strSQL & _CODIGO_PROJ
        strSQL = strSQL & "," & _CODIGO_PROD
        strSQL = strSQL & "," & _QTDE_PROD
        strSQL = strSQL & "," & Replace(_VLUNITARIO_PROD, ",", ".")
        strSQL = strSQL & "," & 1
        ' The change date comes from the property and uses the culture-dependent default
        ' conversion.
        strSQL = strSQL & ",'" & _DATAATUALIZACAO & "'"
        strSQL = strSQL & ")"

        objBanco.ExecutaComando(strSQL.ToString)

    End Sub
End Class
