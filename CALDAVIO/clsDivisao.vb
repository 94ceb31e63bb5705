' Maps rows of TBL_DIVISAO to and from an object whose four properties hold one row's values. Each
' query method creates its own clsBanco, builds an SQL string and passes it to that helper. Reads
' return a single name, a DataSet or an open SqlDataReader, and writes go through ExecutaComando.
' Insert and update read the NOME_DIV and DATAATUALIZACAO fields, so those properties must be set
' first.
Imports System.Data.SqlClient

Public Class clsDivisao

    Dim _CODIGO_DIV As Integer
    Dim _NOME_DIV As String
    Dim _ATUALIZADO As Boolean
    Dim _DATAATUALIZACAO As DateTime


    '***********************************************************************
    Public Property CODIGO_DIV() As Integer
        Get
            Return _CODIGO_DIV
        End Get
        Set(ByVal value As Integer)
            _CODIGO_DIV = value
        End Set
    End Property


    '***********************************************************************
    Public Property NOME_DIV() As String
        Get
            Return _NOME_DIV
        End Get
        Set(ByVal value As String)
            _NOME_DIV = value
        End Set
    End Property


    '***********************************************************************
    Public Property ATUALIZADO() As Boolean
        Get
            Return _ATUALIZADO
        End Get
        Set(ByVal value As Boolean)
            _ATUALIZADO = value
        End Set
    End Property


    '***********************************************************************
    Public Property DATAATUALIZACAO() As DateTime
        Get
            Return _DATAATUALIZACAO
        End Get
        Set(ByVal value As DateTime)
            _DATAATUALIZACAO = value
        End Set
    End Property


    '***********************************************************************
    Private Function TrataAspas(ByVal strValor As String) As String
        ' Doubling each single quote lets the value sit inside a quoted SQL literal, so Sala's
        ' becomes Sala''s, which the server stores as Sala's.
        Return Replace(strValor, "'", "''")
    End Function


    '***********************************************************************
    Public Function SelectDivisaoByID(ByVal intCodigo As Integer) As String

        Dim objBanco As New clsBanco()
        Dim drLeitorDados As SqlDataReader
        Dim strSQL As String

        strSQL = "SELECT * FROM TBL_DIVISAO"
        ' The integer is appended as decimal text, so code 7 gives WHERE CODIGO_DIV =7.
        strSQL = strSQL & " WHERE CODIGO_DIV =" & intCodigo
        drLeitorDados = objBanco.RetornaDataReader(strSQL.ToString)

        ' strSQL is reused as the result and cleared here, so a code with no matching row returns
        ' an empty string; only the first row's NOME_DIV is read.
        strSQL = ""
        If drLeitorDados.Read Then
            strSQL = drLeitorDados.Item("NOME_DIV").ToString
        End If
        ' Closing here is possible because only the name string leaves this method.
        drLeitorDados.Close()

        Return strSQL

    End Function


    '***********************************************************************
    Public Function SelectdivisaoForGrid() As DataSet

        Dim objBanco As New clsBanco
        Dim strInstrucaoSQL As String

        strInstrucaoSQL = "SELECT CODIGO_DIV, NOME_DIV FROM TBL_DIVISAO"

        Return objBanco.RetornaDataSet(strInstrucaoSQL.ToString)

    End Function


    '***********************************************************************
    Public Function SelectDIVISAOforTreeview() As SqlDataReader

        Dim objBanco As New clsBanco
        Dim strInstrucaoSQL As String

        strInstrucaoSQL = "SELECT * FROM TBL_DIVISAO"

        ' The reader is returned still open, so the caller must read it and close it.
        Return objBanco.RetornaDataReader(strInstrucaoSQL.ToString)

    End Function


    '***********************************************************************
    Public Function SelectDIVISAO() As DataSet

        Dim objBanco As New clsBanco
        Dim strInstrucaoSQL As String

        strInstrucaoSQL = "SELECT * FROM TBL_DIVISAO"

        Return objBanco.RetornaDataSet(strInstrucaoSQL.ToString)

    End Function


    '***********************************************************************
    Public Function SelectDIVISAOForCombo() As DataSet

        Dim objBanco As New clsBanco
        Dim strInstrucaoSQL As String

        ' Returns the same two columns as SelectdivisaoForGrid, sorted by name so a list shows the
        ' divisions alphabetically.
        strInstrucaoSQL = "SELECT CODIGO_DIV, NOME_DIV FROM TBL_DIVISAO ORDER BY NOME_DIV"
        Return objBanco.RetornaDataSet(strInstrucaoSQL.ToString)

    End Function


    '***********************************************************************
    Public Sub DeleteDIVISAO(ByVal IntCodigo As Integer)

        Dim objBanco As New clsBanco
        Dim strInstrucaoSQL As String

        strInstrucaoSQL = "DELETE FROM TBL_DIVISAO"
        ' A code that matches no row deletes nothing and raises no error here.
        strInstrucaoSQL = strInstrucaoSQL & " WHERE CODIGO_DIV  =  " & IntCodigo
        objBanco.ExecutaComando(strInstrucaoSQL.ToString)

    End Sub


    '***********************************************************************
    Public Sub UpdateDIVISAO(ByVal IntCodigo As Integer)

        Dim objBanco As New clsBanco
        Dim strInstrucaoSQL As String

        strInstrucaoSQL = "UPDATE TBL_DIVISAO " & " SET "
        strInstrucaoSQL = strInstrucaoSQL & "NOME_DIV= '" & TrataAspas(_NOME_DIV) & "'"
        ' ATUALIZADO is always written as 1, whatever the ATUALIZADO property holds.
        strInstrucaoSQL = strInstrucaoSQL & ",ATUALIZADO= " & 1
        ' The date is inserted as VB's default DateTime text, so its format follows the current
        ' culture; if the property was never set, the value is DateTime.MinValue.
        strInstrucaoSQL = strInstrucaoSQL & ",DATAATUALIZACAO= '" & _DATAATUALIZACAO & "'"
        strInstrucaoSQL = strInstrucaoSQL & " WHERE CODIGO_DIV = " & IntCodigo
        objBanco.ExecutaComando(strInstrucaoSQL.ToString)

    End Sub


    '***********************************************************************
    Public Sub InsertDIVISAO()

        Dim objBanco As New clsBanco
        Dim strInstrucaoSQL As String

        strInstrucaoSQL = "INSERT INTO TBL_DIVISAO("
        ' CODIGO_DIV is left out of the column list, so _CODIGO_DIV plays no part in an insert.
        strInstrucaoSQL = strInstrucaoSQL & "NOME_DIV"
        strInstrucaoSQL = strInstrucaoSQL & ",ATUALIZADO"
        strInstrucaoSQL = strInstrucaoSQL & ",DATAATUALIZACAO"
        strInstrucaoSQL = strInstrucaoSQL & ")VALUES("
        strInstrucaoSQL = strInstrucaoSQL & "'" & TrataAspas(_NOME_DIV) & "'"
        strInstrucaoSQL = strInstrucaoSQL & "," & 1
        strInstrucaoSQL = strInstrucaoSQL & ",'" & _DATAATUALIZACAO & "'"
        strInstrucaoSQL = strInstrucaoSQL & ")"
        objBanco.ExecutaComando(strInstrucaoSQL.ToString)

    End Sub

End Class
