''' <summary>
''' Mostra o endereço recebido do cadastro de empresa e leva o navegador à busca desse endereço no
''' Google Maps.
''' </summary>
Public Class frmGoogleMaps

    Public ReadOnly Property EnderecoMapa() As String
        Get
            Return "https://maps.google.com/maps?q=" & Uri.EscapeDataString(txtRua.Text & ", " & txtCidade.Text & ", " & txtEstado.Text & ", " & txtCEp.Text)
        End Get
    End Property

    Private Sub frmGoogleMaps_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        wbMapa.Navigate(EnderecoMapa)
    End Sub

End Class
