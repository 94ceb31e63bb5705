' Carries a tier's code and name and turns them into TBL_TIER statements executed by a new
' clsBanco per call. The write methods read the private name field, so NOME_TIER has to be
' assigned before an insert or update, while the key for update and delete comes from the
' argument.
Imports clsBanco

Public Class clsTier
    Private _CODIGO_TIER As Integer
    Private _NOME_TIER As String

    Public Property CODIGO_TIER() As Integer
        Get
            Return _CODIGO_TIER
        End Get
        Set(ByVal Value As Integer)
            _CODIGO_TIER = Value
        End Set
    End Property

    Public Property NOME_TIER() As String
        Get
            Return _NOME_TIER
        End Get
        Set(ByVal Value As String)
            _NOME_TIER = Value
        End Set
    End Property

    'Select
    Public Function SelectTIER() As DataSet
        Dim objBanco As New clsBanco
        Dim strSql As String = "SELECT * FROM TBL_TIER"

        Return objBanco.RetornaDataSet(strSql.ToString)
    End Function


    'Delete
    Public Sub DeleteTIER(ByVal IntCodigo As Integer)
        Dim objBanco As New clsBanco
        Dim strSql As String = "DELETE FROM TBL_TIER"
        ' The code is an Integer, so it is concatenated without quotes.
        strSql = strSql & " WHERE CODIGO_TIER  =  " & (IntCodigo)

        objBanco.ExecutaComando(strSql.ToString)
    End Sub

    'Update
    Public Sub UpdateTIER(ByVal IntCodigo As Integer)
        Dim objBanco As New clsBanco

        Dim strSql As String = "UPDATE TBL_TIER" & " " & " SET "

        ' Quote doubling keeps the name as a single SQL literal, and the WHERE below limits the
        ' change to the given code.
        strSql = strSql & "NOME_TIER" & "= '" & Replace(_NOME_TIER, "'", "''") & "'"
        strSql = strSql & " WHERE CODIGO_TIER = " & IntCodigo
        objBanco.ExecutaComando(strSql.ToString)
    End Sub

    'Insert
    Public Sub InsertTIER()
        Dim objBanco As New clsBanco
        Dim strSql As String

        strSql = "INSERT INTO TBL_TIER("
        strSql = strSql & "NOME_TIER"
        strSql = strSql & ")VALUES("
        ' The statement lists only NOME_TIER, so CODIGO_TIER is not sent.
        strSql = strSql & "'" & Replace(_NOME_TIER, "'", "''") & "'"
        strSql = strSql & ")"
        objBanco.ExecutaComando(strSql.ToString)
    End Sub


End Class
