Imports System.Data.SqlClient

''' <summary>
''' One company row. Billing (FATUR), delivery (ENTREGA) and collection (COB) each carry their own
''' address, tax numbers and contacts. Every data method builds its SQL as text and passes that text
''' to clsBanco.
''' </summary>
Public Class clsEmpresa

    ''' <summary>
    ''' This is Int64, and InsertEmpresa writes it as the first value, so the caller must set it
    ''' before inserting. UpdateEmpresa and DeleteEmpresa take the key as a parameter instead of
    ''' reading this field.
    ''' </summary>
    Dim _CODIGO_EMP As Int64
    ''' <summary>
    ''' These codes go into the SQL unquoted as plain numbers. One that was never set is written as
    ''' 0.
    ''' </summary>
    Dim _CODIGO_FUNC As Integer
    ''' <summary>
    ''' _CODIGO_SEG, _CODIGO_TIER, _CODIGO_REG and _CODIGO_CORP are written by both InsertEmpresa
    ''' and UpdateEmpresa. In the INSERT their position in the value list decides their column. In
    ''' the UPDATE each one is named beside its value, so its order there does not matter.
    ''' </summary>
    Dim _CODIGO_SEG As Integer
    Dim _CODIGO_TIER As Integer
    Dim _CODIGO_REG As Integer
    ''' <summary>
    ''' Integer caps these four codes at 2,147,483,647, while _CODIGO_EMP is Int64. The digits go
    ''' into the SQL as they are, so 37 is sent as 37 with no quotes or padding.
    ''' </summary>
    Dim _CODIGO_CORP As Integer
    ''' <summary>
    ''' Every string field goes into the SQL as a quoted literal. A field left as Nothing is written
    ''' as '' because &amp; treats Nothing as an empty string.
    ''' </summary>
    Dim _NOME_EMP As String
    Dim _FANTASIA_EMP As String
    ''' <summary>
    ''' The billing block starts here and runs through _CELULARFATUR_EMP. Its contact field,
    ''' _CONTATOFATUR_EMP, is declared further down, yet both SQL statements place it between
    ''' IMFATUR_EMP and EMAILFATUR_EMP.
    ''' </summary>
    Dim _ENDERECOFATUR_EMP As String
    Dim _NUMEROFATUR_EMP As String
    Dim _COMPLEMENTOFATUR_EMP As String
    Dim _BAIRROFATUR_EMP As String
    ''' <summary>
    ''' The postal code is a String that is sent quoted, so leading zeros or a hyphen typed by the
    ''' caller reach the column as typed. Numeric parsing would have dropped a leading zero.
    ''' </summary>
    Dim _CEPFATUR_EMP As String
    Dim _CIDADEFATUR_EMP As String
    Dim _ESTADOFATUR_EMP As String
    ''' <summary>
    ''' TrataAspas changes only single quotes. Dots, slashes or hyphens in a tax number are sent
    ''' unchanged, so the stored format is whatever the caller supplied.
    ''' </summary>
    Dim _CNPJFATUR_EMP As String
    Dim _IEFATUR_EMP As String
    Dim _IMFATUR_EMP As String
    Dim _EMAILFATUR_EMP As String
    ''' <summary>
    ''' Phone and mobile numbers are plain text too. Parentheses, spaces and plus signs pass
    ''' straight into the quoted literal.
    ''' </summary>
    Dim _TELEFONEFATUR_EMP As String
    Dim _CELULARFATUR_EMP As String
    ''' <summary>
    ''' The delivery block starts here. Unlike the other two blocks, its contact field
    ''' _CONTATOENTREGA_EMP is declared in place, between IM and EMAIL, which matches the SQL order.
    ''' </summary>
    Dim _ENDERECOENTREGA_EMP As String
    Dim _NUMEROENTREGA_EMP As String
    Dim _COMPLEMENTOENTREGA_EMP As String
    Dim _BAIRROENTREGA_EMP As String
    Dim _CEPENTREGA_EMP As String
    Dim _CIDADEENTREGA_EMP As String
    Dim _ESTADOENTREGA_EMP As String
    Dim _CNPJENTREGA_EMP As String
    Dim _IEENTREGA_EMP As String
    Dim _IMENTREGA_EMP As String
    Dim _CONTATOENTREGA_EMP As String
    Dim _EMAILENTREGA_EMP As String
    Dim _TELEFONEENTREGA_EMP As String
    Dim _CELULARENTREGA_EMP As String
    ''' <summary>
    ''' The collection block starts here. After _IMCOB_EMP it continues below with contact, email,
    ''' phone and mobile, in the same order as the billing and delivery blocks.
    ''' </summary>
    Dim _ENDERECOCOB_EMP As String
    Dim _NUMEROCOB_EMP As String
    Dim _COMPLEMENTOCOB_EMP As String
    Dim _BAIRROCOB_EMP As String
    Dim _CEPCOB_EMP As String
    Dim _CIDADECOB_EMP As String
    Dim _ESTADOCOB_EMP As String
    Dim _CNPJCOB_EMP As String
    Dim _IECOB_EMP As String
    Dim _IMCOB_EMP As String
    ''' <summary>
    ''' Declaration order does not decide column order. In both SQL statements CONTATOFATUR_EMP
    ''' comes right after IMFATUR_EMP, and the other contact fields follow the same pattern in their
    ''' own blocks.
    ''' </summary>
    Dim _CONTATOFATUR_EMP As String
    Dim _CONTATOCOB_EMP As String
    ''' <summary>
    ''' _EMAILCOB_EMP, _TELEFONECOB_EMP and _CELULARCOB_EMP close the collection block. They are the
    ''' last strings written before ATUALIZADO in InsertEmpresa and the last SET items in
    ''' UpdateEmpresa.
    ''' </summary>
    Dim _EMAILCOB_EMP As String
    Dim _TELEFONECOB_EMP As String
    Dim _CELULARCOB_EMP As String
    ''' <summary>
    ''' InsertEmpresa always writes 1 for this column, and UpdateEmpresa leaves it out, so the value
    ''' of this property is never sent.
    ''' </summary>
    Dim _ATUALIZADO As Boolean
    ''' <summary>
    ''' Neither InsertEmpresa nor UpdateEmpresa puts this value into its SQL, so setting it changes
    ''' only the object in memory. A DateTime that was never set holds DateTime.MinValue.
    ''' </summary>
    Dim _DATAATUALIZACAO As DateTime

    ''' <summary>
    ''' The setter accepts any Int64 without a check. A zero or negative code is written as it is by
    ''' InsertEmpresa, since that method sends this field as the row's key.
    ''' </summary>
    Public Property CODIGO_EMP() As Int64
        Get
            Return _CODIGO_EMP
        End Get
        Set(ByVal value As Int64)
            _CODIGO_EMP = value
        End Set
    End Property

    Public Property CODIGO_FUNC() As Integer
        Get
            Return _CODIGO_FUNC
        End Get
        Set(ByVal value As Integer)
            _CODIGO_FUNC = value
        End Set
    End Property

    Public Property CODIGO_SEG() As Integer
        Get
            Return _CODIGO_SEG
        End Get
        Set(ByVal value As Integer)
            _CODIGO_SEG = value
        End Set
    End Property

    Public Property CODIGO_TIER() As Integer
        Get
            Return _CODIGO_TIER
        End Get
        Set(ByVal value As Integer)
            _CODIGO_TIER = value
        End Set
    End Property

    Public Property CODIGO_REG() As Integer
        Get
            Return _CODIGO_REG
        End Get
        Set(ByVal value As Integer)
            _CODIGO_REG = value
        End Set
    End Property

    Public Property CODIGO_CORP() As Integer
        Get
            Return _CODIGO_CORP
        End Get
        Set(ByVal value As Integer)
            _CODIGO_CORP = value
        End Set
    End Property

    ''' <summary>
    ''' The value set here is written by both InsertEmpresa and UpdateEmpresa. NOME_EMP is also the
    ''' column that SelectEmpresaByName filters on and SelectEmpresa sorts by.
    ''' </summary>
    Public Property NOME_EMP() As String
        Get
            Return _NOME_EMP
        End Get
        Set(ByVal value As String)
            _NOME_EMP = value
        End Set
    End Property

    Public Property FANTASIA_EMP() As String
        Get
            Return _FANTASIA_EMP
        End Get
        Set(ByVal value As String)
            _FANTASIA_EMP = value
        End Set
    End Property

    Public Property ENDERECOFATUR_EMP() As String
        Get
            Return _ENDERECOFATUR_EMP
        End Get
        Set(ByVal value As String)
            _ENDERECOFATUR_EMP = value
        End Set
    End Property

    Public Property NUMEROFATUR_EMP() As String
        Get
            Return _NUMEROFATUR_EMP
        End Get
        Set(ByVal value As String)
            _NUMEROFATUR_EMP = value
        End Set
    End Property

    Public Property COMPLEMENTOFATUR_EMP() As String
        Get
            Return _COMPLEMENTOFATUR_EMP
        End Get
        Set(ByVal value As String)
            _COMPLEMENTOFATUR_EMP = value
        End Set
    End Property

    Public Property BAIRROFATUR_EMP() As String
        Get
            Return _BAIRROFATUR_EMP
        End Get
        Set(ByVal value As String)
            _BAIRROFATUR_EMP = value
        End Set
    End Property

    Public Property CEPFATUR_EMP() As String
        Get
            Return _CEPFATUR_EMP
        End Get
        Set(ByVal value As String)
            _CEPFATUR_EMP = value
        End Set
    End Property

    Public Property CIDADEFATUR_EMP() As String
        Get
            Return _CIDADEFATUR_EMP
        End Get
        Set(ByVal value As String)
            _CIDADEFATUR_EMP = value
        End Set
    End Property

    Public Property ESTADOFATUR_EMP() As String
        Get
            Return _ESTADOFATUR_EMP
        End Get
        Set(ByVal value As String)
            _ESTADOFATUR_EMP = value
        End Set
    End Property

    Public Property CNPJFATUR_EMP() As String
        Get
            Return _CNPJFATUR_EMP
        End Get
        Set(ByVal value As String)
            _CNPJFATUR_EMP = value
        End Set
    End Property

    Public Property IEFATUR_EMP() As String
        Get
            Return _IEFATUR_EMP
        End Get
        Set(ByVal value As String)
            _IEFATUR_EMP = value
        End Set
    End Property

    Public Property IMFATUR_EMP() As String
        Get
            Return _IMFATUR_EMP
        End Get
        Set(ByVal value As String)
            _IMFATUR_EMP = value
        End Set
    End Property

    ''' <summary>
    ''' The property sits between IMFATUR_EMP and EMAILFATUR_EMP, which matches the SQL order, even
    ''' though its backing field is declared further down among the collection fields.
    ''' </summary>
    Public Property CONTATOFATUR_EMP() As String
        Get
            Return _CONTATOFATUR_EMP
        End Get
        Set(ByVal value As String)
            _CONTATOFATUR_EMP = value
        End Set
    End Property

    Public Property EMAILFATUR_EMP() As String
        Get
            Return _EMAILFATUR_EMP
        End Get
        Set(ByVal value As String)
            _EMAILFATUR_EMP = value
        End Set
    End Property

    Public Property TELEFONEFATUR_EMP() As String
        Get
            Return _TELEFONEFATUR_EMP
        End Get
        Set(ByVal value As String)
            _TELEFONEFATUR_EMP = value
        End Set
    End Property

    Public Property CELULARFATUR_EMP() As String
        Get
            Return _CELULARFATUR_EMP
        End Get
        Set(ByVal value As String)
            _CELULARFATUR_EMP = value
        End Set
    End Property

    Public Property ENDERECOENTREGA_EMP() As String
        Get
            Return _ENDERECOENTREGA_EMP
        End Get
        Set(ByVal value As String)
            _ENDERECOENTREGA_EMP = value
        End Set
    End Property

    Public Property NUMEROENTREGA_EMP() As String
        Get
            Return _NUMEROENTREGA_EMP
        End Get
        Set(ByVal value As String)
            _NUMEROENTREGA_EMP = value
        End Set
    End Property

    Public Property COMPLEMENTOENTREGA_EMP() As String
        Get
            Return _COMPLEMENTOENTREGA_EMP
        End Get
        Set(ByVal value As String)
            _COMPLEMENTOENTREGA_EMP = value
        End Set
    End Property

    Public Property BAIRROENTREGA_EMP() As String
        Get
            Return _BAIRROENTREGA_EMP
        End Get
        Set(ByVal value As String)
            _BAIRROENTREGA_EMP = value
        End Set
    End Property

    Public Property CEPENTREGA_EMP() As String
        Get
            Return _CEPENTREGA_EMP
        End Get
        Set(ByVal value As String)
            _CEPENTREGA_EMP = value
        End Set
    End Property

    Public Property CIDADEENTREGA_EMP() As String
        Get
            Return _CIDADEENTREGA_EMP
        End Get
        Set(ByVal value As String)
            _CIDADEENTREGA_EMP = value
        End Set
    End Property

    Public Property ESTADOENTREGA_EMP() As String
        Get
            Return _ESTADOENTREGA_EMP
        End Get
        Set(ByVal value As String)
            _ESTADOENTREGA_EMP = value
        End Set
    End Property

    Public Property CNPJENTREGA_EMP() As String
        Get
            Return _CNPJENTREGA_EMP
        End Get
        Set(ByVal value As String)
            _CNPJENTREGA_EMP = value
        End Set
    End Property

    Public Property IEENTREGA_EMP() As String
        Get
            Return _IEENTREGA_EMP
        End Get
        Set(ByVal value As String)
            _IEENTREGA_EMP = value
        End Set
    End Property

    Public Property IMENTREGA_EMP() As String
        Get
            Return _IMENTREGA_EMP
        End Get
        Set(ByVal value As String)
            _IMENTREGA_EMP = value
        End Set
    End Property

    Public Property CONTATOENTREGA_EMP() As String
        Get
            Return _CONTATOENTREGA_EMP
        End Get
        Set(ByVal value As String)
            _CONTATOENTREGA_EMP = value
        End Set
    End Property

    Public Property EMAILENTREGA_EMP() As String
        Get
            Return _EMAILENTREGA_EMP
        End Get
        Set(ByVal value As String)
            _EMAILENTREGA_EMP = value
        End Set
    End Property

    Public Property TELEFONEENTREGA_EMP() As String
        Get
            Return _TELEFONEENTREGA_EMP
        End Get
        Set(ByVal value As String)
            _TELEFONEENTREGA_EMP = value
        End Set
    End Property

    Public Property CELULARENTREGA_EMP() As String
        Get
            Return _CELULARENTREGA_EMP
        End Get
        Set(ByVal value As String)
            _CELULARENTREGA_EMP = value
        End Set
    End Property

    Public Property ENDERECOCOB_EMP() As String
        Get
            Return _ENDERECOCOB_EMP
        End Get
        Set(ByVal value As String)
            _ENDERECOCOB_EMP = value
        End Set
    End Property

    Public Property NUMEROCOB_EMP() As String
        Get
            Return _NUMEROCOB_EMP
        End Get
        Set(ByVal value As String)
            _NUMEROCOB_EMP = value
        End Set
    End Property

    Public Property COMPLEMENTOCOB_EMP() As String
        Get
            Return _COMPLEMENTOCOB_EMP
        End Get
        Set(ByVal value As String)
            _COMPLEMENTOCOB_EMP = value
        End Set
    End Property

    Public Property BAIRROCOB_EMP() As String
        Get
            Return _BAIRROCOB_EMP
        End Get
        Set(ByVal value As String)
            _BAIRROCOB_EMP = value
        End Set
    End Property

    Public Property CEPCOB_EMP() As String
        Get
            Return _CEPCOB_EMP
        End Get
        Set(ByVal value As String)
            _CEPCOB_EMP = value
        End Set
    End Property

    Public Property CIDADECOB_EMP() As String
        Get
            Return _CIDADECOB_EMP
        End Get
        Set(ByVal value As String)
            _CIDADECOB_EMP = value
        End Set
    End Property

    Public Property ESTADOCOB_EMP() As String
        Get
            Return _ESTADOCOB_EMP
        End Get
        Set(ByVal value As String)
            _ESTADOCOB_EMP = value
        End Set
    End Property

    Public Property CNPJCOB_EMP() As String
        Get
            Return _CNPJCOB_EMP
        End Get
        Set(ByVal value As String)
            _CNPJCOB_EMP = value
        End Set
    End Property

    Public Property IECOB_EMP() As String
        Get
            Return _IECOB_EMP
        End Get
        Set(ByVal value As String)
            _IECOB_EMP = value
        End Set
    End Property

    Public Property IMCOB_EMP() As String
        Get
            Return _IMCOB_EMP
        End Get
        Set(ByVal value As String)
            _IMCOB_EMP = value
        End Set
    End Property

    Public Property CONTATOCOB_EMP() As String
        Get
            Return _CONTATOCOB_EMP
        End Get
        Set(ByVal value As String)
            _CONTATOCOB_EMP = value
        End Set
    End Property

    Public Property EMAILCOB_EMP() As String
        Get
            Return _EMAILCOB_EMP
        End Get
        Set(ByVal value As String)
            _EMAILCOB_EMP = value
        End Set
    End Property

    Public Property TELEFONECOB_EMP() As String
        Get
            Return _TELEFONECOB_EMP
        End Get
        Set(ByVal value As String)
            _TELEFONECOB_EMP = value
        End Set
    End Property

    Public Property CELULARCOB_EMP() As String
        Get
            Return _CELULARCOB_EMP
        End Get
        Set(ByVal value As String)
            _CELULARCOB_EMP = value
        End Set
    End Property

    Public Property ATUALIZADO() As Boolean
        Get
            Return _ATUALIZADO
        End Get
        Set(ByVal value As Boolean)
            _ATUALIZADO = value
        End Set
    End Property

    Public Property DATAATUALIZACAO() As DateTime
        Get
            Return _DATAATUALIZACAO
        End Get
        Set(ByVal value As DateTime)
            _DATAATUALIZACAO = value
        End Set
    End Property

    ''' <summary>
    ''' Doubles every single quote so a value stays inside its '...' literal. For example, D'Avila
    ''' becomes D''Avila.
    ''' </summary>
    Private Function TrataAspas(ByVal strValor As String) As String
        ' The match is on the quote character alone. A value with two quotes in a row, such as
        ' a''b, becomes a''''b, and SQL reads each doubled pair back as one quote, so the stored
        ' text equals the original.
        Return Replace(strValor, "'", "''")
    End Function

    ''' <summary>
    ''' Returns every column of the rows whose code matches. Nothing here reads or closes the
    ''' reader, so the caller must do both.
    ''' </summary>
    Public Function SelectEmpresaByCode(ByVal intCodigo As Int64) As SqlDataReader

        ' A new clsBanco is created on each call and held only in this local. clsEmpresa keeps no
        ' database object in its fields between methods.
        Dim objBanco As New clsBanco
        Dim strInstrucaoSQL As String

        strInstrucaoSQL = "SELECT * FROM TBL_EMPRESA "
        ' intCodigo is Int64, so the appended text is digits with an optional minus sign. A code
        ' of 42 gives SELECT * FROM TBL_EMPRESA  WHERE CODIGO_EMP =42, and SQL ignores the doubled
        ' space before WHERE.
        strInstrucaoSQL = strInstrucaoSQL & " WHERE CODIGO_EMP =" & intCodigo

        ' clsDivisao.SelectDivisaoByID reads and closes its own reader. This method instead hands
        ' the open reader back to the caller.
        Return objBanco.RetornaDataReader(strInstrucaoSQL.ToString)

    End Function


    ''' <summary>
    ''' Lists the code, name, billing city and billing state of companies whose name starts with
    ''' strName. There is no ORDER BY, so row order is up to the database.
    ''' </summary>
    Public Function SelectEmpresaByName(ByVal strName As String) As DataSet

        ' The column list is built one piece at a time. Each piece ends with a space so the next
        ' comma or FROM does not run into the column name before it.
        Dim objBanco As New clsBanco
        Dim strInstrucaoSQL As String
        strInstrucaoSQL = "SELECT "
        strInstrucaoSQL = strInstrucaoSQL & "CODIGO_EMP "
        strInstrucaoSQL = strInstrucaoSQL & ",NOME_EMP "
        strInstrucaoSQL = strInstrucaoSQL & ",CIDADEFATUR_EMP "
        strInstrucaoSQL = strInstrucaoSQL & ",ESTADOFATUR_EMP "
        ' The statement can end here. The two spaces after the table name leave room for the WHERE
        ' that may be appended when strName is not empty.
        strInstrucaoSQL = strInstrucaoSQL & " FROM TBL_EMPRESA  "
        ' An empty strName skips the filter and returns every company. Nothing does the same,
        ' because VB compares Nothing as "".
        If strName <> "" Then
            ' The trailing % makes this a prefix match: "Ab" finds "Abc Ltda" but not "Xab". Any %
            ' or _ inside strName is passed through and also acts as a LIKE wildcard.
            strInstrucaoSQL = strInstrucaoSQL & " WHERE NOME_EMP LIKE '" & TrataAspas(strName) & "%'"
        End If


        ' For strName = Ab the sent text ends in WHERE NOME_EMP LIKE 'Ab%'. For D'Av it ends in
        ' LIKE 'D''Av%', after TrataAspas has doubled the quote.
        Return objBanco.RetornaDataSet(strInstrucaoSQL.ToString)

    End Function

    ''' <summary>
    ''' Returns code and name only, sorted by name for drop-down lists.
    ''' </summary>
    Public Function SelectEmpresa() As DataSet

        ' As in the other select methods, a fresh clsBanco is used and nothing is cached between
        ' calls.
        Dim objBanco As New clsBanco
        Dim strInstrucaoSQL As String

        ' These are the same first two columns as in SelectEmpresaByName, with ORDER BY NOME_EMP
        ' added. Companies with equal names come back in an order the database picks.
        strInstrucaoSQL = "SELECT CODIGO_EMP, NOME_EMP FROM TBL_EMPRESA ORDER BY NOME_EMP"

        Return objBanco.RetornaDataSet(strInstrucaoSQL.ToString)


    End Function

    ''' <summary>
    ''' Inserts one row from the current fields, including CODIGO_EMP.
    ''' </summary>
    Public Function InsertEmpresa() As Int64

        ' InsertEmpresa reads only the private fields, never the properties. Every value has to be
        ' set on this object before the call.
        Dim objBanco As New clsBanco
        Dim strInstrucaoSQL As String

        ' Each column named below pairs by position with a value appended in the VALUES part. A
        ' field that is added or moved must change both lists at the same position, or values land
        ' in the wrong columns.
        strInstrucaoSQL = "INSERT INTO TBL_EMPRESA ("
        ' CODIGO_EMP is listed explicitly, so the new row's key is whatever _CODIGO_EMP holds. If
        ' two inserts send the same value, the table's own constraints decide whether the second
        ' one fails.
        strInstrucaoSQL = strInstrucaoSQL & "CODIGO_EMP"
        strInstrucaoSQL = strInstrucaoSQL & ",CODIGO_FUNC"
        strInstrucaoSQL = strInstrucaoSQL & ",CODIGO_SEG"
        strInstrucaoSQL = strInstrucaoSQL & ",CODIGO_TIER"
        ' CORP comes before REG here and in the values, unlike the field order above. Keep both
        ' lists in step.
        strInstrucaoSQL = strInstrucaoSQL & ",CODIGO_CORP"
        strInstrucaoSQL = strInstrucaoSQL & ",CODIGO_REG"
        ' Name and trade name come right after the six codes. The three address blocks follow in
        ' billing, delivery and collection order.
        strInstrucaoSQL = strInstrucaoSQL & ",NOME_EMP"
        strInstrucaoSQL = strInstrucaoSQL & ",FANTASIA_EMP"
        ' Several column names carry a trailing space. SQL ignores it before the next comma, so
        ' the uneven spacing does not change the statement.
        strInstrucaoSQL = strInstrucaoSQL & ",ENDERECOFATUR_EMP "
        strInstrucaoSQL = strInstrucaoSQL & ",NUMEROFATUR_EMP "
        strInstrucaoSQL = strInstrucaoSQL & ",COMPLEMENTOFATUR_EMP "
        strInstrucaoSQL = strInstrucaoSQL & ",BAIRROFATUR_EMP"
        strInstrucaoSQL = strInstrucaoSQL & ",CEPFATUR_EMP "
        strInstrucaoSQL = strInstrucaoSQL & ",CIDADEFATUR_EMP "
        strInstrucaoSQL = strInstrucaoSQL & ",ESTADOFATUR_EMP "
        strInstrucaoSQL = strInstrucaoSQL & ",CNPJFATUR_EMP "
        strInstrucaoSQL = strInstrucaoSQL & ",IEFATUR_EMP "
        strInstrucaoSQL = strInstrucaoSQL & ",IMFATUR_EMP "
        ' CONTATOFATUR_EMP follows IMFATUR_EMP here, and the value list matches this with
        ' _CONTATOFATUR_EMP right after _IMFATUR_EMP.
        strInstrucaoSQL = strInstrucaoSQL & ",CONTATOFATUR_EMP "
        strInstrucaoSQL = strInstrucaoSQL & ",EMAILFATUR_EMP "
        strInstrucaoSQL = strInstrucaoSQL & ",TELEFONEFATUR_EMP "
        strInstrucaoSQL = strInstrucaoSQL & ",CELULARFATUR_EMP "
        ' The delivery block starts here, with the same fourteen column kinds as billing and in
        ' the same order.
        strInstrucaoSQL = strInstrucaoSQL & ",ENDERECOENTREGA_EMP "
        strInstrucaoSQL = strInstrucaoSQL & ",NUMEROENTREGA_EMP "
        strInstrucaoSQL = strInstrucaoSQL & ",COMPLEMENTOENTREGA_EMP "
        strInstrucaoSQL = strInstrucaoSQL & ",BAIRROENTREGA_EMP "
        strInstrucaoSQL = strInstrucaoSQL & ",CEPENTREGA_EMP "
        strInstrucaoSQL = strInstrucaoSQL & ",CIDADEENTREGA_EMP "
        strInstrucaoSQL = strInstrucaoSQL & ",ESTADOENTREGA_EMP "
        strInstrucaoSQL = strInstrucaoSQL & ",CNPJENTREGA_EMP "
        strInstrucaoSQL = strInstrucaoSQL & ",IEENTREGA_EMP "
        strInstrucaoSQL = strInstrucaoSQL & ",IMENTREGA_EMP "
        strInstrucaoSQL = strInstrucaoSQL & ",CONTATOENTREGA_EMP "
        strInstrucaoSQL = strInstrucaoSQL & ",EMAILENTREGA_EMP "
        strInstrucaoSQL = strInstrucaoSQL & ",TELEFONEENTREGA_EMP "
        strInstrucaoSQL = strInstrucaoSQL & ",CELULARENTREGA_EMP "
        ' The collection block starts here, again with fourteen columns in the billing order.
        strInstrucaoSQL = strInstrucaoSQL & ",ENDERECOCOB_EMP "
        strInstrucaoSQL = strInstrucaoSQL & ",NUMEROCOB_EMP "
        strInstrucaoSQL = strInstrucaoSQL & ",COMPLEMENTOCOB_EMP "
        strInstrucaoSQL = strInstrucaoSQL & ",BAIRROCOB_EMP "
        strInstrucaoSQL = strInstrucaoSQL & ",CEPCOB_EMP "
        strInstrucaoSQL = strInstrucaoSQL & ",CIDADECOB_EMP "
        strInstrucaoSQL = strInstrucaoSQL & ",ESTADOCOB_EMP "
        strInstrucaoSQL = strInstrucaoSQL & ",CNPJCOB_EMP "
        strInstrucaoSQL = strInstrucaoSQL & ",IECOB_EMP "
        strInstrucaoSQL = strInstrucaoSQL & ",IMCOB_EMP "
        strInstrucaoSQL = strInstrucaoSQL & ",CONTATOCOB_EMP "
        strInstrucaoSQL = strInstrucaoSQL & ",EMAILCOB_EMP "
        strInstrucaoSQL = strInstrucaoSQL & ",TELEFONECOB_EMP "
        strInstrucaoSQL = strInstrucaoSQL & ",CELULARCOB_EMP"
        ' ATUALIZADO is the last column listed. DATAATUALIZACAO is not listed, so the new row gets
        ' the table's default for it, or NULL if there is none.
        strInstrucaoSQL = strInstrucaoSQL & ",ATUALIZADO"
        ' The first value, CODIGO_EMP, has no comma before it. Every later value adds its own
        ' leading comma.
        strInstrucaoSQL = strInstrucaoSQL & ")VALUES("
        ' Numeric codes are appended unquoted. Int64 and Integer turn into plain digits with no
        ' separators, e.g. 1234.
        strInstrucaoSQL = strInstrucaoSQL & _CODIGO_EMP
        ' The two lists hold 51 names and 51 values each: six codes, name and trade name, fourteen
        ' for each of the three address blocks, and ATUALIZADO. Adding one column means adding
        ' exactly one value at the same place.
        strInstrucaoSQL = strInstrucaoSQL & "," & _CODIGO_FUNC
        strInstrucaoSQL = strInstrucaoSQL & "," & _CODIGO_SEG
        strInstrucaoSQL = strInstrucaoSQL & "," & _CODIGO_TIER
        ' With CORP = 3 and REG = 9, this part of the text reads ,3,9. That pairs with
        ' CODIGO_CORP,CODIGO_REG in the column list, so each code lands in its own column.
        strInstrucaoSQL = strInstrucaoSQL & "," & _CODIGO_CORP
        strInstrucaoSQL = strInstrucaoSQL & "," & _CODIGO_REG
        ' From here on, each string goes through TrataAspas and is then wrapped in quotes. For
        ' example, O'Neil is sent as 'O''Neil'.
        strInstrucaoSQL = strInstrucaoSQL & ",'" & TrataAspas(_NOME_EMP) & "'"
        strInstrucaoSQL = strInstrucaoSQL & ",'" & TrataAspas(_FANTASIA_EMP) & "'"
        ' Fourteen billing values follow, in the same order as the billing column names above.
        strInstrucaoSQL = strInstrucaoSQL & ",'" & TrataAspas(_ENDERECOFATUR_EMP) & "'"
        strInstrucaoSQL = strInstrucaoSQL & ",'" & TrataAspas(_NUMEROFATUR_EMP) & "'"
        strInstrucaoSQL = strInstrucaoSQL & ",'" & TrataAspas(_COMPLEMENTOFATUR_EMP) & "'"
        strInstrucaoSQL = strInstrucaoSQL & ",'" & TrataAspas(_BAIRROFATUR_EMP) & "'"
        strInstrucaoSQL = strInstrucaoSQL & ",'" & TrataAspas(_CEPFATUR_EMP) & "'"
        strInstrucaoSQL = strInstrucaoSQL & ",'" & TrataAspas(_CIDADEFATUR_EMP) & "'"
        strInstrucaoSQL = strInstrucaoSQL & ",'" & TrataAspas(_ESTADOFATUR_EMP) & "'"
        strInstrucaoSQL = strInstrucaoSQL & ",'" & TrataAspas(_CNPJFATUR_EMP) & "'"
        strInstrucaoSQL = strInstrucaoSQL & ",'" & TrataAspas(_IEFATUR_EMP) & "'"
        strInstrucaoSQL = strInstrucaoSQL & ",'" & TrataAspas(_IMFATUR_EMP) & "'"
        ' The billing contact goes here, after IM and before EMAIL, to match its column position
        ' rather than the field's declaration order.
        strInstrucaoSQL = strInstrucaoSQL & ",'" & TrataAspas(_CONTATOFATUR_EMP) & "'"
        strInstrucaoSQL = strInstrucaoSQL & ",'" & TrataAspas(_EMAILFATUR_EMP) & "'"
        strInstrucaoSQL = strInstrucaoSQL & ",'" & TrataAspas(_TELEFONEFATUR_EMP) & "'"
        strInstrucaoSQL = strInstrucaoSQL & ",'" & TrataAspas(_CELULARFATUR_EMP) & "'"
        ' Fourteen delivery values follow, lined up with the delivery column names.
        strInstrucaoSQL = strInstrucaoSQL & ",'" & TrataAspas(_ENDERECOENTREGA_EMP) & "'"
        strInstrucaoSQL = strInstrucaoSQL & ",'" & TrataAspas(_NUMEROENTREGA_EMP) & "'"
        strInstrucaoSQL = strInstrucaoSQL & ",'" & TrataAspas(_COMPLEMENTOENTREGA_EMP) & "'"
        strInstrucaoSQL = strInstrucaoSQL & ",'" & TrataAspas(_BAIRROENTREGA_EMP) & "'"
        strInstrucaoSQL = strInstrucaoSQL & ",'" & TrataAspas(_CEPENTREGA_EMP) & "'"
        strInstrucaoSQL = strInstrucaoSQL & ",'" & TrataAspas(_CIDADEENTREGA_EMP) & "'"
        strInstrucaoSQL = strInstrucaoSQL & ",'" & TrataAspas(_ESTADOENTREGA_EMP) & "'"
        strInstrucaoSQL = strInstrucaoSQL & ",'" & TrataAspas(_CNPJENTREGA_EMP) & "'"
        strInstrucaoSQL = strInstrucaoSQL & ",'" & TrataAspas(_IEENTREGA_EMP) & "'"
        strInstrucaoSQL = strInstrucaoSQL & ",'" & TrataAspas(_IMENTREGA_EMP) & "'"
        strInstrucaoSQL = strInstrucaoSQL & ",'" & TrataAspas(_CONTATOENTREGA_EMP) & "'"
        strInstrucaoSQL = strInstrucaoSQL & ",'" & TrataAspas(_EMAILENTREGA_EMP) & "'"
        strInstrucaoSQL = strInstrucaoSQL & ",'" & TrataAspas(_TELEFONEENTREGA_EMP) & "'"
        strInstrucaoSQL = strInstrucaoSQL & ",'" & TrataAspas(_CELULARENTREGA_EMP) & "'"
        ' Fourteen collection values follow, lined up with the collection column names. The last
        ' of them is followed only by ATUALIZADO.
        strInstrucaoSQL = strInstrucaoSQL & ",'" & TrataAspas(_ENDERECOCOB_EMP) & "'"
        strInstrucaoSQL = strInstrucaoSQL & ",'" & TrataAspas(_NUMEROCOB_EMP) & "'"
        strInstrucaoSQL = strInstrucaoSQL & ",'" & TrataAspas(_COMPLEMENTOCOB_EMP) & "'"
        strInstrucaoSQL = strInstrucaoSQL & ",'" & TrataAspas(_BAIRROCOB_EMP) & "'"
        strInstrucaoSQL = strInstrucaoSQL & ",'" & TrataAspas(_CEPCOB_EMP) & "'"
        strInstrucaoSQL = strInstrucaoSQL & ",'" & TrataAspas(_CIDADECOB_EMP) & "'"
        strInstrucaoSQL = strInstrucaoSQL & ",'" & TrataAspas(_ESTADOCOB_EMP) & "'"
        strInstrucaoSQL = strInstrucaoSQL & ",'" & TrataAspas(_CNPJCOB_EMP) & "'"
        strInstrucaoSQL = strInstrucaoSQL & ",'" & TrataAspas(_IECOB_EMP) & "'"
        strInstrucaoSQL = strInstrucaoSQL & ",'" & TrataAspas(_IMCOB_EMP) & "'"
        strInstrucaoSQL = strInstrucaoSQL & ",'" & TrataAspas(_CONTATOCOB_EMP) & "'"
        strInstrucaoSQL = strInstrucaoSQL & ",'" & TrataAspas(_EMAILCOB_EMP) & "'"
        strInstrucaoSQL = strInstrucaoSQL & ",'" & TrataAspas(_TELEFONECOB_EMP) & "'"
        strInstrucaoSQL = strInstrucaoSQL & ",'" & TrataAspas(_CELULARCOB_EMP) & "'"
        ' ATUALIZADO is always sent as 1, whatever the property holds.
        strInstrucaoSQL = strInstrucaoSQL & "," & 1 'True
        ' The closing parenthesis ends the VALUES list. Nothing follows it, so the statement is a
        ' single-row insert.
        strInstrucaoSQL = strInstrucaoSQL & ")"

        ' The finished statement goes to ExecutaComando as one string. Nothing in this method
        ' checks how many rows it affected.
        objBanco.ExecutaComando(strInstrucaoSQL.ToString)

    End Function

    ''' <summary>
    ''' Overwrites every listed column of the row whose CODIGO_EMP equals intCodigo. _CODIGO_EMP
    ''' itself is neither used to find the row nor changed.
    ''' </summary>
    Public Sub UpdateEmpresa(ByVal intCodigo As Int64)

        ' UpdateEmpresa mixes field and property reads but sends every listed column, whether or
        ' not the caller changed it.
        Dim objBanco As New clsBanco
        Dim strInstrucaoSQL As String

        strInstrucaoSQL = "UPDATE TBL_EMPRESA SET "
        ' NOME_EMP comes first, so it has no leading comma. Every later assignment adds its own.
        strInstrucaoSQL = strInstrucaoSQL & "NOME_EMP = '" & TrataAspas(_NOME_EMP) & "'"
        ' Each code is assigned by column name, so here REG comes before CORP with no effect. Only
        ' the INSERT depends on position.
        strInstrucaoSQL = strInstrucaoSQL & ",CODIGO_FUNC = " & _CODIGO_FUNC
        strInstrucaoSQL = strInstrucaoSQL & ",CODIGO_SEG = " & _CODIGO_SEG
        strInstrucaoSQL = strInstrucaoSQL & ",CODIGO_TIER = " & _CODIGO_TIER
        ' As in the INSERT, each code is sent as bare digits, and one that was never set is sent
        ' as 0.
        strInstrucaoSQL = strInstrucaoSQL & ",CODIGO_REG = " & _CODIGO_REG
        strInstrucaoSQL = strInstrucaoSQL & ",CODIGO_CORP = " & _CODIGO_CORP
        ' From here on, the values come through the properties instead of the fields. Each getter
        ' returns its field unchanged, so the text sent is the same.
        strInstrucaoSQL = strInstrucaoSQL & ",FANTASIA_EMP = '" & TrataAspas(FANTASIA_EMP) & "'"
        ' Each assignment reads the property, doubles its quotes and wraps the result in quotes.
        ' With Rua D'Ouro the text becomes ENDERECOFATUR_EMP = 'Rua D''Ouro'.
        strInstrucaoSQL = strInstrucaoSQL & ",ENDERECOFATUR_EMP = '" & TrataAspas(ENDERECOFATUR_EMP) & "'"
        strInstrucaoSQL = strInstrucaoSQL & ",NUMEROFATUR_EMP = '" & TrataAspas(NUMEROFATUR_EMP) & "'"
        strInstrucaoSQL = strInstrucaoSQL & ",COMPLEMENTOFATUR_EMP = '" & TrataAspas(COMPLEMENTOFATUR_EMP) & "'"
        strInstrucaoSQL = strInstrucaoSQL & ",BAIRROFATUR_EMP = '" & TrataAspas(BAIRROFATUR_EMP) & "'"
        strInstrucaoSQL = strInstrucaoSQL & ",CEPFATUR_EMP = '" & TrataAspas(CEPFATUR_EMP) & "'"
        strInstrucaoSQL = strInstrucaoSQL & ",CIDADEFATUR_EMP = '" & TrataAspas(CIDADEFATUR_EMP) & "'"
        strInstrucaoSQL = strInstrucaoSQL & ",ESTADOFATUR_EMP = '" & TrataAspas(ESTADOFATUR_EMP) & "'"
        strInstrucaoSQL = strInstrucaoSQL & ",CNPJFATUR_EMP = '" & TrataAspas(CNPJFATUR_EMP) & "'"
        strInstrucaoSQL = strInstrucaoSQL & ",IEFATUR_EMP = '" & TrataAspas(IEFATUR_EMP) & "'"
        strInstrucaoSQL = strInstrucaoSQL & ",IMFATUR_EMP = '" & TrataAspas(IMFATUR_EMP) & "'"
        ' The billing contact is set by name here. Its place in the list follows the INSERT
        ' layout, which keeps the two statements easy to compare line by line.
        strInstrucaoSQL = strInstrucaoSQL & ",CONTATOFATUR_EMP = '" & TrataAspas(CONTATOFATUR_EMP) & "'"
        strInstrucaoSQL = strInstrucaoSQL & ",EMAILFATUR_EMP = '" & TrataAspas(EMAILFATUR_EMP) & "'"
        strInstrucaoSQL = strInstrucaoSQL & ",TELEFONEFATUR_EMP = '" & TrataAspas(TELEFONEFATUR_EMP) & "'"
        strInstrucaoSQL = strInstrucaoSQL & ",CELULARFATUR_EMP = '" & TrataAspas(CELULARFATUR_EMP) & "'"
        ' The delivery block follows with the same fourteen assignments as billing.
        strInstrucaoSQL = strInstrucaoSQL & ",ENDERECOENTREGA_EMP = '" & TrataAspas(ENDERECOENTREGA_EMP) & "'"
        strInstrucaoSQL = strInstrucaoSQL & ",NUMEROENTREGA_EMP = '" & TrataAspas(NUMEROENTREGA_EMP) & "'"
        strInstrucaoSQL = strInstrucaoSQL & ",COMPLEMENTOENTREGA_EMP = '" & TrataAspas(COMPLEMENTOENTREGA_EMP) & "'"
        strInstrucaoSQL = strInstrucaoSQL & ",BAIRROENTREGA_EMP = '" & TrataAspas(BAIRROENTREGA_EMP) & "'"
        strInstrucaoSQL = strInstrucaoSQL & ",CEPENTREGA_EMP = '" & TrataAspas(CEPENTREGA_EMP) & "'"
        strInstrucaoSQL = strInstrucaoSQL & ",CIDADEENTREGA_EMP = '" & TrataAspas(CIDADEENTREGA_EMP) & "'"
        strInstrucaoSQL = strInstrucaoSQL & ",ESTADOENTREGA_EMP = '" & TrataAspas(ESTADOENTREGA_EMP) & "'"
        strInstrucaoSQL = strInstrucaoSQL & ",CNPJENTREGA_EMP = '" & TrataAspas(CNPJENTREGA_EMP) & "'"
        strInstrucaoSQL = strInstrucaoSQL & ",IEENTREGA_EMP = '" & TrataAspas(IEENTREGA_EMP) & "'"
        strInstrucaoSQL = strInstrucaoSQL & ",IMENTREGA_EMP = '" & TrataAspas(IMENTREGA_EMP) & "'"
        strInstrucaoSQL = strInstrucaoSQL & ",CONTATOENTREGA_EMP = '" & TrataAspas(CONTATOENTREGA_EMP) & "'"
        strInstrucaoSQL = strInstrucaoSQL & ",EMAILENTREGA_EMP = '" & TrataAspas(EMAILENTREGA_EMP) & "'"
        strInstrucaoSQL = strInstrucaoSQL & ",TELEFONEENTREGA_EMP = '" & TrataAspas(TELEFONEENTREGA_EMP) & "'"
        strInstrucaoSQL = strInstrucaoSQL & ",CELULARENTREGA_EMP = '" & TrataAspas(CELULARENTREGA_EMP) & "'"
        ' The collection block follows with the same fourteen assignments as billing.
        strInstrucaoSQL = strInstrucaoSQL & ",ENDERECOCOB_EMP = '" & TrataAspas(ENDERECOCOB_EMP) & "'"
        strInstrucaoSQL = strInstrucaoSQL & ",NUMEROCOB_EMP = '" & TrataAspas(NUMEROCOB_EMP) & "'"
        strInstrucaoSQL = strInstrucaoSQL & ",COMPLEMENTOCOB_EMP = '" & TrataAspas(COMPLEMENTOCOB_EMP) & "'"
        strInstrucaoSQL = strInstrucaoSQL & ",BAIRROCOB_EMP = '" & TrataAspas(BAIRROCOB_EMP) & "'"
        strInstrucaoSQL = strInstrucaoSQL & ",CEPCOB_EMP = '" & TrataAspas(CEPCOB_EMP) & "'"
        strInstrucaoSQL = strInstrucaoSQL & ",CIDADECOB_EMP = '" & TrataAspas(CIDADECOB_EMP) & "'"
        strInstrucaoSQL = strInstrucaoSQL & ",ESTADOCOB_EMP = '" & TrataAspas(ESTADOCOB_EMP) & "'"
        strInstrucaoSQL = strInstrucaoSQL & ",CNPJCOB_EMP = '" & TrataAspas(CNPJCOB_EMP) & "'"
        strInstrucaoSQL = strInstrucaoSQL & ",IECOB_EMP = '" & TrataAspas(IECOB_EMP) & "'"
        strInstrucaoSQL = strInstrucaoSQL & ",IMCOB_EMP = '" & TrataAspas(IMCOB_EMP) & "'"
        strInstrucaoSQL = strInstrucaoSQL & ",CONTATOCOB_EMP = '" & TrataAspas(CONTATOCOB_EMP) & "'"
        strInstrucaoSQL = strInstrucaoSQL & ",EMAILCOB_EMP = '" & TrataAspas(EMAILCOB_EMP) & "'"
        strInstrucaoSQL = strInstrucaoSQL & ",TELEFONECOB_EMP = '" & TrataAspas(TELEFONECOB_EMP) & "'"
        ' This is the last SET item and it has no trailing comma, because the next text appended
        ' is the WHERE clause.
        strInstrucaoSQL = strInstrucaoSQL & ",CELULARCOB_EMP = '" & TrataAspas(CELULARCOB_EMP) & "'"
        ' ATUALIZADO and DATAATUALIZACAO are not in the SET list, so their stored values stay as
        ' they are. If no row matches intCodigo, nothing changes.
        strInstrucaoSQL = strInstrucaoSQL & " WHERE CODIGO_EMP = " & intCodigo

        ' Every column in the SET list is overwritten, even if the caller changed only one of
        ' them. Fields left unset on this object replace stored values with '' or 0, so load the
        ' row into the object before updating it.
        objBanco.ExecutaComando(strInstrucaoSQL.ToString)

    End Sub

    ''' <summary>
    ''' Deletes the row whose CODIGO_EMP equals intCodigo. An unknown code deletes nothing.
    ''' </summary>
    Public Sub DeleteEmpresa(ByVal intCodigo As Int64)

        ' As in the other methods, a new clsBanco is created for this one statement.
        Dim objBanco As New clsBanco
        Dim strInstrucaoSQL As String

        ' The trailing space here and the leading space on the next line give two spaces before
        ' WHERE, which SQL treats as one.
        strInstrucaoSQL = "DELETE FROM TBL_EMPRESA "
        ' intCodigo is Int64, so the WHERE clause receives only digits and an optional minus sign.
        strInstrucaoSQL = strInstrucaoSQL & " WHERE CODIGO_EMP = " & intCodigo
        ' Only TBL_EMPRESA is named, so this statement changes no other table. If the database
        ' enforces references to this row, the delete may be refused there.
        objBanco.ExecutaComando(strInstrucaoSQL.ToString)

    End Sub

End Class
