' Represents a unit of measure with a name and an update marker, and writes it to
' TBL_UNIDADEMEDIDA through a new clsBanco per call. The insert and update statements are
' assembled from the private fields, so NOME_UNID and DATAATUALIZACAO need setting beforehand.
' Both write ATUALIZADO as 1 and never read the ATUALIZADO property. Products refer to these rows
' by CODIGO_UNID.
Imports clsBanco

Public Class clsUnidadeMedida
    Private _CODIGO_UNID As Integer
    Private _NOME_UNID As String
    Private _ATUALIZADO As Boolean
    Private _DATAATUALIZACAO As Date

    Public Property CODIGO_UNID() As Integer
        Get
            Return _CODIGO_UNID
        End Get
        Set(ByVal Value As Integer)
            _CODIGO_UNID = Value
        End Set
    End Property

    Public Property NOME_UNID() As String
        Get
            Return _NOME_UNID
        End Get
        Set(ByVal Value As String)
            _NOME_UNID = Value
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
    Public Function SelectUNIDADEMEDIDA() As DataSet
        Dim objBanco As New clsBanco
        Dim strSql As String = "SELECT * FROM TBL_UNIDADEMEDIDA"

        Return objBanco.RetornaDataSet(strSql.ToString)
    End Function


    'Delete
    Public Sub DeleteUNIDADEMEDIDA(ByVal IntCodigo As Integer)
        Dim objBanco As New clsBanco
        Dim strSql As String = "DELETE FROM TBL_UNIDADEMEDIDA"
        ' Deletes by code. The product grid queries use an inner join on this code, so products
        ' still pointing to a removed unit disappear from those lists.
        strSql = strSql & " WHERE CODIGO_UNID  =  " & (IntCodigo)

        objBanco.ExecutaComando(strSql.ToString)
    End Sub

    'Update
    Public Sub UpdateUNIDADEMEDIDA(ByVal IntCodigo As Integer)
        Dim objBanco As New clsBanco

        Dim strSql As String = "UPDATE TBL_UNIDADEMEDIDA" & " " & " SET "

        ' Quotes in the name are doubled so the value stays inside the SQL literal.
        strSql = strSql & "NOME_UNID" & "= '" & Replace(_NOME_UNID, "'", "''") & "'"
        ' The flag is fixed at 1 regardless of the ATUALIZADO property.
        strSql = strSql & ",ATUALIZADO" & "= " & 1
        ' The date is embedded as quoted text in the current culture's format, which the database
        ' must be able to parse.
        strSql = strSql & ",DATAATUALIZACAO" & "= '" & _DATAATUALIZACAO & "'"
        strSql = strSql & " WHERE CODIGO_UNID = " & IntCodigo
        objBanco.ExecutaComando(strSql.ToString)
    End Sub

    'Insert
    Public Sub InsertUNIDADEMEDIDA()
        Dim objBanco As New clsBanco
        Dim strSql As String

        strSql = "INSERT INTO TBL_UNIDADEMEDIDA("
        strSql = strSql & "NOME_UNID"
        strSql = strSql & ",ATUALIZADO"
        strSql = strSql & ",DATAATUALIZACAO"
        strSql = strSql & ")VALUES("
        ' Values line up with the column list in order: name, then the flag as 1, then the date.
        ' The code is not inserted.
        strSql = strSql & "'" & Replace(_NOME_UNID, "'", "''") & "'"
        strSql = strSql & "," & 1
        strSql = strSql & ",'" & _DATAATUALIZACAO & "'"
        strSql = strSql & ")"
        objBanco.ExecutaComando(strSql.ToString)
    End Sub

End Class
