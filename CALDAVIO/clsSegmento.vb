' Keeps one segment's code and name and maps them to TBL_SEGMENTO statements, run by a fresh
' clsBanco in each method. Update and delete take the segment code as an argument instead of
' reading CODIGO_SEG, so that property is never sent to the database here.
Imports clsBanco

Public Class clsSegmento
    Private _CODIGO_SEG As Integer
    Private _NOME_SEG As String

    Public Property CODIGO_SEG() As Integer
        Get
            Return _CODIGO_SEG
        End Get
        Set(ByVal Value As Integer)
            _CODIGO_SEG = Value
        End Set
    End Property

    Public Property NOME_SEG() As String
        Get
            Return _NOME_SEG
        End Get
        Set(ByVal Value As String)
            _NOME_SEG = Value
        End Set
    End Property

    'Select
    Public Function SelectSEGMENTO() As DataSet
        Dim objBanco As New clsBanco
        Dim strSql As String = "SELECT * FROM TBL_SEGMENTO"

        Return objBanco.RetornaDataSet(strSql.ToString)
    End Function


    'Delete
    Public Sub DeleteSEGMENTO(ByVal IntCodigo As Integer)
        Dim objBanco As New clsBanco
        Dim strSql As String = "DELETE FROM TBL_SEGMENTO"
        ' Removes the rows with that code, and an unknown code deletes nothing.
        strSql = strSql & " WHERE CODIGO_SEG  =  " & (IntCodigo)

        objBanco.ExecutaComando(strSql.ToString)
    End Sub

    'Update
    Public Sub UpdateSEGMENTO(ByVal IntCodigo As Integer)
        Dim objBanco As New clsBanco

        Dim strSql As String = "UPDATE TBL_SEGMENTO" & " " & " SET "

        ' NOME_SEG must be set first. Doubled quotes keep a name such as Rei's inside the literal
        ' as Rei''s.
        strSql = strSql & "NOME_SEG" & "= '" & Replace(_NOME_SEG, "'", "''") & "'"
        strSql = strSql & " WHERE CODIGO_SEG = " & IntCodigo
        objBanco.ExecutaComando(strSql.ToString)
    End Sub

    'Insert
    Public Sub InsertSEGMENTO()
        Dim objBanco As New clsBanco
        Dim strSql As String

        strSql = "INSERT INTO TBL_SEGMENTO("
        strSql = strSql & "NOME_SEG"
        strSql = strSql & ")VALUES("
        ' Only the name is inserted; the code column is left out of the statement.
        strSql = strSql & "'" & Replace(_NOME_SEG, "'", "''") & "'"
        strSql = strSql & ")"
        objBanco.ExecutaComando(strSql.ToString)
    End Sub


End Class
