Imports System.Data.SqlClient

''' <summary>
''' Holds one history entry of a project in TBL_HISTORICO. The values go to the database as
''' parameters.
''' </summary>
Public Class clsHistorico

#Region "Atributos"

    'Cria uma variável para cada atributo
    Private _CODIGO_HIST As Integer
    ''' <summary>
    ''' The project and contact keys are Long while the entry's own key is Integer.
    ''' SelectHistoricoForGrid also takes the project key as Long.
    ''' </summary>
    Private _CODIGO_PROJ As Long
    Private _CODIGO_CONT As Long
    ''' <summary>
    ''' Classification and CheckMate keys. The grid's INNER JOINs need a matching row in
    ''' TBL_CLASSIFICACAO and TBL_CHECKMATE, or the entry is left out of the list.
    ''' </summary>
    Private _CODIGO_CLASS As Integer
    Private _CODIGO_CHECK As Integer
    ''' <summary>
    ''' Both dates are sent as given. DATA_HIST sets the grid's order, and PROXCONTATO_HIST is shown
    ''' in its own column.
    ''' </summary>
    Private _DATA_HIST As Date
    Private _HISTORICO_HIST As String = ""
    Private _PROXCONTATO_HIST As Date
    ''' <summary>
    ''' ATIVO is stored on insert and on update, but SelectHistoricoForGrid does not filter on it,
    ''' so inactive entries still appear in the list.
    ''' </summary>
    Private _ATIVO As Boolean

#End Region

#Region "Propriedades"
    'Cria uma propiedade pra cada atributo
    Public Property CODIGO_HIST() As Integer
        Get
            Return _CODIGO_HIST
        End Get
        Set(ByVal value As Integer)
            _CODIGO_HIST = value
        End Set
    End Property

    Public Property CODIGO_PROJ() As Long
        Get
            Return _CODIGO_PROJ
        End Get
        Set(ByVal value As Long)
            _CODIGO_PROJ = value
        End Set
    End Property

    Public Property CODIGO_CONT() As Long
        Get
            Return _CODIGO_CONT
        End Get
        Set(ByVal value As Long)
            _CODIGO_CONT = value
        End Set
    End Property

    Public Property CODIGO_CLASS() As Integer
        Get
            Return _CODIGO_CLASS
        End Get
        Set(ByVal value As Integer)
            _CODIGO_CLASS = value
        End Set
    End Property

    Public Property CODIGO_CHECK() As Integer
        Get
            Return _CODIGO_CHECK
        End Get
        Set(ByVal value As Integer)
            _CODIGO_CHECK = value
        End Set
    End Property

    Public Property DATA_HIST() As Date
        Get
            Return _DATA_HIST
        End Get
        Set(ByVal value As Date)
            _DATA_HIST = value
        End Set
    End Property

    Public Property HISTORICO_HIST() As String
        Get
            Return _HISTORICO_HIST
        End Get
        Set(ByVal value As String)
            _HISTORICO_HIST = value
        End Set
    End Property

    Public Property PROXCONTATO_HIST() As Date
        Get
            Return _PROXCONTATO_HIST
        End Get
        Set(ByVal value As Date)
            _PROXCONTATO_HIST = value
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

#End Region

#Region "Métodos"

    Private Function Parametros() As List(Of SqlParameter)
        Dim lista As New List(Of SqlParameter)
        lista.Add(New SqlParameter("@CODIGO_PROJ", _CODIGO_PROJ))
        lista.Add(New SqlParameter("@CODIGO_CONT", _CODIGO_CONT))
        lista.Add(New SqlParameter("@CODIGO_CLASS", _CODIGO_CLASS))
        lista.Add(New SqlParameter("@CODIGO_CHECK", _CODIGO_CHECK))
        lista.Add(New SqlParameter("@DATA_HIST", _DATA_HIST))
        lista.Add(New SqlParameter("@HISTORICO_HIST", _HISTORICO_HIST))
        lista.Add(New SqlParameter("@PROXCONTATO_HIST", _PROXCONTATO_HIST))
        lista.Add(New SqlParameter("@ATIVO", _ATIVO))
        Return lista
    End Function

    ''' <summary>
    ''' Lista do grid: código, data, histórico, contato, próximo contato, classificação e CheckMate,
    ''' nessa ordem, pois a tela lê as colunas pela posição.
    ''' </summary>
    Public Function SelectHistoricoForGrid(ByVal lngCodigo As Long) As DataSet
        Dim objBanco As New clsBanco

        Dim varSQL As String = "SELECT H.CODIGO_HIST, H.DATA_HIST, H.HISTORICO_HIST, C.NOME_CONT"
        varSQL &= ", H.PROXCONTATO_HIST, CL.NOME_CLASS, CK.NOME_CHECK"
        varSQL &= " FROM TBL_HISTORICO AS H"
        ' An INNER JOIN drops any entry whose contact, classification or CheckMate code has no row
        ' in its table. For example, an entry with CODIGO_CHECK 0 only shows if TBL_CHECKMATE has
        ' a row with code 0.
        varSQL &= " INNER JOIN TBL_CONTATO AS C ON H.CODIGO_CONT = C.CODIGO_CONT"
        varSQL &= " INNER JOIN TBL_CLASSIFICACAO AS CL ON H.CODIGO_CLASS = CL.CODIGO_CLASS"
        varSQL &= " INNER JOIN TBL_CHECKMATE AS CK ON H.CODIGO_CHECK = CK.CODIGO_CHECK"
        ' Lists only the entries of the given project, oldest date first.
        varSQL &= " WHERE H.CODIGO_PROJ = @CODIGO_PROJ ORDER BY H.DATA_HIST"
        Return objBanco.RetornaDataSet(varSQL, New SqlParameter("@CODIGO_PROJ", lngCodigo))
    End Function

    'Deleta um elemento da TBL_HISTORICO
    Public Sub DeleteHISTORICO(ByVal IntCodigo As Integer)
        Dim objBanco As New clsBanco
        ' Removes the rows with that code. An unknown code removes nothing.
        objBanco.ExecutaComando("DELETE FROM TBL_HISTORICO WHERE CODIGO_HIST = @CODIGO", New SqlParameter("@CODIGO", IntCodigo))
    End Sub

    'Atualiza dados da TBL_HISTORICO
    Public Sub UpdateHISTORICO(ByVal IntCodigo As Integer)
        Dim objBanco As New clsBanco

        Dim varSQL As String = "UPDATE TBL_HISTORICO SET "
        ' CODIGO_PROJ is overwritten too, so an update that carries a different project moves the
        ' entry to that project.
        varSQL &= "CODIGO_PROJ = @CODIGO_PROJ"
        varSQL &= ",CODIGO_CONT = @CODIGO_CONT"
        varSQL &= ",CODIGO_CLASS = @CODIGO_CLASS"
        varSQL &= ",CODIGO_CHECK = @CODIGO_CHECK"
        varSQL &= ",DATA_HIST = @DATA_HIST"
        varSQL &= ",HISTORICO_HIST = @HISTORICO_HIST"
        varSQL &= ",PROXCONTATO_HIST = @PROXCONTATO_HIST"
        varSQL &= ",ATIVO = @ATIVO"
        ' The row comes from the IntCodigo argument, not from the CODIGO_HIST property.
        varSQL &= " WHERE CODIGO_HIST = @CODIGO"

        Dim lista As List(Of SqlParameter) = Parametros()
        lista.Add(New SqlParameter("@CODIGO", IntCodigo))
        objBanco.ExecutaComando(varSQL, lista.ToArray)
    End Sub

    'Insere dados na TBL_HISTORICO (INSERT); o código vem do banco
    Public Sub InsertHISTORICO()
        Dim objBanco As New clsBanco

        ' Eight columns and eight placeholders, in the same order. CODIGO_HIST is not listed, and
        ' this call does not read the new code back into the object.
        Dim varSQL As String = "INSERT INTO TBL_HISTORICO(CODIGO_PROJ,CODIGO_CONT,CODIGO_CLASS,CODIGO_CHECK,DATA_HIST,HISTORICO_HIST,PROXCONTATO_HIST,ATIVO)"
        varSQL &= "VALUES(@CODIGO_PROJ,@CODIGO_CONT,@CODIGO_CLASS,@CODIGO_CHECK,@DATA_HIST,@HISTORICO_HIST,@PROXCONTATO_HIST,@ATIVO)"
        ' Parametros without parentheses still calls the function, so a fresh list is built and
        ' turned into an array.
        objBanco.ExecutaComando(varSQL, Parametros.ToArray)
    End Sub

#End Region

End Class
