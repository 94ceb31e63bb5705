' Maps rows of TBL_COTACAO to fields and builds SQL for them, using clsBanco to run queries and
' commands. SelectCotacaoForGrid lists one project's rows by date for display. InsertCOTACAO and
' UpdateCOTACAO turn the current field values into SQL, but they differ in which columns they
' write, how they render dates, and where the approval flag and change date come from. Single
' amounts are converted to text, and any comma becomes a period so the decimal separator fits SQL
' number syntax.
Imports clsBanco
Public Class clsCotacao
    Private _CODIGO_COT As Integer
    ''' <summary>
    ''' Long, matching the Long parameter that SelectCotacaoForGrid filters on.
    ''' </summary>
    Private _CODIGO_PROJ As Long
    Private _REFERENCIA_COT As String
    Private _CODIGO_CONT As Integer
    Private _DATA_COT As Date
    ''' <summary>
    ''' The amount fields are Single, so they carry about seven significant digits; larger or finer
    ''' values are already rounded before they reach the SQL text.
    ''' </summary>
    Private _VALOR_COT As Single
    Private _DESCONTO_COT As Single
    Private _VALORFINAL_COT As Single
    Private _APROVADO_COT As Boolean
    Private _ATUALIZADO As Boolean
    Private _DATAATUALIZACAO As Date


    Property CODIGO_COT() As Integer
        Get
            CODIGO_COT = _CODIGO_COT
        End Get
        Set(ByVal Value As Integer)
            _CODIGO_COT = Value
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
    Property REFERENCIA_COT() As String
        Get
            REFERENCIA_COT = _REFERENCIA_COT
        End Get
        Set(ByVal Value As String)
            _REFERENCIA_COT = Value

        End Set
    End Property
    Property CODIGO_CONT() As Integer
        Get
            CODIGO_CONT = _CODIGO_CONT
        End Get
        Set(ByVal Value As Integer)
            _CODIGO_CONT = Value

        End Set
    End Property
    Property DATA_COT() As Date
        Get
            DATA_COT = _DATA_COT
        End Get
        Set(ByVal Value As Date)
            _DATA_COT = Value

        End Set
    End Property
    Property VALOR_COT() As Single
        Get
            VALOR_COT = _VALOR_COT
        End Get
        Set(ByVal Value As Single)
            _VALOR_COT = Value

        End Set
    End Property
    Property DESCONTO_COT() As Single
        Get
            DESCONTO_COT = _DESCONTO_COT
        End Get
        Set(ByVal Value As Single)
            _DESCONTO_COT = Value

        End Set
    End Property
    Property VALORFINAL_COT() As Single
        Get
            VALORFINAL_COT = _VALORFINAL_COT
        End Get
        Set(ByVal Value As Single)
            _VALORFINAL_COT = Value

        End Set
    End Property
    Property APROVADO_COT() As Boolean
        Get
            APROVADO_COT = _APROVADO_COT
        End Get
        Set(ByVal Value As Boolean)
            _APROVADO_COT = Value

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

    Public Function SelectCOTACAO() As DataSet
        Dim objBanco As New clsBanco
        Dim strSQL As String
        strSQL = "SELECT * FROM TBL_COTACAO"

        SelectCOTACAO = objBanco.RetornaDataSet(strSQL.ToString)
    End Function
    ''' <summary>
    ''' Returns key, reference, date and amount of the rows for project lngCodigo, oldest DATA_COT
    ''' first; a project with no rows yields a result with no data rows.
    ''' </summary>
    Public Function SelectCotacaoForGrid(ByVal lngCodigo As Long) As Data.DataSet

        Dim objBanco As New clsBanco
        Dim strSQL As String
        strSQL = "SELECT "
        strSQL = strSQL & "CODIGO_COT"
        strSQL = strSQL & ", REFERENCIA_COT"
        strSQL = strSQL & ", DATA_COT"
        strSQL = strSQL & ", VALOR_COT "
        strSQL = strSQL & " FROM TBL_COTACAO "
        ' The Long key is concatenated without quotes as a number, and ORDER BY follows after a
        ' space.
        strSQL = strSQL & "WHERE CODIGO_PROJ = " & lngCodigo & " ORDER BY DATA_COT"

        SelectCotacaoForGrid = objBanco.RetornaDataSet(strSQL.ToString)

    End Function

    Public Sub DeleteCOTACAO(ByVal IntCodigo As Integer)
        Dim objBanco As New clsBanco
        Dim strSQL As String
        strSQL = "DELETE FROM TBL_COTACAO"
        strSQL = strSQL & " WHERE CODIGO_COT  =  " & IntCodigo

        objBanco.ExecutaComando(strSQL.ToString)

    End Sub
    ''' <summary>
    ''' Only the columns listed below change. DESCONTO_COT and VALORFINAL_COT keep whatever the
    ''' row already holds.
    ''' </summary>
    Public Sub UpdateCOTACAO(ByVal IntCodigo As Integer)
        Dim objBanco As New clsBanco
        Dim strSQL As String
        strSQL = "UPDATE TBL_COTACAO "
        strSQL = strSQL & " SET "
        strSQL = strSQL & "CODIGO_PROJ = " & _CODIGO_PROJ
        strSQL = strSQL & ",REFERENCIA_COT= '" & Replace(_REFERENCIA_COT, "'", "''") & "'"
        strSQL = strSQL & ",CODIGO_CONT = " & _CODIGO_CONT
        ' Here DATA_COT uses the culture-dependent default conversion, while InsertCOTACAO formats
        ' it with an explicit month-first pattern, so the two methods can send different text for
        ' the same date.
        strSQL = strSQL & ",DATA_COT= '" & _DATA_COT & "'"
        ' Replace turns the Single into text under the current culture and swaps a comma for a
        ' period. With a comma-decimal culture, 12.5 renders as 12,5 and is sent as 12.5; with a
        ' period-decimal culture, nothing changes.
        strSQL = strSQL & ",VALOR_COT = " & Replace(_VALOR_COT, ",", ".")
        ' APROVADO_COT is set to 1 here regardless of the APROVADO_COT property; only
        ' InsertCOTACAO can write 0.
        strSQL = strSQL & ",APROVADO_COT= " & 1
        strSQL = strSQL & ",ATUALIZADO= " & 1
        strSQL = strSQL & ",DATAATUALIZACAO= '" & _DATAATUALIZACAO & "'"
        strSQL = strSQL & " WHERE CODIGO_COT = " & IntCodigo

        objBanco.ExecutaComando(strSQL.ToString)
    End Sub
    ''' <summary>
    ''' Writes ten columns in the same order as the ten values that follow; the key column
    ''' CODIGO_COT is not listed.
    ''' </summary>
    Public Sub InsertCOTACAO()
        Dim objBanco As New clsBanco
        Dim strSQL As String
        strSQL = "INSERT INTO TBL_COTACAO("
        strSQL = strSQL & "CODIGO_PROJ"
        strSQL = strSQL & ",REFERENCIA_COT"
        strSQL = strSQL & ",CODIGO_CONT"
        strSQL = strSQL & ",DATA_COT"
        strSQL = strSQL & ",VALOR_COT"
        strSQL = strSQL & ",DESCONTO_COT"
        strSQL = strSQL & ",VALORFINAL_COT"
        strSQL = strSQL & ",APROVADO_COT"
        strSQL = strSQL & ",ATUALIZADO"
        strSQL = strSQL & ",DATAATUALIZACAO"
        strSQL = strSQL & ")VALUES("
        strSQL = strSQL & _CODIGO_PROJ
        strSQL = strSQL & ",'" & Replace(_REFERENCIA_COT, "'", "''") & "'"
        strSQL = strSQL & "," & _CODIGO_CONT
        strSQL = strSQL & ",'" & Format(_DATA_COT, "MM/dd/yyyy HH:mm:ss") & "'"
        strSQL = strSQL & "," & Replace(_VALOR_COT, ",", ".")
        strSQL = strSQL & "," & Replace(_DESCONTO_COT, ",", ".")
        strSQL = strSQL & "," & Replace(_VALORFINAL_COT, ",", ".")
        ' The Boolean is written explicitly as 1 or 0, because concatenating a Boolean would
        ' produce the word True or False.
        If _APROVADO_COT Then
            strSQL = strSQL & "," & 1
        Else
            strSQL = strSQL & "," & 0
        End If

        strSQL = strSQL & "," & 1
        ' The change date comes from the clock at insert time, not from the DATAATUALIZACAO
        ' property, which this method never reads.
        strSQL = strSQL & ",'" & Format(System.DateTime.Now, "MM/dd/yyyy HH:mm:ss") & "'"
        strSQL = strSQL & ")"

        objBanco.ExecutaComando(strSQL.ToString)

    End Sub
End Class
