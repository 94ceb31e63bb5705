' Edits one contact record, either as a new entry or as a change to an existing one, chosen by
' Operacao. The caller sets Operacao and Codigo before the form loads. In edit mode, the load step
' fills the fields from clsContato.SelectCONTATO. Saving copies the fields into a clsContato, then
' inserts or updates and closes the form.
Option Explicit On
Imports System.Data.SqlClient

Public Class frmCadastroContato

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
    ''' Key of the contact being edited. It is used only when saving in a mode other than Inclusao,
    ''' because an insert takes a fresh key instead.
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


    Private Sub frmCadastroContato_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Only edit mode preloads data, so a new contact starts with blank fields.
        If Operacao = clsFuncoesGerais.Operacao.Alteracao Then
            Dim Cont As New clsContato
            Dim dr As SqlDataReader

            dr = Cont.SelectCONTATO(Codigo)

            ' With no row for Codigo, the fields stay blank.
            If dr.Read = True Then

                txtNome_cont.Text = dr.Item("NOME_CONT")
                txtDepartamento_Cont.Text = dr.Item("DEPARTAMENTO_CONT")
                txtCargo_cont.Text = dr.Item("CARGO_CONT")
                txtEmail_Cont.Text = dr.Item("EMAIL_CONT")
                mskTelefone_CONT.Text = dr.Item("TELEFONE_CONT")
                mskTelefax_Cont.Text = dr.Item("TELEFAX_CONT")
                mskCelular_CONT.Text = dr.Item("CELULAR_CONT")
            End If
            ' The reader is closed whether or not a row was found.
            dr.Close()

        End If
    End Sub

    Private Sub btnGravar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGravar.Click

        ' A blank name saves nothing and shows no message, and the form stays open.
        If Not txtNome_cont.Text = "" Then

            Dim oContato As New clsContato
            With oContato
                .CODIGO_EMP = txtCODIGO_EMP.Text
                .NOME_CONT = txtNome_cont.Text
                .DEPARTAMENTO_CONT = txtDepartamento_Cont.Text
                .CARGO_CONT = txtCargo_cont.Text
                .EMAIL_CONT = txtEmail_Cont.Text
                .TELEFONE_CONT = mskTelefone_CONT.Text
                .TELEFAX_CONT = mskTelefax_Cont.Text
                .CELULAR_CONT = mskCelular_CONT.Text

                ' Any mode other than Inclusao goes to the update branch, keyed by Codigo.
                If Operacao = clsFuncoesGerais.Operacao.Inclusao Then
                    ' Each insert gets its key from clsFuncoesGerais.GetCodigo, not from the form.
                    .CODIGO_CONT = clsFuncoesGerais.GetCodigo()
                    .InsertCONTATO()
                    MessageBox.Show("Registro gravado com sucesso!", "Aviso")
                Else

                    .CODIGO_CONT = Codigo
                    .UpdateCONTATO(Codigo)
                    MessageBox.Show("Registro alterado com sucesso!", "Aviso")
                End If

            End With

            Me.Close()
            Me.Dispose()
            oContato = Nothing
        End If

    End Sub

    ''' <summary>
    ''' Closes without saving any edits.
    ''' </summary>
    Private Sub btnSair_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSair.Click
        Me.Close()
    End Sub
End Class
