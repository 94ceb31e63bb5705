''' <summary>
''' Lists a chosen company's divisions and their projects in a tree, and opens the sales
''' registration form from that tree. Loading the form fills the company combo, and the search
''' button rebuilds the tree for the selected company. Each node's Tag holds a type letter plus
''' codes, which the later handlers pass to clsFuncoesGerais helpers. Selecting a project node opens
''' the form for editing, selecting a "Novo...." node opens it for inclusion, and right-clicking a
''' node offers deletion. The field strCodigo is shared between these handlers, so the delete menu
''' acts on whatever code the last node click stored.
''' </summary>
Public Class frmConsultaVendas

    ''' <summary>
    ''' Holds either the tag's type letter or the project code taken from the tag; AfterSelect and
    ''' NodeMouseClick write it, and the delete menu item reads it.
    ''' </summary>
    Dim strCodigo As String
    Dim strCodigoDivisao As String

    Private Sub btnSair_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSair.Click
        Me.Close()
    End Sub

    Private Sub CarregaTreeview()

        Dim oDivisao As New clsDivisao
        Dim oProjeto As New clsProjeto
        Dim oDataReaderDivisao As SqlClient.SqlDataReader
        Dim oDataReaderProjeto As SqlClient.SqlDataReader
        Dim nodeDivisao As TreeNode
        Dim nodeProjeto As TreeNode
        Dim rootNode As New TreeNode

        ' The division reader stays open while a project reader is opened and closed for each
        ' division row.
        oDataReaderDivisao = oDivisao.SelectDIVISAOforTreeview

        ' BeginUpdate stops repainting while nodes are added and must be paired with the EndUpdate
        ' after the loop.
        tvProduto.BeginUpdate()
        tvProduto.Nodes.Clear()

        With rootNode
            .ImageIndex = 0
            ' The root is tagged "E"; AfterSelect has no case for it, so selecting the root does
            ' nothing.
            .Tag = "E"
            .Text = cboEmpresa.Text
        End With

        ' Add the Root Node to the Treeview First.
        tvProduto.Nodes.Add(rootNode)

        While oDataReaderDivisao.Read
            'Colocar a divisao
            nodeDivisao = New TreeNode

            With nodeDivisao
                .ImageIndex = 1
                ' For example, division code 3 gives the tag "D3", which also falls outside
                ' AfterSelect's cases.
                .Tag = "D" & CStr(oDataReaderDivisao("CODIGO_DIV"))
                .Text = CStr(oDataReaderDivisao("NOME_DIV"))
            End With

            tvProduto.Nodes(rootNode.Index).Nodes.Add(nodeDivisao)
            ' Projects are filtered by both the combo's company code and the current division
            ' code.
            oDataReaderProjeto = oProjeto.SelectProjetoforTreeview(cboEmpresa.SelectedValue, oDataReaderDivisao("CODIGO_DIV"))

            Do While oDataReaderProjeto.Read

                nodeProjeto = New TreeNode

                With nodeProjeto
                    .ImageIndex = 2
                    ' For example, division 3 and project 12 give "P-3-12", and this
                    ' dash-separated tag is what the clsFuncoesGerais helpers receive.
                    .Tag = "P" & "-" & CStr(oDataReaderDivisao("CODIGO_DIV")) & "-" & CStr(oDataReaderProjeto("CODIGO_PROJ"))
                    .Text = CStr(oDataReaderProjeto("NOME_PROJ"))
                End With

                tvProduto.Nodes(rootNode.Index).Nodes(nodeDivisao.Index).Nodes.Add(nodeProjeto)
            Loop
            oDataReaderProjeto.Close()

            ' After its projects, each division gets a "Novo...." node tagged, for division 3,
            ' "N-3", which AfterSelect uses to open the form in insert mode.
            nodeProjeto = New TreeNode

            With nodeProjeto
                .ImageIndex = 3
                .Tag = "N" & "-" & CStr(oDataReaderDivisao("CODIGO_DIV"))
                .Text = "Novo...."
            End With

            tvProduto.Nodes(rootNode.Index).Nodes(nodeDivisao.Index).Nodes.Add(nodeProjeto)

        End While
        oDataReaderDivisao.Close()

        tvProduto.EndUpdate()
        tvProduto.ExpandAll()

    End Sub

    Private Sub PreencheComboEmpresa()

        Dim oEmpresa As New clsEmpresa

        With cboEmpresa
            ' Uses the first table of the returned data; CODIGO_EMP becomes SelectedValue and
            ' serves as the company code for the project query and the opened form.
            .DataSource = oEmpresa.SelectEmpresa.Tables(0)
            .DisplayMember = "NOME_EMP"
            .ValueMember = "CODIGO_EMP"
        End With

    End Sub

    Private Sub frmConsultaVendas_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Me.PreencheComboEmpresa()

    End Sub

    Private Sub btnPesquisa_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPesquisa.Click
        Me.CarregaTreeview()
    End Sub

    Private Sub tvProduto_AfterSelect(ByVal sender As Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles tvProduto.AfterSelect

        ' Mid from position 1 with length 1 takes only the node type letter.
        strCodigo = Mid(e.Node.Tag, 1, 1)

        Select Case strCodigo
            Case "P"

                strCodigoDivisao = clsFuncoesGerais.RetornaDivisao(e.Node.Tag)
                strCodigo = clsFuncoesGerais.RetornaCodigoProjeto(e.Node.Tag)

                ' Edit mode passes the division and project codes, company, division name and node
                ' text, and shows the tab control.
                With New frmCadastroVendas
                    .CODIGO_DIV = strCodigoDivisao
                    .Codigo_Proj = strCodigo
                    .txtCodigo.Text = strCodigo
                    .txtCodigoEmp.Text = cboEmpresa.SelectedValue
                    .txtEmpresa.Text = cboEmpresa.Text
                    .txtDivisao.Text = clsFuncoesGerais.RetornaNomeDivisao(e.Node.Tag)
                    .txtSistema.Text = e.Node.Text
                    .MdiParent = Me.MdiParent
                    .Operacao = CALDAVIO.clsFuncoesGerais.Operacao.Alteracao
                    .TabControl1.Visible = True
                    .Show()
                End With

            Case "N"

                ' Insert mode sets no project code and keeps the tab control hidden.
                With New frmCadastroVendas
                    .CODIGO_DIV = clsFuncoesGerais.RetornaDivisao(e.Node.Tag)
                    .txtDivisao.Text = clsFuncoesGerais.RetornaNomeDivisao(e.Node.Tag)
                    .txtCodigoEmp.Text = cboEmpresa.SelectedValue
                    .txtEmpresa.Text = cboEmpresa.Text
                    .MdiParent = Me.MdiParent
                    .Operacao = CALDAVIO.clsFuncoesGerais.Operacao.Inclusao
                    .TabControl1.Visible = False
                    .Show()
                End With

        End Select

    End Sub

    Private Sub tvProduto_NodeMouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.TreeNodeMouseClickEventArgs) Handles tvProduto.NodeMouseClick

        If e.Button = Windows.Forms.MouseButtons.Right Then
            ' This sets the code the delete item will use, so it must run before the context menu
            ' is shown.
            strCodigo = clsFuncoesGerais.RetornaCodigoProjeto(e.Node.Tag)

            ' Faz para que o menu não exclua os nós 
            If (strCodigo <> "E") And (Mid(strCodigo, 1, 1) <> "D") Then
                Dim ctrl As Control = DirectCast(sender, Control)
                Me.ContextMenuStrip1.Show(ctrl.PointToScreen(e.Location))
            End If
        End If

    End Sub

    Private Sub ExcluirToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExcluirToolStripMenuItem.Click

        Dim oProjeto As New clsProjeto

        ' Exits when no node has been clicked yet.
        If String.IsNullOrEmpty(strCodigo) Then
            Exit Sub
        End If

        If (strCodigo <> "E") And (Mid(strCodigo, 1, 1) <> "D") Then
            If MsgBox("Deseja excluir este registro?", MsgBoxStyle.YesNo, "Aviso") = MsgBoxResult.Yes Then
                oProjeto.DeletePROJETO(strCodigo)
                ' Rebuilds the whole tree so the deleted project no longer appears.
                Me.CarregaTreeview()
            End If
        Else
            Exit Sub
        End If
    End Sub
End Class
