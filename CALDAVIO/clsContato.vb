' Holds one TBL_CONTATO row and builds the SQL that a new clsBanco object runs on each call. Two
' reads filter by CODIGO_EMP and return DataSets: one for a grid with six columns, and one for a
' combo sorted by name. Reading a single contact by its own code goes through a parameterised data
' reader. Insert writes CODIGO_CONT from the field, so the caller must fill it first, while update
' and delete take the key as an argument.
Imports clsBanco.clsBanco

Public Class clsContato

#Region "Atributos"

    'Cria uma variável para cada atributo
    Private _CODIGO_CONT As Long
    Private _CODIGO_EMP As Long 'CODIGO DA EMPRESA QUE QUALIFICA PESSOA COMO CONTATO
    Private _NOME_CONT As String
    Private _DEPARTAMENTO_CONT As String
    Private _CARGO_CONT As String
    Private _TELEFONE_CONT As String
    Private _CELULAR_CONT As String
    Private _TELEFAX_CONT As String
    Private _EMAIL_CONT As String
    ''' <summary>
    ''' As in clsConcorrente, _ATIVO and _ATUALIZADO are never read when saving; both columns are
    ''' written as 1.
    ''' </summary>
    Private _ATIVO As Boolean
    Private _ATUALIZADO As Boolean
    Private _DATAATUALIZACAO As Date

#End Region

#Region "Construtor"

#End Region

#Region "Propriedades"
    'Cria uma propiedade pra cada atributo
    Public Property CODIGO_CONT() As Long
        Get
            Return _CODIGO_CONT
        End Get
        Set(ByVal value As Long)
            _CODIGO_CONT = value
        End Set
    End Property

    Public Property CODIGO_EMP() As Long
        Get
            Return _CODIGO_EMP
        End Get
        Set(ByVal value As Long)
            _CODIGO_EMP = value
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
   
    ''' <summary>
    ''' Returns six columns for the contacts whose CODIGO_EMP equals lngCodigo, in the database's
    ''' order. CELULAR_CONT, TELEFAX_CONT and the flag columns are not included.
    ''' </summary>
    Public Function SelectContatoForGrid(ByVal lngCodigo As Long) As DataSet
        Dim objBanco As New clsBanco


        Dim varSQL As String = "SELECT CODIGO_CONT, NOME_CONT,DEPARTAMENTO_CONT,CARGO_CONT,TELEFONE_CONT,EMAIL_CONT FROM TBL_CONTATO "
        varSQL &= " WHERE CODIGO_EMP = " & lngCodigo
        Return objBanco.RetornaDataSet(varSQL.ToString)
    End Function
    'Retorna os contatos da empresa para o combo
    Public Function SelectContatoForCombo(ByVal lngCodigo As Long) As DataSet
        Dim objBanco As New clsBanco


        Dim varSQL As String = "SELECT CODIGO_CONT, NOME_CONT FROM TBL_CONTATO"
        ' The filter and ORDER BY share one string, and the leading spaces in each piece keep the
        ' keywords apart. For example, a code of 3 gives WHERE CODIGO_EMP = 3 ORDER BY NOME_CONT.
        varSQL &= " WHERE CODIGO_EMP = " & lngCodigo & " ORDER BY NOME_CONT"
        Return objBanco.RetornaDataSet(varSQL.ToString)
    End Function
    ''' <summary>
    ''' Returns a data reader on the contact with this code, which needs its connection open while
    ''' it is read. The caller must read it through and close it.
    ''' </summary>
    Public Function SelectCONTATO(ByVal lngCodigo As Long) As SqlClient.SqlDataReader
        Dim objBanco As New clsBanco

        Dim varSql As String = "SELECT * FROM TBL_CONTATO"
        varSql &= " WHERE CODIGO_CONT = @CODIGO_CONT"
        ' Only this method sends its value as an SqlParameter instead of placing it in the SQL
        ' text.
        Return objBanco.RetornaDataReader(varSql.ToString, New SqlClient.SqlParameter("@CODIGO_CONT", lngCodigo))
    End Function
    'Deleta um elemento da TBL_CONTATO 
    Public Sub DeleteCONTATO(ByVal IntCodigo As Long)

        'cria o objeto de banco
        Dim objBanco As New clsBanco

        'cria e monta a string de comando
        Dim varSQL As String = "DELETE FROM TBL_CONTATO"
        ' The Long key is appended as bare digits, and a key that matches no row deletes nothing.
        varSQL &= " WHERE CODIGO_CONT  =  " & IntCodigo


        'executa o comando
        objBanco.ExecutaComando(varSQL.ToString)

    End Sub

    'Atualiza dados da TBL_CONTATO 
    Public Sub UpdateCONTATO(ByVal IntCodigo As Long)
        'cria o objeto de commi
        Dim objBanco As New clsBanco

        'cria e monta a string de comando
        Dim varSQL As String = "UPDATE TBL_CONTATO  SET "
        ' CODIGO_EMP is rewritten too, so an update can move a contact to another company. If the
        ' field was never set, it writes 0.
        varSQL &= "CODIGO_EMP = " & _CODIGO_EMP
        varSQL &= ",NOME_CONT= '" & Replace(_NOME_CONT, "'", "''") & "'"
        varSQL &= ",DEPARTAMENTO_CONT= '" & Replace(_DEPARTAMENTO_CONT, "'", "''") & "'"
        varSQL &= ",CARGO_CONT= '" & Replace(_CARGO_CONT, "'", "''") & "'"
        varSQL &= ",TELEFONE_CONT= '" & Replace(_TELEFONE_CONT, "'", "''") & "'"
        varSQL &= ",CELULAR_CONT= '" & Replace(_CELULAR_CONT, "'", "''") & "'"
        varSQL &= ",TELEFAX_CONT= '" & Replace(_TELEFAX_CONT, "'", "''") & "'"
        varSQL &= ",EMAIL_CONT= '" & Replace(_EMAIL_CONT, "'", "''") & "'"
        ' ATIVO and ATUALIZADO are forced to 1 on every update.
        varSQL &= ",ATIVO= " & 1
        varSQL &= ",ATUALIZADO= " & 1
        varSQL &= ",DATAATUALIZACAO= '" & _DATAATUALIZACAO & "'"
        ' The row is chosen by the IntCodigo argument, not by _CODIGO_CONT.
        varSQL &= " WHERE CODIGO_CONT = " & IntCodigo


        'executa o comando
        objBanco.ExecutaComando(varSQL.ToString)


    End Sub

    'Insere dados na TBL_CONTATO (INSERT)
    Public Sub InsertCONTATO()
        'cria o objeto de banco
        Dim objBanco As New clsBanco
        'cria e monta a string de comando
        Dim varSQL As String = "INSERT INTO TBL_CONTATO("
        ' Unlike clsContatoCorp, the key column CODIGO_CONT is part of the insert. Its value comes
        ' from _CODIGO_CONT, so an unset field inserts 0. The 12 column names pair in order with
        ' the 12 values below.
        varSQL &= "CODIGO_CONT"
        varSQL &= ",CODIGO_EMP"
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
        ' The Long is appended without quotes or a comma, so 42 gives VALUES(42, and the comma for
        ' the next value comes from the following line.
        varSQL &= _CODIGO_CONT
        varSQL &= "," & _CODIGO_EMP
        varSQL &= ",'" & Replace(_NOME_CONT, "'", "''") & "'"
        varSQL &= ",'" & Replace(_DEPARTAMENTO_CONT, "'", "''") & "'"
        varSQL &= ",'" & Replace(_CARGO_CONT, "'", "''") & "'"
        varSQL &= ",'" & Replace(_TELEFONE_CONT, "'", "''") & "'"
        varSQL &= ",'" & Replace(_CELULAR_CONT, "'", "''") & "'"
        varSQL &= ",'" & Replace(_TELEFAX_CONT, "'", "''") & "'"
        varSQL &= ",'" & Replace(_EMAIL_CONT, "'", "''") & "'"
        varSQL &= "," & 1
        varSQL &= "," & 1
        ' The date becomes quoted text, as in the update, and lines up with DATAATUALIZACAO.
        varSQL &= ",'" & _DATAATUALIZACAO & "'"
        varSQL &= ")"


        'executa o comando
        objBanco.ExecutaComando(varSQL.ToString)


    End Sub

#End Region

End Class
