Imports System.Data.SqlClient

''' <summary>
''' Holds one employee of TBL_FUNCIONARIO. The values go to the database as parameters; a string
''' left unset is written as "".
''' </summary>
Public Class clsFuncionario

#Region "Atributos"

    'Cria uma variável para cada atributo
    Private _CODIGO_FUNC As Integer
    ''' <summary>
    ''' Key into TBL_CARGO. InsertFUNCIONARIO writes it, UpdateFUNCIONARIO leaves the stored value
    ''' alone, and SelectFUNCIONARIOFORgrid joins on it to show the cargo name.
    ''' </summary>
    Private _CODIGO_CARGO As Integer
    ''' <summary>
    ''' The sixteen fields from here down to _EMAIL_FUNC are the ones ParametrosCadastro sends, so
    ''' insert and update always write all of them together.
    ''' </summary>
    Private _NOME_FUNC As String = ""
    Private _ENDERECO_FUNC As String = ""
    Private _NUMERO_FUNC As String = ""
    Private _COMPLEMENTO_FUNC As String = ""
    Private _BAIRRO_FUNC As String = ""
    Private _CEP_FUNC As String = ""
    Private _CIDADE_FUNC As String = ""
    Private _ESTADO_FUNC As String = ""
    Private _RG_FUNC As String = ""
    Private _CPF_FUNC As String = ""
    Private _DOC1_FUNC As String = ""
    Private _DOC2_FUNC As String = ""
    Private _TELEFONE_FUNC As String = ""
    Private _TELEFAX_FUNC As String = ""
    Private _CELULAR_FUNC As String = ""
    Private _EMAIL_FUNC As String = ""
    ''' <summary>
    ''' User and password go only into the INSERT. No update here touches them, and
    ''' SelectFuncionarioByLogin matches both columns against what the login screen typed.
    ''' </summary>
    Private _USER_FUNC As String = ""
    Private _PASSWORD_FUNC As String = ""

#End Region

#Region "Propriedades"
    'Cria uma propiedade pra cada atributo
    Public Property CODIGO_FUNC() As Integer
        Get
            ' InsertFUNCIONARIO writes this key, while the update, delete and select methods take
            ' their code as an argument instead of reading this property.
            Return _CODIGO_FUNC
        End Get
        Set(ByVal value As Integer)
            _CODIGO_FUNC = value
        End Set
    End Property

    Public Property CODIGO_CARGO() As Integer
        Get
            Return _CODIGO_CARGO
        End Get
        Set(ByVal value As Integer)
            _CODIGO_CARGO = value
        End Set
    End Property

    Public Property NOME_FUNC() As String
        Get
            Return _NOME_FUNC
        End Get
        Set(ByVal value As String)
            _NOME_FUNC = value
        End Set
    End Property

    Public Property ENDERECO_FUNC() As String
        Get
            Return _ENDERECO_FUNC
        End Get
        Set(ByVal value As String)
            _ENDERECO_FUNC = value
        End Set
    End Property

    Public Property NUMERO_FUNC() As String
        Get
            Return _NUMERO_FUNC
        End Get
        Set(ByVal value As String)
            _NUMERO_FUNC = value
        End Set
    End Property

    Public Property COMPLEMENTO_FUNC() As String
        Get
            Return _COMPLEMENTO_FUNC
        End Get
        Set(ByVal value As String)
            _COMPLEMENTO_FUNC = value
        End Set
    End Property

    Public Property BAIRRO_FUNC() As String
        Get
            Return _BAIRRO_FUNC
        End Get
        Set(ByVal value As String)
            _BAIRRO_FUNC = value
        End Set
    End Property

    Public Property CEP_FUNC() As String
        Get
            Return _CEP_FUNC
        End Get
        Set(ByVal value As String)
            _CEP_FUNC = value
        End Set
    End Property

    Public Property CIDADE_FUNC() As String
        Get
            Return _CIDADE_FUNC
        End Get
        Set(ByVal value As String)
            _CIDADE_FUNC = value
        End Set
    End Property

    Public Property ESTADO_FUNC() As String
        Get
            Return _ESTADO_FUNC
        End Get
        Set(ByVal value As String)
            _ESTADO_FUNC = value
        End Set
    End Property

    Public Property RG_FUNC() As String
        Get
            Return _RG_FUNC
        End Get
        Set(ByVal value As String)
            _RG_FUNC = value
        End Set
    End Property

    Public Property CPF_FUNC() As String
        Get
            Return _CPF_FUNC
        End Get
        Set(ByVal value As String)
            _CPF_FUNC = value
        End Set
    End Property

    Public Property DOC1_FUNC() As String
        Get
            Return _DOC1_FUNC
        End Get
        Set(ByVal value As String)
            _DOC1_FUNC = value
        End Set
    End Property

    Public Property DOC2_FUNC() As String
        Get
            Return _DOC2_FUNC
        End Get
        Set(ByVal value As String)
            _DOC2_FUNC = value
        End Set
    End Property

    Public Property TELEFONE_FUNC() As String
        Get
            Return _TELEFONE_FUNC
        End Get
        Set(ByVal value As String)
            _TELEFONE_FUNC = value
        End Set
    End Property

    Public Property TELEFAX_FUNC() As String
        Get
            Return _TELEFAX_FUNC
        End Get
        Set(ByVal value As String)
            _TELEFAX_FUNC = value
        End Set
    End Property

    Public Property CELULAR_FUNC() As String
        Get
            Return _CELULAR_FUNC
        End Get
        Set(ByVal value As String)
            _CELULAR_FUNC = value
        End Set
    End Property

    Public Property EMAIL_FUNC() As String
        Get
            Return _EMAIL_FUNC
        End Get
        Set(ByVal value As String)
            _EMAIL_FUNC = value
        End Set
    End Property

    Public Property USER_FUNC() As String
        Get
            Return _USER_FUNC
        End Get
        Set(ByVal value As String)
            _USER_FUNC = value
        End Set
    End Property

    Public Property PASSWORD_FUNC() As String
        Get
            Return _PASSWORD_FUNC
        End Get
        Set(ByVal value As String)
            _PASSWORD_FUNC = value
        End Set
    End Property

#End Region

#Region "Métodos"

    'Parâmetros das colunas que o cadastro de funcionário edita
    Private Function ParametrosCadastro() As List(Of SqlParameter)
        ' Each call builds a new list, so InsertFUNCIONARIO and UpdateFUNCIONARIO can each append
        ' their own extra parameters without affecting the other. SqlClient binds parameters by
        ' name, so the order here need not match the SQL text.
        Dim lista As New List(Of SqlParameter)
        lista.Add(New SqlParameter("@NOME_FUNC", _NOME_FUNC))
        lista.Add(New SqlParameter("@ENDERECO_FUNC", _ENDERECO_FUNC))
        lista.Add(New SqlParameter("@NUMERO_FUNC", _NUMERO_FUNC))
        lista.Add(New SqlParameter("@COMPLEMENTO_FUNC", _COMPLEMENTO_FUNC))
        lista.Add(New SqlParameter("@BAIRRO_FUNC", _BAIRRO_FUNC))
        lista.Add(New SqlParameter("@CEP_FUNC", _CEP_FUNC))
        lista.Add(New SqlParameter("@CIDADE_FUNC", _CIDADE_FUNC))
        lista.Add(New SqlParameter("@ESTADO_FUNC", _ESTADO_FUNC))
        lista.Add(New SqlParameter("@RG_FUNC", _RG_FUNC))
        lista.Add(New SqlParameter("@CPF_FUNC", _CPF_FUNC))
        lista.Add(New SqlParameter("@DOC1_FUNC", _DOC1_FUNC))
        lista.Add(New SqlParameter("@DOC2_FUNC", _DOC2_FUNC))
        lista.Add(New SqlParameter("@TELEFONE_FUNC", _TELEFONE_FUNC))
        lista.Add(New SqlParameter("@TELEFAX_FUNC", _TELEFAX_FUNC))
        lista.Add(New SqlParameter("@CELULAR_FUNC", _CELULAR_FUNC))
        lista.Add(New SqlParameter("@EMAIL_FUNC", _EMAIL_FUNC))
        ' Sixteen entries: the insert adds four to reach 20 and the update adds one to reach 17.
        Return lista
    End Function

    'Insere dados na TBL_FUNCIONARIO (INSERT)
    Public Sub InsertFUNCIONARIO()
        ' A new clsBanco is created on each call, and this class keeps no connection or command
        ' between calls.
        Dim objBanco As New clsBanco

        ' Columns and placeholders are built as two lists that pair by position. A column added
        ' here needs its @ name added at the same place below and its parameter supplied, or the
        ' INSERT fails with a count mismatch or a missing parameter.
        Dim varSQL As String = "INSERT INTO TBL_FUNCIONARIO(CODIGO_FUNC,CODIGO_CARGO,USER_FUNC,PASSWORD_FUNC"
        varSQL &= ",NOME_FUNC"
        varSQL &= ",ENDERECO_FUNC"
        varSQL &= ",NUMERO_FUNC"
        varSQL &= ",COMPLEMENTO_FUNC"
        varSQL &= ",BAIRRO_FUNC"
        varSQL &= ",CEP_FUNC"
        varSQL &= ",CIDADE_FUNC"
        varSQL &= ",ESTADO_FUNC"
        varSQL &= ",RG_FUNC"
        varSQL &= ",CPF_FUNC"
        varSQL &= ",DOC1_FUNC"
        varSQL &= ",DOC2_FUNC"
        varSQL &= ",TELEFONE_FUNC"
        varSQL &= ",TELEFAX_FUNC"
        varSQL &= ",CELULAR_FUNC"
        varSQL &= ",EMAIL_FUNC"
        ' Twenty placeholders match the twenty columns above: the four fixed ones first, then the
        ' sixteen from ParametrosCadastro.
        varSQL &= ")VALUES(@CODIGO_FUNC,@CODIGO_CARGO,@USER_FUNC,@PASSWORD_FUNC"
        varSQL &= ",@NOME_FUNC"
        varSQL &= ",@ENDERECO_FUNC"
        varSQL &= ",@NUMERO_FUNC"
        varSQL &= ",@COMPLEMENTO_FUNC"
        varSQL &= ",@BAIRRO_FUNC"
        varSQL &= ",@CEP_FUNC"
        varSQL &= ",@CIDADE_FUNC"
        varSQL &= ",@ESTADO_FUNC"
        varSQL &= ",@RG_FUNC"
        varSQL &= ",@CPF_FUNC"
        varSQL &= ",@DOC1_FUNC"
        varSQL &= ",@DOC2_FUNC"
        varSQL &= ",@TELEFONE_FUNC"
        varSQL &= ",@TELEFAX_FUNC"
        varSQL &= ",@CELULAR_FUNC"
        varSQL &= ",@EMAIL_FUNC"
        varSQL &= ")"

        ' Starts from the sixteen shared parameters and adds the four that only an insert writes:
        ' the key, the cargo, the user and the password.
        Dim parametros As List(Of SqlParameter) = ParametrosCadastro()
        ' The key comes from CODIGO_FUNC as the caller set it, not from the database. If it was
        ' never set, it goes out as 0.
        parametros.Add(New SqlParameter("@CODIGO_FUNC", _CODIGO_FUNC))
        parametros.Add(New SqlParameter("@CODIGO_CARGO", _CODIGO_CARGO))
        parametros.Add(New SqlParameter("@USER_FUNC", _USER_FUNC))
        parametros.Add(New SqlParameter("@PASSWORD_FUNC", _PASSWORD_FUNC))
        ' ToArray turns the list into the array form that ExecutaComando receives.
        ' DeleteFUNCIONARIO passes a single parameter to the same method instead.
        objBanco.ExecutaComando(varSQL, parametros.ToArray)
    End Sub

    ''' <summary>
    ''' Atualiza os dados cadastrais; cargo, usuário e senha ficam como estão gravados.
    ''' </summary>
    Public Sub UpdateFUNCIONARIO(ByVal IntCodigo As Integer)
        Dim objBanco As New clsBanco

        ' Every one of the sixteen editable columns is overwritten, so the caller must fill all of
        ' them, not just the changed ones. A property that was never filled replaces the stored
        ' value with its default.
        Dim varSQL As String = "UPDATE TBL_FUNCIONARIO SET "
        varSQL &= "NOME_FUNC = @NOME_FUNC"
        varSQL &= ",ENDERECO_FUNC = @ENDERECO_FUNC"
        varSQL &= ",NUMERO_FUNC = @NUMERO_FUNC"
        varSQL &= ",COMPLEMENTO_FUNC = @COMPLEMENTO_FUNC"
        varSQL &= ",BAIRRO_FUNC = @BAIRRO_FUNC"
        varSQL &= ",CEP_FUNC = @CEP_FUNC"
        varSQL &= ",CIDADE_FUNC = @CIDADE_FUNC"
        varSQL &= ",ESTADO_FUNC = @ESTADO_FUNC"
        varSQL &= ",RG_FUNC = @RG_FUNC"
        varSQL &= ",CPF_FUNC = @CPF_FUNC"
        varSQL &= ",DOC1_FUNC = @DOC1_FUNC"
        varSQL &= ",DOC2_FUNC = @DOC2_FUNC"
        varSQL &= ",TELEFONE_FUNC = @TELEFONE_FUNC"
        varSQL &= ",TELEFAX_FUNC = @TELEFAX_FUNC"
        varSQL &= ",CELULAR_FUNC = @CELULAR_FUNC"
        varSQL &= ",EMAIL_FUNC = @EMAIL_FUNC"
        ' The row is chosen by the IntCodigo argument, not by CODIGO_FUNC. For example,
        ' UpdateFUNCIONARIO(7) changes row 7 even when the object's CODIGO_FUNC is 3, and a code
        ' with no row changes nothing.
        varSQL &= " WHERE CODIGO_FUNC = @CODIGO"

        ' Seventeen parameters: the sixteen shared ones plus @CODIGO for the WHERE clause.
        Dim parametros As List(Of SqlParameter) = ParametrosCadastro()
        parametros.Add(New SqlParameter("@CODIGO", IntCodigo))
        objBanco.ExecutaComando(varSQL, parametros.ToArray)
    End Sub

    'Deleta um elemento da TBL_FUNCIONARIO
    Public Sub DeleteFUNCIONARIO(ByVal IntCodigo As Integer)
        Dim objBanco As New clsBanco
        ' Removes every row whose CODIGO_FUNC equals the argument. A code with no row leaves the
        ' table unchanged.
        objBanco.ExecutaComando("DELETE FROM TBL_FUNCIONARIO WHERE CODIGO_FUNC = @CODIGO", New SqlParameter("@CODIGO", IntCodigo))
    End Sub

    ''' <summary>
    ''' Returns a data reader, which needs its connection open while it is read.
    ''' </summary>
    Public Function SelectFuncionariobyCode(ByVal IntCodigo As Integer) As SqlDataReader
        Dim objBanco As New clsBanco
        ' SELECT * returns all columns in table order, including USER_FUNC and PASSWORD_FUNC, and
        ' rows are matched by the argument only.
        Return objBanco.RetornaDataReader("SELECT * FROM TBL_FUNCIONARIO WHERE CODIGO_FUNC = @CODIGO", New SqlParameter("@CODIGO", IntCodigo))
    End Function

    ''' <summary>
    ''' Funcionário do usuário e senha informados no login; nenhuma linha quando o par não confere.
    ''' </summary>
    Public Function SelectFuncionarioByLogin(ByVal strUsuario As String, ByVal strSenha As String) As SqlDataReader
        Dim objBanco As New clsBanco
        ' Only the code and the name come back. frmLogin reads CODIGO_FUNC from the first row to
        ' record who logged in.
        Dim varSQL As String = "SELECT CODIGO_FUNC, NOME_FUNC FROM TBL_FUNCIONARIO"
        ' Both columns must match in the same row. In SQL Server, whether case and trailing spaces
        ' count in these equality tests depends on the column collation and padding rules.
        varSQL &= " WHERE USER_FUNC = @USER_FUNC AND PASSWORD_FUNC = @PASSWORD_FUNC"
        Return objBanco.RetornaDataReader(varSQL, New SqlParameter("@USER_FUNC", strUsuario), New SqlParameter("@PASSWORD_FUNC", strSenha))
    End Function

    ''' <summary>
    ''' Lista para o grid: código, cargo, nome, cidade e estado, nessa ordem, dos funcionários cujo
    ''' nome começa com strName (vazio lista todos).
    ''' </summary>
    Public Function SelectFUNCIONARIOFORgrid(ByVal strName As String) As DataSet
        Dim objBanco As New clsBanco

        ' The five columns come in this order because frmConsultaFuncionario hides index 0 and
        ' titles 1 to 4 by position. Reordering them shifts those headers and changes the code it
        ' reads back from Cells(0).
        Dim varSQL As String = "SELECT F.CODIGO_FUNC, C.NOME_CARGO, F.NOME_FUNC, F.CIDADE_FUNC, F.ESTADO_FUNC"
        ' The LEFT JOIN keeps employees whose CODIGO_CARGO matches no cargo. Their NOME_CARGO
        ' comes back null instead of the row being dropped.
        varSQL &= " FROM TBL_FUNCIONARIO AS F LEFT JOIN TBL_CARGO AS C ON F.CODIGO_CARGO = C.CODIGO_CARGO"
        varSQL &= " WHERE F.NOME_FUNC LIKE @NOME_FUNC ORDER BY F.NOME_FUNC"
        ' Appending % makes a prefix match: "AB" becomes "AB%", which finds "AB" and "ABC" but not
        ' "XAB". A % or _ that the user types still acts as a wildcard.
        Return objBanco.RetornaDataSet(varSQL, New SqlParameter("@NOME_FUNC", strName & "%"))
    End Function

#End Region

End Class
