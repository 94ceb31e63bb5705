<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmGoogleMaps
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.txtRua = New System.Windows.Forms.TextBox()
        Me.txtCidade = New System.Windows.Forms.TextBox()
        Me.txtEstado = New System.Windows.Forms.TextBox()
        Me.txtCEp = New System.Windows.Forms.TextBox()
        Me.wbMapa = New System.Windows.Forms.WebBrowser()
        Me.SuspendLayout()
        '
        'txtRua
        '
        Me.txtRua.Location = New System.Drawing.Point(12, 12)
        Me.txtRua.Name = "txtRua"
        Me.txtRua.ReadOnly = True
        Me.txtRua.Size = New System.Drawing.Size(300, 23)
        Me.txtRua.TabIndex = 0
        '
        'txtCidade
        '
        Me.txtCidade.Location = New System.Drawing.Point(318, 12)
        Me.txtCidade.Name = "txtCidade"
        Me.txtCidade.ReadOnly = True
        Me.txtCidade.Size = New System.Drawing.Size(180, 23)
        Me.txtCidade.TabIndex = 1
        '
        'txtEstado
        '
        Me.txtEstado.Location = New System.Drawing.Point(504, 12)
        Me.txtEstado.Name = "txtEstado"
        Me.txtEstado.ReadOnly = True
        Me.txtEstado.Size = New System.Drawing.Size(40, 23)
        Me.txtEstado.TabIndex = 2
        '
        'txtCEp
        '
        Me.txtCEp.Location = New System.Drawing.Point(550, 12)
        Me.txtCEp.Name = "txtCEp"
        Me.txtCEp.ReadOnly = True
        Me.txtCEp.Size = New System.Drawing.Size(90, 23)
        Me.txtCEp.TabIndex = 3
        '
        'wbMapa
        '
        Me.wbMapa.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.wbMapa.Location = New System.Drawing.Point(12, 44)
        Me.wbMapa.Name = "wbMapa"
        Me.wbMapa.Size = New System.Drawing.Size(628, 400)
        Me.wbMapa.TabIndex = 4
        '
        'frmGoogleMaps
        '
        Me.ClientSize = New System.Drawing.Size(652, 456)
        Me.Controls.Add(Me.txtRua)
        Me.Controls.Add(Me.txtCidade)
        Me.Controls.Add(Me.txtEstado)
        Me.Controls.Add(Me.txtCEp)
        Me.Controls.Add(Me.wbMapa)
        Me.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Name = "frmGoogleMaps"
        Me.Text = "Mapa"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents txtRua As System.Windows.Forms.TextBox
    Friend WithEvents txtCidade As System.Windows.Forms.TextBox
    Friend WithEvents txtEstado As System.Windows.Forms.TextBox
    Friend WithEvents txtCEp As System.Windows.Forms.TextBox
    Friend WithEvents wbMapa As System.Windows.Forms.WebBrowser
End Class
