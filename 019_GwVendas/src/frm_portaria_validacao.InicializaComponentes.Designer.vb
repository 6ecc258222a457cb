Imports GwVendas
Partial Class frm_portaria_validacao
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTA: o procedimento a seguir é exigido pelo Windows Form Designer
    'Pode ser modificado usando o Windows Form Designer.  
    'Não o modifique usando o editor de códigos.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_portaria_validacao))
        Dim EditorButtonImageOptions1 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject1 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Me.FormAssistant1 = New DevExpress.XtraBars.FormAssistant()
        Me.lcBase = New DevExpress.XtraLayout.LayoutControl()
        Me.btnEndereço = New DevExpress.XtraEditors.SimpleButton()
        Me.tedHora = New DevExpress.XtraEditors.TimeEdit()
        Me.grdControlCartoesBaixados = New DevExpress.XtraGrid.GridControl()
        Me.grdViewCartoesBaixados = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.txtLimite = New GwTextComLinha30()
        Me.gwTxtMesa = New GwTextComLinha30()
        Me.gwtxtCriterioProcura = New GwTextComLinha30()
        Me.gwTxtQuantidade = New GwTextComLinha30()
        Me.gwTxtCodigo = New GwTextComLinha30()
        Me.gwTxtEmail = New GwTextComLinha30()
        Me.gwTxtNome = New GwTextComLinha30()
        Me.gwTxtTelefone = New GwTextComLinha30()
        Me.gwTxtDdd = New GwTextComLinha30()
        Me.gwTxtCpf = New GwTextComLinha30()
        Me.gwCboDocumento = New GwComboComLinha30()
        Me.gwTxtCartao = New GwTextComLinha30()
        Me.pcTeclado = New DevExpress.XtraEditors.PanelControl()
        Me.grdControlCartoes = New DevExpress.XtraGrid.GridControl()
        Me.grdViewCartoes = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.lblUnd = New DevExpress.XtraEditors.LabelControl()
        Me.lblValorUnitario = New DevExpress.XtraEditors.LabelControl()
        Me.lblDescricao = New DevExpress.XtraEditors.LabelControl()
        Me.dtpAniversario = New DevExpress.XtraEditors.DateEdit()
        Me.btnBuscaPorData = New DevExpress.XtraEditors.SimpleButton()
        Me.dateDataBase = New DevExpress.XtraEditors.DateEdit()
        Me.dtFinal = New DevExpress.XtraEditors.DateEdit()
        Me.tedFinal = New DevExpress.XtraEditors.TimeEdit()
        Me.cboSexo = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.cboOndeConheceu = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.lcgBase = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.lciDescricao = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciValorUnitario = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciUnidade = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem2 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem3 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.lciTeclado = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciTxtCartao = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciCboTipoDoc = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lcitxtCpf = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciTxtDdd = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lcitxtTelefone = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciTxtNome = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciTxtEmail = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciTxtProcura = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciTxtQuantidade = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem1 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciTxtMesa = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciLimite = New DevExpress.XtraLayout.LayoutControlItem()
        Me.TabbedControlGroup1 = New DevExpress.XtraLayout.TabbedControlGroup()
        Me.lcgCartoesValidados = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.lciGridCartoes = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lcgCartoesBaixados = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem3 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciBtnBuscar = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciDataBaseCartoes = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem4 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlItem4 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciDataBaseCartoes1 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem5 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciSexo = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciOndeConheceu = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciDataAniversario = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem6 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lcBaseRodape = New DevExpress.XtraLayout.LayoutControl()
        Me.btnLimiteCartao = New GwContoles.GwBotoesRodape()
        Me.GwBotoesRodape2 = New GwContoles.GwBotoesRodape()
        Me.GwBotoesRodape1 = New GwContoles.GwBotoesRodape()
        Me.btnNovo = New GwContoles.GwBotoesRodape()
        Me.btnProcuraProduto = New GwContoles.GwBotoesRodape()
        Me.btnConfirma = New GwContoles.GwBotoesRodape()
        Me.btnCancelaValidacao = New GwContoles.GwBotoesRodape()
        Me.btnBloqueiaCartao = New GwContoles.GwBotoesRodape()
        Me.btnBloqueiaCliente = New GwContoles.GwBotoesRodape()
        Me.btnGeraCartao = New GwContoles.GwBotoesRodape()
        Me.lcBaseGrp = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.lciBtnGerarCartao = New DevExpress.XtraLayout.LayoutControlItem()
        Me.espacoEsquerdo = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.lciBtnBloquearCliente = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciBloquearCartao = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciBtnCancelaValidacao = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciBtnConfirma = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciBtnProcuraProdutos = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciBtnNovaValidacao = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem5 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.lciBtnVincularDependente = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lcibtnMapaMesas = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem2 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lcBaseCabecalho = New DevExpress.XtraLayout.LayoutControl()
        Me.btnFechar = New GwBotaoMenuFechar()
        Me.lblTitulo = New GwTituloSuperiorBranco()
        Me.lcBaseGrpBase = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.lciLblTitulo = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciBtnFechar = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlGroup3 = New DevExpress.XtraLayout.LayoutControlGroup()
        CType(Me.lcBase, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.lcBase.SuspendLayout()
        CType(Me.tedHora.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdControlCartoesBaixados, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdViewCartoesBaixados, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pcTeclado, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdControlCartoes, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdViewCartoes, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpAniversario.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpAniversario.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dateDataBase.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dateDataBase.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtFinal.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtFinal.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tedFinal.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboSexo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboOndeConheceu.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcgBase, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciDescricao, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciValorUnitario, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciUnidade, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciTeclado, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciTxtCartao, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciCboTipoDoc, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcitxtCpf, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciTxtDdd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcitxtTelefone, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciTxtNome, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciTxtEmail, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciTxtProcura, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciTxtQuantidade, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciTxtMesa, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciLimite, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TabbedControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcgCartoesValidados, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciGridCartoes, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcgCartoesBaixados, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciBtnBuscar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciDataBaseCartoes, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciDataBaseCartoes1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciSexo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciOndeConheceu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciDataAniversario, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcBaseRodape, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.lcBaseRodape.SuspendLayout()
        CType(Me.lcBaseGrp, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciBtnGerarCartao, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.espacoEsquerdo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciBtnBloquearCliente, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciBloquearCartao, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciBtnCancelaValidacao, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciBtnConfirma, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciBtnProcuraProdutos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciBtnNovaValidacao, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciBtnVincularDependente, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcibtnMapaMesas, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcBaseCabecalho, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.lcBaseCabecalho.SuspendLayout()
        CType(Me.lcBaseGrpBase, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciLblTitulo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciBtnFechar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lcBase
        '
        Me.lcBase.AllowCustomization = False
        Me.lcBase.Controls.Add(Me.btnEndereço)
        Me.lcBase.Controls.Add(Me.tedHora)
        Me.lcBase.Controls.Add(Me.grdControlCartoesBaixados)
        Me.lcBase.Controls.Add(Me.txtLimite)
        Me.lcBase.Controls.Add(Me.gwTxtMesa)
        Me.lcBase.Controls.Add(Me.gwtxtCriterioProcura)
        Me.lcBase.Controls.Add(Me.gwTxtQuantidade)
        Me.lcBase.Controls.Add(Me.gwTxtCodigo)
        Me.lcBase.Controls.Add(Me.gwTxtEmail)
        Me.lcBase.Controls.Add(Me.gwTxtNome)
        Me.lcBase.Controls.Add(Me.gwTxtTelefone)
        Me.lcBase.Controls.Add(Me.gwTxtDdd)
        Me.lcBase.Controls.Add(Me.gwTxtCpf)
        Me.lcBase.Controls.Add(Me.gwCboDocumento)
        Me.lcBase.Controls.Add(Me.gwTxtCartao)
        Me.lcBase.Controls.Add(Me.pcTeclado)
        Me.lcBase.Controls.Add(Me.grdControlCartoes)
        Me.lcBase.Controls.Add(Me.lblUnd)
        Me.lcBase.Controls.Add(Me.lblValorUnitario)
        Me.lcBase.Controls.Add(Me.lblDescricao)
        Me.lcBase.Controls.Add(Me.dtpAniversario)
        Me.lcBase.Controls.Add(Me.btnBuscaPorData)
        Me.lcBase.Controls.Add(Me.dateDataBase)
        Me.lcBase.Controls.Add(Me.dtFinal)
        Me.lcBase.Controls.Add(Me.tedFinal)
        Me.lcBase.Controls.Add(Me.cboSexo)
        Me.lcBase.Controls.Add(Me.cboOndeConheceu)
        Me.lcBase.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lcBase.Location = New System.Drawing.Point(0, 80)
        Me.lcBase.Name = "lcBase"
        Me.lcBase.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Nullable(Of System.Drawing.Rectangle)(New System.Drawing.Rectangle(1063, 454, 650, 400))
        Me.lcBase.OptionsFocus.EnableAutoTabOrder = False
        Me.lcBase.OptionsView.ShareLookAndFeelWithChildren = False
        Me.lcBase.Root = Me.lcgBase
        Me.lcBase.Size = New System.Drawing.Size(1008, 570)
        Me.lcBase.TabIndex = 2
        Me.lcBase.Text = "LayoutControl1"
        '
        'btnEndereço
        '
        Me.btnEndereço.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.btnEndereço.ImageOptions.Image = CType(resources.GetObject("btnEndereço.ImageOptions.Image"), System.Drawing.Image)
        Me.btnEndereço.Location = New System.Drawing.Point(1284, 88)
        Me.btnEndereço.Margin = New System.Windows.Forms.Padding(0)
        Me.btnEndereço.Name = "btnEndereço"
        Me.btnEndereço.Size = New System.Drawing.Size(48, 36)
        Me.btnEndereço.TabIndex = 32
        '
        'tedHora
        '
        Me.tedHora.EditValue = New Date(2024, 8, 19, 0, 0, 0, 0)
        Me.tedHora.Location = New System.Drawing.Point(253, 228)
        Me.tedHora.Name = "tedHora"
        Me.tedHora.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.tedHora.Size = New System.Drawing.Size(250, 20)
        Me.tedHora.TabIndex = 31
        '
        'grdControlCartoesBaixados
        '
        Me.grdControlCartoesBaixados.Location = New System.Drawing.Point(5, 261)
        Me.grdControlCartoesBaixados.MainView = Me.grdViewCartoesBaixados
        Me.grdControlCartoesBaixados.Name = "grdControlCartoesBaixados"
        Me.grdControlCartoesBaixados.Size = New System.Drawing.Size(1322, 61)
        Me.grdControlCartoesBaixados.TabIndex = 28
        Me.grdControlCartoesBaixados.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdViewCartoesBaixados})
        '
        'grdViewCartoesBaixados
        '
        Me.grdViewCartoesBaixados.Appearance.HeaderPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(143, Byte), Integer))
        Me.grdViewCartoesBaixados.Appearance.HeaderPanel.Options.UseBackColor = True
        Me.grdViewCartoesBaixados.GridControl = Me.grdControlCartoesBaixados
        Me.grdViewCartoesBaixados.Name = "grdViewCartoesBaixados"
        '
        'txtLimite
        '
        Me.txtLimite.Location = New System.Drawing.Point(25, 88)
        Me.txtLimite.Name = "txtLimite"
        Me.txtLimite.Size = New System.Drawing.Size(97, 34)
        Me.txtLimite.TabIndex = 9
        Me.txtLimite.TamanhoMaximo = 0
        '
        'gwTxtMesa
        '
        Me.gwTxtMesa.Location = New System.Drawing.Point(131, 28)
        Me.gwTxtMesa.Name = "gwTxtMesa"
        Me.gwTxtMesa.Size = New System.Drawing.Size(100, 30)
        Me.gwTxtMesa.TabIndex = 1
        Me.gwTxtMesa.TamanhoMaximo = 0
        '
        'gwtxtCriterioProcura
        '
        Me.gwtxtCriterioProcura.Location = New System.Drawing.Point(153, 136)
        Me.gwtxtCriterioProcura.Name = "gwtxtCriterioProcura"
        Me.gwtxtCriterioProcura.Size = New System.Drawing.Size(1154, 30)
        Me.gwtxtCriterioProcura.TabIndex = 27
        Me.gwtxtCriterioProcura.TamanhoMaximo = 0
        '
        'gwTxtQuantidade
        '
        Me.gwTxtQuantidade.Location = New System.Drawing.Point(253, 88)
        Me.gwTxtQuantidade.Name = "gwTxtQuantidade"
        Me.gwTxtQuantidade.Size = New System.Drawing.Size(100, 34)
        Me.gwTxtQuantidade.TabIndex = 11
        Me.gwTxtQuantidade.TamanhoMaximo = 0
        '
        'gwTxtCodigo
        '
        Me.gwTxtCodigo.Location = New System.Drawing.Point(149, 88)
        Me.gwTxtCodigo.Name = "gwTxtCodigo"
        Me.gwTxtCodigo.Size = New System.Drawing.Size(100, 34)
        Me.gwTxtCodigo.TabIndex = 10
        Me.gwTxtCodigo.TamanhoMaximo = 0
        '
        'gwTxtEmail
        '
        Me.gwTxtEmail.Location = New System.Drawing.Point(1068, 28)
        Me.gwTxtEmail.Name = "gwTxtEmail"
        Me.gwTxtEmail.Size = New System.Drawing.Size(125, 30)
        Me.gwTxtEmail.TabIndex = 7
        Me.gwTxtEmail.TamanhoMaximo = 0
        '
        'gwTxtNome
        '
        Me.gwTxtNome.Location = New System.Drawing.Point(579, 28)
        Me.gwTxtNome.Name = "gwTxtNome"
        Me.gwTxtNome.Size = New System.Drawing.Size(125, 30)
        Me.gwTxtNome.TabIndex = 6
        Me.gwTxtNome.TamanhoMaximo = 0
        '
        'gwTxtTelefone
        '
        Me.gwTxtTelefone.Location = New System.Drawing.Point(485, 28)
        Me.gwTxtTelefone.Name = "gwTxtTelefone"
        Me.gwTxtTelefone.Size = New System.Drawing.Size(90, 30)
        Me.gwTxtTelefone.TabIndex = 5
        Me.gwTxtTelefone.TamanhoMaximo = 9
        '
        'gwTxtDdd
        '
        Me.gwTxtDdd.Location = New System.Drawing.Point(443, 28)
        Me.gwTxtDdd.Name = "gwTxtDdd"
        Me.gwTxtDdd.Size = New System.Drawing.Size(38, 30)
        Me.gwTxtDdd.TabIndex = 4
        Me.gwTxtDdd.TamanhoMaximo = 0
        '
        'gwTxtCpf
        '
        Me.gwTxtCpf.Location = New System.Drawing.Point(319, 28)
        Me.gwTxtCpf.Name = "gwTxtCpf"
        Me.gwTxtCpf.Size = New System.Drawing.Size(120, 30)
        Me.gwTxtCpf.TabIndex = 3
        Me.gwTxtCpf.TamanhoMaximo = 0
        '
        'gwCboDocumento
        '
        Me.gwCboDocumento.ComboEditavel = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        Me.gwCboDocumento.EnterNext = True
        Me.gwCboDocumento.Location = New System.Drawing.Point(235, 28)
        Me.gwCboDocumento.MaximumSize = New System.Drawing.Size(0, 30)
        Me.gwCboDocumento.MinimumSize = New System.Drawing.Size(60, 30)
        Me.gwCboDocumento.Name = "gwCboDocumento"
        Me.gwCboDocumento.Size = New System.Drawing.Size(80, 30)
        Me.gwCboDocumento.TabIndex = 2
        '
        'gwTxtCartao
        '
        Me.gwTxtCartao.Location = New System.Drawing.Point(25, 28)
        Me.gwTxtCartao.Name = "gwTxtCartao"
        Me.gwTxtCartao.Size = New System.Drawing.Size(102, 30)
        Me.gwTxtCartao.TabIndex = 0
        Me.gwTxtCartao.TamanhoMaximo = 0
        '
        'pcTeclado
        '
        Me.pcTeclado.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pcTeclado.Location = New System.Drawing.Point(264, 329)
        Me.pcTeclado.Name = "pcTeclado"
        Me.pcTeclado.Size = New System.Drawing.Size(804, 222)
        Me.pcTeclado.TabIndex = 17
        '
        'grdControlCartoes
        '
        Me.grdControlCartoes.Location = New System.Drawing.Point(3, 203)
        Me.grdControlCartoes.MainView = Me.grdViewCartoes
        Me.grdControlCartoes.Name = "grdControlCartoes"
        Me.grdControlCartoes.Size = New System.Drawing.Size(1326, 121)
        Me.grdControlCartoes.TabIndex = 11
        Me.grdControlCartoes.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdViewCartoes})
        '
        'grdViewCartoes
        '
        Me.grdViewCartoes.Appearance.HeaderPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(143, Byte), Integer))
        Me.grdViewCartoes.Appearance.HeaderPanel.Options.UseBackColor = True
        Me.grdViewCartoes.GridControl = Me.grdControlCartoes
        Me.grdViewCartoes.Name = "grdViewCartoes"
        '
        'lblUnd
        '
        Me.lblUnd.Appearance.Font = New System.Drawing.Font("Roboto", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblUnd.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(111, Byte), Integer), CType(CType(111, Byte), Integer), CType(CType(111, Byte), Integer))
        Me.lblUnd.Appearance.Options.UseFont = True
        Me.lblUnd.Appearance.Options.UseForeColor = True
        Me.lblUnd.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.lblUnd.Location = New System.Drawing.Point(1207, 88)
        Me.lblUnd.Name = "lblUnd"
        Me.lblUnd.Size = New System.Drawing.Size(50, 30)
        Me.lblUnd.TabIndex = 16
        '
        'lblValorUnitario
        '
        Me.lblValorUnitario.Appearance.Font = New System.Drawing.Font("Roboto", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblValorUnitario.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(111, Byte), Integer), CType(CType(111, Byte), Integer), CType(CType(111, Byte), Integer))
        Me.lblValorUnitario.Appearance.Options.UseFont = True
        Me.lblValorUnitario.Appearance.Options.UseForeColor = True
        Me.lblValorUnitario.Appearance.Options.UseTextOptions = True
        Me.lblValorUnitario.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.lblValorUnitario.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.lblValorUnitario.Location = New System.Drawing.Point(1103, 88)
        Me.lblValorUnitario.Name = "lblValorUnitario"
        Me.lblValorUnitario.Size = New System.Drawing.Size(100, 30)
        Me.lblValorUnitario.TabIndex = 15
        '
        'lblDescricao
        '
        Me.lblDescricao.Appearance.Font = New System.Drawing.Font("Roboto", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDescricao.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(111, Byte), Integer), CType(CType(111, Byte), Integer), CType(CType(111, Byte), Integer))
        Me.lblDescricao.Appearance.Options.UseFont = True
        Me.lblDescricao.Appearance.Options.UseForeColor = True
        Me.lblDescricao.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.lblDescricao.Location = New System.Drawing.Point(357, 88)
        Me.lblDescricao.Name = "lblDescricao"
        Me.lblDescricao.Size = New System.Drawing.Size(742, 34)
        Me.lblDescricao.TabIndex = 14
        '
        'dtpAniversario
        '
        Me.dtpAniversario.EditValue = Nothing
        Me.dtpAniversario.Location = New System.Drawing.Point(1197, 28)
        Me.dtpAniversario.Name = "dtpAniversario"
        Me.dtpAniversario.Properties.Appearance.Font = New System.Drawing.Font("Roboto", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpAniversario.Properties.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(111, Byte), Integer), CType(CType(111, Byte), Integer), CType(CType(111, Byte), Integer))
        Me.dtpAniversario.Properties.Appearance.Options.UseFont = True
        Me.dtpAniversario.Properties.Appearance.Options.UseForeColor = True
        Me.dtpAniversario.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(232, Byte), Integer))
        Me.dtpAniversario.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.dtpAniversario.Properties.AutoHeight = False
        Me.dtpAniversario.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.dtpAniversario.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpAniversario.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpAniversario.Size = New System.Drawing.Size(110, 30)
        Me.dtpAniversario.TabIndex = 8
        '
        'btnBuscaPorData
        '
        Me.btnBuscaPorData.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.btnBuscaPorData.ImageOptions.Image = Global.GwVendas.My.Resources.Resources.BuscaBtn32x32
        Me.btnBuscaPorData.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleLeft
        Me.btnBuscaPorData.Location = New System.Drawing.Point(1007, 218)
        Me.btnBuscaPorData.Name = "btnBuscaPorData"
        Me.btnBuscaPorData.Size = New System.Drawing.Size(67, 36)
        Me.btnBuscaPorData.TabIndex = 29
        '
        'dateDataBase
        '
        Me.dateDataBase.EditValue = New Date(2024, 7, 31, 12, 45, 3, 0)
        Me.dateDataBase.Location = New System.Drawing.Point(13, 229)
        Me.dateDataBase.Margin = New System.Windows.Forms.Padding(10)
        Me.dateDataBase.Name = "dateDataBase"
        Me.dateDataBase.Properties.Appearance.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dateDataBase.Properties.Appearance.Options.UseFont = True
        Me.dateDataBase.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dateDataBase.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dateDataBase.Size = New System.Drawing.Size(230, 20)
        Me.dateDataBase.TabIndex = 30
        '
        'dtFinal
        '
        Me.dtFinal.EditValue = New Date(2024, 7, 31, 12, 45, 3, 0)
        Me.dtFinal.Location = New System.Drawing.Point(513, 229)
        Me.dtFinal.Margin = New System.Windows.Forms.Padding(10)
        Me.dtFinal.Name = "dtFinal"
        Me.dtFinal.Properties.Appearance.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtFinal.Properties.Appearance.Options.UseFont = True
        Me.dtFinal.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtFinal.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtFinal.Size = New System.Drawing.Size(230, 20)
        Me.dtFinal.TabIndex = 30
        '
        'tedFinal
        '
        Me.tedFinal.EditValue = New Date(2024, 8, 19, 0, 0, 0, 0)
        Me.tedFinal.Location = New System.Drawing.Point(753, 228)
        Me.tedFinal.Name = "tedFinal"
        Me.tedFinal.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.tedFinal.Size = New System.Drawing.Size(250, 20)
        Me.tedFinal.TabIndex = 31
        '
        'cboSexo
        '
        Me.cboSexo.Location = New System.Drawing.Point(708, 28)
        Me.cboSexo.Name = "cboSexo"
        Me.cboSexo.Properties.Appearance.Font = New System.Drawing.Font("Roboto", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboSexo.Properties.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(111, Byte), Integer), CType(CType(111, Byte), Integer), CType(CType(111, Byte), Integer))
        Me.cboSexo.Properties.Appearance.Options.UseFont = True
        Me.cboSexo.Properties.Appearance.Options.UseForeColor = True
        Me.cboSexo.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(232, Byte), Integer))
        Me.cboSexo.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.cboSexo.Properties.AutoHeight = False
        Me.cboSexo.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.cboSexo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboSexo.Properties.DisplayFormat.FormatString = "d"
        Me.cboSexo.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.cboSexo.Properties.EditFormat.FormatString = "d"
        Me.cboSexo.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.cboSexo.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        Me.cboSexo.Size = New System.Drawing.Size(163, 30)
        Me.cboSexo.TabIndex = 8
        '
        'cboOndeConheceu
        '
        Me.cboOndeConheceu.Location = New System.Drawing.Point(898, 28)
        Me.cboOndeConheceu.Name = "cboOndeConheceu"
        Me.cboOndeConheceu.Properties.Appearance.Font = New System.Drawing.Font("Roboto", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboOndeConheceu.Properties.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(111, Byte), Integer), CType(CType(111, Byte), Integer), CType(CType(111, Byte), Integer))
        Me.cboOndeConheceu.Properties.Appearance.Options.UseFont = True
        Me.cboOndeConheceu.Properties.Appearance.Options.UseForeColor = True
        Me.cboOndeConheceu.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(232, Byte), Integer))
        Me.cboOndeConheceu.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.cboOndeConheceu.Properties.AutoHeight = False
        Me.cboOndeConheceu.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.cboOndeConheceu.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboOndeConheceu.Properties.DisplayFormat.FormatString = "d"
        Me.cboOndeConheceu.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.cboOndeConheceu.Properties.EditFormat.FormatString = "d"
        Me.cboOndeConheceu.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.cboOndeConheceu.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        Me.cboOndeConheceu.Size = New System.Drawing.Size(143, 30)
        Me.cboOndeConheceu.TabIndex = 8
        '
        'lcgBase
        '
        Me.lcgBase.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.lcgBase.GroupBordersVisible = False
        Me.lcgBase.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lciDescricao, Me.lciValorUnitario, Me.lciUnidade, Me.EmptySpaceItem1, Me.EmptySpaceItem2, Me.EmptySpaceItem3, Me.lciTeclado, Me.lciTxtCartao, Me.lciCboTipoDoc, Me.lcitxtCpf, Me.lciTxtDdd, Me.lcitxtTelefone, Me.lciTxtNome, Me.lciTxtEmail, Me.lciTxtProcura, Me.lciTxtQuantidade, Me.LayoutControlItem1, Me.lciTxtMesa, Me.lciLimite, Me.TabbedControlGroup1, Me.lciSexo, Me.lciOndeConheceu, Me.lciDataAniversario, Me.LayoutControlItem6})
        Me.lcgBase.Name = "Root"
        Me.lcgBase.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 10, 0)
        Me.lcgBase.Size = New System.Drawing.Size(1332, 553)
        Me.lcgBase.TextVisible = False
        '
        'lciDescricao
        '
        Me.lciDescricao.AppearanceItemCaption.Font = New System.Drawing.Font("Roboto", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lciDescricao.AppearanceItemCaption.ForeColor = System.Drawing.Color.FromArgb(CType(CType(38, Byte), Integer), CType(CType(38, Byte), Integer), CType(CType(38, Byte), Integer))
        Me.lciDescricao.AppearanceItemCaption.Options.UseFont = True
        Me.lciDescricao.AppearanceItemCaption.Options.UseForeColor = True
        Me.lciDescricao.Control = Me.lblDescricao
        Me.lciDescricao.Location = New System.Drawing.Point(355, 60)
        Me.lciDescricao.MinSize = New System.Drawing.Size(1, 17)
        Me.lciDescricao.Name = "lciDescricao"
        Me.lciDescricao.Size = New System.Drawing.Size(746, 54)
        Me.lciDescricao.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciDescricao.Text = "Descrição"
        Me.lciDescricao.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciDescricao.TextSize = New System.Drawing.Size(125, 13)
        '
        'lciValorUnitario
        '
        Me.lciValorUnitario.AppearanceItemCaption.Font = New System.Drawing.Font("Roboto", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lciValorUnitario.AppearanceItemCaption.ForeColor = System.Drawing.Color.FromArgb(CType(CType(38, Byte), Integer), CType(CType(38, Byte), Integer), CType(CType(38, Byte), Integer))
        Me.lciValorUnitario.AppearanceItemCaption.Options.UseFont = True
        Me.lciValorUnitario.AppearanceItemCaption.Options.UseForeColor = True
        Me.lciValorUnitario.Control = Me.lblValorUnitario
        Me.lciValorUnitario.Location = New System.Drawing.Point(1101, 60)
        Me.lciValorUnitario.MaxSize = New System.Drawing.Size(104, 50)
        Me.lciValorUnitario.MinSize = New System.Drawing.Size(104, 50)
        Me.lciValorUnitario.Name = "lciValorUnitario"
        Me.lciValorUnitario.Size = New System.Drawing.Size(104, 54)
        Me.lciValorUnitario.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciValorUnitario.Text = "Valor Unitário"
        Me.lciValorUnitario.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciValorUnitario.TextSize = New System.Drawing.Size(125, 13)
        '
        'lciUnidade
        '
        Me.lciUnidade.AppearanceItemCaption.Font = New System.Drawing.Font("Roboto", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lciUnidade.AppearanceItemCaption.ForeColor = System.Drawing.Color.FromArgb(CType(CType(38, Byte), Integer), CType(CType(38, Byte), Integer), CType(CType(38, Byte), Integer))
        Me.lciUnidade.AppearanceItemCaption.Options.UseFont = True
        Me.lciUnidade.AppearanceItemCaption.Options.UseForeColor = True
        Me.lciUnidade.Control = Me.lblUnd
        Me.lciUnidade.Location = New System.Drawing.Point(1205, 60)
        Me.lciUnidade.MaxSize = New System.Drawing.Size(77, 50)
        Me.lciUnidade.MinSize = New System.Drawing.Size(77, 50)
        Me.lciUnidade.Name = "lciUnidade"
        Me.lciUnidade.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 25, 2, 2)
        Me.lciUnidade.Size = New System.Drawing.Size(77, 54)
        Me.lciUnidade.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciUnidade.Text = "Und"
        Me.lciUnidade.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciUnidade.TextSize = New System.Drawing.Size(125, 13)
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(0, 50)
        Me.EmptySpaceItem1.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem1.MinSize = New System.Drawing.Size(104, 10)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(1332, 10)
        Me.EmptySpaceItem1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.AllowHotTrack = False
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(0, 114)
        Me.EmptySpaceItem2.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem2.MinSize = New System.Drawing.Size(104, 10)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(1332, 10)
        Me.EmptySpaceItem2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem2.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem3
        '
        Me.EmptySpaceItem3.AllowHotTrack = False
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(0, 158)
        Me.EmptySpaceItem3.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem3.MinSize = New System.Drawing.Size(104, 10)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(1332, 10)
        Me.EmptySpaceItem3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem3.TextSize = New System.Drawing.Size(0, 0)
        '
        'lciTeclado
        '
        Me.lciTeclado.Control = Me.pcTeclado
        Me.lciTeclado.ControlAlignment = System.Drawing.ContentAlignment.TopCenter
        Me.lciTeclado.Location = New System.Drawing.Point(0, 317)
        Me.lciTeclado.MaxSize = New System.Drawing.Size(808, 226)
        Me.lciTeclado.MinSize = New System.Drawing.Size(808, 226)
        Me.lciTeclado.Name = "lciTeclado"
        Me.lciTeclado.Size = New System.Drawing.Size(1332, 226)
        Me.lciTeclado.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciTeclado.TextSize = New System.Drawing.Size(0, 0)
        Me.lciTeclado.TextVisible = False
        '
        'lciTxtCartao
        '
        Me.lciTxtCartao.AppearanceItemCaption.Font = New System.Drawing.Font("Roboto", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lciTxtCartao.AppearanceItemCaption.ForeColor = System.Drawing.Color.FromArgb(CType(CType(38, Byte), Integer), CType(CType(38, Byte), Integer), CType(CType(38, Byte), Integer))
        Me.lciTxtCartao.AppearanceItemCaption.Options.UseFont = True
        Me.lciTxtCartao.AppearanceItemCaption.Options.UseForeColor = True
        Me.lciTxtCartao.Control = Me.gwTxtCartao
        Me.lciTxtCartao.Location = New System.Drawing.Point(0, 0)
        Me.lciTxtCartao.MaxSize = New System.Drawing.Size(0, 50)
        Me.lciTxtCartao.MinSize = New System.Drawing.Size(129, 50)
        Me.lciTxtCartao.Name = "lciTxtCartao"
        Me.lciTxtCartao.Padding = New DevExpress.XtraLayout.Utils.Padding(25, 2, 2, 2)
        Me.lciTxtCartao.Size = New System.Drawing.Size(129, 50)
        Me.lciTxtCartao.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciTxtCartao.Text = "Cartão"
        Me.lciTxtCartao.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciTxtCartao.TextSize = New System.Drawing.Size(125, 13)
        '
        'lciCboTipoDoc
        '
        Me.lciCboTipoDoc.AppearanceItemCaption.Font = New System.Drawing.Font("Roboto", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lciCboTipoDoc.AppearanceItemCaption.ForeColor = System.Drawing.Color.FromArgb(CType(CType(38, Byte), Integer), CType(CType(38, Byte), Integer), CType(CType(38, Byte), Integer))
        Me.lciCboTipoDoc.AppearanceItemCaption.Options.UseFont = True
        Me.lciCboTipoDoc.AppearanceItemCaption.Options.UseForeColor = True
        Me.lciCboTipoDoc.Control = Me.gwCboDocumento
        Me.lciCboTipoDoc.Location = New System.Drawing.Point(233, 0)
        Me.lciCboTipoDoc.MaxSize = New System.Drawing.Size(84, 0)
        Me.lciCboTipoDoc.MinSize = New System.Drawing.Size(84, 50)
        Me.lciCboTipoDoc.Name = "lciCboTipoDoc"
        Me.lciCboTipoDoc.Size = New System.Drawing.Size(84, 50)
        Me.lciCboTipoDoc.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciCboTipoDoc.Text = "Tipo Doc"
        Me.lciCboTipoDoc.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciCboTipoDoc.TextSize = New System.Drawing.Size(125, 13)
        '
        'lcitxtCpf
        '
        Me.lcitxtCpf.AppearanceItemCaption.Font = New System.Drawing.Font("Roboto", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lcitxtCpf.AppearanceItemCaption.ForeColor = System.Drawing.Color.FromArgb(CType(CType(38, Byte), Integer), CType(CType(38, Byte), Integer), CType(CType(38, Byte), Integer))
        Me.lcitxtCpf.AppearanceItemCaption.Options.UseFont = True
        Me.lcitxtCpf.AppearanceItemCaption.Options.UseForeColor = True
        Me.lcitxtCpf.Control = Me.gwTxtCpf
        Me.lcitxtCpf.Location = New System.Drawing.Point(317, 0)
        Me.lcitxtCpf.MaxSize = New System.Drawing.Size(124, 0)
        Me.lcitxtCpf.MinSize = New System.Drawing.Size(124, 40)
        Me.lcitxtCpf.Name = "lcitxtCpf"
        Me.lcitxtCpf.Size = New System.Drawing.Size(124, 50)
        Me.lcitxtCpf.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lcitxtCpf.Text = "Documento"
        Me.lcitxtCpf.TextLocation = DevExpress.Utils.Locations.Top
        Me.lcitxtCpf.TextSize = New System.Drawing.Size(125, 13)
        '
        'lciTxtDdd
        '
        Me.lciTxtDdd.AppearanceItemCaption.Font = New System.Drawing.Font("Roboto", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lciTxtDdd.AppearanceItemCaption.ForeColor = System.Drawing.Color.FromArgb(CType(CType(38, Byte), Integer), CType(CType(38, Byte), Integer), CType(CType(38, Byte), Integer))
        Me.lciTxtDdd.AppearanceItemCaption.Options.UseFont = True
        Me.lciTxtDdd.AppearanceItemCaption.Options.UseForeColor = True
        Me.lciTxtDdd.Control = Me.gwTxtDdd
        Me.lciTxtDdd.Location = New System.Drawing.Point(441, 0)
        Me.lciTxtDdd.MaxSize = New System.Drawing.Size(42, 0)
        Me.lciTxtDdd.MinSize = New System.Drawing.Size(42, 40)
        Me.lciTxtDdd.Name = "lciTxtDdd"
        Me.lciTxtDdd.Size = New System.Drawing.Size(42, 50)
        Me.lciTxtDdd.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciTxtDdd.Text = "Ddd*"
        Me.lciTxtDdd.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciTxtDdd.TextSize = New System.Drawing.Size(125, 13)
        '
        'lcitxtTelefone
        '
        Me.lcitxtTelefone.AppearanceItemCaption.Font = New System.Drawing.Font("Roboto", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lcitxtTelefone.AppearanceItemCaption.ForeColor = System.Drawing.Color.FromArgb(CType(CType(38, Byte), Integer), CType(CType(38, Byte), Integer), CType(CType(38, Byte), Integer))
        Me.lcitxtTelefone.AppearanceItemCaption.Options.UseFont = True
        Me.lcitxtTelefone.AppearanceItemCaption.Options.UseForeColor = True
        Me.lcitxtTelefone.Control = Me.gwTxtTelefone
        Me.lcitxtTelefone.Location = New System.Drawing.Point(483, 0)
        Me.lcitxtTelefone.MaxSize = New System.Drawing.Size(94, 0)
        Me.lcitxtTelefone.MinSize = New System.Drawing.Size(94, 40)
        Me.lcitxtTelefone.Name = "lcitxtTelefone"
        Me.lcitxtTelefone.Size = New System.Drawing.Size(94, 50)
        Me.lcitxtTelefone.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lcitxtTelefone.Text = "Telefone*"
        Me.lcitxtTelefone.TextLocation = DevExpress.Utils.Locations.Top
        Me.lcitxtTelefone.TextSize = New System.Drawing.Size(125, 13)
        '
        'lciTxtNome
        '
        Me.lciTxtNome.AppearanceItemCaption.Font = New System.Drawing.Font("Roboto", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lciTxtNome.AppearanceItemCaption.ForeColor = System.Drawing.Color.FromArgb(CType(CType(38, Byte), Integer), CType(CType(38, Byte), Integer), CType(CType(38, Byte), Integer))
        Me.lciTxtNome.AppearanceItemCaption.Options.UseFont = True
        Me.lciTxtNome.AppearanceItemCaption.Options.UseForeColor = True
        Me.lciTxtNome.Control = Me.gwTxtNome
        Me.lciTxtNome.Location = New System.Drawing.Point(577, 0)
        Me.lciTxtNome.MinSize = New System.Drawing.Size(129, 40)
        Me.lciTxtNome.Name = "lciTxtNome"
        Me.lciTxtNome.Size = New System.Drawing.Size(129, 50)
        Me.lciTxtNome.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciTxtNome.Text = "Nome"
        Me.lciTxtNome.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciTxtNome.TextSize = New System.Drawing.Size(125, 13)
        '
        'lciTxtEmail
        '
        Me.lciTxtEmail.AppearanceItemCaption.Font = New System.Drawing.Font("Roboto", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lciTxtEmail.AppearanceItemCaption.ForeColor = System.Drawing.Color.FromArgb(CType(CType(38, Byte), Integer), CType(CType(38, Byte), Integer), CType(CType(38, Byte), Integer))
        Me.lciTxtEmail.AppearanceItemCaption.Options.UseFont = True
        Me.lciTxtEmail.AppearanceItemCaption.Options.UseForeColor = True
        Me.lciTxtEmail.Control = Me.gwTxtEmail
        Me.lciTxtEmail.Location = New System.Drawing.Point(1066, 0)
        Me.lciTxtEmail.MinSize = New System.Drawing.Size(129, 40)
        Me.lciTxtEmail.Name = "lciTxtEmail"
        Me.lciTxtEmail.Size = New System.Drawing.Size(129, 50)
        Me.lciTxtEmail.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciTxtEmail.Text = "Email"
        Me.lciTxtEmail.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciTxtEmail.TextSize = New System.Drawing.Size(125, 13)
        '
        'lciTxtProcura
        '
        Me.lciTxtProcura.AppearanceItemCaption.Font = New System.Drawing.Font("Roboto", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lciTxtProcura.AppearanceItemCaption.ForeColor = System.Drawing.Color.FromArgb(CType(CType(38, Byte), Integer), CType(CType(38, Byte), Integer), CType(CType(38, Byte), Integer))
        Me.lciTxtProcura.AppearanceItemCaption.Options.UseFont = True
        Me.lciTxtProcura.AppearanceItemCaption.Options.UseForeColor = True
        Me.lciTxtProcura.Control = Me.gwTxtCodigo
        Me.lciTxtProcura.Location = New System.Drawing.Point(124, 60)
        Me.lciTxtProcura.MaxSize = New System.Drawing.Size(127, 0)
        Me.lciTxtProcura.MinSize = New System.Drawing.Size(127, 40)
        Me.lciTxtProcura.Name = "lciTxtProcura"
        Me.lciTxtProcura.Padding = New DevExpress.XtraLayout.Utils.Padding(25, 2, 2, 2)
        Me.lciTxtProcura.Size = New System.Drawing.Size(127, 54)
        Me.lciTxtProcura.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciTxtProcura.Text = "Código (F2-Procura)"
        Me.lciTxtProcura.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciTxtProcura.TextSize = New System.Drawing.Size(125, 13)
        '
        'lciTxtQuantidade
        '
        Me.lciTxtQuantidade.AppearanceItemCaption.Font = New System.Drawing.Font("Roboto", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lciTxtQuantidade.AppearanceItemCaption.ForeColor = System.Drawing.Color.FromArgb(CType(CType(38, Byte), Integer), CType(CType(38, Byte), Integer), CType(CType(38, Byte), Integer))
        Me.lciTxtQuantidade.AppearanceItemCaption.Options.UseFont = True
        Me.lciTxtQuantidade.AppearanceItemCaption.Options.UseForeColor = True
        Me.lciTxtQuantidade.Control = Me.gwTxtQuantidade
        Me.lciTxtQuantidade.Location = New System.Drawing.Point(251, 60)
        Me.lciTxtQuantidade.MaxSize = New System.Drawing.Size(104, 0)
        Me.lciTxtQuantidade.MinSize = New System.Drawing.Size(104, 40)
        Me.lciTxtQuantidade.Name = "lciTxtQuantidade"
        Me.lciTxtQuantidade.Size = New System.Drawing.Size(104, 54)
        Me.lciTxtQuantidade.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciTxtQuantidade.Text = "Quantidade"
        Me.lciTxtQuantidade.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciTxtQuantidade.TextSize = New System.Drawing.Size(125, 13)
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.gwtxtCriterioProcura
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 124)
        Me.LayoutControlItem1.MaxSize = New System.Drawing.Size(0, 34)
        Me.LayoutControlItem1.MinSize = New System.Drawing.Size(232, 34)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Padding = New DevExpress.XtraLayout.Utils.Padding(25, 25, 2, 2)
        Me.LayoutControlItem1.Size = New System.Drawing.Size(1332, 34)
        Me.LayoutControlItem1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem1.Text = "Procura Informe o Critério"
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(125, 13)
        '
        'lciTxtMesa
        '
        Me.lciTxtMesa.Control = Me.gwTxtMesa
        Me.lciTxtMesa.Location = New System.Drawing.Point(129, 0)
        Me.lciTxtMesa.MaxSize = New System.Drawing.Size(104, 0)
        Me.lciTxtMesa.MinSize = New System.Drawing.Size(104, 40)
        Me.lciTxtMesa.Name = "lciTxtMesa"
        Me.lciTxtMesa.Size = New System.Drawing.Size(104, 50)
        Me.lciTxtMesa.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciTxtMesa.Text = "Mesa"
        Me.lciTxtMesa.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciTxtMesa.TextSize = New System.Drawing.Size(125, 13)
        Me.lciTxtMesa.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'lciLimite
        '
        Me.lciLimite.Control = Me.txtLimite
        Me.lciLimite.Location = New System.Drawing.Point(0, 60)
        Me.lciLimite.MaxSize = New System.Drawing.Size(124, 0)
        Me.lciLimite.MinSize = New System.Drawing.Size(124, 24)
        Me.lciLimite.Name = "lciLimite"
        Me.lciLimite.Padding = New DevExpress.XtraLayout.Utils.Padding(25, 2, 2, 2)
        Me.lciLimite.Size = New System.Drawing.Size(124, 54)
        Me.lciLimite.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciLimite.Text = "Limite"
        Me.lciLimite.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciLimite.TextSize = New System.Drawing.Size(125, 13)
        Me.lciLimite.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'TabbedControlGroup1
        '
        Me.TabbedControlGroup1.AppearanceItemCaption.Font = New System.Drawing.Font("Roboto", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabbedControlGroup1.AppearanceItemCaption.Options.UseFont = True
        Me.TabbedControlGroup1.AppearanceTabPage.Header.Font = New System.Drawing.Font("Roboto", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabbedControlGroup1.AppearanceTabPage.Header.Options.UseFont = True
        SerializableAppearanceObject1.Font = New System.Drawing.Font("Roboto", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        SerializableAppearanceObject1.Options.UseFont = True
        Me.TabbedControlGroup1.CustomHeaderButtons.AddRange(New DevExpress.XtraTab.Buttons.CustomHeaderButton() {New DevExpress.XtraTab.Buttons.CustomHeaderButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Plus, "", -1, True, True, EditorButtonImageOptions1, SerializableAppearanceObject1, "", Nothing, Nothing)})
        Me.TabbedControlGroup1.Location = New System.Drawing.Point(0, 168)
        Me.TabbedControlGroup1.Name = "TabbedControlGroup1"
        Me.TabbedControlGroup1.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.TabbedControlGroup1.SelectedTabPage = Me.lcgCartoesValidados
        Me.TabbedControlGroup1.SelectedTabPageIndex = 0
        Me.TabbedControlGroup1.ShowInCustomizationForm = False
        Me.TabbedControlGroup1.Size = New System.Drawing.Size(1332, 149)
        Me.TabbedControlGroup1.TabPages.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lcgCartoesValidados, Me.lcgCartoesBaixados})
        '
        'lcgCartoesValidados
        '
        Me.lcgCartoesValidados.AppearanceItemCaption.Font = New System.Drawing.Font("Roboto", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lcgCartoesValidados.AppearanceItemCaption.Options.UseFont = True
        Me.lcgCartoesValidados.AppearanceTabPage.Header.BackColor = System.Drawing.Color.LightGray
        Me.lcgCartoesValidados.AppearanceTabPage.Header.BackColor2 = System.Drawing.Color.Gray
        Me.lcgCartoesValidados.AppearanceTabPage.Header.Font = New System.Drawing.Font("Roboto", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lcgCartoesValidados.AppearanceTabPage.Header.Options.UseBackColor = True
        Me.lcgCartoesValidados.AppearanceTabPage.Header.Options.UseFont = True
        Me.lcgCartoesValidados.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lciGridCartoes})
        Me.lcgCartoesValidados.Location = New System.Drawing.Point(0, 0)
        Me.lcgCartoesValidados.Name = "lcgCartoesValidados"
        Me.lcgCartoesValidados.Size = New System.Drawing.Size(1326, 121)
        Me.lcgCartoesValidados.Text = "Cartões Validados"
        '
        'lciGridCartoes
        '
        Me.lciGridCartoes.Control = Me.grdControlCartoes
        Me.lciGridCartoes.Location = New System.Drawing.Point(0, 0)
        Me.lciGridCartoes.MinSize = New System.Drawing.Size(104, 24)
        Me.lciGridCartoes.Name = "lciGridCartoes"
        Me.lciGridCartoes.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.lciGridCartoes.Size = New System.Drawing.Size(1326, 121)
        Me.lciGridCartoes.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciGridCartoes.TextSize = New System.Drawing.Size(0, 0)
        Me.lciGridCartoes.TextVisible = False
        '
        'lcgCartoesBaixados
        '
        Me.lcgCartoesBaixados.AppearanceTabPage.Header.BackColor = System.Drawing.Color.LightGray
        Me.lcgCartoesBaixados.AppearanceTabPage.Header.BackColor2 = System.Drawing.Color.Gray
        Me.lcgCartoesBaixados.AppearanceTabPage.Header.Options.UseBackColor = True
        Me.lcgCartoesBaixados.AppearanceTabPage.HeaderActive.BackColor = System.Drawing.Color.Gray
        Me.lcgCartoesBaixados.AppearanceTabPage.HeaderActive.BorderColor = System.Drawing.Color.Silver
        Me.lcgCartoesBaixados.AppearanceTabPage.HeaderActive.Options.UseBackColor = True
        Me.lcgCartoesBaixados.AppearanceTabPage.HeaderActive.Options.UseBorderColor = True
        Me.lcgCartoesBaixados.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem3, Me.lciBtnBuscar, Me.lciDataBaseCartoes, Me.EmptySpaceItem4, Me.LayoutControlItem4, Me.lciDataBaseCartoes1, Me.LayoutControlItem5})
        Me.lcgCartoesBaixados.Location = New System.Drawing.Point(0, 0)
        Me.lcgCartoesBaixados.Name = "lcgCartoesBaixados"
        Me.lcgCartoesBaixados.Size = New System.Drawing.Size(1326, 121)
        Me.lcgCartoesBaixados.Text = "Cartões Baixados"
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.grdControlCartoesBaixados
        Me.LayoutControlItem3.Location = New System.Drawing.Point(0, 56)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(1326, 65)
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem3.TextVisible = False
        '
        'lciBtnBuscar
        '
        Me.lciBtnBuscar.BestFitWeight = 30
        Me.lciBtnBuscar.Control = Me.btnBuscaPorData
        Me.lciBtnBuscar.Location = New System.Drawing.Point(1000, 0)
        Me.lciBtnBuscar.Name = "lciBtnBuscar"
        Me.lciBtnBuscar.Padding = New DevExpress.XtraLayout.Utils.Padding(4, 4, 15, 4)
        Me.lciBtnBuscar.Size = New System.Drawing.Size(75, 56)
        Me.lciBtnBuscar.TextSize = New System.Drawing.Size(0, 0)
        Me.lciBtnBuscar.TextVisible = False
        '
        'lciDataBaseCartoes
        '
        Me.lciDataBaseCartoes.Control = Me.dateDataBase
        Me.lciDataBaseCartoes.Location = New System.Drawing.Point(0, 0)
        Me.lciDataBaseCartoes.Name = "lciDataBaseCartoes"
        Me.lciDataBaseCartoes.Padding = New DevExpress.XtraLayout.Utils.Padding(10, 10, 10, 10)
        Me.lciDataBaseCartoes.Size = New System.Drawing.Size(250, 56)
        Me.lciDataBaseCartoes.Text = "Data e hora inicial"
        Me.lciDataBaseCartoes.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciDataBaseCartoes.TextSize = New System.Drawing.Size(125, 13)
        '
        'EmptySpaceItem4
        '
        Me.EmptySpaceItem4.AllowHotTrack = False
        Me.EmptySpaceItem4.Location = New System.Drawing.Point(1075, 0)
        Me.EmptySpaceItem4.Name = "EmptySpaceItem4"
        Me.EmptySpaceItem4.Size = New System.Drawing.Size(251, 56)
        Me.EmptySpaceItem4.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.tedHora
        Me.LayoutControlItem4.Location = New System.Drawing.Point(250, 0)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 25, 0)
        Me.LayoutControlItem4.Size = New System.Drawing.Size(250, 56)
        Me.LayoutControlItem4.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem4.TextVisible = False
        '
        'lciDataBaseCartoes1
        '
        Me.lciDataBaseCartoes1.Control = Me.dtFinal
        Me.lciDataBaseCartoes1.CustomizationFormText = "lciDataBaseCartoes"
        Me.lciDataBaseCartoes1.Location = New System.Drawing.Point(500, 0)
        Me.lciDataBaseCartoes1.Name = "lciDataBaseCartoes1"
        Me.lciDataBaseCartoes1.Padding = New DevExpress.XtraLayout.Utils.Padding(10, 10, 10, 10)
        Me.lciDataBaseCartoes1.Size = New System.Drawing.Size(250, 56)
        Me.lciDataBaseCartoes1.Text = "Data e hora final"
        Me.lciDataBaseCartoes1.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciDataBaseCartoes1.TextSize = New System.Drawing.Size(125, 13)
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.tedFinal
        Me.LayoutControlItem5.CustomizationFormText = "LayoutControlItem4"
        Me.LayoutControlItem5.Location = New System.Drawing.Point(750, 0)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 25, 0)
        Me.LayoutControlItem5.Size = New System.Drawing.Size(250, 56)
        Me.LayoutControlItem5.Text = "LayoutControlItem4"
        Me.LayoutControlItem5.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem5.TextVisible = False
        '
        'lciSexo
        '
        Me.lciSexo.Control = Me.cboSexo
        Me.lciSexo.CustomizationFormText = "Sexo"
        Me.lciSexo.Location = New System.Drawing.Point(706, 0)
        Me.lciSexo.MaxSize = New System.Drawing.Size(200, 0)
        Me.lciSexo.MinSize = New System.Drawing.Size(190, 46)
        Me.lciSexo.Name = "lciSexo"
        Me.lciSexo.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 25, 2, 2)
        Me.lciSexo.Size = New System.Drawing.Size(190, 50)
        Me.lciSexo.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciSexo.Text = "Sexo"
        Me.lciSexo.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciSexo.TextSize = New System.Drawing.Size(125, 13)
        '
        'lciOndeConheceu
        '
        Me.lciOndeConheceu.Control = Me.cboOndeConheceu
        Me.lciOndeConheceu.CustomizationFormText = "OndeConheceu"
        Me.lciOndeConheceu.Location = New System.Drawing.Point(896, 0)
        Me.lciOndeConheceu.MaxSize = New System.Drawing.Size(170, 0)
        Me.lciOndeConheceu.MinSize = New System.Drawing.Size(170, 25)
        Me.lciOndeConheceu.Name = "lciOndeConheceu"
        Me.lciOndeConheceu.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 25, 2, 2)
        Me.lciOndeConheceu.Size = New System.Drawing.Size(170, 50)
        Me.lciOndeConheceu.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciOndeConheceu.Text = "Onde Conheceu?"
        Me.lciOndeConheceu.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciOndeConheceu.TextSize = New System.Drawing.Size(125, 13)
        '
        'lciDataAniversario
        '
        Me.lciDataAniversario.AppearanceItemCaption.Font = New System.Drawing.Font("Roboto", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lciDataAniversario.AppearanceItemCaption.ForeColor = System.Drawing.Color.FromArgb(CType(CType(38, Byte), Integer), CType(CType(38, Byte), Integer), CType(CType(38, Byte), Integer))
        Me.lciDataAniversario.AppearanceItemCaption.Options.UseFont = True
        Me.lciDataAniversario.AppearanceItemCaption.Options.UseForeColor = True
        Me.lciDataAniversario.Control = Me.dtpAniversario
        Me.lciDataAniversario.Location = New System.Drawing.Point(1195, 0)
        Me.lciDataAniversario.MaxSize = New System.Drawing.Size(137, 0)
        Me.lciDataAniversario.MinSize = New System.Drawing.Size(137, 44)
        Me.lciDataAniversario.Name = "lciDataAniversario"
        Me.lciDataAniversario.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 25, 2, 2)
        Me.lciDataAniversario.Size = New System.Drawing.Size(137, 50)
        Me.lciDataAniversario.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciDataAniversario.Text = "Data Aniversário"
        Me.lciDataAniversario.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciDataAniversario.TextSize = New System.Drawing.Size(125, 13)
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.BestFitWeight = 70
        Me.LayoutControlItem6.Control = Me.btnEndereço
        Me.LayoutControlItem6.Location = New System.Drawing.Point(1282, 60)
        Me.LayoutControlItem6.MaxSize = New System.Drawing.Size(60, 54)
        Me.LayoutControlItem6.MinSize = New System.Drawing.Size(50, 54)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 0, 0, 0)
        Me.LayoutControlItem6.ShowInCustomizationForm = False
        Me.LayoutControlItem6.Size = New System.Drawing.Size(50, 54)
        Me.LayoutControlItem6.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem6.Text = "Endereço"
        Me.LayoutControlItem6.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem6.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(20, 13)
        Me.LayoutControlItem6.TextToControlDistance = 5
        '
        'lcBaseRodape
        '
        Me.lcBaseRodape.AllowCustomization = False
        Me.lcBaseRodape.Controls.Add(Me.btnLimiteCartao)
        Me.lcBaseRodape.Controls.Add(Me.GwBotoesRodape2)
        Me.lcBaseRodape.Controls.Add(Me.GwBotoesRodape1)
        Me.lcBaseRodape.Controls.Add(Me.btnNovo)
        Me.lcBaseRodape.Controls.Add(Me.btnProcuraProduto)
        Me.lcBaseRodape.Controls.Add(Me.btnConfirma)
        Me.lcBaseRodape.Controls.Add(Me.btnCancelaValidacao)
        Me.lcBaseRodape.Controls.Add(Me.btnBloqueiaCartao)
        Me.lcBaseRodape.Controls.Add(Me.btnBloqueiaCliente)
        Me.lcBaseRodape.Controls.Add(Me.btnGeraCartao)
        Me.lcBaseRodape.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.lcBaseRodape.Location = New System.Drawing.Point(0, 650)
        Me.lcBaseRodape.MaximumSize = New System.Drawing.Size(0, 80)
        Me.lcBaseRodape.MinimumSize = New System.Drawing.Size(0, 80)
        Me.lcBaseRodape.Name = "lcBaseRodape"
        Me.lcBaseRodape.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Nullable(Of System.Drawing.Rectangle)(New System.Drawing.Rectangle(950, 307, 650, 400))
        Me.lcBaseRodape.OptionsFocus.EnableAutoTabOrder = False
        Me.lcBaseRodape.OptionsView.ShareLookAndFeelWithChildren = False
        Me.lcBaseRodape.Root = Me.lcBaseGrp
        Me.lcBaseRodape.Size = New System.Drawing.Size(1008, 80)
        Me.lcBaseRodape.TabIndex = 5
        Me.lcBaseRodape.Text = "LayoutControl1"
        '
        'btnLimiteCartao
        '
        Me.btnLimiteCartao.AllowFocus = False
        Me.btnLimiteCartao.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(143, Byte), Integer))
        Me.btnLimiteCartao.Appearance.Font = New System.Drawing.Font("Roboto", 8.0!)
        Me.btnLimiteCartao.Appearance.ForeColor = System.Drawing.Color.White
        Me.btnLimiteCartao.Appearance.Options.UseBackColor = True
        Me.btnLimiteCartao.Appearance.Options.UseFont = True
        Me.btnLimiteCartao.Appearance.Options.UseForeColor = True
        Me.btnLimiteCartao.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.btnLimiteCartao.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnLimiteCartao.ImageOptions.Image = Global.GwVendas.My.Resources.Resources.maquinaCartaoTef
        Me.btnLimiteCartao.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.TopCenter
        Me.btnLimiteCartao.ImageOptions.ImageToTextIndent = 7
        Me.btnLimiteCartao.Location = New System.Drawing.Point(792, 0)
        Me.btnLimiteCartao.MaximumSize = New System.Drawing.Size(70, 80)
        Me.btnLimiteCartao.MinimumSize = New System.Drawing.Size(70, 80)
        Me.btnLimiteCartao.Name = "btnLimiteCartao"
        Me.btnLimiteCartao.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[True]
        Me.btnLimiteCartao.Size = New System.Drawing.Size(70, 80)
        Me.btnLimiteCartao.TabIndex = 13
        Me.btnLimiteCartao.Text = "Alterar" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Limite"
        '
        'GwBotoesRodape2
        '
        Me.GwBotoesRodape2.AllowFocus = False
        Me.GwBotoesRodape2.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(143, Byte), Integer))
        Me.GwBotoesRodape2.Appearance.Font = New System.Drawing.Font("Roboto", 8.0!)
        Me.GwBotoesRodape2.Appearance.ForeColor = System.Drawing.Color.White
        Me.GwBotoesRodape2.Appearance.Options.UseBackColor = True
        Me.GwBotoesRodape2.Appearance.Options.UseFont = True
        Me.GwBotoesRodape2.Appearance.Options.UseForeColor = True
        Me.GwBotoesRodape2.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.GwBotoesRodape2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.GwBotoesRodape2.ImageOptions.Image = Global.GwVendas.My.Resources.Resources.icone_mapa_mesas32x32
        Me.GwBotoesRodape2.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.TopCenter
        Me.GwBotoesRodape2.ImageOptions.ImageToTextIndent = 7
        Me.GwBotoesRodape2.Location = New System.Drawing.Point(712, 0)
        Me.GwBotoesRodape2.MaximumSize = New System.Drawing.Size(80, 80)
        Me.GwBotoesRodape2.MinimumSize = New System.Drawing.Size(80, 80)
        Me.GwBotoesRodape2.Name = "GwBotoesRodape2"
        Me.GwBotoesRodape2.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[True]
        Me.GwBotoesRodape2.Size = New System.Drawing.Size(80, 80)
        Me.GwBotoesRodape2.TabIndex = 12
        Me.GwBotoesRodape2.Text = "Mapa" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Mesas(Ctrl+L)"
        '
        'GwBotoesRodape1
        '
        Me.GwBotoesRodape1.AllowFocus = False
        Me.GwBotoesRodape1.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(143, Byte), Integer))
        Me.GwBotoesRodape1.Appearance.Font = New System.Drawing.Font("Roboto", 8.0!)
        Me.GwBotoesRodape1.Appearance.ForeColor = System.Drawing.Color.White
        Me.GwBotoesRodape1.Appearance.Options.UseBackColor = True
        Me.GwBotoesRodape1.Appearance.Options.UseFont = True
        Me.GwBotoesRodape1.Appearance.Options.UseForeColor = True
        Me.GwBotoesRodape1.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.GwBotoesRodape1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.GwBotoesRodape1.ImageOptions.Image = Global.GwVendas.My.Resources.Resources.dependente_branco32x32
        Me.GwBotoesRodape1.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.TopCenter
        Me.GwBotoesRodape1.ImageOptions.ImageToTextIndent = 7
        Me.GwBotoesRodape1.Location = New System.Drawing.Point(632, 0)
        Me.GwBotoesRodape1.MaximumSize = New System.Drawing.Size(80, 80)
        Me.GwBotoesRodape1.MinimumSize = New System.Drawing.Size(80, 80)
        Me.GwBotoesRodape1.Name = "GwBotoesRodape1"
        Me.GwBotoesRodape1.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[True]
        Me.GwBotoesRodape1.Size = New System.Drawing.Size(80, 80)
        Me.GwBotoesRodape1.TabIndex = 11
        Me.GwBotoesRodape1.Text = "Vincular" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Dependente(F4)"
        '
        'btnNovo
        '
        Me.btnNovo.AllowFocus = False
        Me.btnNovo.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(143, Byte), Integer))
        Me.btnNovo.Appearance.Font = New System.Drawing.Font("Roboto", 8.0!)
        Me.btnNovo.Appearance.ForeColor = System.Drawing.Color.White
        Me.btnNovo.Appearance.Options.UseBackColor = True
        Me.btnNovo.Appearance.Options.UseFont = True
        Me.btnNovo.Appearance.Options.UseForeColor = True
        Me.btnNovo.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.btnNovo.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnNovo.ImageOptions.Image = Global.GwVendas.My.Resources.Resources.novoPadrao32x32
        Me.btnNovo.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.TopCenter
        Me.btnNovo.ImageOptions.ImageToTextIndent = 7
        Me.btnNovo.Location = New System.Drawing.Point(119, 0)
        Me.btnNovo.MaximumSize = New System.Drawing.Size(80, 80)
        Me.btnNovo.MinimumSize = New System.Drawing.Size(80, 80)
        Me.btnNovo.Name = "btnNovo"
        Me.btnNovo.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[True]
        Me.btnNovo.Size = New System.Drawing.Size(80, 80)
        Me.btnNovo.TabIndex = 10
        Me.btnNovo.Text = "Nova" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Validação(F3)"
        '
        'btnProcuraProduto
        '
        Me.btnProcuraProduto.AllowFocus = False
        Me.btnProcuraProduto.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(143, Byte), Integer))
        Me.btnProcuraProduto.Appearance.Font = New System.Drawing.Font("Roboto", 8.0!)
        Me.btnProcuraProduto.Appearance.ForeColor = System.Drawing.Color.White
        Me.btnProcuraProduto.Appearance.Options.UseBackColor = True
        Me.btnProcuraProduto.Appearance.Options.UseFont = True
        Me.btnProcuraProduto.Appearance.Options.UseForeColor = True
        Me.btnProcuraProduto.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.btnProcuraProduto.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnProcuraProduto.ImageOptions.Image = Global.GwVendas.My.Resources.Resources.ConsutarProdutosPadrao32x32
        Me.btnProcuraProduto.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.TopCenter
        Me.btnProcuraProduto.ImageOptions.ImageToTextIndent = 7
        Me.btnProcuraProduto.Location = New System.Drawing.Point(199, 0)
        Me.btnProcuraProduto.MaximumSize = New System.Drawing.Size(70, 80)
        Me.btnProcuraProduto.MinimumSize = New System.Drawing.Size(70, 80)
        Me.btnProcuraProduto.Name = "btnProcuraProduto"
        Me.btnProcuraProduto.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[True]
        Me.btnProcuraProduto.Size = New System.Drawing.Size(70, 80)
        Me.btnProcuraProduto.TabIndex = 9
        Me.btnProcuraProduto.Text = "Procura" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Produtos(F2)"
        '
        'btnConfirma
        '
        Me.btnConfirma.AllowFocus = False
        Me.btnConfirma.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(143, Byte), Integer))
        Me.btnConfirma.Appearance.Font = New System.Drawing.Font("Roboto", 8.0!)
        Me.btnConfirma.Appearance.ForeColor = System.Drawing.Color.White
        Me.btnConfirma.Appearance.Options.UseBackColor = True
        Me.btnConfirma.Appearance.Options.UseFont = True
        Me.btnConfirma.Appearance.Options.UseForeColor = True
        Me.btnConfirma.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.btnConfirma.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnConfirma.ImageOptions.Image = Global.GwVendas.My.Resources.Resources.finalizaPadrao32x32
        Me.btnConfirma.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.TopCenter
        Me.btnConfirma.ImageOptions.ImageToTextIndent = 7
        Me.btnConfirma.Location = New System.Drawing.Point(269, 0)
        Me.btnConfirma.MaximumSize = New System.Drawing.Size(70, 80)
        Me.btnConfirma.MinimumSize = New System.Drawing.Size(70, 80)
        Me.btnConfirma.Name = "btnConfirma"
        Me.btnConfirma.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[True]
        Me.btnConfirma.Size = New System.Drawing.Size(70, 80)
        Me.btnConfirma.TabIndex = 8
        Me.btnConfirma.Text = "Confirma" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(F5)"
        '
        'btnCancelaValidacao
        '
        Me.btnCancelaValidacao.AllowFocus = False
        Me.btnCancelaValidacao.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(143, Byte), Integer))
        Me.btnCancelaValidacao.Appearance.Font = New System.Drawing.Font("Roboto", 8.0!)
        Me.btnCancelaValidacao.Appearance.ForeColor = System.Drawing.Color.White
        Me.btnCancelaValidacao.Appearance.Options.UseBackColor = True
        Me.btnCancelaValidacao.Appearance.Options.UseFont = True
        Me.btnCancelaValidacao.Appearance.Options.UseForeColor = True
        Me.btnCancelaValidacao.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.btnCancelaValidacao.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnCancelaValidacao.ImageOptions.Image = Global.GwVendas.My.Resources.Resources.CancelarPadrao32x32
        Me.btnCancelaValidacao.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.TopCenter
        Me.btnCancelaValidacao.ImageOptions.ImageToTextIndent = 7
        Me.btnCancelaValidacao.Location = New System.Drawing.Point(339, 0)
        Me.btnCancelaValidacao.MaximumSize = New System.Drawing.Size(70, 80)
        Me.btnCancelaValidacao.MinimumSize = New System.Drawing.Size(70, 80)
        Me.btnCancelaValidacao.Name = "btnCancelaValidacao"
        Me.btnCancelaValidacao.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[True]
        Me.btnCancelaValidacao.Size = New System.Drawing.Size(70, 80)
        Me.btnCancelaValidacao.TabIndex = 7
        Me.btnCancelaValidacao.Text = "Cancelar" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Validação(F7)"
        '
        'btnBloqueiaCartao
        '
        Me.btnBloqueiaCartao.AllowFocus = False
        Me.btnBloqueiaCartao.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(143, Byte), Integer))
        Me.btnBloqueiaCartao.Appearance.Font = New System.Drawing.Font("Roboto", 8.0!)
        Me.btnBloqueiaCartao.Appearance.ForeColor = System.Drawing.Color.White
        Me.btnBloqueiaCartao.Appearance.Options.UseBackColor = True
        Me.btnBloqueiaCartao.Appearance.Options.UseFont = True
        Me.btnBloqueiaCartao.Appearance.Options.UseForeColor = True
        Me.btnBloqueiaCartao.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.btnBloqueiaCartao.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnBloqueiaCartao.ImageOptions.Image = Global.GwVendas.My.Resources.Resources.BloquearCartaoPadrao32x32
        Me.btnBloqueiaCartao.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.TopCenter
        Me.btnBloqueiaCartao.ImageOptions.ImageToTextIndent = 7
        Me.btnBloqueiaCartao.Location = New System.Drawing.Point(409, 0)
        Me.btnBloqueiaCartao.MaximumSize = New System.Drawing.Size(70, 80)
        Me.btnBloqueiaCartao.MinimumSize = New System.Drawing.Size(70, 80)
        Me.btnBloqueiaCartao.Name = "btnBloqueiaCartao"
        Me.btnBloqueiaCartao.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[True]
        Me.btnBloqueiaCartao.Size = New System.Drawing.Size(70, 80)
        Me.btnBloqueiaCartao.TabIndex = 6
        Me.btnBloqueiaCartao.Text = "Bloquear" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Cartão(F9)"
        '
        'btnBloqueiaCliente
        '
        Me.btnBloqueiaCliente.AllowFocus = False
        Me.btnBloqueiaCliente.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(143, Byte), Integer))
        Me.btnBloqueiaCliente.Appearance.Font = New System.Drawing.Font("Roboto", 8.0!)
        Me.btnBloqueiaCliente.Appearance.ForeColor = System.Drawing.Color.White
        Me.btnBloqueiaCliente.Appearance.Options.UseBackColor = True
        Me.btnBloqueiaCliente.Appearance.Options.UseFont = True
        Me.btnBloqueiaCliente.Appearance.Options.UseForeColor = True
        Me.btnBloqueiaCliente.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.btnBloqueiaCliente.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnBloqueiaCliente.ImageOptions.Image = Global.GwVendas.My.Resources.Resources.BloquearPessoaPadrao32x32
        Me.btnBloqueiaCliente.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.TopCenter
        Me.btnBloqueiaCliente.ImageOptions.ImageToTextIndent = 7
        Me.btnBloqueiaCliente.Location = New System.Drawing.Point(479, 0)
        Me.btnBloqueiaCliente.MaximumSize = New System.Drawing.Size(70, 80)
        Me.btnBloqueiaCliente.MinimumSize = New System.Drawing.Size(70, 80)
        Me.btnBloqueiaCliente.Name = "btnBloqueiaCliente"
        Me.btnBloqueiaCliente.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[True]
        Me.btnBloqueiaCliente.Size = New System.Drawing.Size(70, 80)
        Me.btnBloqueiaCliente.TabIndex = 5
        Me.btnBloqueiaCliente.Text = "Bloquear" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Cliente(F12)"
        '
        'btnGeraCartao
        '
        Me.btnGeraCartao.AllowFocus = False
        Me.btnGeraCartao.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(143, Byte), Integer))
        Me.btnGeraCartao.Appearance.Font = New System.Drawing.Font("Roboto", 8.0!)
        Me.btnGeraCartao.Appearance.ForeColor = System.Drawing.Color.White
        Me.btnGeraCartao.Appearance.Options.UseBackColor = True
        Me.btnGeraCartao.Appearance.Options.UseFont = True
        Me.btnGeraCartao.Appearance.Options.UseForeColor = True
        Me.btnGeraCartao.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.btnGeraCartao.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnGeraCartao.ImageOptions.Image = Global.GwVendas.My.Resources.Resources.GerarCartaoPadrao32x32
        Me.btnGeraCartao.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.TopCenter
        Me.btnGeraCartao.ImageOptions.ImageToTextIndent = 7
        Me.btnGeraCartao.Location = New System.Drawing.Point(549, 0)
        Me.btnGeraCartao.MaximumSize = New System.Drawing.Size(80, 80)
        Me.btnGeraCartao.MinimumSize = New System.Drawing.Size(80, 80)
        Me.btnGeraCartao.Name = "btnGeraCartao"
        Me.btnGeraCartao.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[True]
        Me.btnGeraCartao.Size = New System.Drawing.Size(80, 80)
        Me.btnGeraCartao.TabIndex = 4
        Me.btnGeraCartao.Text = "Geração de" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Cartão(Ctrl+G)"
        '
        'lcBaseGrp
        '
        Me.lcBaseGrp.AppearanceGroup.BackColor = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(143, Byte), Integer))
        Me.lcBaseGrp.AppearanceGroup.Options.UseBackColor = True
        Me.lcBaseGrp.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.lcBaseGrp.GroupBordersVisible = False
        Me.lcBaseGrp.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lciBtnGerarCartao, Me.espacoEsquerdo, Me.lciBtnBloquearCliente, Me.lciBloquearCartao, Me.lciBtnCancelaValidacao, Me.lciBtnConfirma, Me.lciBtnProcuraProdutos, Me.lciBtnNovaValidacao, Me.EmptySpaceItem5, Me.lciBtnVincularDependente, Me.lcibtnMapaMesas, Me.LayoutControlItem2})
        Me.lcBaseGrp.Name = "Root"
        Me.lcBaseGrp.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.lcBaseGrp.Size = New System.Drawing.Size(1008, 80)
        Me.lcBaseGrp.TextVisible = False
        '
        'lciBtnGerarCartao
        '
        Me.lciBtnGerarCartao.Control = Me.btnGeraCartao
        Me.lciBtnGerarCartao.Location = New System.Drawing.Point(549, 0)
        Me.lciBtnGerarCartao.MaxSize = New System.Drawing.Size(83, 0)
        Me.lciBtnGerarCartao.MinSize = New System.Drawing.Size(83, 80)
        Me.lciBtnGerarCartao.Name = "lciBtnGerarCartao"
        Me.lciBtnGerarCartao.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.lciBtnGerarCartao.Size = New System.Drawing.Size(83, 80)
        Me.lciBtnGerarCartao.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciBtnGerarCartao.Tag = "btn"
        Me.lciBtnGerarCartao.TextSize = New System.Drawing.Size(0, 0)
        Me.lciBtnGerarCartao.TextVisible = False
        '
        'espacoEsquerdo
        '
        Me.espacoEsquerdo.AllowHotTrack = False
        Me.espacoEsquerdo.Location = New System.Drawing.Point(0, 0)
        Me.espacoEsquerdo.MinSize = New System.Drawing.Size(10, 24)
        Me.espacoEsquerdo.Name = "espacoEsquerdo"
        Me.espacoEsquerdo.Size = New System.Drawing.Size(119, 80)
        Me.espacoEsquerdo.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.espacoEsquerdo.TextSize = New System.Drawing.Size(0, 0)
        '
        'lciBtnBloquearCliente
        '
        Me.lciBtnBloquearCliente.Control = Me.btnBloqueiaCliente
        Me.lciBtnBloquearCliente.Location = New System.Drawing.Point(479, 0)
        Me.lciBtnBloquearCliente.MaxSize = New System.Drawing.Size(70, 0)
        Me.lciBtnBloquearCliente.MinSize = New System.Drawing.Size(70, 80)
        Me.lciBtnBloquearCliente.Name = "lciBtnBloquearCliente"
        Me.lciBtnBloquearCliente.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.lciBtnBloquearCliente.Size = New System.Drawing.Size(70, 80)
        Me.lciBtnBloquearCliente.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciBtnBloquearCliente.Tag = "btn"
        Me.lciBtnBloquearCliente.TextSize = New System.Drawing.Size(0, 0)
        Me.lciBtnBloquearCliente.TextVisible = False
        '
        'lciBloquearCartao
        '
        Me.lciBloquearCartao.Control = Me.btnBloqueiaCartao
        Me.lciBloquearCartao.Location = New System.Drawing.Point(409, 0)
        Me.lciBloquearCartao.MaxSize = New System.Drawing.Size(70, 0)
        Me.lciBloquearCartao.MinSize = New System.Drawing.Size(70, 80)
        Me.lciBloquearCartao.Name = "lciBloquearCartao"
        Me.lciBloquearCartao.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.lciBloquearCartao.Size = New System.Drawing.Size(70, 80)
        Me.lciBloquearCartao.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciBloquearCartao.Tag = "btn"
        Me.lciBloquearCartao.TextSize = New System.Drawing.Size(0, 0)
        Me.lciBloquearCartao.TextVisible = False
        '
        'lciBtnCancelaValidacao
        '
        Me.lciBtnCancelaValidacao.Control = Me.btnCancelaValidacao
        Me.lciBtnCancelaValidacao.Location = New System.Drawing.Point(339, 0)
        Me.lciBtnCancelaValidacao.MaxSize = New System.Drawing.Size(70, 0)
        Me.lciBtnCancelaValidacao.MinSize = New System.Drawing.Size(70, 80)
        Me.lciBtnCancelaValidacao.Name = "lciBtnCancelaValidacao"
        Me.lciBtnCancelaValidacao.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.lciBtnCancelaValidacao.Size = New System.Drawing.Size(70, 80)
        Me.lciBtnCancelaValidacao.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciBtnCancelaValidacao.Tag = "btn"
        Me.lciBtnCancelaValidacao.TextSize = New System.Drawing.Size(0, 0)
        Me.lciBtnCancelaValidacao.TextVisible = False
        '
        'lciBtnConfirma
        '
        Me.lciBtnConfirma.Control = Me.btnConfirma
        Me.lciBtnConfirma.Location = New System.Drawing.Point(269, 0)
        Me.lciBtnConfirma.MaxSize = New System.Drawing.Size(70, 0)
        Me.lciBtnConfirma.MinSize = New System.Drawing.Size(70, 80)
        Me.lciBtnConfirma.Name = "lciBtnConfirma"
        Me.lciBtnConfirma.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.lciBtnConfirma.Size = New System.Drawing.Size(70, 80)
        Me.lciBtnConfirma.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciBtnConfirma.Tag = "btn"
        Me.lciBtnConfirma.TextSize = New System.Drawing.Size(0, 0)
        Me.lciBtnConfirma.TextVisible = False
        '
        'lciBtnProcuraProdutos
        '
        Me.lciBtnProcuraProdutos.Control = Me.btnProcuraProduto
        Me.lciBtnProcuraProdutos.Location = New System.Drawing.Point(199, 0)
        Me.lciBtnProcuraProdutos.MaxSize = New System.Drawing.Size(70, 0)
        Me.lciBtnProcuraProdutos.MinSize = New System.Drawing.Size(70, 80)
        Me.lciBtnProcuraProdutos.Name = "lciBtnProcuraProdutos"
        Me.lciBtnProcuraProdutos.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.lciBtnProcuraProdutos.Size = New System.Drawing.Size(70, 80)
        Me.lciBtnProcuraProdutos.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciBtnProcuraProdutos.Tag = "btn"
        Me.lciBtnProcuraProdutos.TextSize = New System.Drawing.Size(0, 0)
        Me.lciBtnProcuraProdutos.TextVisible = False
        '
        'lciBtnNovaValidacao
        '
        Me.lciBtnNovaValidacao.Control = Me.btnNovo
        Me.lciBtnNovaValidacao.Location = New System.Drawing.Point(119, 0)
        Me.lciBtnNovaValidacao.MaxSize = New System.Drawing.Size(80, 0)
        Me.lciBtnNovaValidacao.MinSize = New System.Drawing.Size(80, 80)
        Me.lciBtnNovaValidacao.Name = "lciBtnNovaValidacao"
        Me.lciBtnNovaValidacao.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.lciBtnNovaValidacao.Size = New System.Drawing.Size(80, 80)
        Me.lciBtnNovaValidacao.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciBtnNovaValidacao.Tag = "btn"
        Me.lciBtnNovaValidacao.TextSize = New System.Drawing.Size(0, 0)
        Me.lciBtnNovaValidacao.TextVisible = False
        '
        'EmptySpaceItem5
        '
        Me.EmptySpaceItem5.AllowHotTrack = False
        Me.EmptySpaceItem5.Location = New System.Drawing.Point(872, 0)
        Me.EmptySpaceItem5.MinSize = New System.Drawing.Size(10, 24)
        Me.EmptySpaceItem5.Name = "EmptySpaceItem5"
        Me.EmptySpaceItem5.Size = New System.Drawing.Size(136, 80)
        Me.EmptySpaceItem5.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem5.TextSize = New System.Drawing.Size(0, 0)
        '
        'lciBtnVincularDependente
        '
        Me.lciBtnVincularDependente.Control = Me.GwBotoesRodape1
        Me.lciBtnVincularDependente.Location = New System.Drawing.Point(632, 0)
        Me.lciBtnVincularDependente.MaxSize = New System.Drawing.Size(80, 80)
        Me.lciBtnVincularDependente.MinSize = New System.Drawing.Size(80, 80)
        Me.lciBtnVincularDependente.Name = "lciBtnVincularDependente"
        Me.lciBtnVincularDependente.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.lciBtnVincularDependente.Size = New System.Drawing.Size(80, 80)
        Me.lciBtnVincularDependente.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciBtnVincularDependente.TextSize = New System.Drawing.Size(0, 0)
        Me.lciBtnVincularDependente.TextVisible = False
        Me.lciBtnVincularDependente.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'lcibtnMapaMesas
        '
        Me.lcibtnMapaMesas.Control = Me.GwBotoesRodape2
        Me.lcibtnMapaMesas.Location = New System.Drawing.Point(712, 0)
        Me.lcibtnMapaMesas.MaxSize = New System.Drawing.Size(80, 80)
        Me.lcibtnMapaMesas.MinSize = New System.Drawing.Size(80, 80)
        Me.lcibtnMapaMesas.Name = "lcibtnMapaMesas"
        Me.lcibtnMapaMesas.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.lcibtnMapaMesas.Size = New System.Drawing.Size(80, 80)
        Me.lcibtnMapaMesas.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lcibtnMapaMesas.TextSize = New System.Drawing.Size(0, 0)
        Me.lcibtnMapaMesas.TextVisible = False
        Me.lcibtnMapaMesas.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.btnLimiteCartao
        Me.LayoutControlItem2.Location = New System.Drawing.Point(792, 0)
        Me.LayoutControlItem2.MaxSize = New System.Drawing.Size(80, 80)
        Me.LayoutControlItem2.MinSize = New System.Drawing.Size(80, 80)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LayoutControlItem2.Size = New System.Drawing.Size(80, 80)
        Me.LayoutControlItem2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem2.TextVisible = False
        '
        'lcBaseCabecalho
        '
        Me.lcBaseCabecalho.Controls.Add(Me.btnFechar)
        Me.lcBaseCabecalho.Controls.Add(Me.lblTitulo)
        Me.lcBaseCabecalho.Dock = System.Windows.Forms.DockStyle.Top
        Me.lcBaseCabecalho.Location = New System.Drawing.Point(0, 0)
        Me.lcBaseCabecalho.MaximumSize = New System.Drawing.Size(0, 80)
        Me.lcBaseCabecalho.MinimumSize = New System.Drawing.Size(0, 80)
        Me.lcBaseCabecalho.Name = "lcBaseCabecalho"
        Me.lcBaseCabecalho.Root = Me.lcBaseGrpBase
        Me.lcBaseCabecalho.Size = New System.Drawing.Size(1008, 80)
        Me.lcBaseCabecalho.TabIndex = 6
        Me.lcBaseCabecalho.Text = "LayoutControl1"
        '
        'btnFechar
        '
        Me.btnFechar.Location = New System.Drawing.Point(938, 0)
        Me.btnFechar.Margin = New System.Windows.Forms.Padding(0)
        Me.btnFechar.MaximumSize = New System.Drawing.Size(70, 80)
        Me.btnFechar.MinimumSize = New System.Drawing.Size(70, 80)
        Me.btnFechar.Name = "btnFechar"
        Me.btnFechar.Size = New System.Drawing.Size(70, 80)
        Me.btnFechar.TabIndex = 5
        '
        'lblTitulo
        '
        Me.lblTitulo.BackColor = System.Drawing.Color.White
        Me.lblTitulo.Location = New System.Drawing.Point(0, 0)
        Me.lblTitulo.Name = "lblTitulo"
        Me.lblTitulo.Size = New System.Drawing.Size(938, 80)
        Me.lblTitulo.TabIndex = 4
        Me.lblTitulo.Tag = "  Título"
        '
        'lcBaseGrpBase
        '
        Me.lcBaseGrpBase.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.lcBaseGrpBase.GroupBordersVisible = False
        Me.lcBaseGrpBase.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lciLblTitulo, Me.lciBtnFechar})
        Me.lcBaseGrpBase.Name = "lcBaseGrpBase"
        Me.lcBaseGrpBase.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.lcBaseGrpBase.Size = New System.Drawing.Size(1008, 80)
        Me.lcBaseGrpBase.TextVisible = False
        '
        'lciLblTitulo
        '
        Me.lciLblTitulo.Control = Me.lblTitulo
        Me.lciLblTitulo.Location = New System.Drawing.Point(0, 0)
        Me.lciLblTitulo.Name = "lciLblTitulo"
        Me.lciLblTitulo.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.lciLblTitulo.Size = New System.Drawing.Size(938, 80)
        Me.lciLblTitulo.TextSize = New System.Drawing.Size(0, 0)
        Me.lciLblTitulo.TextVisible = False
        '
        'lciBtnFechar
        '
        Me.lciBtnFechar.Control = Me.btnFechar
        Me.lciBtnFechar.Location = New System.Drawing.Point(938, 0)
        Me.lciBtnFechar.Name = "lciBtnFechar"
        Me.lciBtnFechar.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.lciBtnFechar.Size = New System.Drawing.Size(70, 80)
        Me.lciBtnFechar.TextSize = New System.Drawing.Size(0, 0)
        Me.lciBtnFechar.TextVisible = False
        '
        'LayoutControlGroup3
        '
        Me.LayoutControlGroup3.Location = New System.Drawing.Point(0, 164)
        Me.LayoutControlGroup3.Name = "LayoutControlGroup3"
        Me.LayoutControlGroup3.Size = New System.Drawing.Size(1008, 42)
        '
        'frm_portaria_validacao
        '
        Me.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(249, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.Appearance.Options.UseBackColor = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1008, 730)
        Me.ControlBox = False
        Me.Controls.Add(Me.lcBase)
        Me.Controls.Add(Me.lcBaseCabecalho)
        Me.Controls.Add(Me.lcBaseRodape)
        Me.FormBorderEffect = DevExpress.XtraEditors.FormBorderEffect.Shadow
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frm_portaria_validacao"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Validação"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.lcBase, System.ComponentModel.ISupportInitialize).EndInit()
        Me.lcBase.ResumeLayout(False)
        CType(Me.tedHora.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdControlCartoesBaixados, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdViewCartoesBaixados, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pcTeclado, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdControlCartoes, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdViewCartoes, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpAniversario.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpAniversario.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dateDataBase.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dateDataBase.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtFinal.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtFinal.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tedFinal.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboSexo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboOndeConheceu.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcgBase, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciDescricao, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciValorUnitario, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciUnidade, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciTeclado, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciTxtCartao, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciCboTipoDoc, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcitxtCpf, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciTxtDdd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcitxtTelefone, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciTxtNome, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciTxtEmail, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciTxtProcura, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciTxtQuantidade, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciTxtMesa, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciLimite, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TabbedControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcgCartoesValidados, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciGridCartoes, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcgCartoesBaixados, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciBtnBuscar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciDataBaseCartoes, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciDataBaseCartoes1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciSexo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciOndeConheceu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciDataAniversario, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcBaseRodape, System.ComponentModel.ISupportInitialize).EndInit()
        Me.lcBaseRodape.ResumeLayout(False)
        CType(Me.lcBaseGrp, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciBtnGerarCartao, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.espacoEsquerdo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciBtnBloquearCliente, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciBloquearCartao, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciBtnCancelaValidacao, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciBtnConfirma, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciBtnProcuraProdutos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciBtnNovaValidacao, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciBtnVincularDependente, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcibtnMapaMesas, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcBaseCabecalho, System.ComponentModel.ISupportInitialize).EndInit()
        Me.lcBaseCabecalho.ResumeLayout(False)
        CType(Me.lcBaseGrpBase, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciLblTitulo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciBtnFechar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
