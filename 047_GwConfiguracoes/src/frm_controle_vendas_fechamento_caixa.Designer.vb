<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_controle_vendas_fechamento_caixa
    Inherits System.Windows.Forms.Form

    'Descartar substituições de formulário para limpar a lista de componentes.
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

    'Exigido pelo Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'OBSERVAÇÃO: o procedimento a seguir é exigido pelo Windows Form Designer
    'Pode ser modificado usando o Windows Form Designer.  
    'Não o modifique usando o editor de códigos.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_controle_vendas_fechamento_caixa))
        Me.LayoutControl1 = New DevExpress.XtraLayout.LayoutControl()
        Me.grdControlFechamentos = New DevExpress.XtraGrid.GridControl()
        Me.grdViewFechamentos = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.grdControlSms = New DevExpress.XtraGrid.GridControl()
        Me.grdViewSms = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.chkPreviaMovimento = New DevExpress.XtraEditors.CheckEdit()
        Me.chkFechamento = New DevExpress.XtraEditors.CheckEdit()
        Me.txtNome = New DevExpress.XtraEditors.TextEdit()
        Me.txtCelular = New DevExpress.XtraEditors.TextEdit()
        Me.txtDdd = New DevExpress.XtraEditors.TextEdit()
        Me.chkNaoImpFitaFechamento = New DevExpress.XtraEditors.CheckEdit()
        Me.chkImpCuponsRecebidos = New DevExpress.XtraEditors.CheckEdit()
        Me.chkImpAltercaoQuantidade = New DevExpress.XtraEditors.CheckEdit()
        Me.chkImpCuponsCancelados = New DevExpress.XtraEditors.CheckEdit()
        Me.chkImpProdutosTransferidos = New DevExpress.XtraEditors.CheckEdit()
        Me.chkImpProdutosCancelados = New DevExpress.XtraEditors.CheckEdit()
        Me.chkImpProdutosVendidos = New DevExpress.XtraEditors.CheckEdit()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.btnSalvar = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton1 = New DevExpress.XtraEditors.SimpleButton()
        Me.LayoutControlGroup1 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem27 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem23 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem6 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlItem32 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem7 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.SimpleSeparator1 = New DevExpress.XtraLayout.SimpleSeparator()
        Me.EmptySpaceItem3 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem4 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.aba = New DevExpress.XtraLayout.TabbedControlGroup()
        Me.ab = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.abaFitaFechamento = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem1 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem2 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem3 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem4 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem6 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem5 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem10 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem8 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem5 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlItem7 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.TabbedControlGroup1 = New DevExpress.XtraLayout.TabbedControlGroup()
        Me.LayoutControlGroup2 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.lciDdd = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciCelular = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciNomeCompleto = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem9 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciPreviaMovimento = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciFechamento = New DevExpress.XtraLayout.LayoutControlItem()
        Me.chkSomenteBordero = New DevExpress.XtraEditors.CheckEdit()
        Me.LayoutControlItem11 = New DevExpress.XtraLayout.LayoutControlItem()
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl1.SuspendLayout()
        CType(Me.grdControlFechamentos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdViewFechamentos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdControlSms, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdViewSms, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkPreviaMovimento.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkFechamento.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNome.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCelular.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDdd.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkNaoImpFitaFechamento.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkImpCuponsRecebidos.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkImpAltercaoQuantidade.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkImpCuponsCancelados.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkImpProdutosTransferidos.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkImpProdutosCancelados.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkImpProdutosVendidos.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem27, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem23, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem32, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleSeparator1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.aba, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ab, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.abaFitaFechamento, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TabbedControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciDdd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciCelular, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciNomeCompleto, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciPreviaMovimento, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciFechamento, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkSomenteBordero.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LayoutControl1
        '
        Me.LayoutControl1.AllowCustomization = False
        Me.LayoutControl1.Controls.Add(Me.chkSomenteBordero)
        Me.LayoutControl1.Controls.Add(Me.grdControlFechamentos)
        Me.LayoutControl1.Controls.Add(Me.grdControlSms)
        Me.LayoutControl1.Controls.Add(Me.chkPreviaMovimento)
        Me.LayoutControl1.Controls.Add(Me.chkFechamento)
        Me.LayoutControl1.Controls.Add(Me.txtNome)
        Me.LayoutControl1.Controls.Add(Me.txtCelular)
        Me.LayoutControl1.Controls.Add(Me.txtDdd)
        Me.LayoutControl1.Controls.Add(Me.chkNaoImpFitaFechamento)
        Me.LayoutControl1.Controls.Add(Me.chkImpCuponsRecebidos)
        Me.LayoutControl1.Controls.Add(Me.chkImpAltercaoQuantidade)
        Me.LayoutControl1.Controls.Add(Me.chkImpCuponsCancelados)
        Me.LayoutControl1.Controls.Add(Me.chkImpProdutosTransferidos)
        Me.LayoutControl1.Controls.Add(Me.chkImpProdutosCancelados)
        Me.LayoutControl1.Controls.Add(Me.chkImpProdutosVendidos)
        Me.LayoutControl1.Controls.Add(Me.LabelControl1)
        Me.LayoutControl1.Controls.Add(Me.LabelControl2)
        Me.LayoutControl1.Controls.Add(Me.btnSalvar)
        Me.LayoutControl1.Controls.Add(Me.SimpleButton1)
        Me.LayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControl1.Name = "LayoutControl1"
        Me.LayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(1071, 421, 650, 400)
        Me.LayoutControl1.OptionsFocus.EnableAutoTabOrder = False
        Me.LayoutControl1.OptionsView.ShareLookAndFeelWithChildren = False
        Me.LayoutControl1.Padding = New System.Windows.Forms.Padding(40)
        Me.LayoutControl1.Root = Me.LayoutControlGroup1
        Me.LayoutControl1.Size = New System.Drawing.Size(1024, 700)
        Me.LayoutControl1.TabIndex = 0
        Me.LayoutControl1.Text = "LayoutControl1"
        '
        'grdControlFechamentos
        '
        Me.grdControlFechamentos.Location = New System.Drawing.Point(66, 218)
        Me.grdControlFechamentos.MainView = Me.grdViewFechamentos
        Me.grdControlFechamentos.Name = "grdControlFechamentos"
        Me.grdControlFechamentos.Size = New System.Drawing.Size(311, 416)
        Me.grdControlFechamentos.TabIndex = 234
        Me.grdControlFechamentos.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdViewFechamentos})
        '
        'grdViewFechamentos
        '
        Me.grdViewFechamentos.GridControl = Me.grdControlFechamentos
        Me.grdViewFechamentos.Name = "grdViewFechamentos"
        '
        'grdControlSms
        '
        Me.grdControlSms.Location = New System.Drawing.Point(613, 216)
        Me.grdControlSms.MainView = Me.grdViewSms
        Me.grdControlSms.Name = "grdControlSms"
        Me.grdControlSms.Size = New System.Drawing.Size(357, 430)
        Me.grdControlSms.TabIndex = 233
        Me.grdControlSms.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdViewSms})
        '
        'grdViewSms
        '
        Me.grdViewSms.GridControl = Me.grdControlSms
        Me.grdViewSms.Name = "grdViewSms"
        '
        'chkPreviaMovimento
        '
        Me.chkPreviaMovimento.EnterMoveNextControl = True
        Me.chkPreviaMovimento.Location = New System.Drawing.Point(613, 187)
        Me.chkPreviaMovimento.Name = "chkPreviaMovimento"
        Me.chkPreviaMovimento.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkPreviaMovimento.Properties.Appearance.Options.UseFont = True
        Me.chkPreviaMovimento.Properties.Caption = "Permitir Prévia de Movimento"
        Me.chkPreviaMovimento.Size = New System.Drawing.Size(201, 19)
        Me.chkPreviaMovimento.TabIndex = 232
        '
        'chkFechamento
        '
        Me.chkFechamento.EnterMoveNextControl = True
        Me.chkFechamento.Location = New System.Drawing.Point(818, 187)
        Me.chkFechamento.Name = "chkFechamento"
        Me.chkFechamento.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkFechamento.Properties.Appearance.Options.UseFont = True
        Me.chkFechamento.Properties.Caption = "Permitir Fechamentos"
        Me.chkFechamento.Size = New System.Drawing.Size(152, 19)
        Me.chkFechamento.TabIndex = 231
        '
        'txtNome
        '
        Me.txtNome.EnterMoveNextControl = True
        Me.txtNome.Location = New System.Drawing.Point(771, 147)
        Me.txtNome.Name = "txtNome"
        Me.txtNome.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNome.Properties.Appearance.Options.UseFont = True
        Me.txtNome.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtNome.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtNome.Properties.MaxLength = 99
        Me.txtNome.Size = New System.Drawing.Size(199, 20)
        Me.txtNome.TabIndex = 230
        '
        'txtCelular
        '
        Me.txtCelular.EditValue = ""
        Me.txtCelular.EnterMoveNextControl = True
        Me.txtCelular.Location = New System.Drawing.Point(677, 147)
        Me.txtCelular.Name = "txtCelular"
        Me.txtCelular.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCelular.Properties.Appearance.Options.UseFont = True
        Me.txtCelular.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtCelular.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtCelular.Properties.MaxLength = 9
        Me.txtCelular.Size = New System.Drawing.Size(90, 20)
        Me.txtCelular.TabIndex = 229
        '
        'txtDdd
        '
        Me.txtDdd.EditValue = ""
        Me.txtDdd.EnterMoveNextControl = True
        Me.txtDdd.Location = New System.Drawing.Point(613, 147)
        Me.txtDdd.Name = "txtDdd"
        Me.txtDdd.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDdd.Properties.Appearance.Options.UseFont = True
        Me.txtDdd.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtDdd.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtDdd.Properties.MaxLength = 3
        Me.txtDdd.Size = New System.Drawing.Size(60, 20)
        Me.txtDdd.TabIndex = 228
        '
        'chkNaoImpFitaFechamento
        '
        Me.chkNaoImpFitaFechamento.EnterMoveNextControl = True
        Me.chkNaoImpFitaFechamento.Location = New System.Drawing.Point(54, 155)
        Me.chkNaoImpFitaFechamento.MaximumSize = New System.Drawing.Size(300, 0)
        Me.chkNaoImpFitaFechamento.Name = "chkNaoImpFitaFechamento"
        Me.chkNaoImpFitaFechamento.Properties.Caption = "Não Imprimir Fita de Fechamento"
        Me.chkNaoImpFitaFechamento.Size = New System.Drawing.Size(300, 19)
        Me.chkNaoImpFitaFechamento.TabIndex = 0
        '
        'chkImpCuponsRecebidos
        '
        Me.chkImpCuponsRecebidos.Location = New System.Drawing.Point(381, 310)
        Me.chkImpCuponsRecebidos.Name = "chkImpCuponsRecebidos"
        Me.chkImpCuponsRecebidos.Properties.Caption = "Imprimir Cupons Recebidos"
        Me.chkImpCuponsRecebidos.Size = New System.Drawing.Size(183, 19)
        Me.chkImpCuponsRecebidos.TabIndex = 5
        '
        'chkImpAltercaoQuantidade
        '
        Me.chkImpAltercaoQuantidade.Location = New System.Drawing.Point(381, 333)
        Me.chkImpAltercaoQuantidade.Name = "chkImpAltercaoQuantidade"
        Me.chkImpAltercaoQuantidade.Properties.Caption = "Imprimir Alteração de Quantidade"
        Me.chkImpAltercaoQuantidade.Size = New System.Drawing.Size(183, 19)
        Me.chkImpAltercaoQuantidade.TabIndex = 6
        '
        'chkImpCuponsCancelados
        '
        Me.chkImpCuponsCancelados.Location = New System.Drawing.Point(381, 287)
        Me.chkImpCuponsCancelados.Name = "chkImpCuponsCancelados"
        Me.chkImpCuponsCancelados.Properties.Caption = "Imprimir Cupons Cancelados"
        Me.chkImpCuponsCancelados.Size = New System.Drawing.Size(183, 19)
        Me.chkImpCuponsCancelados.TabIndex = 4
        '
        'chkImpProdutosTransferidos
        '
        Me.chkImpProdutosTransferidos.Location = New System.Drawing.Point(381, 264)
        Me.chkImpProdutosTransferidos.Name = "chkImpProdutosTransferidos"
        Me.chkImpProdutosTransferidos.Properties.Caption = "Imprimir Produtos Transferidos"
        Me.chkImpProdutosTransferidos.Size = New System.Drawing.Size(183, 19)
        Me.chkImpProdutosTransferidos.TabIndex = 3
        '
        'chkImpProdutosCancelados
        '
        Me.chkImpProdutosCancelados.Location = New System.Drawing.Point(381, 241)
        Me.chkImpProdutosCancelados.Name = "chkImpProdutosCancelados"
        Me.chkImpProdutosCancelados.Properties.Caption = "Imprimir Produtos Cancelados"
        Me.chkImpProdutosCancelados.Size = New System.Drawing.Size(183, 19)
        Me.chkImpProdutosCancelados.TabIndex = 2
        '
        'chkImpProdutosVendidos
        '
        Me.chkImpProdutosVendidos.Location = New System.Drawing.Point(381, 218)
        Me.chkImpProdutosVendidos.Name = "chkImpProdutosVendidos"
        Me.chkImpProdutosVendidos.Properties.Caption = "Imprimir Produtos Vendidos"
        Me.chkImpProdutosVendidos.Size = New System.Drawing.Size(183, 19)
        Me.chkImpProdutosVendidos.TabIndex = 1
        '
        'LabelControl1
        '
        Me.LabelControl1.Appearance.Font = New System.Drawing.Font("Tahoma", 17.0!)
        Me.LabelControl1.Appearance.ForeColor = System.Drawing.SystemColors.ButtonShadow
        Me.LabelControl1.Appearance.Options.UseFont = True
        Me.LabelControl1.Appearance.Options.UseForeColor = True
        Me.LabelControl1.Location = New System.Drawing.Point(86, 30)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(213, 28)
        Me.LabelControl1.TabIndex = 25
        Me.LabelControl1.Text = "Controle de Vendas |"
        '
        'LabelControl2
        '
        Me.LabelControl2.Appearance.Font = New System.Drawing.Font("Tahoma", 17.0!)
        Me.LabelControl2.Appearance.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Me.LabelControl2.Appearance.Options.UseFont = True
        Me.LabelControl2.Appearance.Options.UseForeColor = True
        Me.LabelControl2.Location = New System.Drawing.Point(303, 30)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(217, 28)
        Me.LabelControl2.TabIndex = 26
        Me.LabelControl2.Text = "Fechamento de Caixa"
        '
        'btnSalvar
        '
        Me.btnSalvar.ImageOptions.Image = CType(resources.GetObject("btnSalvar.ImageOptions.Image"), System.Drawing.Image)
        Me.btnSalvar.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.btnSalvar.Location = New System.Drawing.Point(832, 22)
        Me.btnSalvar.LookAndFeel.SkinName = "McSkin"
        Me.btnSalvar.LookAndFeel.UseDefaultLookAndFeel = False
        Me.btnSalvar.MaximumSize = New System.Drawing.Size(40, 40)
        Me.btnSalvar.MinimumSize = New System.Drawing.Size(150, 40)
        Me.btnSalvar.Name = "btnSalvar"
        Me.btnSalvar.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.btnSalvar.Size = New System.Drawing.Size(150, 40)
        Me.btnSalvar.TabIndex = 25
        Me.btnSalvar.Text = "Salvar"
        '
        'SimpleButton1
        '
        Me.SimpleButton1.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.SimpleButton1.Enabled = False
        Me.SimpleButton1.ImageOptions.Image = CType(resources.GetObject("SimpleButton1.ImageOptions.Image"), System.Drawing.Image)
        Me.SimpleButton1.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.SimpleButton1.Location = New System.Drawing.Point(42, 25)
        Me.SimpleButton1.LookAndFeel.SkinName = "McSkin"
        Me.SimpleButton1.LookAndFeel.UseDefaultLookAndFeel = False
        Me.SimpleButton1.MaximumSize = New System.Drawing.Size(40, 40)
        Me.SimpleButton1.MinimumSize = New System.Drawing.Size(40, 40)
        Me.SimpleButton1.Name = "SimpleButton1"
        Me.SimpleButton1.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.SimpleButton1.Size = New System.Drawing.Size(40, 40)
        Me.SimpleButton1.TabIndex = 227
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem27, Me.LayoutControlItem23, Me.EmptySpaceItem6, Me.LayoutControlItem32, Me.EmptySpaceItem7, Me.SimpleSeparator1, Me.EmptySpaceItem3, Me.EmptySpaceItem4, Me.aba, Me.LayoutControlItem7, Me.TabbedControlGroup1})
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.Padding = New DevExpress.XtraLayout.Utils.Padding(40, 40, 20, 40)
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(1024, 700)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItem27
        '
        Me.LayoutControlItem27.Control = Me.LabelControl1
        Me.LayoutControlItem27.CustomizationFormText = "LayoutControlItem7"
        Me.LayoutControlItem27.Location = New System.Drawing.Point(44, 0)
        Me.LayoutControlItem27.Name = "LayoutControlItem27"
        Me.LayoutControlItem27.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 10, 15)
        Me.LayoutControlItem27.Size = New System.Drawing.Size(217, 53)
        Me.LayoutControlItem27.Text = "LayoutControlItem7"
        Me.LayoutControlItem27.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem27.TextVisible = False
        '
        'LayoutControlItem23
        '
        Me.LayoutControlItem23.Control = Me.LabelControl2
        Me.LayoutControlItem23.CustomizationFormText = "LayoutControlItem6"
        Me.LayoutControlItem23.Location = New System.Drawing.Point(261, 0)
        Me.LayoutControlItem23.Name = "LayoutControlItem23"
        Me.LayoutControlItem23.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 10, 15)
        Me.LayoutControlItem23.Size = New System.Drawing.Size(221, 53)
        Me.LayoutControlItem23.Text = "LayoutControlItem6"
        Me.LayoutControlItem23.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem23.TextVisible = False
        '
        'EmptySpaceItem6
        '
        Me.EmptySpaceItem6.AllowHotTrack = False
        Me.EmptySpaceItem6.CustomizationFormText = "EmptySpaceItem6"
        Me.EmptySpaceItem6.Location = New System.Drawing.Point(482, 0)
        Me.EmptySpaceItem6.Name = "EmptySpaceItem6"
        Me.EmptySpaceItem6.Size = New System.Drawing.Size(308, 53)
        Me.EmptySpaceItem6.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem32
        '
        Me.LayoutControlItem32.Control = Me.btnSalvar
        Me.LayoutControlItem32.ControlAlignment = System.Drawing.ContentAlignment.MiddleRight
        Me.LayoutControlItem32.CustomizationFormText = "LayoutControlItem18"
        Me.LayoutControlItem32.Location = New System.Drawing.Point(790, 0)
        Me.LayoutControlItem32.MaxSize = New System.Drawing.Size(154, 0)
        Me.LayoutControlItem32.MinSize = New System.Drawing.Size(154, 44)
        Me.LayoutControlItem32.Name = "LayoutControlItem32"
        Me.LayoutControlItem32.Size = New System.Drawing.Size(154, 53)
        Me.LayoutControlItem32.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem32.Text = "LayoutControlItem18"
        Me.LayoutControlItem32.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem32.TextVisible = False
        '
        'EmptySpaceItem7
        '
        Me.EmptySpaceItem7.AllowHotTrack = False
        Me.EmptySpaceItem7.CustomizationFormText = "EmptySpaceItem7"
        Me.EmptySpaceItem7.Location = New System.Drawing.Point(0, 55)
        Me.EmptySpaceItem7.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem7.MinSize = New System.Drawing.Size(104, 10)
        Me.EmptySpaceItem7.Name = "EmptySpaceItem7"
        Me.EmptySpaceItem7.Size = New System.Drawing.Size(944, 10)
        Me.EmptySpaceItem7.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem7.TextSize = New System.Drawing.Size(0, 0)
        '
        'SimpleSeparator1
        '
        Me.SimpleSeparator1.AllowHotTrack = False
        Me.SimpleSeparator1.Location = New System.Drawing.Point(0, 53)
        Me.SimpleSeparator1.Name = "SimpleSeparator1"
        Me.SimpleSeparator1.Size = New System.Drawing.Size(944, 2)
        '
        'EmptySpaceItem3
        '
        Me.EmptySpaceItem3.AllowHotTrack = False
        Me.EmptySpaceItem3.CustomizationFormText = "EmptySpaceItem7"
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(0, 65)
        Me.EmptySpaceItem3.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem3.MinSize = New System.Drawing.Size(104, 10)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(944, 10)
        Me.EmptySpaceItem3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem3.Text = "EmptySpaceItem7"
        Me.EmptySpaceItem3.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem4
        '
        Me.EmptySpaceItem4.AllowHotTrack = False
        Me.EmptySpaceItem4.CustomizationFormText = "EmptySpaceItem7"
        Me.EmptySpaceItem4.Location = New System.Drawing.Point(550, 75)
        Me.EmptySpaceItem4.MinSize = New System.Drawing.Size(1, 24)
        Me.EmptySpaceItem4.Name = "EmptySpaceItem4"
        Me.EmptySpaceItem4.Size = New System.Drawing.Size(9, 565)
        Me.EmptySpaceItem4.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem4.Text = "EmptySpaceItem7"
        Me.EmptySpaceItem4.TextSize = New System.Drawing.Size(0, 0)
        '
        'aba
        '
        Me.aba.Location = New System.Drawing.Point(0, 75)
        Me.aba.Name = "aba"
        Me.aba.SelectedTabPage = Me.ab
        Me.aba.SelectedTabPageIndex = 0
        Me.aba.Size = New System.Drawing.Size(550, 565)
        Me.aba.TabPages.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.ab})
        '
        'ab
        '
        Me.ab.AppearanceTabPage.Header.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.ab.AppearanceTabPage.Header.Options.UseFont = True
        Me.ab.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.abaFitaFechamento, Me.LayoutControlItem8, Me.EmptySpaceItem5, Me.LayoutControlItem11})
        Me.ab.Location = New System.Drawing.Point(0, 0)
        Me.ab.Name = "ab"
        Me.ab.Size = New System.Drawing.Size(526, 519)
        Me.ab.Text = "Fita de Fechamento"
        '
        'abaFitaFechamento
        '
        Me.abaFitaFechamento.AppearanceGroup.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.abaFitaFechamento.AppearanceGroup.Options.UseFont = True
        Me.abaFitaFechamento.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1, Me.LayoutControlItem2, Me.LayoutControlItem3, Me.LayoutControlItem4, Me.LayoutControlItem6, Me.LayoutControlItem5, Me.LayoutControlItem10})
        Me.abaFitaFechamento.Location = New System.Drawing.Point(0, 57)
        Me.abaFitaFechamento.Name = "abaFitaFechamento"
        Me.abaFitaFechamento.Size = New System.Drawing.Size(526, 462)
        Me.abaFitaFechamento.Text = "Escolha os Itens a serem impresso na fita de fechamento"
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.chkImpProdutosVendidos
        Me.LayoutControlItem1.Location = New System.Drawing.Point(315, 0)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(187, 23)
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem1.TextVisible = False
        Me.LayoutControlItem1.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.chkImpProdutosCancelados
        Me.LayoutControlItem2.Location = New System.Drawing.Point(315, 23)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(187, 23)
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem2.TextVisible = False
        Me.LayoutControlItem2.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.chkImpProdutosTransferidos
        Me.LayoutControlItem3.Location = New System.Drawing.Point(315, 46)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(187, 23)
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem3.TextVisible = False
        Me.LayoutControlItem3.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.chkImpCuponsCancelados
        Me.LayoutControlItem4.Location = New System.Drawing.Point(315, 69)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(187, 23)
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem4.TextVisible = False
        Me.LayoutControlItem4.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.Control = Me.chkImpCuponsRecebidos
        Me.LayoutControlItem6.Location = New System.Drawing.Point(315, 92)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Size = New System.Drawing.Size(187, 23)
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem6.TextVisible = False
        Me.LayoutControlItem6.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.chkImpAltercaoQuantidade
        Me.LayoutControlItem5.Location = New System.Drawing.Point(315, 115)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(187, 305)
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem5.TextVisible = False
        Me.LayoutControlItem5.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'LayoutControlItem10
        '
        Me.LayoutControlItem10.Control = Me.grdControlFechamentos
        Me.LayoutControlItem10.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem10.Name = "LayoutControlItem10"
        Me.LayoutControlItem10.Size = New System.Drawing.Size(315, 420)
        Me.LayoutControlItem10.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem10.TextVisible = False
        '
        'LayoutControlItem8
        '
        Me.LayoutControlItem8.Control = Me.chkNaoImpFitaFechamento
        Me.LayoutControlItem8.Location = New System.Drawing.Point(0, 24)
        Me.LayoutControlItem8.MaxSize = New System.Drawing.Size(0, 23)
        Me.LayoutControlItem8.MinSize = New System.Drawing.Size(184, 23)
        Me.LayoutControlItem8.Name = "LayoutControlItem8"
        Me.LayoutControlItem8.Size = New System.Drawing.Size(526, 23)
        Me.LayoutControlItem8.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem8.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem8.TextVisible = False
        '
        'EmptySpaceItem5
        '
        Me.EmptySpaceItem5.AllowHotTrack = False
        Me.EmptySpaceItem5.CustomizationFormText = "EmptySpaceItem7"
        Me.EmptySpaceItem5.Location = New System.Drawing.Point(0, 47)
        Me.EmptySpaceItem5.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem5.MinSize = New System.Drawing.Size(400, 10)
        Me.EmptySpaceItem5.Name = "EmptySpaceItem5"
        Me.EmptySpaceItem5.Size = New System.Drawing.Size(526, 10)
        Me.EmptySpaceItem5.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem5.Text = "EmptySpaceItem7"
        Me.EmptySpaceItem5.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem7
        '
        Me.LayoutControlItem7.Control = Me.SimpleButton1
        Me.LayoutControlItem7.CustomizationFormText = "LayoutControlItem8"
        Me.LayoutControlItem7.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem7.Name = "LayoutControlItem7"
        Me.LayoutControlItem7.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 5, 2)
        Me.LayoutControlItem7.Size = New System.Drawing.Size(44, 53)
        Me.LayoutControlItem7.Text = "LayoutControlItem8"
        Me.LayoutControlItem7.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem7.TextVisible = False
        '
        'TabbedControlGroup1
        '
        Me.TabbedControlGroup1.Location = New System.Drawing.Point(559, 75)
        Me.TabbedControlGroup1.Name = "TabbedControlGroup1"
        Me.TabbedControlGroup1.SelectedTabPage = Me.LayoutControlGroup2
        Me.TabbedControlGroup1.SelectedTabPageIndex = 0
        Me.TabbedControlGroup1.Size = New System.Drawing.Size(385, 565)
        Me.TabbedControlGroup1.TabPages.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlGroup2})
        '
        'LayoutControlGroup2
        '
        Me.LayoutControlGroup2.AppearanceTabPage.HeaderActive.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LayoutControlGroup2.AppearanceTabPage.HeaderActive.Options.UseFont = True
        Me.LayoutControlGroup2.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lciDdd, Me.lciCelular, Me.lciNomeCompleto, Me.LayoutControlItem9, Me.lciPreviaMovimento, Me.lciFechamento})
        Me.LayoutControlGroup2.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup2.Name = "LayoutControlGroup2"
        Me.LayoutControlGroup2.Size = New System.Drawing.Size(361, 519)
        Me.LayoutControlGroup2.Text = "Sms"
        '
        'lciDdd
        '
        Me.lciDdd.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lciDdd.AppearanceItemCaption.Options.UseFont = True
        Me.lciDdd.Control = Me.txtDdd
        Me.lciDdd.Location = New System.Drawing.Point(0, 0)
        Me.lciDdd.MaxSize = New System.Drawing.Size(64, 40)
        Me.lciDdd.MinSize = New System.Drawing.Size(64, 40)
        Me.lciDdd.Name = "lciDdd"
        Me.lciDdd.Size = New System.Drawing.Size(64, 40)
        Me.lciDdd.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciDdd.Text = "Ddd(0xx)"
        Me.lciDdd.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciDdd.TextSize = New System.Drawing.Size(53, 13)
        '
        'lciCelular
        '
        Me.lciCelular.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lciCelular.AppearanceItemCaption.Options.UseFont = True
        Me.lciCelular.Control = Me.txtCelular
        Me.lciCelular.Location = New System.Drawing.Point(64, 0)
        Me.lciCelular.MaxSize = New System.Drawing.Size(94, 40)
        Me.lciCelular.MinSize = New System.Drawing.Size(94, 40)
        Me.lciCelular.Name = "lciCelular"
        Me.lciCelular.Size = New System.Drawing.Size(94, 40)
        Me.lciCelular.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciCelular.Text = "Celular"
        Me.lciCelular.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciCelular.TextSize = New System.Drawing.Size(53, 13)
        '
        'lciNomeCompleto
        '
        Me.lciNomeCompleto.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lciNomeCompleto.AppearanceItemCaption.Options.UseFont = True
        Me.lciNomeCompleto.Control = Me.txtNome
        Me.lciNomeCompleto.Location = New System.Drawing.Point(158, 0)
        Me.lciNomeCompleto.MinSize = New System.Drawing.Size(159, 24)
        Me.lciNomeCompleto.Name = "lciNomeCompleto"
        Me.lciNomeCompleto.Size = New System.Drawing.Size(203, 40)
        Me.lciNomeCompleto.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciNomeCompleto.Text = "Nome"
        Me.lciNomeCompleto.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciNomeCompleto.TextSize = New System.Drawing.Size(53, 13)
        '
        'LayoutControlItem9
        '
        Me.LayoutControlItem9.Control = Me.grdControlSms
        Me.LayoutControlItem9.Location = New System.Drawing.Point(0, 85)
        Me.LayoutControlItem9.Name = "LayoutControlItem9"
        Me.LayoutControlItem9.Size = New System.Drawing.Size(361, 434)
        Me.LayoutControlItem9.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem9.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem9.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem9.TextToControlDistance = 0
        Me.LayoutControlItem9.TextVisible = False
        '
        'lciPreviaMovimento
        '
        Me.lciPreviaMovimento.Control = Me.chkPreviaMovimento
        Me.lciPreviaMovimento.Location = New System.Drawing.Point(0, 40)
        Me.lciPreviaMovimento.MaxSize = New System.Drawing.Size(0, 45)
        Me.lciPreviaMovimento.MinSize = New System.Drawing.Size(79, 45)
        Me.lciPreviaMovimento.Name = "lciPreviaMovimento"
        Me.lciPreviaMovimento.Size = New System.Drawing.Size(205, 45)
        Me.lciPreviaMovimento.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciPreviaMovimento.Text = " "
        Me.lciPreviaMovimento.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciPreviaMovimento.TextSize = New System.Drawing.Size(53, 13)
        '
        'lciFechamento
        '
        Me.lciFechamento.Control = Me.chkFechamento
        Me.lciFechamento.Location = New System.Drawing.Point(205, 40)
        Me.lciFechamento.MaxSize = New System.Drawing.Size(0, 45)
        Me.lciFechamento.MinSize = New System.Drawing.Size(1, 45)
        Me.lciFechamento.Name = "lciFechamento"
        Me.lciFechamento.Size = New System.Drawing.Size(156, 45)
        Me.lciFechamento.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciFechamento.Text = " "
        Me.lciFechamento.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciFechamento.TextSize = New System.Drawing.Size(53, 13)
        '
        'chkSomenteBordero
        '
        Me.chkSomenteBordero.Location = New System.Drawing.Point(54, 131)
        Me.chkSomenteBordero.Name = "chkSomenteBordero"
        Me.chkSomenteBordero.Properties.Caption = "Imprimir Somente o Bordero"
        Me.chkSomenteBordero.Size = New System.Drawing.Size(522, 19)
        Me.chkSomenteBordero.TabIndex = 235
        '
        'LayoutControlItem11
        '
        Me.LayoutControlItem11.Control = Me.chkSomenteBordero
        Me.LayoutControlItem11.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem11.MaxSize = New System.Drawing.Size(0, 24)
        Me.LayoutControlItem11.MinSize = New System.Drawing.Size(79, 24)
        Me.LayoutControlItem11.Name = "LayoutControlItem11"
        Me.LayoutControlItem11.Size = New System.Drawing.Size(526, 24)
        Me.LayoutControlItem11.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem11.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem11.TextVisible = False
        '
        'frm_controle_vendas_fechamento_caixa
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1024, 700)
        Me.Controls.Add(Me.LayoutControl1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.KeyPreview = True
        Me.Name = "frm_controle_vendas_fechamento_caixa"
        Me.ShowInTaskbar = False
        Me.Text = "frm_controle_vendas_fechamento_caixa"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl1.ResumeLayout(False)
        CType(Me.grdControlFechamentos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdViewFechamentos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdControlSms, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdViewSms, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkPreviaMovimento.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkFechamento.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNome.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCelular.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDdd.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkNaoImpFitaFechamento.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkImpCuponsRecebidos.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkImpAltercaoQuantidade.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkImpCuponsCancelados.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkImpProdutosTransferidos.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkImpProdutosCancelados.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkImpProdutosVendidos.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem27, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem23, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem32, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleSeparator1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.aba, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ab, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.abaFitaFechamento, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TabbedControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciDdd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciCelular, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciNomeCompleto, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciPreviaMovimento, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciFechamento, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkSomenteBordero.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents LayoutControl1 As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents LayoutControlGroup1 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents btnSalvar As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LayoutControlItem27 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem23 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem6 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents LayoutControlItem32 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem7 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents SimpleSeparator1 As DevExpress.XtraLayout.SimpleSeparator
    Friend WithEvents chkImpProdutosVendidos As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents LayoutControlItem1 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents chkImpProdutosCancelados As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents LayoutControlItem2 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents chkImpCuponsCancelados As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkImpProdutosTransferidos As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents LayoutControlItem3 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem4 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents chkImpCuponsRecebidos As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkImpAltercaoQuantidade As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents LayoutControlItem5 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem6 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem3 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents chkNaoImpFitaFechamento As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents EmptySpaceItem4 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents aba As DevExpress.XtraLayout.TabbedControlGroup
    Friend WithEvents ab As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlItem8 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem5 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents abaFitaFechamento As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents SimpleButton1 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LayoutControlItem7 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents chkPreviaMovimento As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkFechamento As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents txtNome As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtCelular As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtDdd As DevExpress.XtraEditors.TextEdit
    Friend WithEvents grdControlSms As DevExpress.XtraGrid.GridControl
    Friend WithEvents grdViewSms As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents TabbedControlGroup1 As DevExpress.XtraLayout.TabbedControlGroup
    Friend WithEvents LayoutControlGroup2 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents lciDdd As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciCelular As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciNomeCompleto As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciFechamento As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciPreviaMovimento As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem9 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents grdControlFechamentos As DevExpress.XtraGrid.GridControl
    Friend WithEvents grdViewFechamentos As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents LayoutControlItem10 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents chkSomenteBordero As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents LayoutControlItem11 As DevExpress.XtraLayout.LayoutControlItem
End Class
