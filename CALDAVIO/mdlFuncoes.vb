Module mdlFuncoes

    ''' <summary>
    ''' Filtro de teclas dos campos de valor: devolve a tecla para dígito, Backspace ou o separador
    ''' decimal da cultura atual, e 0 para qualquer outra, que o KeyPress então descarta.
    ''' </summary>
    Public Function SoNumeros(ByVal Key As Int16) As Int16
        Dim strSeparador As String = Globalization.CultureInfo.CurrentCulture.NumberFormat.NumberDecimalSeparator
        If (Key >= 48 And Key <= 57) Or Key = 8 Or Key = AscW(strSeparador) Then
            Return Key
        End If
        Return 0
    End Function

    ''' <summary>
    ''' O que o config.txt guarda no lugar da senha: "sal:resumo" em Base64, PBKDF2 com SHA-256 e
    ''' um sal aleatório a cada chamada.
    ''' </summary>
    Public Function ResumoSenha(ByVal strSenha As String) As String
        Using pbkdf2 As New Security.Cryptography.Rfc2898DeriveBytes(strSenha, 16, 10000, Security.Cryptography.HashAlgorithmName.SHA256)
            Return Convert.ToBase64String(pbkdf2.Salt) & ":" & Convert.ToBase64String(pbkdf2.GetBytes(32))
        End Using
    End Function

End Module
