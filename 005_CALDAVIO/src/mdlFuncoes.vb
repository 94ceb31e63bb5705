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

End Module
