' Represents one line of TBL_DETALHEPEDIDO and turns its fields into SQL that runs through
' clsBanco. Every column written is numeric except the change date, so values are concatenated
' without quotes or separator handling. Set CODIGO_PED, CODIGO_PROD, quantity, unit value and
' CODIGO_UNID before calling InsertDETALHEPEDIDO or UpdateDETALHEPEDIDO. Those two methods read
' the backing fields, while SelectDETALHEPEDIDO and DeleteDETALHEPEDIDO do not.
Imports clsBanco
Public Class clsDetalhePedido

    Private _CODIGO_DETPED As Integer
    Private _CODIGO_PED As Integer
    Private _CODIGO_PROD As Integer
    Private _QTDE_DETPED As Integer
    ''' <summary>
    ''' Integer, unlike the Single amounts in the other classes, so it holds whole numbers only and
    ''' needs no decimal-separator handling in the SQL.
    ''' </summary>
    Private _VLUNITARIO_DETPED As Integer
    Private _CODIGO_UNID As Integer
    Private _ATUALIZADO As Boolean
    Private _DATAATUALIZACAO As Date

    Property CODIGO_DETPED() As Integer
        Get
            CODIGO_DETPED = _CODIGO_DETPED
        End Get
        Set(ByVal Value As Integer)
            _CODIGO_DETPED = Value

        End Set
    End Property
    Property CODIGO_PED() As Integer
        Get
            CODIGO_PED = _CODIGO_PED
        End Get
        Set(ByVal Value As Integer)
            _CODIGO_PED = Value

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
    Property QTDE_DETPED() As Integer
        Get
            QTDE_DETPED = _QTDE_DETPED
        End Get
        Set(ByVal Value As Integer)
            _QTDE_DETPED = Value

        End Set
    End Property
    Property VLUNITARIO_DETPED() As Integer
        Get
            VLUNITARIO_DETPED = _VLUNITARIO_DETPED
        End Get
        Set(ByVal Value As Integer)
            _VLUNITARIO_DETPED = Value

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

    ''' <summary>
    ''' Returns every row of the table, with no filter and no ordering.
    ''' </summary>
    Public Function SelectDETALHEPEDIDO() As DataSet
        Dim objBanco As New clsBanco
        Dim strSQL As String
        strSQL = "SELECT * FROM TBL_DETALHEPEDIDO"

        SelectDETALHEPEDIDO = objBanco.RetornaDataSet(strSQL.ToString)
    End Function
    ''' <summary>
    ''' Removes only the line whose CODIGO_DETPED matches; other lines sharing the same CODIGO_PED
    ''' are untouched.
    ''' </summary>
    Public Sub DeleteDETALHEPEDIDO(ByVal IntCodigo As Integer)
        Dim objBanco As New clsBanco
        Dim strSQL As String
        strSQL = "DELETE FROM TBL_DETALHEPEDIDO"
        strSQL = strSQL & " WHERE CODIGO_DETPED  =  " & IntCodigo

        objBanco.ExecutaComando(strSQL.ToString)
    End Sub
    ''' <summary>
    ''' Rewrites every data column of the line keyed by IntCodigo. ATUALIZADO is always set to 1,
    ''' and the ATUALIZADO property is ignored.
    ''' </summary>
    Public Sub UpdateDETALHEPEDIDO(ByVal IntCodigo As Integer)
        Dim objBanco As New clsBanco
        Dim strSQL As String
        strSQL = "UPDATE TBL_DETALHEPEDIDO "
        strSQL = strSQL & " SET "
        strSQL = strSQL & "CODIGO_PED = " & _CODIGO_PED
        strSQL = strSQL & ",CODIGO_PROD = " & _CODIGO_PROD
        strSQL = strSQL & ",QTDE_DETPED = " & _QTDE_DETPED
        strSQL = strSQL & ",VLUNITARIO_DETPED = " & _VLUNITARIO_DETPED
        strSQL = strSQL & ",CODIGO_UNID = " & _CODIGO_UNID
        strSQL = strSQL & ",ATUALIZADO= " & 1
        ' The date is concatenated inside quotes using the culture-dependent default conversion.
        strSQL = strSQL & ",DATAATUALIZACAO= '" & _DATAATUALIZACAO & "'"
        strSQL = strSQL & " WHERE CODIGO_DETPED = " & IntCodigo

        objBanco.ExecutaComando(strSQL.ToString)
    End Sub
    ''' <summary>
    ''' Seven columns and seven values in matching order. CODIGO_DETPED is not listed, and
    ''' ATUALIZADO receives the literal 1.
    ''' </summary>
    Public Sub InsertDETALHEPEDIDO()
        Dim objBanco As New clsBanco
        Dim strSQL As String
        strSQL = "INSERT INTO TBL_DETALHEPEDIDO("
        strSQL = strSQL & "CODIGO_PED"
        strSQL = strSQL & ",CODIGO_PROD"
        strSQL = strSQL & ",QTDE_DETPED"
        strSQL = strSQL & ",VLUNITARIO_DETPED"
        strSQL = strSQL & ",CODIGO_UNID"
        strSQL = strSQL & ",ATUALIZADO"
        strSQL = strSQL & ",DATAATUALIZACAO"
        strSQL = strSQL & ")VALUES("
        ' The first value has no leading comma because it directly follows VALUES(.
        strSQL = strSQL & _CODIGO_PED
        strSQL = strSQL & "," & _CODIGO_PROD
        strSQL = strSQL & "," & _QTDE_DETPED
        strSQL = strSQL & "," & _VLUNITARIO_DETPED
        strSQL = strSQL & "," & _CODIGO_UNID
        strSQL = strSQL & "," & 1
        strSQL = strSQL & ",'" & _DATAATUALIZACAO & "'"
        strSQL = strSQL & ")"

        objBanco.ExecutaComando(strSQL.ToString)
    End Sub
End Class
