''' <summary>
''' Dados do cliente lidos na instalação e o funcionário que entrou no sistema. Sub Main escolhe a
''' primeira tela: sem config.txt, o cadastro do cliente; com ele, o login.
''' </summary>
Module mdlConfiguracao

    'Funcionário logado
    Public intCodigo_Func As Integer

    'Dados do cliente gravados no config.txt
    Public strEmpresaCliente As String
    Public strEnderecoCliente As String
    Public strNumeroCliente As String
    Public strComplementoCliente As String
    Public strBairroCliente As String
    Public strCEPCliente As String
    Public strCidadeCliente As String
    Public StrEstadoCliente As String
    Public strCNPJCliente As String
    Public strIECliente As String
    Public strIMCliente As String
    Public strNomeUser As String
    Public strEmailCliente As String
    Public strTelefoneCliente As String
    Public strCelularCliente As String
    Public strUserCliente As String
    Public strSenhaCliente As String
    Public strConfirmaSenhaCliente As String

    'O config.txt que o frmCliente grava
    Public Function ArquivoConfig() As String
        Return My.Application.Info.DirectoryPath.Replace("\bin\Debug", "") & "\config.txt"
    End Function

    ''' <summary>
    ''' Tela inicial do sistema: o login quando o config.txt existe, senão o cadastro do cliente.
    ''' </summary>
    Public Function TelaInicial() As Form
        If IO.File.Exists(ArquivoConfig()) Then
            Return frmLogin
        End If
        Return frmCliente
    End Function

    Public Sub Main()
        Application.EnableVisualStyles()
        Application.Run(TelaInicial())
    End Sub

End Module
