''' <summary>
''' Confere os dígitos verificadores de um CPF digitado como 999.999.999-99.
''' </summary>
Public Class valida_CNPJ_CPF

    Private _cpf As String

    Public Property cpf() As String
        Get
            Return _cpf
        End Get
        Set(ByVal value As String)
            _cpf = value
        End Set
    End Property

    Public ReadOnly Property isCpfValido() As Boolean
        Get
            Dim strNumeros As String = ""
            ' Appending "" turns a Nothing value into an empty string, which then fails the length
            ' check instead of throwing. Dots, hyphen and any other non-digit are dropped.
            For Each c As Char In _cpf & ""
                If Char.IsDigit(c) Then strNumeros &= c
            Next
            If strNumeros.Length <> 11 Then
                Return False
            End If
            ' Both check digits must match: the tenth is computed from the first nine digits, the
            ' eleventh from the first ten.
            Return DigitoCpf(strNumeros, 9) = Val(strNumeros(9)) AndAlso DigitoCpf(strNumeros, 10) = Val(strNumeros(10))
        End Get
    End Property

    'Dígito verificador calculado sobre os primeiros intTamanho dígitos
    Private Function DigitoCpf(ByVal strNumeros As String, ByVal intTamanho As Integer) As Integer
        Dim intSoma As Integer = 0
        For i As Integer = 0 To intTamanho - 1
            ' Weights count down from intTamanho+1 to 2: 10..2 for the first check digit, 11..2
            ' for the second.
            intSoma += Val(strNumeros(i)) * (intTamanho + 1 - i)
        Next
        Dim intResto As Integer = intSoma Mod 11
        ' A remainder of 0 or 1 gives digit 0. For example, sum 130 gives remainder 9, so the
        ' digit is 11-9 = 2.
        If intResto < 2 Then Return 0
        Return 11 - intResto
    End Function

End Class
