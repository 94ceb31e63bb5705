' Maintains one company record: it creates or edits the company with its segment, tier, corporate
' group and region, keeps three sets of address, tax and contact data (FATUR, ENTREGA and COB),
' and lists the company's contacts in a grid. On load, the four lookup combos are filled first,
' then the buttons are set by the current Operacao, and only in Alteracao mode is the record read
' by Codigo and copied into the controls. Saving validates the required fields, copies every
' control into a clsEmpresa, then inserts or updates. After an insert, the form switches itself to
' Alteracao so the contact buttons become usable. The caller must set Operacao, and Codigo when
' editing, before the form loads, because both are read only in the Load handler.
Imports System.Data.SqlClient
Public Class frmCadastroEmpresa
    Inherits CALDAVIO.frmCadastro

#Region " Propriedades "
    ''' <summary>
    ''' Drives three decisions: which buttons ArrumaTela enables, whether Load reads an existing
    ''' record, and whether btnGravar_Click inserts or updates. btnGravar_Click changes it from
    ''' Inclusao to Alteracao after the first successful insert.
    ''' </summary>
    Private _operacao As clsFuncoesGerais.Operacao
    Public Property Operacao() As clsFuncoesGerais.Operacao
        Get
            Return _operacao
        End Get
        Set(ByVal value As clsFuncoesGerais.Operacao)
            _operacao = value
        End Set
    End Property

    ''' <summary>
    ''' Read only by the Load handler to fetch the record. After that, the form works with the code
    ''' held in txtCODIGO_EMP, so an insert never updates this property.
    ''' </summary>
    Private _Codigo As Long
    Public Property Codigo() As Long
        Get
            Return _Codigo
        End Get
        Set(ByVal value As Long)
            _Codigo = value
        End Set
    End Property
#End Region

#Region " Botões Click "
    Private Sub btnSair_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSair.Click
        Me.Close()
    End Sub
#End Region

#Region " Métodos Privados "
    ''' <summary>
    ''' Binds each combo to the first table of its lookup DataSet, with the name column shown and
    ''' the code column as the value. Setting SelectedIndex to -1 after binding clears the first
    ''' item that binding selects automatically. The combos then start with empty Text, which is
    ''' what the validation in btnGravar_Click tests.
    ''' </summary>
    Private Sub PreencheCombo()

        With cboSegmento
            Dim segmento As New clsSegmento
            .DataSource = segmento.SelectSEGMENTO.Tables(0)
            .DisplayMember = "NOME_SEG"
            .ValueMember = "CODIGO_SEG"
            .SelectedIndex = -1

        End With

        With cboTier
            Dim tier As New clsTier
            .DataSource = tier.SelectTIER.Tables(0)
            .DisplayMember = "NOME_TIER"
            .ValueMember = "CODIGO_TIER"
            .SelectedIndex = -1
        End With

        With CboCorporativo
            Dim corpo As New clsCorporativo
            ' Same query that feeds the gdCorporativo picker, so a name chosen there matches an
            ' item in this combo.
            .DataSource = corpo.SelectCorporativoforCombo.Tables(0)
            .DisplayMember = "NOME_CORP"
            .ValueMember = "CODIGO_CORP"
            .SelectedIndex = -1
        End With

        With CboRegiao
            Dim regiao As New clsRegiao
            .DataSource = regiao.SelectREGIAO.Tables(0)
            .DisplayMember = "NOME_REG"
            .ValueMember = "CODIGO_REG"
            .SelectedIndex = -1
        End With

    End Sub

    ''' <summary>
    ''' Order matters: the combos must be bound before the record's codes are put into
    ''' SelectedValue, and ArrumaTela runs before the read so the buttons reflect the mode even when
    ''' no row is found.
    ''' </summary>
    Private Sub frmCadastroEmpresa_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Me.PreencheCombo()
        Me.ArrumaTela()

        If Operacao = clsFuncoesGerais.Operacao.Alteracao Then

            Dim clsEmpresa As New clsEmpresa

            ' Only the first row is read. If no row matches Codigo, every field stays blank but
            ' the form remains in Alteracao mode, so saving will update by the code in
            ' txtCODIGO_EMP.
            Dim rd As SqlDataReader = clsEmpresa.SelectEmpresaByCode(Me.Codigo)

            If rd.Read = True Then

                With clsEmpresa
                    ' From here on, this text box is the source of the company code for updates,
                    ' the contact grid and the contact forms.
                    txtCODIGO_EMP.Text = Me.Codigo
                    txtNOME_EMP.Text = rd("NOME_EMP")

                    ' DBNull.ToString returns an empty string, so this guard skips both NULL and
                    ' empty columns and leaves the control as designed; assigning DBNull straight
                    ' to Text would fail the string conversion. The same pattern repeats for every
                    ' optional column below.
                    If rd("FANTASIA_EMP").ToString <> "" Then
                        txtFantasia_EMP.Text = rd("FANTASIA_EMP")
                    End If

                    ' SelectedValue only matches items that are already bound. This depends on
                    ' PreencheCombo having run first; a code missing from the list leaves the
                    ' combo unselected.
                    cboSegmento.SelectedValue = rd("CODIGO_SEG")
                    cboTier.SelectedValue = rd("CODIGO_TIER")
                    CboCorporativo.SelectedValue = rd("CODIGO_CORP")
                    CboRegiao.SelectedValue = rd("CODIGO_REG")


                    ' Each attribute from here on comes in three columns with the suffixes FATUR,
                    ' ENTREGA and COB, and each column has its own control (Fatur, Entrega,
                    ' Cobranca). Keep the three in step when adding a field, here and in
                    ' btnGravar_Click.
                    If rd("ENDERECOFATUR_EMP").ToString <> "" Then
                        txtEnderecoFatur_Emp.Text = rd("ENDERECOFATUR_EMP")
                    End If

                    If rd("ENDERECOENTREGA_EMP").ToString <> "" Then
                        txtEnderecoEntrega_EMP.Text = rd("ENDERECOENTREGA_EMP")
                    End If

                    If rd("ENDERECOCOB_EMP").ToString <> "" Then
                        txtEnderecoCobranca_EMP.Text = rd("ENDERECOCOB_EMP")
                    End If

                    If rd("NUMEROFATUR_EMP").ToString <> "" Then
                        txtNumeroFatur_EMP.Text = rd("NUMEROFATUR_EMP")
                    End If

                    If rd("NUMEROENTREGA_EMP").ToString <> "" Then
                        txtNumeroEntrega_EMP.Text = rd("NUMEROENTREGA_EMP")
                    End If

                    If rd("NUMEROCOB_EMP").ToString <> "" Then
                        txtNumeroCobranca_EMP.Text = rd("NUMEROCOB_EMP")
                    End If

                    If rd("COMPLEMENTOFATUR_EMP").ToString <> "" Then
                        txtComplementoFatur_EMP.Text = rd("COMPLEMENTOFATUR_EMP")
                    End If

                    If rd("COMPLEMENTOENTREGA_EMP").ToString <> "" Then
                        txtComplementoEntrega_EMP.Text = rd("COMPLEMENTOENTREGA_EMP")
                    End If

                    If rd("COMPLEMENTOCOB_EMP").ToString <> "" Then
                        txtComplementoCobranca_EMP.Text = rd("COMPLEMENTOCOB_EMP")
                    End If

                    If rd("BAIRROFATUR_EMP").ToString <> "" Then
                        txtBairroFatur_EMP.Text = rd("BAIRROFATUR_EMP")
                    End If

                    If rd("BAIRROENTREGA_EMP").ToString <> "" Then
                        txtBairroEntrega_EMP.Text = rd("BAIRROENTREGA_EMP")
                    End If

                    If rd("BAIRROCOB_EMP").ToString <> "" Then
                        txtBairroCobranca_EMP.Text = rd("BAIRROCOB_EMP")
                    End If

                    ' The CEP, CNPJ, telephone and mobile columns go into masked boxes. The raw
                    ' column text is applied through the control's mask, and on save the Text is
                    ' read back as the control shows it.
                    If rd("CEPFATUR_EMP").ToString <> "" Then
                        mskCepFatur_EMP.Text = rd("CEPFATUR_EMP")
                    End If

                    If rd("CEPENTREGA_EMP").ToString <> "" Then
                        mskCepEntrega_EMP.Text = rd("CEPENTREGA_EMP")
                    End If


                    If rd("CEPCOB_EMP").ToString <> "" Then
                        mskCEpCobranca_EMP.Text = rd("CEPCOB_EMP")
                    End If

                    If rd("CIDADEFATUR_EMP").ToString <> "" Then
                        txtCidadeFatur_EMP.Text = rd("CIDADEFATUR_EMP")
                    End If

                    If rd("CIDADEENTREGA_EMP").ToString <> "" Then
                        txtCidadeEntrega_EMP.Text = rd("CIDADEENTREGA_EMP")
                    End If

                    If rd("CIDADECOB_EMP").ToString <> "" Then
                        txtCidadeCobranca_EMP.Text = rd("CIDADECOB_EMP")
                    End If

                    If rd("ESTADOFATUR_EMP").ToString <> "" Then
                        txtEstadoFatur_EMP.Text = rd("ESTADOFATUR_EMP")
                    End If

                    If rd("ESTADOENTREGA_EMP").ToString <> "" Then
                        txtEstadoEntrega_EMP.Text = rd("ESTADOENTREGA_EMP")
                    End If

                    If rd("ESTADOCOB_EMP").ToString <> "" Then
                        txtEstadoCobranca_EMP.Text = rd("ESTADOCOB_EMP")
                    End If

                    If rd("CNPJFATUR_EMP").ToString <> "" Then
                        mskCNPJFatur_EMP.Text = rd("CNPJFATUR_EMP")
                    End If

                    If rd("CNPJENTREGA_EMP").ToString <> "" Then
                        mskCNPJEntrega_EMP.Text = rd("CNPJENTREGA_EMP")
                    End If

                    If rd("CNPJCOB_EMP").ToString <> "" Then
                        mskCNPJCobranca_EMP.Text = rd("CNPJCOB_EMP")
                    End If

                    If rd("IEFATUR_EMP").ToString <> "" Then
                        txtIEFatur_EMP.Text = rd("IEFATUR_EMP")
                    End If

                    If rd("IEENTREGA_EMP").ToString <> "" Then
                        txtIEEntrega_EMP.Text = rd("IEENTREGA_EMP")
                    End If

                    If rd("IECOB_EMP").ToString <> "" Then
                        txtIECobranca_EMP.Text = rd("IECOB_EMP")
                    End If

                    If rd("IMFATUR_EMP").ToString <> "" Then
                        txtIMFatur_EMP.Text = rd("IMFATUR_EMP")
                    End If

                    If rd("IMENTREGA_EMP").ToString <> "" Then
                        txtIMEntrega_EMP.Text = rd("IMENTREGA_EMP")
                    End If

                    If rd("IMCOB_EMP").ToString <> "" Then
                        txtIMCobranca_EMP.Text = rd("IMCOB_EMP")
                    End If

                    If rd("CONTATOFATUR_EMP").ToString <> "" Then
                        txtContatoFatur_EMP.Text = rd("CONTATOFATUR_EMP")
                    End If

                    If rd("CONTATOENTREGA_EMP").ToString <> "" Then
                        txtContatoEntrega_EMP.Text = rd("CONTATOENTREGA_EMP")
                    End If

                    If rd("CONTATOCOB_EMP").ToString <> "" Then
                        txtContatoCobranca_EMP.Text = rd("CONTATOCOB_EMP")
                    End If

                    If rd("EMAILFATUR_EMP").ToString <> "" Then
                        txtEmailFatur_EMP.Text = rd("EMAILFATUR_EMP")
                    End If

                    If rd("EMAILENTREGA_EMP").ToString <> "" Then
                        txtEmailEntrega_EMP.Text = rd("EMAILENTREGA_EMP")
                    End If

                    If rd("EMAILCOB_EMP").ToString <> "" Then
                        txtEmailCobranca_EMP.Text = rd("EMAILCOB_EMP")
                    End If

                    If rd("TELEFONEFATUR_EMP").ToString <> "" Then
                        mskTelefoneFatur_EMP.Text = rd("TELEFONEFATUR_EMP")
                    End If

                    If rd("TELEFONEENTREGA_EMP").ToString <> "" Then
                        mskTelefoneEntrega_EMP.Text = rd("TELEFONEENTREGA_EMP")
                    End If

                    If rd("TELEFONECOB_EMP").ToString <> "" Then
                        mskTelefoneCobranca_EMP.Text = rd("TELEFONECOB_EMP")
                    End If

                    If rd("CELULARFATUR_EMP").ToString <> "" Then
                        mskCelularFatur_EMP.Text = rd("CELULARFATUR_EMP")
                    End If

                    If rd("CELULARENTREGA_EMP").ToString <> "" Then
                        mskCelularEntrega_EMP.Text = rd("CELULARENTREGA_EMP")
                    End If

                    If rd("CELULARCOB_EMP").ToString <> "" Then
                        mskCelularCobranca_EMP.Text = rd("CELULARCOB_EMP")
                    End If

                    ' Loads the contacts for this company; the text is converted implicitly to the
                    ' Long parameter.
                    CarregaGridContato(Me.txtCODIGO_EMP.Text)

                End With

            End If
            rd.Close()

        End If

    End Sub

    ''' <summary>
    ''' Contact buttons need a saved company code to attach contacts to, so they stay disabled while
    ''' Operacao is Inclusao. btnGravar_Click calls this again after saving, which enables them once
    ''' an insert has switched the mode.
    ''' </summary>
    Private Sub ArrumaTela()
        If Operacao = clsFuncoesGerais.Operacao.Inclusao Then
            Me.btnNovoContato.Enabled = False
            Me.btnAlterar.Enabled = False
            Me.btnExcluir.Enabled = False
        Else
            Me.btnNovoContato.Enabled = True
            Me.btnAlterar.Enabled = True
            Me.btnExcluir.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' The name is checked first, then corporativo, segmento, região and tier; the first missing
    ''' one gets the focus and nothing is saved.
    ''' </summary>
    Private Sub btnGravar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGravar.Click

        ' The name check compares with "", so a name made only of spaces passes. The combos are
        ' checked by their displayed Text, which stays empty after PreencheCombo until the user
        ' picks an item.
        If Me.txtNOME_EMP.Text <> "" Then

            If String.IsNullOrEmpty(Me.CboCorporativo.Text) = True Then
                MsgBox("Informe o CORPORATIVO")
                Me.CboCorporativo.Focus()

            ElseIf String.IsNullOrEmpty(Me.cboSegmento.Text) = True Then
                MsgBox("Informe o SEGMENTO")
                Me.cboSegmento.Focus()

            ElseIf String.IsNullOrEmpty(Me.CboRegiao.Text) = True Then
                MsgBox("Informe a REGIÃO")
                Me.CboRegiao.Focus()

            ElseIf String.IsNullOrEmpty(Me.cboTier.Text) = True Then
                MsgBox("Informe o TIER")
                Me.cboTier.Focus()

            Else

                ' A fresh object carries every field. All text is copied as it stands, including
                ' empty strings for optional fields.
                Dim clsEmpresa As New clsEmpresa


                With clsEmpresa
                    .NOME_EMP = Me.txtNOME_EMP.Text
                    .FANTASIA_EMP = Me.txtFantasia_EMP.Text
                    ' SelectedValue is an Object holding the code column's value; it is converted
                    ' implicitly to the property's type.
                    .CODIGO_SEG = Me.cboSegmento.SelectedValue
                    ' Taken from the module-level value in mdlConfiguracao, not from any control
                    ' on this form.
                    .CODIGO_FUNC = mdlConfiguracao.intCodigo_Func
                    .CODIGO_REG = Me.CboRegiao.SelectedValue
                    .CODIGO_TIER = Me.cboTier.SelectedValue
                    .CODIGO_CORP = Me.CboCorporativo.SelectedValue
                    .ENDERECOFATUR_EMP = Me.txtEnderecoFatur_Emp.Text
                    .ENDERECOCOB_EMP = Me.txtEnderecoCobranca_EMP.Text
                    .ENDERECOENTREGA_EMP = Me.txtEnderecoEntrega_EMP.Text
                    .NUMEROFATUR_EMP = Me.txtNumeroFatur_EMP.Text
                    .NUMEROENTREGA_EMP = Me.txtNumeroEntrega_EMP.Text
                    .NUMEROCOB_EMP = Me.txtNumeroCobranca_EMP.Text
                    .COMPLEMENTOFATUR_EMP = Me.txtComplementoFatur_EMP.Text
                    .COMPLEMENTOENTREGA_EMP = Me.txtComplementoEntrega_EMP.Text
                    .COMPLEMENTOCOB_EMP = Me.txtComplementoCobranca_EMP.Text
                    .BAIRROFATUR_EMP = Me.txtBairroFatur_EMP.Text
                    .BAIRROENTREGA_EMP = Me.txtBairroEntrega_EMP.Text
                    .BAIRROCOB_EMP = Me.txtBairroCobranca_EMP.Text
                    .CEPFATUR_EMP = Me.mskCepFatur_EMP.Text
                    .CEPENTREGA_EMP = Me.mskCepEntrega_EMP.Text
                    .CEPCOB_EMP = Me.mskCEpCobranca_EMP.Text
                    .CIDADEFATUR_EMP = Me.txtCidadeFatur_EMP.Text
                    .CIDADEENTREGA_EMP = Me.txtCidadeEntrega_EMP.Text
                    .CIDADECOB_EMP = Me.txtCidadeCobranca_EMP.Text
                    .ESTADOFATUR_EMP = Me.txtEstadoFatur_EMP.Text
                    .ESTADOENTREGA_EMP = Me.txtEstadoEntrega_EMP.Text
                    .ESTADOCOB_EMP = Me.txtEstadoCobranca_EMP.Text
                    .CNPJFATUR_EMP = Me.mskCNPJFatur_EMP.Text
                    .CNPJENTREGA_EMP = Me.mskCNPJEntrega_EMP.Text
                    .CNPJCOB_EMP = Me.mskCNPJCobranca_EMP.Text
                    .IEFATUR_EMP = Me.txtIEFatur_EMP.Text
                    .IEENTREGA_EMP = Me.txtIEEntrega_EMP.Text
                    .IECOB_EMP = Me.txtIECobranca_EMP.Text
                    .IMFATUR_EMP = Me.txtIMFatur_EMP.Text
                    .IMENTREGA_EMP = Me.txtIMEntrega_EMP.Text
                    .IMCOB_EMP = Me.txtIMCobranca_EMP.Text
                    .CONTATOFATUR_EMP = Me.txtContatoFatur_EMP.Text
                    .CONTATOENTREGA_EMP = Me.txtContatoEntrega_EMP.Text
                    .CONTATOCOB_EMP = Me.txtContatoCobranca_EMP.Text
                    .EMAILFATUR_EMP = Me.txtEmailFatur_EMP.Text
                    .EMAILENTREGA_EMP = Me.txtEmailEntrega_EMP.Text
                    .EMAILCOB_EMP = Me.txtEmailCobranca_EMP.Text
                    .TELEFONEFATUR_EMP = Me.mskTelefoneFatur_EMP.Text
                    .TELEFONEENTREGA_EMP = Me.mskTelefoneEntrega_EMP.Text
                    .TELEFONECOB_EMP = Me.mskTelefoneCobranca_EMP.Text
                    .CELULARFATUR_EMP = Me.mskCelularFatur_EMP.Text
                    .CELULARENTREGA_EMP = Me.mskCelularEntrega_EMP.Text
                    .CELULARCOB_EMP = Me.mskCelularCobranca_EMP.Text


                    ' Insert path: the key comes from clsFuncoesGerais.GetCodigo before the
                    ' insert. Switching to Alteracao and showing the code means a second click on
                    ' Gravar updates the same record instead of inserting it again.
                    If Operacao = clsFuncoesGerais.Operacao.Inclusao Then
                        .CODIGO_EMP = clsFuncoesGerais.GetCodigo()
                        .InsertEmpresa()
                        Operacao = clsFuncoesGerais.Operacao.Alteracao
                        txtCODIGO_EMP.Text = .CODIGO_EMP
                        Call MessageBox.Show("Registro gravado com sucesso!", "Aviso", MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1, MessageBoxOptions.DefaultDesktopOnly)
                    Else
                        ' Update path: the key is parsed from the text box with CLng, so that box
                        ' must hold a number. UpdateEmpresa also receives the text itself.
                        .CODIGO_EMP = CLng(txtCODIGO_EMP.Text)
                        .UpdateEmpresa(txtCODIGO_EMP.Text)
                        Call MessageBox.Show("Registro alterado com sucesso!", "Aviso", MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1, MessageBoxOptions.DefaultDesktopOnly)
                    End If

                    ' Re-evaluates the buttons so that, after a first insert, contacts can be
                    ' added.
                    Me.ArrumaTela()

                End With

            End If

        Else
            ' Reached only when the name is empty; none of the combo checks run in that case.
            Call MessageBox.Show("Defina o nome da Empresa", "Aviso", MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1, MessageBoxOptions.DefaultDesktopOnly)
            Me.txtNOME_EMP.Focus()

        End If
    End Sub

    ''' <summary>
    ''' Binds the first table of the contact query to the grid and hides column 0, which holds the
    ''' contact code that btnExcluir_Click and btnAlterar_Click read from the current row. Columns 1
    ''' to 5 are renamed by position, so the query must return at least six columns in that order.
    ''' The grid keeps its reference to the bound table after the DataSet is disposed.
    ''' </summary>
    Public Sub CarregaGridContato(ByVal lngCodigo As Long)
        Dim clsContato As New clsContato
        Dim ds As New DataSet

        ds = clsContato.SelectContatoForGrid(lngCodigo)

        With gvContato
            .DataSource = ds.Tables(0)
            .Columns(0).Visible = False
            .Columns(1).HeaderText = "Contato"
            .Columns(2).HeaderText = "Departamento"
            .Columns(3).HeaderText = "Cargo"
            .Columns(4).HeaderText = "Telefone"
            .Columns(5).HeaderText = "Email"
        End With

        ds.Dispose()

    End Sub
#End Region

    ''' <summary>
    ''' Shows the hidden corporate grid with the same list as the combo. Double-clicking a row fills
    ''' the combo and hides the grid again.
    ''' </summary>
    Private Sub btnLocalizaCorporativo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLocalizaCorporativo.Click
        Dim clsCorporativo As New clsCorporativo
        With Me.gdCorporativo
            .Visible = True
            .DataSource = clsCorporativo.SelectCorporativoforCombo.Tables(0)
            .Columns(0).Visible = False
            .Columns(1).HeaderText = "Corporativo"
        End With
    End Sub

    ''' <summary>
    ''' Opens the contact form in insert mode with this company's name and code. ShowDialog blocks,
    ''' so the grid refresh below runs only after the dialog closes and picks up any contact it
    ''' saved.
    ''' </summary>
    Private Sub btnNovoContato_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNovoContato.Click
        Dim frmContato As New frmCadastroContato
        With frmContato
            .txtNome_Emp.Text = Me.txtNOME_EMP.Text
            .txtCODIGO_EMP.Text = Me.txtCODIGO_EMP.Text
            .Operacao = clsFuncoesGerais.Operacao.Inclusao
            .ShowDialog()
        End With
        Me.CarregaGridContato(Me.txtCODIGO_EMP.Text)
    End Sub

    ''' <summary>
    ''' Deletes the contact in the current row, identified by the hidden column 0, without asking
    ''' for confirmation, then reloads the grid. The RowCount check keeps an empty grid from
    ''' reaching CurrentRow.
    ''' </summary>
    Private Sub btnExcluir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExcluir.Click
        If Me.gvContato.RowCount >= 1 Then
            Dim lngCodigo As Long

            lngCodigo = CLng(Me.gvContato.CurrentRow.Cells(0).Value)
            Dim clsContato As New clsContato
            clsContato.DeleteCONTATO(lngCodigo)
            Call MessageBox.Show("Regitro excluído", "Aviso", MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1, MessageBoxOptions.DefaultDesktopOnly)
            Me.CarregaGridContato(Me.txtCODIGO_EMP.Text)
        End If
    End Sub

    ''' <summary>
    ''' Opens the selected contact for editing as a non-modal MDI child. Because Show does not
    ''' block, this grid is not reloaded after edits made there; it updates only on the next
    ''' CarregaGridContato call.
    ''' </summary>
    Private Sub btnAlterar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAlterar.Click
        If Me.gvContato.RowCount >= 1 Then
            Dim lngCodigo As Long
            lngCodigo = CLng(Me.gvContato.CurrentRow.Cells(0).Value)
            Dim frmContato As New frmCadastroContato
            With frmContato
                .Codigo = lngCodigo
                .Operacao = clsFuncoesGerais.Operacao.Alteracao
                .txtNome_Emp.Text = Me.txtNOME_EMP.Text
                .txtCODIGO_EMP.Text = Me.txtCODIGO_EMP.Text
                .txtCODIGO_CONT.Text = .Codigo
                .MdiParent = Me.MdiParent
                .Show()
            End With
        End If
    End Sub

    ''' <summary>
    ''' Setting Text on the bound combo selects the item whose display name matches column 1. That
    ''' selection supplies the SelectedValue saved by btnGravar_Click.
    ''' </summary>
    Private Sub gdCorporativo_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles gdCorporativo.CellDoubleClick
        Me.CboCorporativo.Text = Me.gdCorporativo.CurrentRow.Cells(1).Value
        Me.gdCorporativo.Visible = False
    End Sub


    ''' <summary>
    ''' Passes only the billing address to the map form. The street line joins address and number,
    ''' e.g. "Rua A" and "100" give "Rua A, 100", or "Rua A, " when the number is empty. The form is
    ''' made an MDI child of this form's parent after it is shown.
    ''' </summary>
    Private Sub btnMapa_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMapa.Click
        Dim Frm As New frmGoogleMaps

        With Frm
            .txtCidade.Text = txtCidadeFatur_EMP.Text
            .txtEstado.Text = txtEstadoFatur_EMP.Text
            .txtRua.Text = txtEnderecoFatur_Emp.Text & ", " & txtNumeroFatur_EMP.Text
            .txtCEp.Text = mskCepFatur_EMP.Text

            .Show()
            .MdiParent = Me.MdiParent
        End With


    End Sub
End Class
