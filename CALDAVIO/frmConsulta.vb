''' <summary>
''' Declares a class whose one member is an empty grid cell-click handler.
''' </summary>
Public Class frmConsulta

    ''' <summary>
    ''' The body is empty, so the row and column indexes in e go unread.
    ''' </summary>
    Private Sub gvPesquisa_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs)

    End Sub

End Class
