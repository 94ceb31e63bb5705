' Maintains the list of regions: the grid shows the rows returned by clsRegiao, and clicking a row
' copies its name and code into the edit controls. lblCodigo holds the selection state: empty
' means the next save inserts, filled means it updates or deletes that code. Every successful
' change reloads the grid and then clears the controls.
Imports clsBanco

Public Class frmCadastroRegiao

    Private Sub btnIncluirRegiao_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnIncluirRegiao.Click
        If Not String.IsNullOrEmpty(txtDescricao.Text) Then
            Dim obj As clsRegiao = New clsRegiao
            With obj
                .NOME_REG = txtDescricao.Text
                ' A code present means a grid row was picked, so the existing record is updated
                ' instead of a new one being inserted.
                If Not String.IsNullOrEmpty(lblCodigo.Text) Then
                    .UpdateREGIAO(CInt(lblCodigo.Text))
                    MsgBox("Registro alterado com sucesso!")
                Else
                    .InsertREGIAO()
                    MsgBox("Registro gravado com sucesso!")
                End If
                ' Clearing after the reload returns the form to insert mode for the next entry.
                Carregagrid()
                LimpaControle()
            End With
        Else
            MsgBox("Defina o nome da Região")
            txtDescricao.Focus()
        End If
    End Sub

    Private Sub Carregagrid()
        Dim obj As clsRegiao = New clsRegiao
        With gvRegiao
            .DataSource = obj.SelectREGIAOForGrid.Tables(0)
            ' Column 0 carries the code, hidden from view but read back by the cell-click handler;
            ' column 1 is the name.
            .Columns(0).Visible = False
            .Columns(1).HeaderText = "Região"
        End With
    End Sub

    Private Sub frmCadastroRegiao_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Carregagrid()
        LimpaControle()
    End Sub

    Private Sub gvRegiao_CellClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles gvRegiao.CellClick
        ' Guards CurrentRow access when the grid has no rows.
        If gvRegiao.RowCount < 1 Then Exit Sub

        txtDescricao.Text = CStr(gvRegiao.CurrentRow.Cells(1).Value)
        lblCodigo.Text = CStr(gvRegiao.CurrentRow.Cells(0).Value)
    End Sub

    Private Sub btnExcluirRegiao_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExcluirRegiao.Click
        If Not String.IsNullOrEmpty(lblCodigo.Text) Then
            Dim obj As clsRegiao = New clsRegiao
            obj.DeleteREGIAO(CInt(lblCodigo.Text))
            Carregagrid()
            LimpaControle()
        Else
            ' Deletion is only possible after a row has been clicked, which fills lblCodigo.
            MessageBox.Show("Defina um registro para exclusão!")
        End If
    End Sub

    Private Sub LimpaControle()
        txtDescricao.Text = ""
        lblCodigo.Text = ""
    End Sub

    Private Sub btnLimpar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLimpar.Click
        LimpaControle()
    End Sub

    Private Sub btnSair_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSair.Click
        Me.Close()
    End Sub
End Class
