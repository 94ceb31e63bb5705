''' <summary>
''' Maintains division records from a form. A text box holds the name, a label holds the selected
''' record's code, and a grid lists the records. Clicking a row copies its name and code into those
''' controls. Saving then updates when a code is present and inserts otherwise, and deleting
''' requires a code. After each change the grid reloads and the controls clear, so the next save is
''' an insert.
''' </summary>
Public Class frmCadastroDivisao
    Private Sub btnIncluirDivisao_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnIncluirDivisao.Click
        If Not String.IsNullOrEmpty(txtDescricao.Text) Then
            With New clsDivisao
                .NOME_DIV = txtDescricao.Text
                ' An empty code label means no row was picked, so the record is new. CInt expects
                ' the whole number copied from the grid.
                If Not String.IsNullOrEmpty(lblCodigo.Text) Then
                    .UpdateDIVISAO(CInt(lblCodigo.Text))
                    MsgBox("Registro alterado com sucesso!")
                Else
                    .InsertDIVISAO()
                    MsgBox("Registro gravado com sucesso!")
                End If
                Carregagrid()
                LimpaControle()
            End With

        Else
            MsgBox("Defina o nome da Divisão")
            txtDescricao.Focus()
        End If

    End Sub

    Private Sub Carregagrid()
        Dim objdivisao As New clsDivisao
        With gvDivisao
            .DataSource = objdivisao.SelectdivisaoForGrid().Tables(0)
            ' Column 0 holds the code and column 1 holds the name, which is the order the cell
            ' click handler reads them back.
            .Columns(0).Visible = False
            .Columns(1).HeaderText = "Divisão"
        End With
    End Sub

    Private Sub frmCadastroDivisao_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Carregagrid()
        LimpaControle()
    End Sub

    Private Sub gvDivisao_CellClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles gvDivisao.CellClick
        ' Stops here when the grid has no rows, before CurrentRow is read.
        If gvDivisao.RowCount < 1 Then
            Exit Sub
        End If
        txtDescricao.Text = CStr(gvDivisao.CurrentRow.Cells(1).Value)
        lblCodigo.Text = CStr(gvDivisao.CurrentRow.Cells(0).Value)
    End Sub

    Private Sub btnExcluirDivisao_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExcluirDivisao.Click
        If Not String.IsNullOrEmpty(lblCodigo.Text) Then
            Dim objdivisao As New clsDivisao
            objdivisao.DeleteDIVISAO(CInt(lblCodigo.Text))
            Carregagrid()
            LimpaControle()
        Else
            MessageBox.Show("Defina um registro para exclusão!")
        End If
    End Sub

    Private Sub LimpaControle()
        txtDescricao.Text = ""
        ' Clearing the code makes the next save an insert rather than an update.
        lblCodigo.Text = ""
    End Sub

    Private Sub btnLimpar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLimpar.Click
        LimpaControle()
    End Sub

    Private Sub btnSair_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSair.Click
        Me.Close()
    End Sub
End Class
