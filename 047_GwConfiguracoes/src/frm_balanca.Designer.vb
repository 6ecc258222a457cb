Partial Class frm_balanca
    Inherits System.Windows.Forms.Form

    'NOTA: o procedimento a seguir é exigido pelo Windows Form Designer
    'Ele pode ser modificado usando o Windows Form Designer.  
    'Não o modifique usando o editor de códigos.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_balanca))
        Me.LayoutControl1 = New DevExpress.XtraLayout.LayoutControl()
        Me.chkExibirTotaisPedido = New DevExpress.XtraEditors.CheckEdit()
        Me.lblDescricaoPrecoFixo = New DevExpress.XtraEditors.LabelControl()
        Me.txtCodigoPrecoFixo = New DevExpress.XtraEditors.TextEdit()
        Me.chkPrecoFixo = New DevExpress.XtraEditors.CheckEdit()
        Me.chkBalancaNumeracaoAutomatica = New DevExpress.XtraEditors.CheckEdit()
        Me.chkBalancaExibirPeso = New DevExpress.XtraEditors.CheckEdit()
        Me.chkBalancaExibirUnitario = New DevExpress.XtraEditors.CheckEdit()
        Me.chkBalancaExibirTotal = New DevExpress.XtraEditors.CheckEdit()
        Me.chkBalancaImprimirComanda = New DevExpress.XtraEditors.CheckEdit()
        Me.grdControlCategoriaBalanca = New DevExpress.XtraGrid.GridControl()
        Me.grdViewCategoriaBalanca = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.btnGravarCategoriaBalanca = New DevExpress.XtraEditors.SimpleButton()
        Me.cboCategoriasBalanca = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.lblDescricaoProdutoBalanca = New DevExpress.XtraEditors.LabelControl()
        Me.txtCodigoProdutoBalanca = New DevExpress.XtraEditors.TextEdit()
        Me.txtBalancaAutomaticaNumero = New DevExpress.XtraEditors.TextEdit()
        Me.cboBalancaAutomatica = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.btnTestarEtiqueta = New DevExpress.XtraEditors.SimpleButton()
        Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl()
        Me.cboBalancaEtiquetaDigitoVerificador = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.cboBalancaModeloEtiqueta = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.chkBalanca = New DevExpress.XtraEditors.CheckEdit()
        Me.cmbModelo = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.cmbPortaSerial = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.cmbVelocidade = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.btnSalvar = New DevExpress.XtraEditors.SimpleButton()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.btnTestarComunicacao = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton1 = New DevExpress.XtraEditors.SimpleButton()
        Me.LayoutControlGroup1 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem27 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem23 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem6 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem16 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem9 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.SimpleSeparator1 = New DevExpress.XtraLayout.SimpleSeparator()
        Me.EmptySpaceItem7 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlItem3 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem1 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.TabbedControlGroup1 = New DevExpress.XtraLayout.TabbedControlGroup()
        Me.abaConfiguracao = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.EmptySpaceItem3 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlItem35 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem10 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlGroup2 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem2 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem4 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem5 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem6 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem11 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem4 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlItem29 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem2 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem5 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem8 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem12 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem13 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.tabBalancaAutomateca = New DevExpress.XtraLayout.TabbedControlGroup()
        Me.lycBalancaAutomatica = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem12 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciBalancaComanda = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem14 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem15 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem16 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem17 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem18 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem19 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem20 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem21 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem22 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem24 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem13 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciCodigoPrecoFixo = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem25 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.TabbedControlGroup2 = New DevExpress.XtraLayout.TabbedControlGroup()
        Me.LayoutControlGroup3 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem7 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem8 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem9 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem10 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem11 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciExibirTotalPedido = New DevExpress.XtraLayout.LayoutControlItem()
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl1.SuspendLayout()
        CType(Me.chkExibirTotaisPedido.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCodigoPrecoFixo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkPrecoFixo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkBalancaNumeracaoAutomatica.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkBalancaExibirPeso.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkBalancaExibirUnitario.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkBalancaExibirTotal.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkBalancaImprimirComanda.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdControlCategoriaBalanca, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdViewCategoriaBalanca, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboCategoriasBalanca.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCodigoProdutoBalanca.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtBalancaAutomaticaNumero.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboBalancaAutomatica.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboBalancaEtiquetaDigitoVerificador.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboBalancaModeloEtiqueta.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkBalanca.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbModelo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbPortaSerial.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbVelocidade.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem27, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem23, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleSeparator1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TabbedControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.abaConfiguracao, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem35, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem29, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tabBalancaAutomateca, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lycBalancaAutomatica, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciBalancaComanda, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem17, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem18, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem19, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem20, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem21, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem22, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem24, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciCodigoPrecoFixo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem25, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TabbedControlGroup2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciExibirTotalPedido, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LayoutControl1
        '
        Me.LayoutControl1.AllowCustomization = False
        Me.LayoutControl1.Controls.Add(Me.chkExibirTotaisPedido)
        Me.LayoutControl1.Controls.Add(Me.lblDescricaoPrecoFixo)
        Me.LayoutControl1.Controls.Add(Me.txtCodigoPrecoFixo)
        Me.LayoutControl1.Controls.Add(Me.chkPrecoFixo)
        Me.LayoutControl1.Controls.Add(Me.chkBalancaNumeracaoAutomatica)
        Me.LayoutControl1.Controls.Add(Me.chkBalancaExibirPeso)
        Me.LayoutControl1.Controls.Add(Me.chkBalancaExibirUnitario)
        Me.LayoutControl1.Controls.Add(Me.chkBalancaExibirTotal)
        Me.LayoutControl1.Controls.Add(Me.chkBalancaImprimirComanda)
        Me.LayoutControl1.Controls.Add(Me.grdControlCategoriaBalanca)
        Me.LayoutControl1.Controls.Add(Me.btnGravarCategoriaBalanca)
        Me.LayoutControl1.Controls.Add(Me.cboCategoriasBalanca)
        Me.LayoutControl1.Controls.Add(Me.lblDescricaoProdutoBalanca)
        Me.LayoutControl1.Controls.Add(Me.txtCodigoProdutoBalanca)
        Me.LayoutControl1.Controls.Add(Me.txtBalancaAutomaticaNumero)
        Me.LayoutControl1.Controls.Add(Me.cboBalancaAutomatica)
        Me.LayoutControl1.Controls.Add(Me.btnTestarEtiqueta)
        Me.LayoutControl1.Controls.Add(Me.LabelControl5)
        Me.LayoutControl1.Controls.Add(Me.LabelControl4)
        Me.LayoutControl1.Controls.Add(Me.cboBalancaEtiquetaDigitoVerificador)
        Me.LayoutControl1.Controls.Add(Me.cboBalancaModeloEtiqueta)
        Me.LayoutControl1.Controls.Add(Me.LabelControl3)
        Me.LayoutControl1.Controls.Add(Me.chkBalanca)
        Me.LayoutControl1.Controls.Add(Me.cmbModelo)
        Me.LayoutControl1.Controls.Add(Me.cmbPortaSerial)
        Me.LayoutControl1.Controls.Add(Me.cmbVelocidade)
        Me.LayoutControl1.Controls.Add(Me.btnSalvar)
        Me.LayoutControl1.Controls.Add(Me.LabelControl1)
        Me.LayoutControl1.Controls.Add(Me.LabelControl2)
        Me.LayoutControl1.Controls.Add(Me.btnTestarComunicacao)
        Me.LayoutControl1.Controls.Add(Me.SimpleButton1)
        Me.LayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControl1.Name = "LayoutControl1"
        Me.LayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Nullable(Of System.Drawing.Rectangle)(New System.Drawing.Rectangle(1071, 421, 650, 400))
        Me.LayoutControl1.OptionsFocus.EnableAutoTabOrder = False
        Me.LayoutControl1.OptionsView.ShareLookAndFeelWithChildren = False
        Me.LayoutControl1.Padding = New System.Windows.Forms.Padding(40, 40, 20, 40)
        Me.LayoutControl1.Root = Me.LayoutControlGroup1
        Me.LayoutControl1.Size = New System.Drawing.Size(1024, 700)
        Me.LayoutControl1.TabIndex = 0
        Me.LayoutControl1.Text = "LayoutControl1"
        '
        'chkExibirTotaisPedido
        '
        Me.chkExibirTotaisPedido.Location = New System.Drawing.Point(42, 107)
        Me.chkExibirTotaisPedido.Name = "chkExibirTotaisPedido"
        Me.chkExibirTotaisPedido.Properties.Caption = "Imprimir Valor Total de Consumo no Pedido / Produção"
        Me.chkExibirTotaisPedido.Size = New System.Drawing.Size(475, 19)
        Me.chkExibirTotaisPedido.TabIndex = 249
        Me.chkExibirTotaisPedido.ToolTip = "Produtos fracionados e marcados como balança," & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "irão imprimir o valor total p" &
            "esado ou lançado " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "manualmente pelo tablet ou caixa." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'lblDescricaoPrecoFixo
        '
        Me.lblDescricaoPrecoFixo.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.lblDescricaoPrecoFixo.Location = New System.Drawing.Point(637, 381)
        Me.lblDescricaoPrecoFixo.Name = "lblDescricaoPrecoFixo"
        Me.lblDescricaoPrecoFixo.Size = New System.Drawing.Size(310, 20)
        Me.lblDescricaoPrecoFixo.TabIndex = 248
        '
        'txtCodigoPrecoFixo
        '
        Me.txtCodigoPrecoFixo.Location = New System.Drawing.Point(543, 381)
        Me.txtCodigoPrecoFixo.Name = "txtCodigoPrecoFixo"
        Me.txtCodigoPrecoFixo.Size = New System.Drawing.Size(90, 20)
        Me.txtCodigoPrecoFixo.TabIndex = 247
        '
        'chkPrecoFixo
        '
        Me.chkPrecoFixo.Location = New System.Drawing.Point(543, 341)
        Me.chkPrecoFixo.Name = "chkPrecoFixo"
        Me.chkPrecoFixo.Properties.Caption = "Preço Fixo (A vontade)"
        Me.chkPrecoFixo.Size = New System.Drawing.Size(404, 19)
        Me.chkPrecoFixo.TabIndex = 246
        '
        'chkBalancaNumeracaoAutomatica
        '
        Me.chkBalancaNumeracaoAutomatica.Location = New System.Drawing.Point(543, 237)
        Me.chkBalancaNumeracaoAutomatica.Name = "chkBalancaNumeracaoAutomatica"
        Me.chkBalancaNumeracaoAutomatica.Properties.Caption = "Numeração Automática"
        Me.chkBalancaNumeracaoAutomatica.Size = New System.Drawing.Size(404, 19)
        Me.chkBalancaNumeracaoAutomatica.TabIndex = 245
        '
        'chkBalancaExibirPeso
        '
        Me.chkBalancaExibirPeso.Location = New System.Drawing.Point(543, 141)
        Me.chkBalancaExibirPeso.Name = "chkBalancaExibirPeso"
        Me.chkBalancaExibirPeso.Properties.Caption = "Exibir Peso"
        Me.chkBalancaExibirPeso.Size = New System.Drawing.Size(404, 19)
        Me.chkBalancaExibirPeso.TabIndex = 244
        '
        'chkBalancaExibirUnitario
        '
        Me.chkBalancaExibirUnitario.Location = New System.Drawing.Point(543, 165)
        Me.chkBalancaExibirUnitario.Name = "chkBalancaExibirUnitario"
        Me.chkBalancaExibirUnitario.Properties.Caption = "Exibir Valor Unitário"
        Me.chkBalancaExibirUnitario.Size = New System.Drawing.Size(404, 19)
        Me.chkBalancaExibirUnitario.TabIndex = 243
        '
        'chkBalancaExibirTotal
        '
        Me.chkBalancaExibirTotal.Location = New System.Drawing.Point(543, 189)
        Me.chkBalancaExibirTotal.Name = "chkBalancaExibirTotal"
        Me.chkBalancaExibirTotal.Properties.Caption = "Exibir Total"
        Me.chkBalancaExibirTotal.Size = New System.Drawing.Size(404, 19)
        Me.chkBalancaExibirTotal.TabIndex = 242
        '
        'chkBalancaImprimirComanda
        '
        Me.chkBalancaImprimirComanda.Location = New System.Drawing.Point(543, 213)
        Me.chkBalancaImprimirComanda.Name = "chkBalancaImprimirComanda"
        Me.chkBalancaImprimirComanda.Properties.Caption = "Imprimir Comanda"
        Me.chkBalancaImprimirComanda.Size = New System.Drawing.Size(404, 19)
        Me.chkBalancaImprimirComanda.TabIndex = 241
        '
        'grdControlCategoriaBalanca
        '
        Me.grdControlCategoriaBalanca.Location = New System.Drawing.Point(545, 461)
        Me.grdControlCategoriaBalanca.MainView = Me.grdViewCategoriaBalanca
        Me.grdControlCategoriaBalanca.Name = "grdControlCategoriaBalanca"
        Me.grdControlCategoriaBalanca.Size = New System.Drawing.Size(400, 184)
        Me.grdControlCategoriaBalanca.TabIndex = 240
        Me.grdControlCategoriaBalanca.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdViewCategoriaBalanca})
        '
        'grdViewCategoriaBalanca
        '
        Me.grdViewCategoriaBalanca.GridControl = Me.grdControlCategoriaBalanca
        Me.grdViewCategoriaBalanca.Name = "grdViewCategoriaBalanca"
        '
        'btnGravarCategoriaBalanca
        '
        Me.btnGravarCategoriaBalanca.ImageOptions.Image = CType(resources.GetObject("btnGravarCategoriaBalanca.ImageOptions.Image"), System.Drawing.Image)
        Me.btnGravarCategoriaBalanca.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.TopCenter
        Me.btnGravarCategoriaBalanca.Location = New System.Drawing.Point(868, 405)
        Me.btnGravarCategoriaBalanca.Name = "btnGravarCategoriaBalanca"
        Me.btnGravarCategoriaBalanca.Size = New System.Drawing.Size(77, 36)
        Me.btnGravarCategoriaBalanca.TabIndex = 239
        '
        'cboCategoriasBalanca
        '
        Me.cboCategoriasBalanca.Location = New System.Drawing.Point(543, 421)
        Me.cboCategoriasBalanca.Name = "cboCategoriasBalanca"
        Me.cboCategoriasBalanca.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboCategoriasBalanca.Size = New System.Drawing.Size(320, 20)
        Me.cboCategoriasBalanca.TabIndex = 238
        '
        'lblDescricaoProdutoBalanca
        '
        Me.lblDescricaoProdutoBalanca.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.lblDescricaoProdutoBalanca.Location = New System.Drawing.Point(637, 317)
        Me.lblDescricaoProdutoBalanca.Name = "lblDescricaoProdutoBalanca"
        Me.lblDescricaoProdutoBalanca.Size = New System.Drawing.Size(310, 20)
        Me.lblDescricaoProdutoBalanca.TabIndex = 237
        '
        'txtCodigoProdutoBalanca
        '
        Me.txtCodigoProdutoBalanca.Location = New System.Drawing.Point(543, 317)
        Me.txtCodigoProdutoBalanca.Name = "txtCodigoProdutoBalanca"
        Me.txtCodigoProdutoBalanca.Size = New System.Drawing.Size(90, 20)
        Me.txtCodigoProdutoBalanca.TabIndex = 236
        '
        'txtBalancaAutomaticaNumero
        '
        Me.txtBalancaAutomaticaNumero.Location = New System.Drawing.Point(837, 277)
        Me.txtBalancaAutomaticaNumero.Name = "txtBalancaAutomaticaNumero"
        Me.txtBalancaAutomaticaNumero.Properties.Appearance.Options.UseTextOptions = True
        Me.txtBalancaAutomaticaNumero.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txtBalancaAutomaticaNumero.Size = New System.Drawing.Size(110, 20)
        Me.txtBalancaAutomaticaNumero.TabIndex = 235
        '
        'cboBalancaAutomatica
        '
        Me.cboBalancaAutomatica.Location = New System.Drawing.Point(543, 277)
        Me.cboBalancaAutomatica.Name = "cboBalancaAutomatica"
        Me.cboBalancaAutomatica.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboBalancaAutomatica.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cboBalancaAutomatica.Size = New System.Drawing.Size(290, 20)
        Me.cboBalancaAutomatica.TabIndex = 234
        '
        'btnTestarEtiqueta
        '
        Me.btnTestarEtiqueta.ImageOptions.Image = CType(resources.GetObject("btnTestarEtiqueta.ImageOptions.Image"), System.Drawing.Image)
        Me.btnTestarEtiqueta.Location = New System.Drawing.Point(362, 484)
        Me.btnTestarEtiqueta.LookAndFeel.SkinName = "McSkin"
        Me.btnTestarEtiqueta.LookAndFeel.UseDefaultLookAndFeel = False
        Me.btnTestarEtiqueta.Name = "btnTestarEtiqueta"
        Me.btnTestarEtiqueta.Size = New System.Drawing.Size(143, 36)
        Me.btnTestarEtiqueta.TabIndex = 233
        Me.btnTestarEtiqueta.Text = "Testar Etiqueta"
        '
        'LabelControl5
        '
        Me.LabelControl5.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl5.Appearance.Options.UseFont = True
        Me.LabelControl5.Location = New System.Drawing.Point(278, 543)
        Me.LabelControl5.Name = "LabelControl5"
        Me.LabelControl5.Size = New System.Drawing.Size(225, 90)
        Me.LabelControl5.TabIndex = 232
        Me.LabelControl5.Text = "Por Código/Valor" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "2012345678912" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "20=Descarte / Digito Verificador" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "12345=Código Produto" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "67891=Valor (R$ 678" &
            ",91)" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "2=Descarte" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'LabelControl4
        '
        Me.LabelControl4.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl4.Appearance.Options.UseFont = True
        Me.LabelControl4.Location = New System.Drawing.Point(54, 543)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(220, 90)
        Me.LabelControl4.TabIndex = 231
        Me.LabelControl4.Text = "Por Código/Qtd Fração" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "2012345678912" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "20=Descarte / Digito Verificador" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "12345=Código Produto" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "67891=Qantidade" &
            " Produto (67,891)" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "2=Descarte"
        '
        'cboBalancaEtiquetaDigitoVerificador
        '
        Me.cboBalancaEtiquetaDigitoVerificador.Location = New System.Drawing.Point(241, 500)
        Me.cboBalancaEtiquetaDigitoVerificador.Name = "cboBalancaEtiquetaDigitoVerificador"
        Me.cboBalancaEtiquetaDigitoVerificador.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboBalancaEtiquetaDigitoVerificador.Properties.Appearance.Options.UseFont = True
        Me.cboBalancaEtiquetaDigitoVerificador.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cboBalancaEtiquetaDigitoVerificador.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.cboBalancaEtiquetaDigitoVerificador.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboBalancaEtiquetaDigitoVerificador.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cboBalancaEtiquetaDigitoVerificador.Size = New System.Drawing.Size(117, 20)
        Me.cboBalancaEtiquetaDigitoVerificador.TabIndex = 230
        '
        'cboBalancaModeloEtiqueta
        '
        Me.cboBalancaModeloEtiqueta.Location = New System.Drawing.Point(54, 500)
        Me.cboBalancaModeloEtiqueta.Name = "cboBalancaModeloEtiqueta"
        Me.cboBalancaModeloEtiqueta.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboBalancaModeloEtiqueta.Properties.Appearance.Options.UseFont = True
        Me.cboBalancaModeloEtiqueta.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cboBalancaModeloEtiqueta.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.cboBalancaModeloEtiqueta.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboBalancaModeloEtiqueta.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cboBalancaModeloEtiqueta.Size = New System.Drawing.Size(180, 20)
        Me.cboBalancaModeloEtiqueta.TabIndex = 229
        '
        'LabelControl3
        '
        Me.LabelControl3.Location = New System.Drawing.Point(66, 268)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(427, 90)
        Me.LabelControl3.TabIndex = 228
        Me.LabelControl3.Text = "Configuração Padrão" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) &
            "DataBit = 8" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Paridade = none" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Stop Bit = 1" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Controle de Fluxo = none"
        '
        'chkBalanca
        '
        Me.chkBalanca.Location = New System.Drawing.Point(42, 130)
        Me.chkBalanca.Name = "chkBalanca"
        Me.chkBalanca.Properties.Caption = "Balança"
        Me.chkBalanca.Size = New System.Drawing.Size(475, 19)
        Me.chkBalanca.TabIndex = 0
        '
        'cmbModelo
        '
        Me.cmbModelo.EnterMoveNextControl = True
        Me.cmbModelo.Location = New System.Drawing.Point(66, 244)
        Me.cmbModelo.MaximumSize = New System.Drawing.Size(190, 0)
        Me.cmbModelo.MinimumSize = New System.Drawing.Size(190, 0)
        Me.cmbModelo.Name = "cmbModelo"
        Me.cmbModelo.Properties.Appearance.BorderColor = System.Drawing.Color.Silver
        Me.cmbModelo.Properties.Appearance.Options.UseBorderColor = True
        Me.cmbModelo.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cmbModelo.Properties.AppearanceFocused.BorderColor = System.Drawing.SystemColors.Highlight
        Me.cmbModelo.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.cmbModelo.Properties.AppearanceFocused.Options.UseBorderColor = True
        Me.cmbModelo.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.cmbModelo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbModelo.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cmbModelo.Size = New System.Drawing.Size(190, 20)
        Me.cmbModelo.TabIndex = 1
        '
        'cmbPortaSerial
        '
        Me.cmbPortaSerial.EnterMoveNextControl = True
        Me.cmbPortaSerial.Location = New System.Drawing.Point(266, 244)
        Me.cmbPortaSerial.MaximumSize = New System.Drawing.Size(70, 0)
        Me.cmbPortaSerial.MinimumSize = New System.Drawing.Size(70, 0)
        Me.cmbPortaSerial.Name = "cmbPortaSerial"
        Me.cmbPortaSerial.Properties.Appearance.BorderColor = System.Drawing.Color.Silver
        Me.cmbPortaSerial.Properties.Appearance.Options.UseBorderColor = True
        Me.cmbPortaSerial.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cmbPortaSerial.Properties.AppearanceFocused.BorderColor = System.Drawing.SystemColors.Highlight
        Me.cmbPortaSerial.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.cmbPortaSerial.Properties.AppearanceFocused.Options.UseBorderColor = True
        Me.cmbPortaSerial.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.cmbPortaSerial.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbPortaSerial.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cmbPortaSerial.Size = New System.Drawing.Size(70, 20)
        Me.cmbPortaSerial.TabIndex = 2
        '
        'cmbVelocidade
        '
        Me.cmbVelocidade.EnterMoveNextControl = True
        Me.cmbVelocidade.Location = New System.Drawing.Point(346, 244)
        Me.cmbVelocidade.MaximumSize = New System.Drawing.Size(70, 0)
        Me.cmbVelocidade.MinimumSize = New System.Drawing.Size(70, 0)
        Me.cmbVelocidade.Name = "cmbVelocidade"
        Me.cmbVelocidade.Properties.Appearance.BorderColor = System.Drawing.Color.Silver
        Me.cmbVelocidade.Properties.Appearance.Options.UseBorderColor = True
        Me.cmbVelocidade.Properties.Appearance.Options.UseTextOptions = True
        Me.cmbVelocidade.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.cmbVelocidade.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cmbVelocidade.Properties.AppearanceFocused.BorderColor = System.Drawing.SystemColors.Highlight
        Me.cmbVelocidade.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.cmbVelocidade.Properties.AppearanceFocused.Options.UseBorderColor = True
        Me.cmbVelocidade.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.cmbVelocidade.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbVelocidade.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cmbVelocidade.Size = New System.Drawing.Size(70, 20)
        Me.cmbVelocidade.TabIndex = 3
        '
        'btnSalvar
        '
        Me.btnSalvar.ImageOptions.Image = CType(resources.GetObject("btnSalvar.ImageOptions.Image"), System.Drawing.Image)
        Me.btnSalvar.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.btnSalvar.Location = New System.Drawing.Point(819, 22)
        Me.btnSalvar.LookAndFeel.SkinName = "McSkin"
        Me.btnSalvar.LookAndFeel.UseDefaultLookAndFeel = False
        Me.btnSalvar.MaximumSize = New System.Drawing.Size(40, 40)
        Me.btnSalvar.MinimumSize = New System.Drawing.Size(150, 40)
        Me.btnSalvar.Name = "btnSalvar"
        Me.btnSalvar.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.btnSalvar.Size = New System.Drawing.Size(150, 40)
        Me.btnSalvar.TabIndex = 5
        Me.btnSalvar.Text = "Salvar"
        '
        'LabelControl1
        '
        Me.LabelControl1.Appearance.Font = New System.Drawing.Font("Tahoma", 17.0!)
        Me.LabelControl1.Appearance.ForeColor = System.Drawing.SystemColors.ButtonShadow
        Me.LabelControl1.Appearance.Options.UseFont = True
        Me.LabelControl1.Appearance.Options.UseForeColor = True
        Me.LabelControl1.Location = New System.Drawing.Point(86, 30)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(95, 28)
        Me.LabelControl1.TabIndex = 25
        Me.LabelControl1.Text = "Balança |"
        '
        'LabelControl2
        '
        Me.LabelControl2.Appearance.Font = New System.Drawing.Font("Tahoma", 17.0!)
        Me.LabelControl2.Appearance.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Me.LabelControl2.Appearance.Options.UseFont = True
        Me.LabelControl2.Appearance.Options.UseForeColor = True
        Me.LabelControl2.Location = New System.Drawing.Point(185, 30)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(105, 28)
        Me.LabelControl2.TabIndex = 26
        Me.LabelControl2.Text = "Configurar"
        '
        'btnTestarComunicacao
        '
        Me.btnTestarComunicacao.ImageOptions.Image = CType(resources.GetObject("btnTestarComunicacao.ImageOptions.Image"), System.Drawing.Image)
        Me.btnTestarComunicacao.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.btnTestarComunicacao.Location = New System.Drawing.Point(54, 384)
        Me.btnTestarComunicacao.LookAndFeel.SkinName = "McSkin"
        Me.btnTestarComunicacao.LookAndFeel.UseDefaultLookAndFeel = False
        Me.btnTestarComunicacao.MaximumSize = New System.Drawing.Size(150, 40)
        Me.btnTestarComunicacao.MinimumSize = New System.Drawing.Size(150, 40)
        Me.btnTestarComunicacao.Name = "btnTestarComunicacao"
        Me.btnTestarComunicacao.Size = New System.Drawing.Size(150, 40)
        Me.btnTestarComunicacao.TabIndex = 4
        Me.btnTestarComunicacao.Text = "Testar Comunicação"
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
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem27, Me.LayoutControlItem23, Me.EmptySpaceItem6, Me.EmptySpaceItem1, Me.EmptySpaceItem16, Me.EmptySpaceItem9, Me.SimpleSeparator1, Me.EmptySpaceItem7, Me.LayoutControlItem3, Me.LayoutControlItem1, Me.TabbedControlGroup1, Me.EmptySpaceItem11, Me.EmptySpaceItem4, Me.LayoutControlItem29, Me.EmptySpaceItem2, Me.EmptySpaceItem5, Me.EmptySpaceItem8, Me.EmptySpaceItem12, Me.EmptySpaceItem13, Me.tabBalancaAutomateca, Me.TabbedControlGroup2, Me.lciExibirTotalPedido})
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.Padding = New DevExpress.XtraLayout.Utils.Padding(40, 40, 20, 40)
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(1011, 739)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItem27
        '
        Me.LayoutControlItem27.Control = Me.LabelControl1
        Me.LayoutControlItem27.CustomizationFormText = "LayoutControlItem7"
        Me.LayoutControlItem27.Location = New System.Drawing.Point(44, 0)
        Me.LayoutControlItem27.Name = "LayoutControlItem27"
        Me.LayoutControlItem27.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 10, 15)
        Me.LayoutControlItem27.Size = New System.Drawing.Size(99, 53)
        Me.LayoutControlItem27.Text = "LayoutControlItem7"
        Me.LayoutControlItem27.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem27.TextVisible = False
        '
        'LayoutControlItem23
        '
        Me.LayoutControlItem23.Control = Me.LabelControl2
        Me.LayoutControlItem23.CustomizationFormText = "LayoutControlItem6"
        Me.LayoutControlItem23.Location = New System.Drawing.Point(143, 0)
        Me.LayoutControlItem23.Name = "LayoutControlItem23"
        Me.LayoutControlItem23.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 10, 15)
        Me.LayoutControlItem23.Size = New System.Drawing.Size(109, 53)
        Me.LayoutControlItem23.Text = "LayoutControlItem6"
        Me.LayoutControlItem23.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem23.TextVisible = False
        '
        'EmptySpaceItem6
        '
        Me.EmptySpaceItem6.AllowHotTrack = False
        Me.EmptySpaceItem6.CustomizationFormText = "EmptySpaceItem6"
        Me.EmptySpaceItem6.Location = New System.Drawing.Point(252, 0)
        Me.EmptySpaceItem6.Name = "EmptySpaceItem6"
        Me.EmptySpaceItem6.Size = New System.Drawing.Size(525, 53)
        Me.EmptySpaceItem6.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.CustomizationFormText = "EmptySpaceItem7"
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(0, 65)
        Me.EmptySpaceItem1.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem1.MinSize = New System.Drawing.Size(104, 10)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(931, 10)
        Me.EmptySpaceItem1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem1.Text = "EmptySpaceItem7"
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem16
        '
        Me.EmptySpaceItem16.AllowHotTrack = False
        Me.EmptySpaceItem16.CustomizationFormText = "EmptySpaceItem7"
        Me.EmptySpaceItem16.Location = New System.Drawing.Point(0, 75)
        Me.EmptySpaceItem16.MaxSize = New System.Drawing.Size(40, 10)
        Me.EmptySpaceItem16.MinSize = New System.Drawing.Size(40, 10)
        Me.EmptySpaceItem16.Name = "EmptySpaceItem16"
        Me.EmptySpaceItem16.Size = New System.Drawing.Size(931, 10)
        Me.EmptySpaceItem16.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem16.Text = "EmptySpaceItem7"
        Me.EmptySpaceItem16.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem9
        '
        Me.EmptySpaceItem9.AllowHotTrack = False
        Me.EmptySpaceItem9.CustomizationFormText = "EmptySpaceItem7"
        Me.EmptySpaceItem9.Location = New System.Drawing.Point(0, 659)
        Me.EmptySpaceItem9.MaxSize = New System.Drawing.Size(478, 10)
        Me.EmptySpaceItem9.MinSize = New System.Drawing.Size(478, 10)
        Me.EmptySpaceItem9.Name = "EmptySpaceItem9"
        Me.EmptySpaceItem9.Size = New System.Drawing.Size(931, 10)
        Me.EmptySpaceItem9.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem9.Text = "EmptySpaceItem7"
        Me.EmptySpaceItem9.TextSize = New System.Drawing.Size(0, 0)
        '
        'SimpleSeparator1
        '
        Me.SimpleSeparator1.AllowHotTrack = False
        Me.SimpleSeparator1.Location = New System.Drawing.Point(0, 53)
        Me.SimpleSeparator1.Name = "SimpleSeparator1"
        Me.SimpleSeparator1.Size = New System.Drawing.Size(931, 2)
        '
        'EmptySpaceItem7
        '
        Me.EmptySpaceItem7.AllowHotTrack = False
        Me.EmptySpaceItem7.CustomizationFormText = "EmptySpaceItem7"
        Me.EmptySpaceItem7.Location = New System.Drawing.Point(0, 55)
        Me.EmptySpaceItem7.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem7.MinSize = New System.Drawing.Size(104, 10)
        Me.EmptySpaceItem7.Name = "EmptySpaceItem7"
        Me.EmptySpaceItem7.Size = New System.Drawing.Size(931, 10)
        Me.EmptySpaceItem7.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem7.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.btnSalvar
        Me.LayoutControlItem3.Location = New System.Drawing.Point(777, 0)
        Me.LayoutControlItem3.MaxSize = New System.Drawing.Size(154, 0)
        Me.LayoutControlItem3.MinSize = New System.Drawing.Size(154, 44)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(154, 53)
        Me.LayoutControlItem3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem3.TextVisible = False
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.chkBalanca
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 108)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(479, 23)
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem1.TextVisible = False
        '
        'TabbedControlGroup1
        '
        Me.TabbedControlGroup1.Location = New System.Drawing.Point(0, 141)
        Me.TabbedControlGroup1.Name = "TabbedControlGroup1"
        Me.TabbedControlGroup1.SelectedTabPage = Me.abaConfiguracao
        Me.TabbedControlGroup1.SelectedTabPageIndex = 0
        Me.TabbedControlGroup1.Size = New System.Drawing.Size(479, 277)
        Me.TabbedControlGroup1.TabPages.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.abaConfiguracao})
        Me.TabbedControlGroup1.Text = "Configuração"
        '
        'abaConfiguracao
        '
        Me.abaConfiguracao.AppearanceTabPage.Header.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.abaConfiguracao.AppearanceTabPage.Header.Options.UseFont = True
        Me.abaConfiguracao.CustomizationFormText = "Comissionamento "
        Me.abaConfiguracao.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.EmptySpaceItem3, Me.LayoutControlItem35, Me.EmptySpaceItem10, Me.LayoutControlGroup2})
        Me.abaConfiguracao.Location = New System.Drawing.Point(0, 0)
        Me.abaConfiguracao.Name = "abaConfiguracao"
        Me.abaConfiguracao.Size = New System.Drawing.Size(455, 231)
        Me.abaConfiguracao.Text = "Configuração"
        '
        'EmptySpaceItem3
        '
        Me.EmptySpaceItem3.AllowHotTrack = False
        Me.EmptySpaceItem3.CustomizationFormText = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(0, 177)
        Me.EmptySpaceItem3.MaxSize = New System.Drawing.Size(300, 10)
        Me.EmptySpaceItem3.MinSize = New System.Drawing.Size(300, 10)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(455, 10)
        Me.EmptySpaceItem3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem3.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem35
        '
        Me.LayoutControlItem35.Control = Me.btnTestarComunicacao
        Me.LayoutControlItem35.CustomizationFormText = "LayoutControlItem35"
        Me.LayoutControlItem35.Location = New System.Drawing.Point(0, 187)
        Me.LayoutControlItem35.Name = "LayoutControlItem35"
        Me.LayoutControlItem35.Size = New System.Drawing.Size(154, 44)
        Me.LayoutControlItem35.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem35.TextVisible = False
        '
        'EmptySpaceItem10
        '
        Me.EmptySpaceItem10.AllowHotTrack = False
        Me.EmptySpaceItem10.CustomizationFormText = "EmptySpaceItem7"
        Me.EmptySpaceItem10.Location = New System.Drawing.Point(154, 187)
        Me.EmptySpaceItem10.MaxSize = New System.Drawing.Size(200, 10)
        Me.EmptySpaceItem10.MinSize = New System.Drawing.Size(200, 10)
        Me.EmptySpaceItem10.Name = "EmptySpaceItem10"
        Me.EmptySpaceItem10.Size = New System.Drawing.Size(301, 44)
        Me.EmptySpaceItem10.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem10.Text = "EmptySpaceItem7"
        Me.EmptySpaceItem10.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlGroup2
        '
        Me.LayoutControlGroup2.AppearanceGroup.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.LayoutControlGroup2.AppearanceGroup.Options.UseFont = True
        Me.LayoutControlGroup2.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem2, Me.LayoutControlItem4, Me.LayoutControlItem5, Me.LayoutControlItem6})
        Me.LayoutControlGroup2.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup2.Name = "LayoutControlGroup2"
        Me.LayoutControlGroup2.Size = New System.Drawing.Size(455, 177)
        Me.LayoutControlGroup2.Text = "Modelo da Balança"
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.cmbModelo
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem2.MinSize = New System.Drawing.Size(200, 40)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(200, 40)
        Me.LayoutControlItem2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem2.Text = "Descrição"
        Me.LayoutControlItem2.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(147, 13)
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.cmbPortaSerial
        Me.LayoutControlItem4.Location = New System.Drawing.Point(200, 0)
        Me.LayoutControlItem4.MaxSize = New System.Drawing.Size(80, 0)
        Me.LayoutControlItem4.MinSize = New System.Drawing.Size(80, 40)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(80, 40)
        Me.LayoutControlItem4.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem4.Text = "Porta Serial"
        Me.LayoutControlItem4.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(147, 13)
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.cmbVelocidade
        Me.LayoutControlItem5.Location = New System.Drawing.Point(280, 0)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(151, 40)
        Me.LayoutControlItem5.Text = "Velocidade"
        Me.LayoutControlItem5.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(147, 13)
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.Control = Me.LabelControl3
        Me.LayoutControlItem6.Location = New System.Drawing.Point(0, 40)
        Me.LayoutControlItem6.MaxSize = New System.Drawing.Size(0, 94)
        Me.LayoutControlItem6.MinSize = New System.Drawing.Size(70, 94)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Size = New System.Drawing.Size(431, 94)
        Me.LayoutControlItem6.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem6.Text = "DataBit = 8"
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem6.TextVisible = False
        '
        'EmptySpaceItem11
        '
        Me.EmptySpaceItem11.AllowHotTrack = False
        Me.EmptySpaceItem11.CustomizationFormText = "EmptySpaceItem7"
        Me.EmptySpaceItem11.Location = New System.Drawing.Point(0, 418)
        Me.EmptySpaceItem11.MaxSize = New System.Drawing.Size(300, 10)
        Me.EmptySpaceItem11.MinSize = New System.Drawing.Size(300, 10)
        Me.EmptySpaceItem11.Name = "EmptySpaceItem11"
        Me.EmptySpaceItem11.Size = New System.Drawing.Size(479, 10)
        Me.EmptySpaceItem11.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem11.Text = "EmptySpaceItem7"
        Me.EmptySpaceItem11.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem4
        '
        Me.EmptySpaceItem4.AllowHotTrack = False
        Me.EmptySpaceItem4.CustomizationFormText = "EmptySpaceItem7"
        Me.EmptySpaceItem4.Location = New System.Drawing.Point(0, 131)
        Me.EmptySpaceItem4.MaxSize = New System.Drawing.Size(300, 10)
        Me.EmptySpaceItem4.MinSize = New System.Drawing.Size(300, 10)
        Me.EmptySpaceItem4.Name = "EmptySpaceItem4"
        Me.EmptySpaceItem4.Size = New System.Drawing.Size(479, 10)
        Me.EmptySpaceItem4.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem4.Text = "EmptySpaceItem7"
        Me.EmptySpaceItem4.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem29
        '
        Me.LayoutControlItem29.Control = Me.SimpleButton1
        Me.LayoutControlItem29.CustomizationFormText = "LayoutControlItem8"
        Me.LayoutControlItem29.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem29.Name = "LayoutControlItem29"
        Me.LayoutControlItem29.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 5, 2)
        Me.LayoutControlItem29.Size = New System.Drawing.Size(44, 53)
        Me.LayoutControlItem29.Text = "LayoutControlItem8"
        Me.LayoutControlItem29.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem29.TextVisible = False
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.AllowHotTrack = False
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(479, 85)
        Me.EmptySpaceItem2.MaxSize = New System.Drawing.Size(10, 0)
        Me.EmptySpaceItem2.MinSize = New System.Drawing.Size(10, 24)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(10, 554)
        Me.EmptySpaceItem2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem5
        '
        Me.EmptySpaceItem5.AllowHotTrack = False
        Me.EmptySpaceItem5.Location = New System.Drawing.Point(0, 649)
        Me.EmptySpaceItem5.Name = "EmptySpaceItem5"
        Me.EmptySpaceItem5.Size = New System.Drawing.Size(931, 10)
        Me.EmptySpaceItem5.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem8
        '
        Me.EmptySpaceItem8.AllowHotTrack = False
        Me.EmptySpaceItem8.Location = New System.Drawing.Point(0, 669)
        Me.EmptySpaceItem8.Name = "EmptySpaceItem8"
        Me.EmptySpaceItem8.Size = New System.Drawing.Size(931, 10)
        Me.EmptySpaceItem8.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem12
        '
        Me.EmptySpaceItem12.AllowHotTrack = False
        Me.EmptySpaceItem12.Location = New System.Drawing.Point(0, 639)
        Me.EmptySpaceItem12.Name = "EmptySpaceItem12"
        Me.EmptySpaceItem12.Size = New System.Drawing.Size(931, 10)
        Me.EmptySpaceItem12.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem13
        '
        Me.EmptySpaceItem13.AllowHotTrack = False
        Me.EmptySpaceItem13.Location = New System.Drawing.Point(921, 85)
        Me.EmptySpaceItem13.Name = "EmptySpaceItem13"
        Me.EmptySpaceItem13.Size = New System.Drawing.Size(10, 554)
        Me.EmptySpaceItem13.TextSize = New System.Drawing.Size(0, 0)
        '
        'tabBalancaAutomateca
        '
        Me.tabBalancaAutomateca.Location = New System.Drawing.Point(489, 85)
        Me.tabBalancaAutomateca.Name = "tabBalancaAutomateca"
        Me.tabBalancaAutomateca.SelectedTabPage = Me.lycBalancaAutomatica
        Me.tabBalancaAutomateca.SelectedTabPageIndex = 0
        Me.tabBalancaAutomateca.Size = New System.Drawing.Size(432, 554)
        Me.tabBalancaAutomateca.TabPages.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lycBalancaAutomatica})
        '
        'lycBalancaAutomatica
        '
        Me.lycBalancaAutomatica.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem12, Me.lciBalancaComanda, Me.LayoutControlItem14, Me.LayoutControlItem15, Me.LayoutControlItem16, Me.LayoutControlItem17, Me.LayoutControlItem18, Me.LayoutControlItem19, Me.LayoutControlItem20, Me.LayoutControlItem21, Me.LayoutControlItem22, Me.LayoutControlItem24, Me.LayoutControlItem13, Me.lciCodigoPrecoFixo, Me.LayoutControlItem25})
        Me.lycBalancaAutomatica.Location = New System.Drawing.Point(0, 0)
        Me.lycBalancaAutomatica.Name = "lycBalancaAutomatica"
        Me.lycBalancaAutomatica.Size = New System.Drawing.Size(408, 508)
        Me.lycBalancaAutomatica.Text = "Balança Automática"
        '
        'LayoutControlItem12
        '
        Me.LayoutControlItem12.Control = Me.cboBalancaAutomatica
        Me.LayoutControlItem12.Location = New System.Drawing.Point(0, 120)
        Me.LayoutControlItem12.MaxSize = New System.Drawing.Size(304, 40)
        Me.LayoutControlItem12.MinSize = New System.Drawing.Size(294, 40)
        Me.LayoutControlItem12.Name = "LayoutControlItem12"
        Me.LayoutControlItem12.Size = New System.Drawing.Size(294, 40)
        Me.LayoutControlItem12.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem12.Text = "Modelo Operação"
        Me.LayoutControlItem12.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem12.TextSize = New System.Drawing.Size(147, 13)
        '
        'lciBalancaComanda
        '
        Me.lciBalancaComanda.Control = Me.txtBalancaAutomaticaNumero
        Me.lciBalancaComanda.Location = New System.Drawing.Point(294, 120)
        Me.lciBalancaComanda.MaxSize = New System.Drawing.Size(114, 0)
        Me.lciBalancaComanda.MinSize = New System.Drawing.Size(114, 24)
        Me.lciBalancaComanda.Name = "lciBalancaComanda"
        Me.lciBalancaComanda.Size = New System.Drawing.Size(114, 40)
        Me.lciBalancaComanda.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciBalancaComanda.Text = "Nº Comanda Inicial"
        Me.lciBalancaComanda.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciBalancaComanda.TextSize = New System.Drawing.Size(147, 13)
        '
        'LayoutControlItem14
        '
        Me.LayoutControlItem14.Control = Me.txtCodigoProdutoBalanca
        Me.LayoutControlItem14.Location = New System.Drawing.Point(0, 160)
        Me.LayoutControlItem14.MaxSize = New System.Drawing.Size(94, 40)
        Me.LayoutControlItem14.MinSize = New System.Drawing.Size(94, 40)
        Me.LayoutControlItem14.Name = "LayoutControlItem14"
        Me.LayoutControlItem14.Size = New System.Drawing.Size(94, 40)
        Me.LayoutControlItem14.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem14.Text = "Código Produto"
        Me.LayoutControlItem14.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem14.TextSize = New System.Drawing.Size(147, 13)
        '
        'LayoutControlItem15
        '
        Me.LayoutControlItem15.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LayoutControlItem15.AppearanceItemCaption.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.LayoutControlItem15.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlItem15.AppearanceItemCaption.Options.UseForeColor = True
        Me.LayoutControlItem15.Control = Me.lblDescricaoProdutoBalanca
        Me.LayoutControlItem15.Location = New System.Drawing.Point(94, 160)
        Me.LayoutControlItem15.MaxSize = New System.Drawing.Size(324, 0)
        Me.LayoutControlItem15.MinSize = New System.Drawing.Size(314, 17)
        Me.LayoutControlItem15.Name = "LayoutControlItem15"
        Me.LayoutControlItem15.Size = New System.Drawing.Size(314, 40)
        Me.LayoutControlItem15.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem15.Text = "Descrição *(Kilo)"
        Me.LayoutControlItem15.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem15.TextSize = New System.Drawing.Size(147, 13)
        '
        'LayoutControlItem16
        '
        Me.LayoutControlItem16.Control = Me.cboCategoriasBalanca
        Me.LayoutControlItem16.Location = New System.Drawing.Point(0, 264)
        Me.LayoutControlItem16.MaxSize = New System.Drawing.Size(324, 40)
        Me.LayoutControlItem16.MinSize = New System.Drawing.Size(324, 40)
        Me.LayoutControlItem16.Name = "LayoutControlItem16"
        Me.LayoutControlItem16.Size = New System.Drawing.Size(324, 40)
        Me.LayoutControlItem16.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem16.Text = "Categoria Comanda"
        Me.LayoutControlItem16.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem16.TextSize = New System.Drawing.Size(147, 13)
        '
        'LayoutControlItem17
        '
        Me.LayoutControlItem17.Control = Me.btnGravarCategoriaBalanca
        Me.LayoutControlItem17.ControlAlignment = System.Drawing.ContentAlignment.MiddleCenter
        Me.LayoutControlItem17.Location = New System.Drawing.Point(324, 264)
        Me.LayoutControlItem17.MaxSize = New System.Drawing.Size(81, 0)
        Me.LayoutControlItem17.MinSize = New System.Drawing.Size(81, 26)
        Me.LayoutControlItem17.Name = "LayoutControlItem17"
        Me.LayoutControlItem17.Size = New System.Drawing.Size(84, 40)
        Me.LayoutControlItem17.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem17.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem17.TextVisible = False
        '
        'LayoutControlItem18
        '
        Me.LayoutControlItem18.Control = Me.grdControlCategoriaBalanca
        Me.LayoutControlItem18.ControlAlignment = System.Drawing.ContentAlignment.MiddleCenter
        Me.LayoutControlItem18.Location = New System.Drawing.Point(0, 304)
        Me.LayoutControlItem18.MaxSize = New System.Drawing.Size(404, 204)
        Me.LayoutControlItem18.MinSize = New System.Drawing.Size(404, 204)
        Me.LayoutControlItem18.Name = "LayoutControlItem18"
        Me.LayoutControlItem18.Size = New System.Drawing.Size(408, 204)
        Me.LayoutControlItem18.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem18.Text = "Del = Exclui Categoria"
        Me.LayoutControlItem18.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem18.TextSize = New System.Drawing.Size(147, 13)
        '
        'LayoutControlItem19
        '
        Me.LayoutControlItem19.Control = Me.chkBalancaImprimirComanda
        Me.LayoutControlItem19.Location = New System.Drawing.Point(0, 72)
        Me.LayoutControlItem19.MaxSize = New System.Drawing.Size(0, 24)
        Me.LayoutControlItem19.MinSize = New System.Drawing.Size(79, 24)
        Me.LayoutControlItem19.Name = "LayoutControlItem19"
        Me.LayoutControlItem19.Size = New System.Drawing.Size(408, 24)
        Me.LayoutControlItem19.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem19.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem19.TextVisible = False
        '
        'LayoutControlItem20
        '
        Me.LayoutControlItem20.Control = Me.chkBalancaExibirTotal
        Me.LayoutControlItem20.Location = New System.Drawing.Point(0, 48)
        Me.LayoutControlItem20.MaxSize = New System.Drawing.Size(0, 24)
        Me.LayoutControlItem20.MinSize = New System.Drawing.Size(79, 24)
        Me.LayoutControlItem20.Name = "LayoutControlItem20"
        Me.LayoutControlItem20.Size = New System.Drawing.Size(408, 24)
        Me.LayoutControlItem20.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem20.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem20.TextVisible = False
        Me.LayoutControlItem20.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'LayoutControlItem21
        '
        Me.LayoutControlItem21.Control = Me.chkBalancaExibirUnitario
        Me.LayoutControlItem21.Location = New System.Drawing.Point(0, 24)
        Me.LayoutControlItem21.MaxSize = New System.Drawing.Size(0, 24)
        Me.LayoutControlItem21.MinSize = New System.Drawing.Size(79, 24)
        Me.LayoutControlItem21.Name = "LayoutControlItem21"
        Me.LayoutControlItem21.Size = New System.Drawing.Size(408, 24)
        Me.LayoutControlItem21.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem21.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem21.TextVisible = False
        Me.LayoutControlItem21.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'LayoutControlItem22
        '
        Me.LayoutControlItem22.Control = Me.chkBalancaExibirPeso
        Me.LayoutControlItem22.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem22.MaxSize = New System.Drawing.Size(0, 24)
        Me.LayoutControlItem22.MinSize = New System.Drawing.Size(79, 24)
        Me.LayoutControlItem22.Name = "LayoutControlItem22"
        Me.LayoutControlItem22.Size = New System.Drawing.Size(408, 24)
        Me.LayoutControlItem22.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem22.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem22.TextVisible = False
        Me.LayoutControlItem22.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'LayoutControlItem24
        '
        Me.LayoutControlItem24.Control = Me.chkBalancaNumeracaoAutomatica
        Me.LayoutControlItem24.Location = New System.Drawing.Point(0, 96)
        Me.LayoutControlItem24.MaxSize = New System.Drawing.Size(0, 24)
        Me.LayoutControlItem24.MinSize = New System.Drawing.Size(79, 24)
        Me.LayoutControlItem24.Name = "LayoutControlItem24"
        Me.LayoutControlItem24.Size = New System.Drawing.Size(408, 24)
        Me.LayoutControlItem24.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem24.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem24.TextVisible = False
        '
        'LayoutControlItem13
        '
        Me.LayoutControlItem13.Control = Me.chkPrecoFixo
        Me.LayoutControlItem13.Location = New System.Drawing.Point(0, 200)
        Me.LayoutControlItem13.MaxSize = New System.Drawing.Size(0, 24)
        Me.LayoutControlItem13.MinSize = New System.Drawing.Size(79, 24)
        Me.LayoutControlItem13.Name = "LayoutControlItem13"
        Me.LayoutControlItem13.Size = New System.Drawing.Size(408, 24)
        Me.LayoutControlItem13.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem13.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem13.TextVisible = False
        '
        'lciCodigoPrecoFixo
        '
        Me.lciCodigoPrecoFixo.Control = Me.txtCodigoPrecoFixo
        Me.lciCodigoPrecoFixo.Location = New System.Drawing.Point(0, 224)
        Me.lciCodigoPrecoFixo.MaxSize = New System.Drawing.Size(94, 40)
        Me.lciCodigoPrecoFixo.MinSize = New System.Drawing.Size(94, 40)
        Me.lciCodigoPrecoFixo.Name = "lciCodigoPrecoFixo"
        Me.lciCodigoPrecoFixo.Size = New System.Drawing.Size(94, 40)
        Me.lciCodigoPrecoFixo.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciCodigoPrecoFixo.Text = "Código Produto"
        Me.lciCodigoPrecoFixo.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciCodigoPrecoFixo.TextSize = New System.Drawing.Size(147, 13)
        '
        'LayoutControlItem25
        '
        Me.LayoutControlItem25.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LayoutControlItem25.AppearanceItemCaption.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.LayoutControlItem25.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlItem25.AppearanceItemCaption.Options.UseForeColor = True
        Me.LayoutControlItem25.Control = Me.lblDescricaoPrecoFixo
        Me.LayoutControlItem25.Location = New System.Drawing.Point(94, 224)
        Me.LayoutControlItem25.MinSize = New System.Drawing.Size(70, 17)
        Me.LayoutControlItem25.Name = "LayoutControlItem25"
        Me.LayoutControlItem25.Size = New System.Drawing.Size(314, 40)
        Me.LayoutControlItem25.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem25.Text = "Descrição Preço Fixo"
        Me.LayoutControlItem25.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem25.TextSize = New System.Drawing.Size(147, 13)
        '
        'TabbedControlGroup2
        '
        Me.TabbedControlGroup2.Location = New System.Drawing.Point(0, 428)
        Me.TabbedControlGroup2.Name = "TabbedControlGroup2"
        Me.TabbedControlGroup2.SelectedTabPage = Me.LayoutControlGroup3
        Me.TabbedControlGroup2.SelectedTabPageIndex = 0
        Me.TabbedControlGroup2.Size = New System.Drawing.Size(479, 211)
        Me.TabbedControlGroup2.TabPages.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlGroup3})
        '
        'LayoutControlGroup3
        '
        Me.LayoutControlGroup3.AppearanceGroup.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LayoutControlGroup3.AppearanceGroup.Options.UseFont = True
        Me.LayoutControlGroup3.AppearanceTabPage.HeaderActive.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LayoutControlGroup3.AppearanceTabPage.HeaderActive.Options.UseFont = True
        Me.LayoutControlGroup3.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem7, Me.LayoutControlItem8, Me.LayoutControlItem9, Me.LayoutControlItem10, Me.LayoutControlItem11})
        Me.LayoutControlGroup3.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup3.Name = "LayoutControlGroup3"
        Me.LayoutControlGroup3.Size = New System.Drawing.Size(455, 165)
        Me.LayoutControlGroup3.Text = "Etiqueta Balança"
        '
        'LayoutControlItem7
        '
        Me.LayoutControlItem7.Control = Me.cboBalancaModeloEtiqueta
        Me.LayoutControlItem7.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem7.MaxSize = New System.Drawing.Size(184, 40)
        Me.LayoutControlItem7.MinSize = New System.Drawing.Size(184, 40)
        Me.LayoutControlItem7.Name = "LayoutControlItem7"
        Me.LayoutControlItem7.Size = New System.Drawing.Size(184, 40)
        Me.LayoutControlItem7.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem7.Text = "Configuração Etiqueta Balança"
        Me.LayoutControlItem7.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem7.TextSize = New System.Drawing.Size(147, 13)
        '
        'LayoutControlItem8
        '
        Me.LayoutControlItem8.Control = Me.cboBalancaEtiquetaDigitoVerificador
        Me.LayoutControlItem8.Location = New System.Drawing.Point(184, 0)
        Me.LayoutControlItem8.MaxSize = New System.Drawing.Size(124, 40)
        Me.LayoutControlItem8.MinSize = New System.Drawing.Size(124, 40)
        Me.LayoutControlItem8.Name = "LayoutControlItem8"
        Me.LayoutControlItem8.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 2, 2, 2)
        Me.LayoutControlItem8.Size = New System.Drawing.Size(124, 40)
        Me.LayoutControlItem8.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem8.Text = "Digito Verificador Inicial"
        Me.LayoutControlItem8.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem8.TextSize = New System.Drawing.Size(147, 13)
        '
        'LayoutControlItem9
        '
        Me.LayoutControlItem9.Control = Me.LabelControl4
        Me.LayoutControlItem9.Location = New System.Drawing.Point(0, 40)
        Me.LayoutControlItem9.MaxSize = New System.Drawing.Size(224, 113)
        Me.LayoutControlItem9.MinSize = New System.Drawing.Size(224, 113)
        Me.LayoutControlItem9.Name = "LayoutControlItem9"
        Me.LayoutControlItem9.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 5, 2)
        Me.LayoutControlItem9.Size = New System.Drawing.Size(224, 125)
        Me.LayoutControlItem9.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem9.Text = "Resumo Etiqueta"
        Me.LayoutControlItem9.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem9.TextSize = New System.Drawing.Size(147, 13)
        '
        'LayoutControlItem10
        '
        Me.LayoutControlItem10.Control = Me.LabelControl5
        Me.LayoutControlItem10.Location = New System.Drawing.Point(224, 40)
        Me.LayoutControlItem10.MaxSize = New System.Drawing.Size(229, 113)
        Me.LayoutControlItem10.MinSize = New System.Drawing.Size(229, 113)
        Me.LayoutControlItem10.Name = "LayoutControlItem10"
        Me.LayoutControlItem10.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 5, 2)
        Me.LayoutControlItem10.Size = New System.Drawing.Size(231, 125)
        Me.LayoutControlItem10.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem10.Text = " "
        Me.LayoutControlItem10.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem10.TextSize = New System.Drawing.Size(147, 13)
        '
        'LayoutControlItem11
        '
        Me.LayoutControlItem11.Control = Me.btnTestarEtiqueta
        Me.LayoutControlItem11.Location = New System.Drawing.Point(308, 0)
        Me.LayoutControlItem11.MinSize = New System.Drawing.Size(81, 26)
        Me.LayoutControlItem11.Name = "LayoutControlItem11"
        Me.LayoutControlItem11.Size = New System.Drawing.Size(147, 40)
        Me.LayoutControlItem11.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem11.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem11.TextVisible = False
        '
        'lciExibirTotalPedido
        '
        Me.lciExibirTotalPedido.Control = Me.chkExibirTotaisPedido
        Me.lciExibirTotalPedido.Location = New System.Drawing.Point(0, 85)
        Me.lciExibirTotalPedido.Name = "lciExibirTotalPedido"
        Me.lciExibirTotalPedido.Size = New System.Drawing.Size(479, 23)
        Me.lciExibirTotalPedido.TextSize = New System.Drawing.Size(0, 0)
        Me.lciExibirTotalPedido.TextVisible = False
        '
        'frm_balanca
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1024, 700)
        Me.Controls.Add(Me.LayoutControl1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.KeyPreview = True
        Me.Name = "frm_balanca"
        Me.ShowInTaskbar = False
        Me.Text = "frm_balanca"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl1.ResumeLayout(False)
        CType(Me.chkExibirTotaisPedido.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCodigoPrecoFixo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkPrecoFixo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkBalancaNumeracaoAutomatica.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkBalancaExibirPeso.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkBalancaExibirUnitario.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkBalancaExibirTotal.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkBalancaImprimirComanda.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdControlCategoriaBalanca, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdViewCategoriaBalanca, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboCategoriasBalanca.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCodigoProdutoBalanca.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtBalancaAutomaticaNumero.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboBalancaAutomatica.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboBalancaEtiquetaDigitoVerificador.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboBalancaModeloEtiqueta.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkBalanca.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbModelo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbPortaSerial.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbVelocidade.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem27, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem23, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleSeparator1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TabbedControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.abaConfiguracao, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem35, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem29, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tabBalancaAutomateca, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lycBalancaAutomatica, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciBalancaComanda, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem17, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem18, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem19, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem20, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem21, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem22, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem24, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciCodigoPrecoFixo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem25, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TabbedControlGroup2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciExibirTotalPedido, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
