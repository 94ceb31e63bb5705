' A Windows Forms screen for entering a new employee or editing an existing one. The caller sets
' Operacao and, for an edit, Codigo before the form loads. Load then fills the controls from the
' reader returned by clsFuncionario.SelectFuncionariobyCode. The CPF box inserts separators as
' digits are typed and, on leaving, checks a complete entry with valida_CNPJ_CPF. Gravar copies
' every control into a clsFuncionario, then inserts or updates according to Operacao, closes the
' form and calls Carregagrid on frmConsultaFuncionario.
Imports System.Windows.Forms

Public Class frmCadastroFuncionario
    Inherits CALDAVIO.frmCadastro
    ''' <summary>
    ''' Mode chosen by the caller. Load and Gravar compare it with Alteracao and Inclusao, and any
    ''' other value makes Load fill nothing and Gravar save nothing.
    ''' </summary>
    Private _Operacao As clsFuncoesGerais.Operacao
    ''' <summary>
    ''' Key of the record being edited. It is read only when Operacao is Alteracao, where it is
    ''' shown in txtCodigo_FUNC and passed as the update key.
    ''' </summary>
    Private _Codigo As Long


    Public Property Operacao() As clsFuncoesGerais.Operacao
        Get
            Return _Operacao
        End Get
        Set(ByVal value As clsFuncoesGerais.Operacao)
            _Operacao = value
        End Set
    End Property

    Public Property Codigo() As Long
        Get
            Return _Codigo
        End Get
        Set(ByVal value As Long)
            _Codigo = value
        End Set
    End Property


    Private Sub btnSair_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSair.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Appends the next separator when the text reaches a boundary length: 3 digits get ".", 7
    ''' ("123.456") get ".", and 11 ("123.456.789") get "-". KeyPress calls this before the typed
    ''' digit is inserted, so the digit lands after the separator and the entry builds up as
    ''' 999.999.999-99. Text and SelectionStart are resolved late bound because the parameter is
    ''' Object.
    ''' </summary>
    Private Sub formatacpf(ByVal txtTexto As Object)
        Try
            'conteudo atual do campo = 3 posicoes
            If Len(txtTexto.Text) = 3 Then
                txtTexto.Text = txtTexto.Text & "."
                txtTexto.SelectionStart = Len(txtTexto.Text) + 1
                'conteudo atual do campo = 7 posicoes
            ElseIf Len(txtTexto.Text) = 7 Then
                txtTexto.Text = txtTexto.Text & "."
                txtTexto.SelectionStart = Len(txtTexto.Text) + 1
                'conteudo atual do campo = 11 posicoes
            ElseIf Len(txtTexto.Text) = 11 Then
                txtTexto.Text = txtTexto.Text & "-"
                txtTexto.SelectionStart = Len(txtTexto.Text) + 1
            End If
        Catch Ex As Exception
            MsgBox("Descrição do Erro : " & Err.Description & vbCrLf & "Erro Nr." & Err.Number)
        End Try

    End Sub

    Private Sub txtCPF_FUNC_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtCPF_FUNC.KeyPress
        Try
            ' A digit is accepted only while the text is shorter than MaxLength. The caret moves
            ' to the end first, so the separator and the digit are appended instead of replacing a
            ' selection. Other keys are swallowed unless their code is 8 or 46.
            If IsNumeric(e.KeyChar) = True AndAlso txtCPF_FUNC.TextLength < txtCPF_FUNC.MaxLength Then
                'Limpa a seleção.
                txtCPF_FUNC.SelectionStart = txtCPF_FUNC.TextLength
                formatacpf(txtCPF_FUNC)
            ElseIf Char.IsNumber(e.KeyChar) = False And Convert.ToInt32(e.KeyChar) <> 8 And Convert.ToInt32(e.KeyChar) <> 46 Then
                e.Handled = True
            End If
        Catch Ex As Exception
            MsgBox("Descrição do Erro : " & Err.Description & vbCrLf & "Erro Nr." & Err.Number)
        End Try
    End Sub

    Private Sub txtCPF_FUNC_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtCPF_FUNC.Validating
        Try
            ' Only a full 14-character entry is checked. picCPFValido and picCPFInvalido sit at the
            ' same spot and only one is shown.
            If txtCPF_FUNC.Text <> String.Empty AndAlso txtCPF_FUNC.Text.Length = txtCPF_FUNC.MaxLength Then
                Dim CPF As New valida_CNPJ_CPF
                CPF.cpf = txtCPF_FUNC.Text
                If CPF.isCpfValido Then
                    picCPFValido.Visible = True
                    picCPFInvalido.Visible = False
                Else
                    picCPFValido.Visible = False
                    picCPFInvalido.Visible = True
                End If
            Else
                ' Shown for an empty or partial entry. e.Cancel stays False, so focus is still
                ' allowed to leave, and an empty box sends focus on to txtDOC1_FUNC.
                MsgBox("Informe um valor válido para CPF." & "(" & "Formato: 999.999.999-99" & ")", MsgBoxStyle.Critical)
                e.Cancel = False
                If txtCPF_FUNC.Text = "" Then
                    txtDOC1_FUNC.Focus()
                End If
            End If
        Catch Ex As Exception
            MsgBox("Descrição do Erro : " & Err.Description & vbCrLf & "Erro Nr." & Err.Number)
        End Try
    End Sub

    Private Sub frmCadastroFuncionario_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.AcceptButton = btnGravar
        Dim dr As SqlClient.SqlDataReader = Nothing
        Try
            ' Only an edit reads the database, so an insert starts with blank controls.
            If _Operacao = clsFuncoesGerais.Operacao.Alteracao Then
                txtCodigo_FUNC.Text = _Codigo
                Dim objFuncionario As New clsFuncionario
                dr = objFuncionario.SelectFuncionariobyCode(_Codigo)

                ' If no row matches the code, every control except the code box stays blank.
                If dr.Read = True Then
                    ' The other columns append "" so that a DBNull becomes an empty string.
                    ' NOME_FUNC is assigned without it.
                    txtNOME_FUNC.Text = dr("NOME_FUNC")
                    txtENDERECO_FUNC.Text = dr("ENDERECO_FUNC") & ""
                    txtNUMERO_FUNC.Text = dr("NUMERO_FUNC") & ""
                    txtCOMPLEMENTO_FUNC.Text = dr("COMPLEMENTO_FUNC") & ""
                    txtBAIRRO_FUNC.Text = dr("BAIRRO_FUNC") & ""
                    mskCEP_FUNC.Text = dr("CEP_FUNC") & ""
                    txtCIDADE_FUNC.Text = dr("CIDADE_FUNC") & ""
                    txtESTADO_FUNC.Text = dr("ESTADO_FUNC") & ""
                    txtRG_FUNC.Text = dr("RG_FUNC") & ""
                    ' A stored CPF is assigned directly and does not pass through the KeyPress
                    ' formatting.
                    txtCPF_FUNC.Text = dr("CPF_FUNC") & ""
                    txtDOC1_FUNC.Text = dr("DOC1_FUNC") & ""
                    txtDOC2_FUNC.Text = dr("DOC2_FUNC") & ""
                    ' Phone boxes are filled only when the column is non-empty, so an empty or NULL
                    ' value leaves the mask blank.
                    If dr("TELEFONE_FUNC") & "" <> "" Then
                        mskTELEFONE_FUNC.Text = dr("TELEFONE_FUNC")
                    End If
                    If dr("TELEFAX_FUNC") & "" <> "" Then
                        mskTELEFAX_FUNC.Text = dr("TELEFAX_FUNC")
                    End If
                    If dr("CELULAR_FUNC") & "" <> "" Then
                        mskCELULAR_FUNC.Text = dr("CELULAR_FUNC")
                    End If
                    txtEMAIL_FUNC.Text = dr("EMAIL_FUNC") & ""
                End If
            End If
        Catch ex As Exception
            MsgBox("Descrição do Erro : " & Err.Description & vbCrLf & "Erro Nr." & Err.Number)
        Finally
            ' Closing the reader also closes its connection.
            If dr IsNot Nothing Then dr.Close()
        End Try
    End Sub

    Private Sub btnGravar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGravar.Click
        ' The name is the only required field. ErrError marks the box, and the marker is cleared
        ' by setting an empty message.
        If txtNOME_FUNC.Text.Equals(String.Empty) Then
            ErrError.SetError(txtNOME_FUNC, "Digite o nome do Funionario")
            txtNOME_FUNC.Focus()
        Else
            ErrError.SetError(txtNOME_FUNC, "")
            Dim objFuncionario As New clsFuncionario
            With objFuncionario
                ' A fresh code from GetCodigo is set on every save. In the edit branch it is
                ' overwritten with _Codigo before the update.
                .CODIGO_FUNC = clsFuncoesGerais.GetCodigo()
                .NOME_FUNC = txtNOME_FUNC.Text
                .ENDERECO_FUNC = txtENDERECO_FUNC.Text & ""
                .NUMERO_FUNC = txtNUMERO_FUNC.Text & ""
                .COMPLEMENTO_FUNC = txtCOMPLEMENTO_FUNC.Text & ""
                .BAIRRO_FUNC = txtBAIRRO_FUNC.Text & ""
                .CEP_FUNC = mskCEP_FUNC.Text & ""
                .CIDADE_FUNC = txtCIDADE_FUNC.Text & ""
                .ESTADO_FUNC = txtESTADO_FUNC.Text & ""
                .RG_FUNC = txtRG_FUNC.Text & ""
                .CPF_FUNC = txtCPF_FUNC.Text & ""
                .DOC1_FUNC = txtDOC1_FUNC.Text & ""
                .DOC2_FUNC = txtDOC2_FUNC.Text & ""
                .TELEFONE_FUNC = mskTELEFONE_FUNC.Text & ""
                .TELEFAX_FUNC = mskTELEFAX_FUNC.Text & ""
                .CELULAR_FUNC = mskCELULAR_FUNC.Text & ""
                .EMAIL_FUNC = txtEMAIL_FUNC.Text & ""
            End With

            ' On any exception, a generic message is shown and the form stays open with its data
            ' intact, so the user can correct it and retry.
            If _Operacao = clsFuncoesGerais.Operacao.Inclusao Then
                Try
                    objFuncionario.InsertFUNCIONARIO()
                    MessageBox.Show("Registro gravado com sucesso!", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Me.Close()
                    ' This runs after Close so that the list form reloads and shows the saved
                    ' record.
                    frmConsultaFuncionario.Carregagrid()
                Catch ex As Exception
                    MessageBox.Show("Erro no registro de Funcionário, verifique os dados", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
                End Try
            ElseIf _Operacao = clsFuncoesGerais.Operacao.Alteracao Then
                Try
                    ' The object's code is set to the key being edited, and the same key is also
                    ' passed to UpdateFUNCIONARIO.
                    objFuncionario.CODIGO_FUNC = _Codigo
                    objFuncionario.UpdateFUNCIONARIO(_Codigo)
                    MessageBox.Show("Registro alterado com sucesso!", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Me.Close()
                    frmConsultaFuncionario.Carregagrid()
                Catch ex As Exception
                    MessageBox.Show("Erro na alteração do registro de Funcionário, verifique os dados", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
                End Try
            End If
        End If
    End Sub

End Class
