' Stores rows of TBL_DETALHEPROJETOCONCORRENTE that tie a project to a row of TBL_CONCORRENTE with
' a free-text observation, and builds SQL for them that runs through clsBanco. Both reads take a
' project key: the grid version joins TBL_CONCORRENTE to add NOME_CONC, and the other returns the
' raw columns. Delete and update each act on a single row chosen by CODIGO_DETCONC. Insert writes
' the current field values with a date-only change stamp.
Imports clsBanco
Public Class clsDetalheProjetoConcorrente
    Private _CODIGO_DETCONC As Integer
    Private _CODIGO_PROJ As Long
    Private _CODIGO_CONC As Integer
    Private _OBSERVACAO_DETCONC As String
    Private _ATUALIZADO As Boolean
    Private _DATAATUALIZACAO As Date

    Property CODIGO_DETCONC() As Integer
        Get
            CODIGO_DETCONC = _CODIGO_DETCONC
        End Get
        Set(ByVal Value As Integer)
            _CODIGO_DETCONC = Value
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
    Property CODIGO_CONC() As Integer
        Get
            CODIGO_CONC = _CODIGO_CONC
        End Get
        Set(ByVal Value As Integer)
            _CODIGO_CONC = Value
        End Set
    End Property
    Property OBSERVACAO_DETCONC() As String
        Get
            OBSERVACAO_DETCONC = _OBSERVACAO_DETCONC
        End Get
        Set(ByVal Value As String)
            _OBSERVACAO_DETCONC = Value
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
    ''' Returns the row key, NOME_CONC and observation for project lngCodigo. The INNER JOIN drops
    ''' rows whose CODIGO_CONC has no match in TBL_CONCORRENTE, and with no ORDER BY the row order
    ''' is left to the database.
    ''' </summary>
    Public Function SelectdetalheProjetoConcorrenteForGrid(ByVal lngCodigo As Long) As Data.DataSet
        Dim objBanco As New clsBanco
        Dim strSQL As String

        strSQL = "SELECT "
        strSQL = strSQL & "D.CODIGO_DETCONC"
        strSQL = strSQL & ",C.NOME_CONC"
        strSQL = strSQL & ",D.OBSERVACAO_DETCONC"
        strSQL = strSQL & " FROM TBL_DETALHEPROJETOCONCORRENTE AS D INNER JOIN TBL_CONCORRENTE AS C ON D.CODIGO_CONC = C.CODIGO_CONC "
        strSQL = strSQL & " WHERE D.CODIGO_PROJ = " & lngCodigo

        SelectdetalheProjetoConcorrenteForGrid = objBanco.RetornaDataSet(strSQL.ToString)

    End Function
    ''' <summary>
    ''' Uses the same project filter as the grid query, but returns all columns with no join, so
    ''' rows without a matching TBL_CONCORRENTE entry are included.
    ''' </summary>
    Public Function SelectDetalheProjetoConcorrente(ByVal lngCodigo As Long) As DataSet
        Dim objBanco As New clsBanco
        Dim strSQL As String

        strSQL = "SELECT * FROM  TBL_DETALHEPROJETOCONCORRENTE "
        strSQL = strSQL & " WHERE CODIGO_PROJ = " & lngCodigo

        SelectDetalheProjetoConcorrente = objBanco.RetornaDataSet(strSQL.ToString)

    End Function
    ''' <summary>
    ''' Although the parameter is a Long, it is matched against CODIGO_DETCONC, so one row is
    ''' removed rather than every row of a project.
    ''' </summary>
    Public Sub DeleteDetalheProjectoConcorrente(ByVal lngCodigo As Long)
        Dim objBanco As New clsBanco
        Dim strSQL As String
        strSQL = "DELETE FROM TBL_DETALHEPROJETOCONCORRENTE WHERE CODIGO_DETCONC= " & lngCodigo

        objBanco.ExecutaComando(strSQL.ToString)
    End Sub
    ''' <summary>
    ''' Only CODIGO_PROJ, CODIGO_CONC and the observation change. Unlike the update methods of the
    ''' other classes here, ATUALIZADO and DATAATUALIZACAO keep their stored values.
    ''' </summary>
    Public Sub UpdateDetalheProjetoConcorrente(ByVal intCodigo As Integer)
        Dim objBanco As New clsBanco
        Dim strSQL As String

        strSQL = "UPDATE TBL_DETALHEPROJETOCONCORRENTE "
        strSQL = strSQL & "SET "
        strSQL = strSQL & "CODIGO_PROJ = " & _CODIGO_PROJ
        strSQL = strSQL & ",CODIGO_CONC = " & _CODIGO_CONC
        ' Quotes inside the observation are doubled, so text like a'b is sent as 'a''b'.
        strSQL = strSQL & ",OBSERVACAO_DETCONC = '" & Replace(_OBSERVACAO_DETCONC, "'", "''") & "'"
        strSQL = strSQL & " WHERE CODIGO_DETCONC = " & intCodigo

        objBanco.ExecutaComando(strSQL.ToString)

    End Sub
    Public Sub InsertDetalheprojetoConcorrente()
        Dim objBanco As New clsBanco
        Dim strSQL As String
        strSQL = "INSERT INTO TBL_DETALHEPROJETOCONCORRENTE("
        strSQL = strSQL & "CODIGO_PROJ"
        strSQL = strSQL & ",CODIGO_CONC"
        strSQL = strSQL & ",OBSERVACAO_DETCONC"
        strSQL = strSQL & ",ATUALIZADO"
        strSQL = strSQL & ",DATAATUALIZACAO"
        strSQL = strSQL & ")VALUES("
        strSQL = strSQL & _CODIGO_PROJ
        strSQL = strSQL & "," & _CODIGO_CONC
        strSQL = strSQL & ",'" & Replace(_OBSERVACAO_DETCONC, "'", "''") & "'"
        strSQL = strSQL & "," & 1
        ' The date-only pattern drops the time part, so the stored change date keeps only the day
        ' even when the property holds a time.
        strSQL = strSQL & ",'" & Format(_DATAATUALIZACAO, "MM/dd/yyyy") & "'"
        strSQL = strSQL & ")"

        objBanco.ExecutaComando(strSQL.ToString)

    End Sub
End Class
