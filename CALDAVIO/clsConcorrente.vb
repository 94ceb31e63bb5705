' Keeps the fields of one TBL_CONCORRENTE row in memory and turns them into SQL text, which a new
' clsBanco object runs on each call. Reads return DataSets: either every column of every row, or
' just code and name sorted by name. Insert and update take their values from the fields, so every
' property that matters must be set before calling them. Update takes the row key as an argument,
' not from CODIGO_CONC. Text fields are quoted with doubled apostrophes, while ATIVO and
' ATUALIZADO are written as the literal 1 whatever the properties hold.
Imports clsBanco.clsBanco

Public Class clsConcorrente

#Region "Atributos"

    'Cria uma variável para cada atributo
    Private _CODIGO_CONC As Integer
    ''' <summary>
    ''' _NOME_CONC through _OBSERVACAO_CONC are all String, including NUMERO_CONC and CEP_CONC.
    ''' Every one of them is written as a quoted SQL literal, so the database receives text exactly
    ''' as typed, leading zeros included.
    ''' </summary>
    Private _NOME_CONC As String
    Private _FANTASIA_CONC As String
    Private _ENDERECO_CONC As String
    Private _NUMERO_CONC As String
    Private _COMPLEMENTO_CONC As String
    Private _BAIRRO_CONC As String
    Private _CEP_CONC As String
    Private _CIDADE_CONC As String
    Private _ESTADO_CONC As String
    Private _CNPJ_CONC As String
    Private _IE_CONC As String
    Private _IM_CONC As String
    Private _CONTATO_CONC As String
    Private _EMAIL_CONC As String
    Private _TELEFONE_CONC As String
    Private _CELULAR_CONC As String
    Private _OBSERVACAO_CONC As String
    ''' <summary>
    ''' _ATIVO and _ATUALIZADO can be set and read through their properties, but no method in this
    ''' class reads them when saving.
    ''' </summary>
    Private _ATIVO As Boolean
    Private _ATUALIZADO As Boolean
    ''' <summary>
    ''' _DATAATUALIZACAO is the one saved value that is neither escaped text nor a constant. Visual
    ''' Basic turns the Date into text, which is then placed between quotes, so the database must
    ''' read that text as a date. Left unset, it holds the default Date value.
    ''' </summary>
    Private _DATAATUALIZACAO As Date


#End Region

#Region "Construtor"

#End Region

#Region "Propriedades"
    'Cria uma propiedade pra cada atributo
    Public Property CODIGO_CONC() As Integer
        Get
            Return _CODIGO_CONC
        End Get
        Set(ByVal value As Integer)
            _CODIGO_CONC = value
        End Set
    End Property

    Public Property NOME_CONC() As String
        Get
            Return _NOME_CONC
        End Get
        Set(ByVal value As String)
            _NOME_CONC = value
        End Set
    End Property

    Public Property FANTASIA_CONC() As String
        Get
            Return _FANTASIA_CONC
        End Get
        Set(ByVal value As String)
            _FANTASIA_CONC = value
        End Set
    End Property

    Public Property ENDERECO_CONC() As String
        Get
            Return _ENDERECO_CONC
        End Get
        Set(ByVal value As String)
            _ENDERECO_CONC = value
        End Set
    End Property

    Public Property NUMERO_CONC() As String
        Get
            Return _NUMERO_CONC
        End Get
        Set(ByVal value As String)
            _NUMERO_CONC = value
        End Set
    End Property

    Public Property COMPLEMENTO_CONC() As String
        Get
            Return _COMPLEMENTO_CONC
        End Get
        Set(ByVal value As String)
            _COMPLEMENTO_CONC = value
        End Set
    End Property

    Public Property BAIRRO_CONC() As String
        Get
            Return _BAIRRO_CONC
        End Get
        Set(ByVal value As String)
            _BAIRRO_CONC = value
        End Set
    End Property

    Public Property CEP_CONC() As String
        Get
            Return _CEP_CONC
        End Get
        Set(ByVal value As String)
            _CEP_CONC = value
        End Set
    End Property

    Public Property CIDADE_CONC() As String
        Get
            Return _CIDADE_CONC
        End Get
        Set(ByVal value As String)
            _CIDADE_CONC = value
        End Set
    End Property

    Public Property ESTADO_CONC() As String
        Get
            Return _ESTADO_CONC
        End Get
        Set(ByVal value As String)
            _ESTADO_CONC = value
        End Set
    End Property

    Public Property CNPJ_CONC() As String
        Get
            Return _CNPJ_CONC
        End Get
        Set(ByVal value As String)
            _CNPJ_CONC = value
        End Set
    End Property

    Public Property IE_CONC() As String
        Get
            Return _IE_CONC
        End Get
        Set(ByVal value As String)
            _IE_CONC = value
        End Set
    End Property

    Public Property IM_CONC() As String
        Get
            Return _IM_CONC
        End Get
        Set(ByVal value As String)
            _IM_CONC = value
        End Set
    End Property

    Public Property CONTATO_CONC() As String
        Get
            Return _CONTATO_CONC
        End Get
        Set(ByVal value As String)
            _CONTATO_CONC = value
        End Set
    End Property

    Public Property EMAIL_CONC() As String
        Get
            Return _EMAIL_CONC
        End Get
        Set(ByVal value As String)
            _EMAIL_CONC = value
        End Set
    End Property

    Public Property TELEFONE_CONC() As String
        Get
            Return _TELEFONE_CONC
        End Get
        Set(ByVal value As String)
            _TELEFONE_CONC = value
        End Set
    End Property

    Public Property CELULAR_CONC() As String
        Get
            Return _CELULAR_CONC
        End Get
        Set(ByVal value As String)
            _CELULAR_CONC = value
        End Set
    End Property

    Public Property OBSERVACAO_CONC() As String
        Get
            Return _OBSERVACAO_CONC
        End Get
        Set(ByVal value As String)
            _OBSERVACAO_CONC = value
        End Set
    End Property

    Public Property ATIVO() As Boolean
        Get
            Return _ATIVO
        End Get
        Set(ByVal value As Boolean)
            _ATIVO = value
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

    Public Property DATAATUALIZACAO() As Date
        Get
            Return _DATAATUALIZACAO
        End Get
        Set(ByVal value As Date)
            _DATAATUALIZACAO = value
        End Set
    End Property

#End Region

#Region "Métodos"


    'Retorna todos os concorrentes
    Public Function SelectCONCORRENTE() As DataSet
        ' Each method builds its own clsBanco, and no database object is kept between calls; only
        ' the fields above carry state from one call to the next.
        Dim objBanco As New clsBanco

        ' There is no ORDER BY, so rows come back in whatever order the database returns them.
        Dim varSQL As String = "SELECT * FROM TBL_CONCORRENTE"
        Return objBanco.RetornaDataSet(varSQL.ToString)
    End Function
    Public Function SelectConcorrenteForCombo() As DataSet
        Dim objBanco As New clsBanco

        ' Only the key and name are returned, sorted alphabetically by name, so the list can be
        ' bound by CODIGO_CONC and shown by NOME_CONC.
        Dim varSQL As String = "SELECT CODIGO_CONC,NOME_CONC FROM TBL_CONCORRENTE ORDER BY NOME_CONC"
        Return objBanco.RetornaDataSet(varSQL.ToString)
    End Function

    'Deleta um elemento da TBL_CONCORRENTE 
    Public Sub DeleteCONCORRENTE(ByVal IntCodigo As Integer)

        'cria o objeto de banco
        Dim objBanco As New clsBanco

        'cria e monta a string de comando
        Dim varSQL As String = "DELETE FROM TBL_CONCORRENTE"
        ' The Integer is appended as bare digits without quotes, so a code of 15 gives WHERE
        ' CODIGO_CONC = 15. A code that matches no row deletes nothing.
        varSQL &= " WHERE CODIGO_CONC  =  " & IntCodigo


        'executa o comando
        objBanco.ExecutaComando(varSQL.ToString)

    End Sub

    'Atualiza dados da TBL_CONCORRENTE 
    Public Sub UpdateCONCORRENTE(ByVal IntCodigo As Integer)
        'cria o objeto de commi
        Dim objBanco As New clsBanco

        'cria e monta a string de comando
        Dim varSQL As String = "UPDATE TBL_CONCORRENTE  SET "
        ' Each text field is wrapped in quotes after any apostrophe is doubled, so D'Oeste becomes
        ' 'D''Oeste' and stays one literal. An unset field (Nothing) comes out as '', an empty
        ' string rather than NULL. Every column is rewritten, so any field not loaded from the row
        ' first overwrites that column with empty text.
        varSQL &= "NOME_CONC= '" & Replace(_NOME_CONC, "'", "''") & "'"
        varSQL &= ",FANTASIA_CONC= '" & Replace(_FANTASIA_CONC, "'", "''") & "'"
        varSQL &= ",ENDERECO_CONC= '" & Replace(_ENDERECO_CONC, "'", "''") & "'"
        varSQL &= ",NUMERO_CONC= '" & Replace(_NUMERO_CONC, "'", "''") & "'"
        varSQL &= ",COMPLEMENTO_CONC= '" & Replace(_COMPLEMENTO_CONC, "'", "''") & "'"
        varSQL &= ",BAIRRO_CONC= '" & Replace(_BAIRRO_CONC, "'", "''") & "'"
        varSQL &= ",CEP_CONC= '" & Replace(_CEP_CONC, "'", "''") & "'"
        varSQL &= ",CIDADE_CONC= '" & Replace(_CIDADE_CONC, "'", "''") & "'"
        varSQL &= ",ESTADO_CONC= '" & Replace(_ESTADO_CONC, "'", "''") & "'"
        varSQL &= ",CNPJ_CONC= '" & Replace(_CNPJ_CONC, "'", "''") & "'"
        varSQL &= ",IE_CONC= '" & Replace(_IE_CONC, "'", "''") & "'"
        varSQL &= ",IM_CONC= '" & Replace(_IM_CONC, "'", "''") & "'"
        varSQL &= ",CONTATO_CONC= '" & Replace(_CONTATO_CONC, "'", "''") & "'"
        varSQL &= ",EMAIL_CONC= '" & Replace(_EMAIL_CONC, "'", "''") & "'"
        varSQL &= ",TELEFONE_CONC= '" & Replace(_TELEFONE_CONC, "'", "''") & "'"
        varSQL &= ",CELULAR_CONC= '" & Replace(_CELULAR_CONC, "'", "''") & "'"
        varSQL &= ",OBSERVACAO_CONC= '" & Replace(_OBSERVACAO_CONC, "'", "''") & "'"
        ' Both columns get 1 on every update, whatever the ATIVO and ATUALIZADO properties hold.
        varSQL &= ",ATIVO= " & 1
        varSQL &= ",ATUALIZADO= " & 1
        varSQL &= ",DATAATUALIZACAO= '" & _DATAATUALIZACAO & "'"
        ' The row is chosen by the IntCodigo argument, and _CODIGO_CONC is ignored here.
        varSQL &= " WHERE CODIGO_CONC = " & IntCodigo


        'executa o comando
        objBanco.ExecutaComando(varSQL.ToString)


    End Sub

    'Insere dados na TBL_CONCORRENTE (INSERT)
    Public Sub InsertCONCORRENTE()
        'cria o objeto de banco
        Dim objBanco As New clsBanco
        'cria e monta a string de comando
        Dim varSQL As String = "INSERT INTO TBL_CONCORRENTE("
        ' The column list leaves out CODIGO_CONC, so the new row's code comes from the database.
        ' The 20 names listed here pair in order with the 20 values built below, so adding or
        ' moving a column means changing both lists at the same position.
        varSQL &= "NOME_CONC"
        varSQL &= ",FANTASIA_CONC"
        varSQL &= ",ENDERECO_CONC"
        varSQL &= ",NUMERO_CONC"
        varSQL &= ",COMPLEMENTO_CONC"
        varSQL &= ",BAIRRO_CONC"
        varSQL &= ",CEP_CONC"
        varSQL &= ",CIDADE_CONC"
        varSQL &= ",ESTADO_CONC"
        varSQL &= ",CNPJ_CONC"
        varSQL &= ",IE_CONC"
        varSQL &= ",IM_CONC"
        varSQL &= ",CONTATO_CONC"
        varSQL &= ",EMAIL_CONC"
        varSQL &= ",TELEFONE_CONC"
        varSQL &= ",CELULAR_CONC"
        varSQL &= ",OBSERVACAO_CONC"
        varSQL &= ",ATIVO"
        varSQL &= ",ATUALIZADO"
        varSQL &= ",DATAATUALIZACAO"
        varSQL &= ")VALUES("
        ' The same apostrophe doubling as in the update applies here, and an unset field again
        ' becomes the empty literal ''.
        varSQL &= "'" & Replace(_NOME_CONC, "'", "''") & "'"
        varSQL &= ",'" & Replace(_FANTASIA_CONC, "'", "''") & "'"
        varSQL &= ",'" & Replace(_ENDERECO_CONC, "'", "''") & "'"
        varSQL &= ",'" & Replace(_NUMERO_CONC, "'", "''") & "'"
        varSQL &= ",'" & Replace(_COMPLEMENTO_CONC, "'", "''") & "'"
        varSQL &= ",'" & Replace(_BAIRRO_CONC, "'", "''") & "'"
        varSQL &= ",'" & Replace(_CEP_CONC, "'", "''") & "'"
        varSQL &= ",'" & Replace(_CIDADE_CONC, "'", "''") & "'"
        varSQL &= ",'" & Replace(_ESTADO_CONC, "'", "''") & "'"
        varSQL &= ",'" & Replace(_CNPJ_CONC, "'", "''") & "'"
        varSQL &= ",'" & Replace(_IE_CONC, "'", "''") & "'"
        varSQL &= ",'" & Replace(_IM_CONC, "'", "''") & "'"
        varSQL &= ",'" & Replace(_CONTATO_CONC, "'", "''") & "'"
        varSQL &= ",'" & Replace(_EMAIL_CONC, "'", "''") & "'"
        varSQL &= ",'" & Replace(_TELEFONE_CONC, "'", "''") & "'"
        varSQL &= ",'" & Replace(_CELULAR_CONC, "'", "''") & "'"
        varSQL &= ",'" & Replace(_OBSERVACAO_CONC, "'", "''") & "'"
        ' These two literal 1s line up with ATIVO and ATUALIZADO in the column list.
        varSQL &= "," & 1
        varSQL &= "," & 1
        ' The date text is quoted the same way as in the update, and it lines up with
        ' DATAATUALIZACAO.
        varSQL &= ",'" & _DATAATUALIZACAO & "'"
        varSQL &= ")"


        'executa o comando
        objBanco.ExecutaComando(varSQL.ToString)


    End Sub

#End Region

End Class
