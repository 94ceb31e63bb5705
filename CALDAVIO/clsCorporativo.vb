' Holds one row of TBL_CORPORATIVO in private fields behind plain properties, and builds SQL text
' from those fields to read, add, change or remove rows, creating a new clsBanco object in each
' method to run it. Callers fill the properties first and then call InsertCORPORATIVO or
' UpdateCORPORATIVO, which read the backing fields directly. The two select functions return
' DataSets from clsBanco.RetornaDataSet and, like DeleteCorporativo, ignore the fields. Nothing is
' kept between calls except the field values, so one instance can be reused by setting its
' properties again before each write.
Imports clsBanco

Public Class clsCorporativo

    ''' <summary>
    ''' Row key, which the write methods never read: UpdateCORPORATIVO and DeleteCorporativo take
    ''' the key as an argument, and InsertCORPORATIVO leaves the key column out of its column list.
    ''' </summary>
    Private _CODIGO_CORP As Integer
    Private _NOME_CORP As String
    Private _FANTASIA_CORP As String
    Private _ENDERECO_CORP As String
    Private _NUMERO_CORP As String
    Private _COMPLEMENTO_CORP As String
    Private _BAIRRO_CORP As String
    Private _CEP_CORP As String
    Private _CIDADE_CORP As String
    Private _ESTADO_CORP As String
    Private _PAIS_CORP As String
    Private _CNPJ_CORP As String
    Private _IE_CORP As String
    Private _IM_CORP As String
    ''' <summary>
    ''' ATIVO and ATUALIZADO are stored and returned by their properties, but both write methods put
    ''' the literal 1 in those columns, whatever these fields hold.
    ''' </summary>
    Private _ATIVO As Boolean
    Private _ATUALIZADO As Boolean
    ''' <summary>
    ''' Both write methods concatenate this value as plain text, so its layout follows the current
    ''' culture's Date-to-String conversion rather than a fixed pattern.
    ''' </summary>
    Private _DATAATUALIZACAO As Date

    Property CODIGO_CORP() As Integer
        Get
            CODIGO_CORP = _CODIGO_CORP
        End Get
        Set(ByVal Value As Integer)
            _CODIGO_CORP = Value
        End Set
    End Property


    Property NOME_CORP() As String
        Get
            NOME_CORP = _NOME_CORP
        End Get
        Set(ByVal Value As String)
            _NOME_CORP = Value
        End Set
    End Property


    Property FANTASIA_CORP() As String
        Get
            FANTASIA_CORP = _FANTASIA_CORP
        End Get
        Set(ByVal Value As String)
            _FANTASIA_CORP = Value
        End Set
    End Property

    Property ENDERECO_CORP() As String
        Get
            ENDERECO_CORP = _ENDERECO_CORP
        End Get
        Set(ByVal Value As String)
            _ENDERECO_CORP = Value
        End Set
    End Property


    Property NUMERO_CORP() As String
        Get
            NUMERO_CORP = _NUMERO_CORP
        End Get
        Set(ByVal Value As String)
            _NUMERO_CORP = Value
        End Set
    End Property


    Property COMPLEMENTO_CORP() As String
        Get
            COMPLEMENTO_CORP = _COMPLEMENTO_CORP
        End Get
        Set(ByVal Value As String)
            _COMPLEMENTO_CORP = Value
        End Set
    End Property


    Property BAIRRO_CORP() As String
        Get
            BAIRRO_CORP = _BAIRRO_CORP
        End Get
        Set(ByVal Value As String)
            _BAIRRO_CORP = Value
        End Set
    End Property


    Property CEP_CORP() As String
        Get
            CEP_CORP = _CEP_CORP
        End Get
        Set(ByVal Value As String)
            _CEP_CORP = Value
        End Set
    End Property


    Property CIDADE_CORP() As String
        Get
            CIDADE_CORP = _CIDADE_CORP
        End Get
        Set(ByVal Value As String)
            _CIDADE_CORP = Value
        End Set
    End Property

    Property ESTADO_CORP() As String
        Get
            ESTADO_CORP = _ESTADO_CORP
        End Get
        Set(ByVal Value As String)
            _ESTADO_CORP = Value
        End Set
    End Property

    Property PAIS_CORP() As String
        Get
            PAIS_CORP = _PAIS_CORP
        End Get
        Set(ByVal Value As String)
            _PAIS_CORP = Value
        End Set
    End Property

    Property CNPJ_CORP() As String
        Get
            CNPJ_CORP = _CNPJ_CORP
        End Get
        Set(ByVal Value As String)
            _CNPJ_CORP = Value
        End Set
    End Property

    Property IE_CORP() As String
        Get
            IE_CORP = _IE_CORP
        End Get
        Set(ByVal Value As String)
            _IE_CORP = Value
        End Set
    End Property

    Property IM_CORP() As String
        Get
            IM_CORP = _IM_CORP
        End Get
        Set(ByVal Value As String)
            _IM_CORP = Value
        End Set
    End Property

    Property ATIVO() As Boolean
        Get
            ATIVO = _ATIVO
        End Get
        Set(ByVal Value As Boolean)
            _ATIVO = Value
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
    ''' Returns only the key and name columns, sorted by name so a list shows them alphabetically;
    ''' the instance's fields play no part.
    ''' </summary>
    Public Function SelectCorporativoforCombo() As DataSet
        Dim objBanco As New clsBanco
        Dim strSQL As String
        strSQL = "SELECT CODIGO_CORP, NOME_CORP FROM TBL_CORPORATIVO ORDER BY NOME_CORP"

        SelectCorporativoforCombo = objBanco.RetornaDataSet(strSQL.ToString)

    End Function
    ''' <summary>
    ''' Returns every column of every row with no filter; without ORDER BY, the row order is left to
    ''' the database.
    ''' </summary>
    Public Function SelectCorporativo() As DataSet
        Dim objBanco As New clsBanco
        Dim strSQL As String
        strSQL = "SELECT * FROM TBL_CORPORATIVO"

        SelectCorporativo = objBanco.RetornaDataSet(strSQL.ToString)

    End Function
    ''' <summary>
    ''' IntCodigo is an Integer, so concatenating it without quotes gives a numeric literal; a key
    ''' with no matching row deletes nothing.
    ''' </summary>
    Public Sub DeleteCorporativo(ByVal IntCodigo As Integer)
        Dim objBanco As New clsBanco
        Dim strSQL As String
        strSQL = "DELETE FROM TBL_CORPORATIVO"
        strSQL = strSQL & " WHERE CODIGO_CORP  =  " & IntCodigo

        objBanco.ExecutaComando(strSQL.ToString)

    End Sub
    ''' <summary>
    ''' Overwrites every descriptive column of the row whose CODIGO_CORP equals IntCodigo with the
    ''' current field values; the CODIGO_CORP property itself is not consulted.
    ''' </summary>
    Public Sub UpdateCORPORATIVO(ByVal IntCodigo As Integer)
        Dim objBanco As New clsBanco
        Dim strSQL As String
        strSQL = "UPDATE TBL_CORPORATIVO "
        strSQL = strSQL & " SET "
        ' Each text value is wrapped in single quotes after any quote inside it is doubled, so a
        ' value such as a'b is sent as 'a''b' and stays one SQL string literal. The same pattern
        ' repeats for every text column below.
        strSQL = strSQL & "NOME_CORP= '" & Replace(_NOME_CORP, "'", "''") & "'"
        strSQL = strSQL & ",FANTASIA_CORP= '" & Replace(_FANTASIA_CORP, "'", "''") & "'"
        strSQL = strSQL & ",ENDERECO_CORP= '" & Replace(_ENDERECO_CORP, "'", "''") & "'"
        strSQL = strSQL & ",NUMERO_CORP= '" & Replace(_NUMERO_CORP, "'", "''") & "'"
        strSQL = strSQL & ",COMPLEMENTO_CORP= '" & Replace(_COMPLEMENTO_CORP, "'", "''") & "'"
        strSQL = strSQL & ",BAIRRO_CORP= '" & Replace(_BAIRRO_CORP, "'", "''") & "'"
        strSQL = strSQL & ",CEP_CORP= '" & Replace(_CEP_CORP, "'", "''") & "'"
        strSQL = strSQL & ",CIDADE_CORP= '" & Replace(_CIDADE_CORP, "'", "''") & "'"
        strSQL = strSQL & ",ESTADO_CORP= '" & Replace(_ESTADO_CORP, "'", "''") & "'"
        strSQL = strSQL & ",PAIS_CORP= '" & Replace(_PAIS_CORP, "'", "''") & "'"
        strSQL = strSQL & ",CNPJ_CORP= '" & Replace(_CNPJ_CORP, "'", "''") & "'"
        strSQL = strSQL & ",IE_CORP= '" & Replace(_IE_CORP, "'", "''") & "'"
        strSQL = strSQL & ",IM_CORP= '" & Replace(_IM_CORP, "'", "''") & "'"
        ' Both flags are hard-coded to 1, so every call to this method marks the row active and
        ' updated.
        strSQL = strSQL & ",ATIVO= " & 1
        strSQL = strSQL & ",ATUALIZADO= " & 1
        ' The date is concatenated with VB's default Date-to-String conversion, so the text
        ' depends on the current culture, and the database has to accept that layout.
        strSQL = strSQL & ",DATAATUALIZACAO= '" & _DATAATUALIZACAO & "'"
        strSQL = strSQL & " WHERE CODIGO_CORP = " & IntCodigo

        objBanco.ExecutaComando(strSQL.ToString)
    End Sub
    ''' <summary>
    ''' Adds a new row from the field values. The column list and the VALUES list must match in
    ''' order and count, 16 each, so a new column has to be added to both at the same position.
    ''' </summary>
    Public Sub InsertCORPORATIVO()
        Dim objBanco As New clsBanco
        Dim strSQL As String
        strSQL = "INSERT INTO TBL_CORPORATIVO("
        strSQL = strSQL & "NOME_CORP"
        strSQL = strSQL & ",FANTASIA_CORP"
        strSQL = strSQL & ",ENDERECO_CORP"
        strSQL = strSQL & ",NUMERO_CORP"
        strSQL = strSQL & ",COMPLEMENTO_CORP"
        strSQL = strSQL & ",BAIRRO_CORP"
        strSQL = strSQL & ",CEP_CORP"
        strSQL = strSQL & ",CIDADE_CORP"
        strSQL = strSQL & ",ESTADO_CORP"
        strSQL = strSQL & ",PAIS_CORP"
        strSQL = strSQL & ",CNPJ_CORP"
        strSQL = strSQL & ",IE_CORP"
        strSQL = strSQL & ",IM_CORP"
        strSQL = strSQL & ",ATIVO"
        strSQL = strSQL & ",ATUALIZADO"
        strSQL = strSQL & ",DATAATUALIZACAO"
        ' Closes the column list and opens the value list; no space is needed because the
        ' parentheses already separate the tokens.
        strSQL = strSQL & ")VALUES("
        strSQL = strSQL & "'" & Replace(_NOME_CORP, "'", "''") & "'"
        strSQL = strSQL & ",'" & Replace(_FANTASIA_CORP, "'", "''") & "'"
        strSQL = strSQL & ",'" & Replace(_ENDERECO_CORP, "'", "''") & "'"
        strSQL = strSQL & ",'" & Replace(_NUMERO_CORP, "'", "''") & "'"
        strSQL = strSQL & ",'" & Replace(_COMPLEMENTO_CORP, "'", "''") & "'"
        strSQL = strSQL & ",'" & Replace(_BAIRRO_CORP, "'", "''") & "'"
        strSQL = strSQL & ",'" & Replace(_CEP_CORP, "'", "''") & "'"
        strSQL = strSQL & ",'" & Replace(_CIDADE_CORP, "'", "''") & "'"
        strSQL = strSQL & ",'" & Replace(_ESTADO_CORP, "'", "''") & "'"
        strSQL = strSQL & ",'" & Replace(_PAIS_CORP, "'", "''") & "'"
        strSQL = strSQL & ",'" & Replace(_CNPJ_CORP, "'", "''") & "'"
        strSQL = strSQL & ",'" & Replace(_IE_CORP, "'", "''") & "'"
        strSQL = strSQL & ",'" & Replace(_IM_CORP, "'", "''") & "'"
        ' Literal 1 for ATIVO, followed on the next line by the literal 1 for ATUALIZADO, matching
        ' the second-to-last and third-to-last names in the column list.
        strSQL = strSQL & "," & 1
        strSQL = strSQL & "," & 1
        strSQL = strSQL & ",'" & _DATAATUALIZACAO & "'"
        strSQL = strSQL & ")"

        objBanco.ExecutaComando(strSQL.ToString)
    End Sub

End Class
