<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class frm_desconto_acrescimo
    Inherits DevExpress.XtraEditors.XtraForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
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

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.lblTituloSubTotal = New DevExpress.XtraEditors.LabelControl()
        Me.lblSubTotal = New DevExpress.XtraEditors.LabelControl()
        Me.lblTituloDesconto = New DevExpress.XtraEditors.LabelControl()
        Me.lblDesconto = New DevExpress.XtraEditors.LabelControl()
        Me.lblTituloTotal = New DevExpress.XtraEditors.LabelControl()
        Me.lblTotal = New DevExpress.XtraEditors.LabelControl()
        Me.lblTituloValor = New DevExpress.XtraEditors.LabelControl()
        Me.txtValorDesconto = New DevExpress.XtraEditors.TextEdit()
        Me.chkValorReais = New DevExpress.XtraEditors.CheckEdit()
        Me.lblTituloMotivo = New DevExpress.XtraEditors.LabelControl()
        Me.txtMotivo = New DevExpress.XtraEditors.TextEdit()
        Me.pnlTeclado = New System.Windows.Forms.Panel()
        Me.btnConfirmar = New DevExpress.XtraEditors.SimpleButton()
        Me.btnCancelar = New DevExpress.XtraEditors.SimpleButton()
        Me.SuspendLayout()
        '
        'lblTituloSubTotal
        '
        Me.lblTituloSubTotal.Location = New System.Drawing.Point(12, 12)
        Me.lblTituloSubTotal.Name = "lblTituloSubTotal"
        Me.lblTituloSubTotal.Size = New System.Drawing.Size(100, 20)
        Me.lblTituloSubTotal.Text = "SubTotal"
        '
        'lblSubTotal
        '
        Me.lblSubTotal.Location = New System.Drawing.Point(120, 12)
        Me.lblSubTotal.Name = "lblSubTotal"
        Me.lblSubTotal.Size = New System.Drawing.Size(120, 20)
        Me.lblSubTotal.Text = "0,00"
        '
        'lblTituloDesconto
        '
        Me.lblTituloDesconto.Location = New System.Drawing.Point(12, 38)
        Me.lblTituloDesconto.Name = "lblTituloDesconto"
        Me.lblTituloDesconto.Size = New System.Drawing.Size(100, 20)
        Me.lblTituloDesconto.Text = "Desconto"
        '
        'lblDesconto
        '
        Me.lblDesconto.Location = New System.Drawing.Point(120, 38)
        Me.lblDesconto.Name = "lblDesconto"
        Me.lblDesconto.Size = New System.Drawing.Size(120, 20)
        Me.lblDesconto.Text = "0,00"
        '
        'lblTituloTotal
        '
        Me.lblTituloTotal.Location = New System.Drawing.Point(12, 64)
        Me.lblTituloTotal.Name = "lblTituloTotal"
        Me.lblTituloTotal.Size = New System.Drawing.Size(100, 20)
        Me.lblTituloTotal.Text = "Total"
        '
        'lblTotal
        '
        Me.lblTotal.Location = New System.Drawing.Point(120, 64)
        Me.lblTotal.Name = "lblTotal"
        Me.lblTotal.Size = New System.Drawing.Size(120, 20)
        Me.lblTotal.Text = "0,00"
        '
        'lblTituloValor
        '
        Me.lblTituloValor.Location = New System.Drawing.Point(12, 96)
        Me.lblTituloValor.Name = "lblTituloValor"
        Me.lblTituloValor.Size = New System.Drawing.Size(100, 20)
        Me.lblTituloValor.Text = "Desconto (%)"
        '
        'txtValorDesconto
        '
        Me.txtValorDesconto.Location = New System.Drawing.Point(120, 94)
        Me.txtValorDesconto.Name = "txtValorDesconto"
        Me.txtValorDesconto.Size = New System.Drawing.Size(120, 24)
        Me.txtValorDesconto.TabIndex = 0
        '
        'chkValorReais
        '
        Me.chkValorReais.Location = New System.Drawing.Point(120, 122)
        Me.chkValorReais.Name = "chkValorReais"
        Me.chkValorReais.Size = New System.Drawing.Size(120, 20)
        Me.chkValorReais.TabIndex = 1
        Me.chkValorReais.Text = "Valor em R$"
        '
        'lblTituloMotivo
        '
        Me.lblTituloMotivo.Location = New System.Drawing.Point(12, 150)
        Me.lblTituloMotivo.Name = "lblTituloMotivo"
        Me.lblTituloMotivo.Size = New System.Drawing.Size(100, 20)
        Me.lblTituloMotivo.Text = "Motivo"
        '
        'txtMotivo
        '
        Me.txtMotivo.Location = New System.Drawing.Point(120, 148)
        Me.txtMotivo.Name = "txtMotivo"
        Me.txtMotivo.Size = New System.Drawing.Size(120, 24)
        Me.txtMotivo.TabIndex = 2
        '
        'pnlTeclado
        '
        Me.pnlTeclado.Location = New System.Drawing.Point(250, 12)
        Me.pnlTeclado.Name = "pnlTeclado"
        Me.pnlTeclado.Size = New System.Drawing.Size(165, 199)
        '
        'btnConfirmar
        '
        Me.btnConfirmar.Location = New System.Drawing.Point(12, 186)
        Me.btnConfirmar.Name = "btnConfirmar"
        Me.btnConfirmar.Size = New System.Drawing.Size(110, 32)
        Me.btnConfirmar.TabIndex = 3
        Me.btnConfirmar.Text = "Confirmar"
        '
        'btnCancelar
        '
        Me.btnCancelar.Location = New System.Drawing.Point(130, 186)
        Me.btnCancelar.Name = "btnCancelar"
        Me.btnCancelar.Size = New System.Drawing.Size(110, 32)
        Me.btnCancelar.TabIndex = 4
        Me.btnCancelar.Text = "Cancelar"
        '
        'frm_desconto_acrescimo
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(427, 230)
        Me.Controls.Add(Me.lblTituloSubTotal)
        Me.Controls.Add(Me.lblSubTotal)
        Me.Controls.Add(Me.lblTituloDesconto)
        Me.Controls.Add(Me.lblDesconto)
        Me.Controls.Add(Me.lblTituloTotal)
        Me.Controls.Add(Me.lblTotal)
        Me.Controls.Add(Me.lblTituloValor)
        Me.Controls.Add(Me.txtValorDesconto)
        Me.Controls.Add(Me.chkValorReais)
        Me.Controls.Add(Me.lblTituloMotivo)
        Me.Controls.Add(Me.txtMotivo)
        Me.Controls.Add(Me.pnlTeclado)
        Me.Controls.Add(Me.btnConfirmar)
        Me.Controls.Add(Me.btnCancelar)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Name = "frm_desconto_acrescimo"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Desconto"
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents lblTituloSubTotal As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblSubTotal As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblTituloDesconto As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblDesconto As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblTituloTotal As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblTotal As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblTituloValor As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtValorDesconto As DevExpress.XtraEditors.TextEdit
    Friend WithEvents chkValorReais As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents lblTituloMotivo As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtMotivo As DevExpress.XtraEditors.TextEdit
    Friend WithEvents pnlTeclado As System.Windows.Forms.Panel
    Friend WithEvents btnConfirmar As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnCancelar As DevExpress.XtraEditors.SimpleButton
End Class
