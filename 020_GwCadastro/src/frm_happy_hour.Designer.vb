<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class frm_happy_hour
    Inherits DevExpress.XtraEditors.XtraForm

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

    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.grdControlHappy = New DevExpress.XtraGrid.GridControl()
        Me.grdViewHappy = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.txtTitulo = New DevExpress.XtraEditors.TextEdit()
        Me.cboTipoDesconto = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.txtDesconto = New DevExpress.XtraEditors.TextEdit()
        Me.chkBalcao = New DevExpress.XtraEditors.CheckEdit()
        Me.chkMesa = New DevExpress.XtraEditors.CheckEdit()
        Me.chkCartao = New DevExpress.XtraEditors.CheckEdit()
        Me.chkDelivery = New DevExpress.XtraEditors.CheckEdit()
        Me.btnNovo = New DevExpress.XtraEditors.SimpleButton()
        Me.btnGravar = New DevExpress.XtraEditors.SimpleButton()
        Me.btnExcluir = New DevExpress.XtraEditors.SimpleButton()
        Me.btnFechar = New DevExpress.XtraEditors.SimpleButton()
        Me.SuspendLayout()
        '
        'grdControlHappy
        '
        Me.grdControlHappy.Location = New System.Drawing.Point(12, 12)
        Me.grdControlHappy.MainView = Me.grdViewHappy
        Me.grdControlHappy.Name = "grdControlHappy"
        Me.grdControlHappy.Size = New System.Drawing.Size(250, 380)
        Me.grdControlHappy.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdViewHappy})
        Me.grdViewHappy.GridControl = Me.grdControlHappy
        Me.grdViewHappy.Name = "grdViewHappy"
        Me.grdViewHappy.OptionsBehavior.Editable = False
        '
        'txtTitulo, cboTipoDesconto, txtDesconto
        '
        Me.txtTitulo.Location = New System.Drawing.Point(280, 12)
        Me.txtTitulo.Name = "txtTitulo"
        Me.txtTitulo.Size = New System.Drawing.Size(300, 20)
        Me.cboTipoDesconto.Location = New System.Drawing.Point(280, 40)
        Me.cboTipoDesconto.Name = "cboTipoDesconto"
        Me.cboTipoDesconto.Properties.Items.AddRange(New Object() {"%", "R$"})
        Me.cboTipoDesconto.Size = New System.Drawing.Size(80, 20)
        Me.txtDesconto.Location = New System.Drawing.Point(370, 40)
        Me.txtDesconto.Name = "txtDesconto"
        Me.txtDesconto.Size = New System.Drawing.Size(100, 20)
        '
        'canais de venda
        '
        Me.chkBalcao.Location = New System.Drawing.Point(280, 300)
        Me.chkBalcao.Name = "chkBalcao"
        Me.chkBalcao.Properties.Caption = "Balcão"
        Me.chkMesa.Location = New System.Drawing.Point(360, 300)
        Me.chkMesa.Name = "chkMesa"
        Me.chkMesa.Properties.Caption = "Mesa"
        Me.chkCartao.Location = New System.Drawing.Point(440, 300)
        Me.chkCartao.Name = "chkCartao"
        Me.chkCartao.Properties.Caption = "Cartão"
        Me.chkDelivery.Location = New System.Drawing.Point(520, 300)
        Me.chkDelivery.Name = "chkDelivery"
        Me.chkDelivery.Properties.Caption = "Delivery"
        '
        'botões
        '
        Me.btnNovo.Location = New System.Drawing.Point(280, 360)
        Me.btnNovo.Name = "btnNovo"
        Me.btnNovo.Text = "Novo"
        Me.btnGravar.Location = New System.Drawing.Point(360, 360)
        Me.btnGravar.Name = "btnGravar"
        Me.btnGravar.Text = "Gravar"
        Me.btnExcluir.Location = New System.Drawing.Point(440, 360)
        Me.btnExcluir.Name = "btnExcluir"
        Me.btnExcluir.Text = "Excluir"
        Me.btnFechar.Location = New System.Drawing.Point(520, 360)
        Me.btnFechar.Name = "btnFechar"
        Me.btnFechar.Text = "Fechar"
        '
        'frm_happy_hour
        '
        Me.ClientSize = New System.Drawing.Size(620, 404)
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.grdControlHappy, Me.txtTitulo, Me.cboTipoDesconto, Me.txtDesconto,
                             Me.chkBalcao, Me.chkMesa, Me.chkCartao, Me.chkDelivery, Me.btnNovo, Me.btnGravar, Me.btnExcluir, Me.btnFechar})
        Me.Name = "frm_happy_hour"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Happy Hour"
        Me.ResumeLayout(False)
    End Sub

    Friend WithEvents grdControlHappy As DevExpress.XtraGrid.GridControl
    Friend WithEvents grdViewHappy As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents txtTitulo As DevExpress.XtraEditors.TextEdit
    Friend WithEvents cboTipoDesconto As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents txtDesconto As DevExpress.XtraEditors.TextEdit
    Friend WithEvents chkBalcao As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkMesa As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkCartao As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkDelivery As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents btnNovo As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnGravar As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnExcluir As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnFechar As DevExpress.XtraEditors.SimpleButton
End Class
