' Holds a type's code and name and maps them to TBL_TIPO statements, each run through its own
' clsBanco instance. The report query in clsRelatorios looks up NOME_TIPO from this table by
' CODIGO_TIPO. Writes use the private name field, and update and delete take the code as a
' parameter.
Imports clsBanco

Public Class clsTipo
    Private _CODIGO_TIPO As Integer
    Private _NOME_TIPO As String

    Public Property CODIGO_TIPO() As Integer
        Get
            Return _CODIGO_TIPO
        End Get
        Set(ByVal Value As Integer)
            _CODIGO_TIPO = Value
        End Set
    End Property

    Public Property NOME_TIPO() As String
        Get
            Return _NOME_TIPO
        End Get
        Set(ByVal Value As String)
            _NOME_TIPO = Value
        End Set
    End Property

    'Select
    Public Function SelectTipo() As DataSet
        Dim objBanco As New clsBanco
        Dim strSql As String = "SELECT * FROM TBL_TIPO"

        Return objBanco.RetornaDataSet(strSql.ToString)
    End Function


    'Delete
    Public Sub DeleteTipo(ByVal IntCodigo As Integer)
        Dim objBanco As New clsBanco
        Dim strSql As String = "DELETE FROM TBL_TIPO"
        ' The code is an Integer, so it goes into the statement without quotes.
        strSql = strSql & " WHERE CODIGO_TIPO  =  " & (IntCodigo)

        objBanco.ExecutaComando(strSql.ToString)
    End Sub

    'Update
    Public Sub UpdateTipo(ByVal IntCodigo As Integer)
        Dim objBanco As New clsBanco

        Dim strSql As String = "UPDATE TBL_TIPO" & " " & " SET "

        ' NOME_TIPO has its quotes doubled to stay inside the string literal; it must be set
        ' before calling.
        strSql = strSql & "NOME_TIPO" & "= '" & Replace(_NOME_TIPO, "'", "''") & "'"
        strSql = strSql & " WHERE CODIGO_TIPO = " & IntCodigo
        objBanco.ExecutaComando(strSql.ToString)
    End Sub

    'Insert
    Public Sub InsertTipo()
        Dim objBanco As New clsBanco
        Dim strSql As String

        strSql = "INSERT INTO TBL_TIPO("
        strSql = strSql & "NOME_TIPO"
        strSql = strSql & ")VALUES("
        ' Only the name is inserted, and CODIGO_TIPO plays no part in the statement.
        strSql = strSql & "'" & Replace(_NOME_TIPO, "'", "''") & "'"
        strSql = strSql & ")"
        objBanco.ExecutaComando(strSql.ToString)
    End Sub

End Class
