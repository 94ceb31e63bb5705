' Stores a region's code and name and writes them to TBL_REGIAO through a clsBanco created on each
' call. Reads come back as DataSets, while insert, update and delete send a built statement to
' ExecutaComando. Only the name is ever written; for update and delete the code arrives as an
' argument.
Imports clsBanco

Public Class clsRegiao
    Private _CODIGO_REG As Integer
    Private _NOME_REG As String

    Public Property CODIGO_REG() As Integer
        Get
            Return _CODIGO_REG
        End Get
        Set(ByVal Value As Integer)
            _CODIGO_REG = Value
        End Set
    End Property

    Public Property NOME_REG() As String
        Get
            Return _NOME_REG
        End Get
        Set(ByVal Value As String)
            _NOME_REG = Value
        End Set
    End Property

    'Select
    Public Function SelectREGIAO() As DataSet
        Dim objBanco As New clsBanco
        Dim strSql As String = "SELECT * FROM TBL_REGIAO"

        Return objBanco.RetornaDataSet(strSql.ToString)
    End Function

    ''' <summary>
    ''' Limits the result to the code and name columns, where SelectREGIAO returns every column.
    ''' </summary>
    Public Function SelectREGIAOForGrid() As DataSet
        Dim objBanco As New clsBanco
        Dim strSql As String = "SELECT CODIGO_REG, NOME_REG FROM TBL_REGIAO"

        Return objBanco.RetornaDataSet(strSql.ToString)
    End Function
    'Delete
    Public Sub DeleteREGIAO(ByVal IntCodigo As Integer)
        Dim objBanco As New clsBanco
        Dim strSql As String = "DELETE FROM TBL_REGIAO"
        strSql = strSql & " WHERE CODIGO_REG  =  " & (IntCodigo)

        objBanco.ExecutaComando(strSql.ToString)
    End Sub

    'Update
    Public Sub UpdateREGIAO(ByVal IntCodigo As Integer)
        Dim objBanco As New clsBanco

        Dim strSql As String = "UPDATE TBL_REGIAO" & " " & " SET "

        ' Quotes in the name are doubled so the value stays one SQL string literal; NOME_REG must
        ' be set before the call.
        strSql = strSql & "NOME_REG" & "= '" & Replace(_NOME_REG, "'", "''") & "'"
        strSql = strSql & " WHERE CODIGO_REG = " & IntCodigo
        objBanco.ExecutaComando(strSql.ToString)
    End Sub

    'Insert
    Public Sub InsertREGIAO()
        Dim objBanco As New clsBanco
        Dim strSql As String

        strSql = "INSERT INTO TBL_REGIAO("
        strSql = strSql & "NOME_REG"
        strSql = strSql & ")VALUES("
        ' The insert sends only the name, and the region code is not part of the statement.
        strSql = strSql & "'" & Replace(_NOME_REG, "'", "''") & "'"
        strSql = strSql & ")"
        objBanco.ExecutaComando(strSql.ToString)
    End Sub
End Class
