' Holds one TBL_CONTATOCORP row and turns it into SQL that a fresh clsBanco object runs on each
' call. Its columns match clsContato, but the owner column is CODIGO_CORP and the codes are
' Integer. There is a single read, which returns every column of every row with no filter by
' owner. Insert leaves the key out so the database supplies it, while update and delete take the
' key as an argument.
Imports clsBanco.clsBanco

Public Class clsContatoCorp

#Region "Atributos"

    'Cria uma variável para cada atributo
    Private _CODIGO_CONT As Integer
    ''' <summary>
    ''' _CODIGO_CORP is the only numeric field written on insert and update, and it goes in
    ''' unquoted.
    ''' </summary>
    Private _CODIGO_CORP As Integer
    Private _NOME_CONT As String
    Private _DEPARTAMENTO_CONT As String
    Private _CARGO_CONT As String
    Private _TELEFONE_CONT As String
    Private _CELULAR_CONT As String
    Private _TELEFAX_CONT As String
    Private _EMAIL_CONT As String
    ''' <summary>
    ''' _ATIVO and _ATUALIZADO are not read by any method here; saves write 1 for both columns.
    ''' </summary>
    Private _ATIVO As Boolean
    Private _ATUALIZADO As Boolean
    ''' <summary>
    ''' When saved, this Date is converted to text and placed between quotes, so the database must
    ''' read that text as a date.
    ''' </summary>
    Private _DATAATUALIZACAO As Date

#End Region

#Region "Construtor"

#End Region

#Region "Propriedades"
    'Cria uma propiedade pra cada atributo
    Public Property CODIGO_CONT() As Integer
        Get
            Return _CODIGO_CONT
        End Get
        Set(ByVal value As Integer)
            _CODIGO_CONT = value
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

    Public Property NOME_CONT() As String
        Get
            Return _NOME_CONT
        End Get
        Set(ByVal value As String)
            _NOME_CONT = value
        End Set
    End Property

    Public Property DEPARTAMENTO_CONT() As String
        Get
            Return _DEPARTAMENTO_CONT
        End Get
        Set(ByVal value As String)
            _DEPARTAMENTO_CONT = value
        End Set
    End Property

    Public Property CARGO_CONT() As String
        Get
            Return _CARGO_CONT
        End Get
        Set(ByVal value As String)
            _CARGO_CONT = value
        End Set
    End Property

    Public Property TELEFONE_CONT() As String
        Get
            Return _TELEFONE_CONT
        End Get
        Set(ByVal value As String)
            _TELEFONE_CONT = value
        End Set
    End Property

    Public Property CELULAR_CONT() As String
        Get
            Return _CELULAR_CONT
        End Get
        Set(ByVal value As String)
            _CELULAR_CONT = value
        End Set
    End Property

    Public Property TELEFAX_CONT() As String
        Get
            Return _TELEFAX_CONT
        End Get
        Set(ByVal value As String)
            _TELEFAX_CONT = value
        End Set
    End Property

    Public Property EMAIL_CONT() As String
        Get
            Return _EMAIL_CONT
        End Get
        Set(ByVal value As String)
            _EMAIL_CONT = value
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


    'Retorna todos os contatos corporativos
    Public Function SelectCONTATOCORP() As DataSet
        Dim objBanco As New clsBanco

        ' There is no WHERE and no ORDER BY, so contacts of every CODIGO_CORP come back together
        ' in the database's order.
        Dim varSQL As String = "SELECT * FROM TBL_CONTATOCORP"
        Return objBanco.RetornaDataSet(varSQL.ToString)
    End Function

    'Deleta um elemento da TBL_CONTATOCORP 
    Public Sub DeleteCONTATOCORP(ByVal IntCodigo As Integer)

        'cria o objeto de banco
        Dim objBanco As New clsBanco

        'cria e monta a string de comando
        Dim varSQL As String = "DELETE FROM TBL_CONTATOCORP"
        ' The key is appended as bare digits, and a key with no matching row deletes nothing.
        varSQL &= " WHERE CODIGO_CONT  =  " & IntCodigo


        'executa o comando
        objBanco.ExecutaComando(varSQL.ToString)

    End Sub

    'Atualiza dados da TBL_CONTATOCORP 
    Public Sub UpdateCONTATOCORP(ByVal IntCodigo As Integer)
        'cria o objeto de commi
        Dim objBanco As New clsBanco

        'cria e monta a string de comando
        Dim varSQL As String = "UPDATE TBL_CONTATOCORP  SET "
        ' The owner is rewritten on every update. If _CODIGO_CORP was never set, it writes 0.
        varSQL &= "CODIGO_CORP = " & _CODIGO_CORP
        ' Text fields double their apostrophes inside quotes, and an unset field becomes the empty
        ' literal '', not NULL.
        varSQL &= ",NOME_CONT= '" & Replace(_NOME_CONT, "'", "''") & "'"
        varSQL &= ",DEPARTAMENTO_CONT= '" & Replace(_DEPARTAMENTO_CONT, "'", "''") & "'"
        varSQL &= ",CARGO_CONT= '" & Replace(_CARGO_CONT, "'", "''") & "'"
        varSQL &= ",TELEFONE_CONT= '" & Replace(_TELEFONE_CONT, "'", "''") & "'"
        varSQL &= ",CELULAR_CONT= '" & Replace(_CELULAR_CONT, "'", "''") & "'"
        varSQL &= ",TELEFAX_CONT= '" & Replace(_TELEFAX_CONT, "'", "''") & "'"
        varSQL &= ",EMAIL_CONT= '" & Replace(_EMAIL_CONT, "'", "''") & "'"
        ' Both flags become 1 regardless of the ATIVO and ATUALIZADO properties.
        varSQL &= ",ATIVO= " & 1
        varSQL &= ",ATUALIZADO= " & 1
        varSQL &= ",DATAATUALIZACAO= '" & _DATAATUALIZACAO & "'"
        ' The row is chosen by the IntCodigo argument; _CODIGO_CONT is not used anywhere in this
        ' class's SQL.
        varSQL &= " WHERE CODIGO_CONT = " & IntCodigo


        'executa o comando
        objBanco.ExecutaComando(varSQL.ToString)


    End Sub

    'Insere dados na TBL_CONTATOCORP (INSERT)
    Public Sub InsertCONTATOCORP()
        'cria o objeto de banco
        Dim objBanco As New clsBanco
        'cria e monta a string de comando
        Dim varSQL As String = "INSERT INTO TBL_CONTATOCORP("
        ' CODIGO_CONT is absent from both lists, so the key is left for the database to fill. The
        ' 11 columns here pair in order with the 11 values below.
        varSQL &= "CODIGO_CORP"
        varSQL &= ",NOME_CONT"
        varSQL &= ",DEPARTAMENTO_CONT"
        varSQL &= ",CARGO_CONT"
        varSQL &= ",TELEFONE_CONT"
        varSQL &= ",CELULAR_CONT"
        varSQL &= ",TELEFAX_CONT"
        varSQL &= ",EMAIL_CONT"
        varSQL &= ",ATIVO"
        varSQL &= ",ATUALIZADO"
        varSQL &= ",DATAATUALIZACAO"
        varSQL &= ")VALUES("
        ' The Integer is appended bare, so 7 gives VALUES(7, and the next line supplies the comma.
        varSQL &= _CODIGO_CORP
        varSQL &= ",'" & Replace(_NOME_CONT, "'", "''") & "'"
        varSQL &= ",'" & Replace(_DEPARTAMENTO_CONT, "'", "''") & "'"
        varSQL &= ",'" & Replace(_CARGO_CONT, "'", "''") & "'"
        varSQL &= ",'" & Replace(_TELEFONE_CONT, "'", "''") & "'"
        varSQL &= ",'" & Replace(_CELULAR_CONT, "'", "''") & "'"
        varSQL &= ",'" & Replace(_TELEFAX_CONT, "'", "''") & "'"
        varSQL &= ",'" & Replace(_EMAIL_CONT, "'", "''") & "'"
        ' These two 1s match ATIVO and ATUALIZADO, and the quoted date that follows matches
        ' DATAATUALIZACAO.
        varSQL &= "," & 1
        varSQL &= "," & 1
        varSQL &= ",'" & _DATAATUALIZACAO & "'"
        varSQL &= ")"


        'executa o comando
        objBanco.ExecutaComando(varSQL.ToString)


    End Sub

#End Region

End Class
