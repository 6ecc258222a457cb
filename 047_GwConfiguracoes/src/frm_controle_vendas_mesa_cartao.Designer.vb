<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class frm_controle_vendas_mesa_cartao
    Inherits System.Windows.Forms.Form

    'Descartar substituições de formulário para limpar a lista de componentes.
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

    'Exigido pelo Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'OBSERVAÇÃO: o procedimento a seguir é exigido pelo Windows Form Designer
    'Pode ser modificado usando o Windows Form Designer.  
    'Não o modifique usando o editor de códigos.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_controle_vendas_mesa_cartao))
        Me.LayoutControl1 = New DevExpress.XtraLayout.LayoutControl()
        Me.chkProdNaoFinalizado = New DevExpress.XtraEditors.CheckEdit()
        Me.chkQtdPessoasCartao = New DevExpress.XtraEditors.CheckEdit()
        Me.chkPortariaObrigarDocumento = New DevExpress.XtraEditors.CheckEdit()
        Me.chkPortariaReceberEntrada = New DevExpress.XtraEditors.CheckEdit()
        Me.chkPortariaObrigatorioEntrada = New DevExpress.XtraEditors.CheckEdit()
        Me.chkVincularDependente = New DevExpress.XtraEditors.CheckEdit()
        Me.chkVincularMesa = New DevExpress.XtraEditors.CheckEdit()
        Me.chkPreCadastroPortaria = New DevExpress.XtraEditors.CheckEdit()
        Me.chkEntregarMesa = New DevExpress.XtraEditors.CheckEdit()
        Me.chkPedirSenha = New DevExpress.XtraEditors.CheckEdit()
        Me.chkMesaPedirPosicao = New DevExpress.XtraEditors.CheckEdit()
        Me.chkRecalcularServicoDesconto = New DevExpress.XtraEditors.CheckEdit()
        Me.chkAtivarBiometria = New DevExpress.XtraEditors.CheckEdit()
        Me.chkPedirBelnonex = New DevExpress.XtraEditors.CheckEdit()
        Me.chkOcultarValoresMapa = New DevExpress.XtraEditors.CheckEdit()
        Me.chkPedirAtendente = New DevExpress.XtraEditors.CheckEdit()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.cmbDocumento = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.chkGerarCartoesJaValidados = New DevExpress.XtraEditors.CheckEdit()
        Me.chkAbrirSomentePortaria = New DevExpress.XtraEditors.CheckEdit()
        Me.chkSemGeracaoCartao = New DevExpress.XtraEditors.CheckEdit()
        Me.chkHabilitarPortaria = New DevExpress.XtraEditors.CheckEdit()
        Me.chkImprimirFreePass = New DevExpress.XtraEditors.CheckEdit()
        Me.chkHabilitarConsultaPOS = New DevExpress.XtraEditors.CheckEdit()
        Me.chkAgruparPedido = New DevExpress.XtraEditors.CheckEdit()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.btnSalvar = New DevExpress.XtraEditors.SimpleButton()
        Me.txtPalavraChave = New DevExpress.XtraEditors.TextEdit()
        Me.txtTituloGwFast = New DevExpress.XtraEditors.TextEdit()
        Me.txtLimiteConsumo = New DevExpress.XtraEditors.TextEdit()
        Me.SimpleButton1 = New DevExpress.XtraEditors.SimpleButton()
        Me.LayoutControlGroup1 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem27 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem23 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem6 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlItem32 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem7 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.SimpleSeparator1 = New DevExpress.XtraLayout.SimpleSeparator()
        Me.EmptySpaceItem4 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem11 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem13 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem14 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem8 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem9 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlItem3 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem2 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem1 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem12 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem13 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem14 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem15 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.TabbedControlGroup1 = New DevExpress.XtraLayout.TabbedControlGroup()
        Me.LayoutControlGroup2 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem4 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.abaFreePass = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem5 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem6 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem10 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlItem7 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.abaPortaria = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem8 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem9 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem10 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem11 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem15 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.lciChkPreCadastroPortaria = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem20 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem21 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciObrigatorioEntrada = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciPortariaReceberEntrada = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciPortariaObrigarDoc = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem3 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem12 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlItem16 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem17 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem18 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem19 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciChkPedirSenha = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciEntregarMesa = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem22 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciNaoFinalizado = New DevExpress.XtraLayout.LayoutControlItem()
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl1.SuspendLayout()
        CType(Me.chkProdNaoFinalizado.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkQtdPessoasCartao.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkPortariaObrigarDocumento.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkPortariaReceberEntrada.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkPortariaObrigatorioEntrada.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkVincularDependente.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkVincularMesa.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkPreCadastroPortaria.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkEntregarMesa.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkPedirSenha.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkMesaPedirPosicao.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkRecalcularServicoDesconto.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkAtivarBiometria.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkPedirBelnonex.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkOcultarValoresMapa.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkPedirAtendente.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbDocumento.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkGerarCartoesJaValidados.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkAbrirSomentePortaria.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkSemGeracaoCartao.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkHabilitarPortaria.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkImprimirFreePass.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkHabilitarConsultaPOS.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkAgruparPedido.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPalavraChave.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTituloGwFast.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtLimiteConsumo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem27, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem23, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem32, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleSeparator1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TabbedControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.abaFreePass, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.abaPortaria, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciChkPreCadastroPortaria, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem20, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem21, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciObrigatorioEntrada, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciPortariaReceberEntrada, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciPortariaObrigarDoc, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem17, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem18, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem19, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciChkPedirSenha, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciEntregarMesa, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem22, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciNaoFinalizado, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LayoutControl1
        '
        Me.LayoutControl1.AllowCustomization = False
        Me.LayoutControl1.Controls.Add(Me.chkProdNaoFinalizado)
        Me.LayoutControl1.Controls.Add(Me.chkQtdPessoasCartao)
        Me.LayoutControl1.Controls.Add(Me.chkPortariaObrigarDocumento)
        Me.LayoutControl1.Controls.Add(Me.chkPortariaReceberEntrada)
        Me.LayoutControl1.Controls.Add(Me.chkPortariaObrigatorioEntrada)
        Me.LayoutControl1.Controls.Add(Me.chkVincularDependente)
        Me.LayoutControl1.Controls.Add(Me.chkVincularMesa)
        Me.LayoutControl1.Controls.Add(Me.chkPreCadastroPortaria)
        Me.LayoutControl1.Controls.Add(Me.chkEntregarMesa)
        Me.LayoutControl1.Controls.Add(Me.chkPedirSenha)
        Me.LayoutControl1.Controls.Add(Me.chkMesaPedirPosicao)
        Me.LayoutControl1.Controls.Add(Me.chkRecalcularServicoDesconto)
        Me.LayoutControl1.Controls.Add(Me.chkAtivarBiometria)
        Me.LayoutControl1.Controls.Add(Me.chkPedirBelnonex)
        Me.LayoutControl1.Controls.Add(Me.chkOcultarValoresMapa)
        Me.LayoutControl1.Controls.Add(Me.chkPedirAtendente)
        Me.LayoutControl1.Controls.Add(Me.LabelControl3)
        Me.LayoutControl1.Controls.Add(Me.cmbDocumento)
        Me.LayoutControl1.Controls.Add(Me.chkGerarCartoesJaValidados)
        Me.LayoutControl1.Controls.Add(Me.chkAbrirSomentePortaria)
        Me.LayoutControl1.Controls.Add(Me.chkSemGeracaoCartao)
        Me.LayoutControl1.Controls.Add(Me.chkHabilitarPortaria)
        Me.LayoutControl1.Controls.Add(Me.chkImprimirFreePass)
        Me.LayoutControl1.Controls.Add(Me.chkHabilitarConsultaPOS)
        Me.LayoutControl1.Controls.Add(Me.chkAgruparPedido)
        Me.LayoutControl1.Controls.Add(Me.LabelControl1)
        Me.LayoutControl1.Controls.Add(Me.LabelControl2)
        Me.LayoutControl1.Controls.Add(Me.btnSalvar)
        Me.LayoutControl1.Controls.Add(Me.txtPalavraChave)
        Me.LayoutControl1.Controls.Add(Me.txtTituloGwFast)
        Me.LayoutControl1.Controls.Add(Me.txtLimiteConsumo)
        Me.LayoutControl1.Controls.Add(Me.SimpleButton1)
        Me.LayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControl1.Name = "LayoutControl1"
        Me.LayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(1055, 369, 650, 400)
        Me.LayoutControl1.OptionsFocus.EnableAutoTabOrder = False
        Me.LayoutControl1.OptionsView.ShareLookAndFeelWithChildren = False
        Me.LayoutControl1.Root = Me.LayoutControlGroup1
        Me.LayoutControl1.Size = New System.Drawing.Size(1008, 661)
        Me.LayoutControl1.TabIndex = 0
        Me.LayoutControl1.Text = "LayoutControl1"
        '
        'chkProdNaoFinalizado
        '
        Me.chkProdNaoFinalizado.Location = New System.Drawing.Point(42, 420)
        Me.chkProdNaoFinalizado.Name = "chkProdNaoFinalizado"
        Me.chkProdNaoFinalizado.Properties.Caption = "Senha para produtos não finalizados no lançamento (Somente PDV)"
        Me.chkProdNaoFinalizado.Size = New System.Drawing.Size(907, 19)
        Me.chkProdNaoFinalizado.TabIndex = 239
        '
        'chkQtdPessoasCartao
        '
        Me.chkQtdPessoasCartao.Location = New System.Drawing.Point(42, 396)
        Me.chkQtdPessoasCartao.Name = "chkQtdPessoasCartao"
        Me.chkQtdPessoasCartao.Properties.Caption = "Visualizar quantidade de pessoas no recebmento módulo Cartão"
        Me.chkQtdPessoasCartao.Size = New System.Drawing.Size(907, 19)
        Me.chkQtdPessoasCartao.TabIndex = 238
        '
        'chkPortariaObrigarDocumento
        '
        Me.chkPortariaObrigarDocumento.Location = New System.Drawing.Point(430, 666)
        Me.chkPortariaObrigarDocumento.Name = "chkPortariaObrigarDocumento"
        Me.chkPortariaObrigarDocumento.Properties.Caption = "Obrigar Documento no Cadastro"
        Me.chkPortariaObrigarDocumento.Size = New System.Drawing.Size(212, 19)
        Me.chkPortariaObrigarDocumento.TabIndex = 237
        '
        'chkPortariaReceberEntrada
        '
        Me.chkPortariaReceberEntrada.Location = New System.Drawing.Point(430, 643)
        Me.chkPortariaReceberEntrada.Name = "chkPortariaReceberEntrada"
        Me.chkPortariaReceberEntrada.Properties.Caption = "Recebimento Obrigatório da Entrada"
        Me.chkPortariaReceberEntrada.Size = New System.Drawing.Size(212, 19)
        Me.chkPortariaReceberEntrada.TabIndex = 236
        '
        'chkPortariaObrigatorioEntrada
        '
        Me.chkPortariaObrigatorioEntrada.Location = New System.Drawing.Point(430, 620)
        Me.chkPortariaObrigatorioEntrada.Name = "chkPortariaObrigatorioEntrada"
        Me.chkPortariaObrigatorioEntrada.Properties.Caption = "Obrigatório incluir a entrada na portaria"
        Me.chkPortariaObrigatorioEntrada.Size = New System.Drawing.Size(212, 19)
        Me.chkPortariaObrigatorioEntrada.TabIndex = 235
        '
        'chkVincularDependente
        '
        Me.chkVincularDependente.Location = New System.Drawing.Point(430, 769)
        Me.chkVincularDependente.Name = "chkVincularDependente"
        Me.chkVincularDependente.Properties.Caption = "Vinculação de Dependente"
        Me.chkVincularDependente.Size = New System.Drawing.Size(212, 19)
        Me.chkVincularDependente.TabIndex = 234
        '
        'chkVincularMesa
        '
        Me.chkVincularMesa.Location = New System.Drawing.Point(430, 746)
        Me.chkVincularMesa.Name = "chkVincularMesa"
        Me.chkVincularMesa.Properties.Caption = "Vinculção de Mesa"
        Me.chkVincularMesa.Size = New System.Drawing.Size(212, 19)
        Me.chkVincularMesa.TabIndex = 233
        '
        'chkPreCadastroPortaria
        '
        Me.chkPreCadastroPortaria.Location = New System.Drawing.Point(430, 723)
        Me.chkPreCadastroPortaria.Name = "chkPreCadastroPortaria"
        Me.chkPreCadastroPortaria.Properties.Caption = "Pré-Cadastro de Portaria"
        Me.chkPreCadastroPortaria.Size = New System.Drawing.Size(212, 19)
        Me.chkPreCadastroPortaria.TabIndex = 232
        '
        'chkEntregarMesa
        '
        Me.chkEntregarMesa.Location = New System.Drawing.Point(42, 373)
        Me.chkEntregarMesa.Name = "chkEntregarMesa"
        Me.chkEntregarMesa.Properties.Caption = "Entregar Mesa"
        Me.chkEntregarMesa.Size = New System.Drawing.Size(907, 19)
        Me.chkEntregarMesa.TabIndex = 231
        '
        'chkPedirSenha
        '
        Me.chkPedirSenha.Location = New System.Drawing.Point(42, 189)
        Me.chkPedirSenha.Name = "chkPedirSenha"
        Me.chkPedirSenha.Properties.Caption = "Pedir Senha Atendente"
        Me.chkPedirSenha.Size = New System.Drawing.Size(907, 19)
        Me.chkPedirSenha.TabIndex = 230
        '
        'chkMesaPedirPosicao
        '
        Me.chkMesaPedirPosicao.EnterMoveNextControl = True
        Me.chkMesaPedirPosicao.Location = New System.Drawing.Point(42, 350)
        Me.chkMesaPedirPosicao.MaximumSize = New System.Drawing.Size(300, 0)
        Me.chkMesaPedirPosicao.Name = "chkMesaPedirPosicao"
        Me.chkMesaPedirPosicao.Properties.Caption = "Pedir Posição na Mesa"
        Me.chkMesaPedirPosicao.Size = New System.Drawing.Size(300, 19)
        Me.chkMesaPedirPosicao.TabIndex = 229
        '
        'chkRecalcularServicoDesconto
        '
        Me.chkRecalcularServicoDesconto.EnterMoveNextControl = True
        Me.chkRecalcularServicoDesconto.Location = New System.Drawing.Point(42, 327)
        Me.chkRecalcularServicoDesconto.MaximumSize = New System.Drawing.Size(300, 0)
        Me.chkRecalcularServicoDesconto.Name = "chkRecalcularServicoDesconto"
        Me.chkRecalcularServicoDesconto.Properties.Caption = "Aplicar Desconto no Serviço"
        Me.chkRecalcularServicoDesconto.Size = New System.Drawing.Size(300, 19)
        Me.chkRecalcularServicoDesconto.TabIndex = 228
        '
        'chkAtivarBiometria
        '
        Me.chkAtivarBiometria.EnterMoveNextControl = True
        Me.chkAtivarBiometria.Location = New System.Drawing.Point(42, 304)
        Me.chkAtivarBiometria.MaximumSize = New System.Drawing.Size(300, 0)
        Me.chkAtivarBiometria.Name = "chkAtivarBiometria"
        Me.chkAtivarBiometria.Properties.Caption = "Ativar Senha por Biometria nesta Estação"
        Me.chkAtivarBiometria.Size = New System.Drawing.Size(300, 19)
        Me.chkAtivarBiometria.TabIndex = 227
        '
        'chkPedirBelnonex
        '
        Me.chkPedirBelnonex.Location = New System.Drawing.Point(42, 235)
        Me.chkPedirBelnonex.Name = "chkPedirBelnonex"
        Me.chkPedirBelnonex.Properties.Caption = "Tranferir Comissão para o Atendente que realizar o fechamento da conta"
        Me.chkPedirBelnonex.Size = New System.Drawing.Size(907, 19)
        Me.chkPedirBelnonex.TabIndex = 3
        '
        'chkOcultarValoresMapa
        '
        Me.chkOcultarValoresMapa.Location = New System.Drawing.Point(42, 258)
        Me.chkOcultarValoresMapa.Name = "chkOcultarValoresMapa"
        Me.chkOcultarValoresMapa.Properties.Caption = "Ocultar Valores Totais no Mapa de Mesa/Cartão "
        Me.chkOcultarValoresMapa.Size = New System.Drawing.Size(907, 19)
        Me.chkOcultarValoresMapa.TabIndex = 4
        '
        'chkPedirAtendente
        '
        Me.chkPedirAtendente.Location = New System.Drawing.Point(42, 166)
        Me.chkPedirAtendente.Name = "chkPedirAtendente"
        Me.chkPedirAtendente.Properties.Caption = "Pedir Atendente"
        Me.chkPedirAtendente.Size = New System.Drawing.Size(907, 19)
        Me.chkPedirAtendente.TabIndex = 1
        '
        'LabelControl3
        '
        Me.LabelControl3.Location = New System.Drawing.Point(42, 129)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(323, 13)
        Me.LabelControl3.TabIndex = 34
        Me.LabelControl3.Text = "Obs. Para o Cadastro de Portaria este Controle não será Verificado"
        '
        'cmbDocumento
        '
        Me.cmbDocumento.EditValue = ""
        Me.cmbDocumento.Location = New System.Drawing.Point(487, 699)
        Me.cmbDocumento.MaximumSize = New System.Drawing.Size(150, 0)
        Me.cmbDocumento.MinimumSize = New System.Drawing.Size(150, 0)
        Me.cmbDocumento.Name = "cmbDocumento"
        Me.cmbDocumento.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cmbDocumento.Properties.AppearanceFocused.BorderColor = System.Drawing.SystemColors.Highlight
        Me.cmbDocumento.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.cmbDocumento.Properties.AppearanceFocused.Options.UseBorderColor = True
        Me.cmbDocumento.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbDocumento.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cmbDocumento.Size = New System.Drawing.Size(150, 20)
        Me.cmbDocumento.TabIndex = 13
        '
        'chkGerarCartoesJaValidados
        '
        Me.chkGerarCartoesJaValidados.Location = New System.Drawing.Point(430, 597)
        Me.chkGerarCartoesJaValidados.Name = "chkGerarCartoesJaValidados"
        Me.chkGerarCartoesJaValidados.Properties.Caption = "Gerar Cartões Já Validados"
        Me.chkGerarCartoesJaValidados.Size = New System.Drawing.Size(212, 19)
        Me.chkGerarCartoesJaValidados.TabIndex = 12
        '
        'chkAbrirSomentePortaria
        '
        Me.chkAbrirSomentePortaria.Location = New System.Drawing.Point(430, 574)
        Me.chkAbrirSomentePortaria.Name = "chkAbrirSomentePortaria"
        Me.chkAbrirSomentePortaria.Properties.Caption = "Abrir Somente o Cadastro de Portaria"
        Me.chkAbrirSomentePortaria.Size = New System.Drawing.Size(212, 19)
        Me.chkAbrirSomentePortaria.TabIndex = 11
        '
        'chkSemGeracaoCartao
        '
        Me.chkSemGeracaoCartao.Location = New System.Drawing.Point(430, 551)
        Me.chkSemGeracaoCartao.Name = "chkSemGeracaoCartao"
        Me.chkSemGeracaoCartao.Properties.Caption = "Sem Geração de Cartão"
        Me.chkSemGeracaoCartao.Size = New System.Drawing.Size(212, 19)
        Me.chkSemGeracaoCartao.TabIndex = 10
        '
        'chkHabilitarPortaria
        '
        Me.chkHabilitarPortaria.Location = New System.Drawing.Point(418, 497)
        Me.chkHabilitarPortaria.Name = "chkHabilitarPortaria"
        Me.chkHabilitarPortaria.Properties.Caption = "Habilitar Cadastro de Portaria"
        Me.chkHabilitarPortaria.Size = New System.Drawing.Size(236, 19)
        Me.chkHabilitarPortaria.TabIndex = 9
        '
        'chkImprimirFreePass
        '
        Me.chkImprimirFreePass.Location = New System.Drawing.Point(54, 497)
        Me.chkImprimirFreePass.Name = "chkImprimirFreePass"
        Me.chkImprimirFreePass.Properties.Caption = "Imprimir Free Pass"
        Me.chkImprimirFreePass.Size = New System.Drawing.Size(256, 19)
        Me.chkImprimirFreePass.TabIndex = 6
        '
        'chkHabilitarConsultaPOS
        '
        Me.chkHabilitarConsultaPOS.Location = New System.Drawing.Point(42, 281)
        Me.chkHabilitarConsultaPOS.Name = "chkHabilitarConsultaPOS"
        Me.chkHabilitarConsultaPOS.Properties.Caption = "Habilitar Esta Estação para Consulta POS/WIFI"
        Me.chkHabilitarConsultaPOS.Size = New System.Drawing.Size(907, 19)
        Me.chkHabilitarConsultaPOS.TabIndex = 5
        '
        'chkAgruparPedido
        '
        Me.chkAgruparPedido.Location = New System.Drawing.Point(42, 212)
        Me.chkAgruparPedido.Name = "chkAgruparPedido"
        Me.chkAgruparPedido.Properties.Caption = "Agrupar Pedido Pelo Número da Mesa (Somente Cartão)"
        Me.chkAgruparPedido.Size = New System.Drawing.Size(907, 19)
        Me.chkAgruparPedido.TabIndex = 2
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
        Me.LabelControl2.Size = New System.Drawing.Size(207, 28)
        Me.LabelControl2.TabIndex = 26
        Me.LabelControl2.Text = "Módulo Mesa/Cartão"
        '
        'btnSalvar
        '
        Me.btnSalvar.ImageOptions.Image = CType(resources.GetObject("btnSalvar.ImageOptions.Image"), System.Drawing.Image)
        Me.btnSalvar.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.btnSalvar.Location = New System.Drawing.Point(799, 22)
        Me.btnSalvar.LookAndFeel.SkinName = "McSkin"
        Me.btnSalvar.LookAndFeel.UseDefaultLookAndFeel = False
        Me.btnSalvar.MaximumSize = New System.Drawing.Size(40, 40)
        Me.btnSalvar.MinimumSize = New System.Drawing.Size(150, 40)
        Me.btnSalvar.Name = "btnSalvar"
        Me.btnSalvar.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.btnSalvar.Size = New System.Drawing.Size(150, 40)
        Me.btnSalvar.TabIndex = 14
        Me.btnSalvar.Text = "Salvar"
        '
        'txtPalavraChave
        '
        Me.txtPalavraChave.EnterMoveNextControl = True
        Me.txtPalavraChave.Location = New System.Drawing.Point(66, 569)
        Me.txtPalavraChave.MinimumSize = New System.Drawing.Size(150, 0)
        Me.txtPalavraChave.Name = "txtPalavraChave"
        Me.txtPalavraChave.Properties.Appearance.BorderColor = System.Drawing.Color.Silver
        Me.txtPalavraChave.Properties.Appearance.Options.UseBorderColor = True
        Me.txtPalavraChave.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtPalavraChave.Properties.AppearanceFocused.BorderColor = System.Drawing.SystemColors.Highlight
        Me.txtPalavraChave.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtPalavraChave.Properties.AppearanceFocused.Options.UseBorderColor = True
        Me.txtPalavraChave.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.txtPalavraChave.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtPalavraChave.Size = New System.Drawing.Size(232, 20)
        Me.txtPalavraChave.TabIndex = 7
        '
        'txtTituloGwFast
        '
        Me.txtTituloGwFast.EnterMoveNextControl = True
        Me.txtTituloGwFast.Location = New System.Drawing.Point(66, 621)
        Me.txtTituloGwFast.MinimumSize = New System.Drawing.Size(150, 0)
        Me.txtTituloGwFast.Name = "txtTituloGwFast"
        Me.txtTituloGwFast.Properties.Appearance.BorderColor = System.Drawing.Color.Silver
        Me.txtTituloGwFast.Properties.Appearance.Options.UseBorderColor = True
        Me.txtTituloGwFast.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtTituloGwFast.Properties.AppearanceFocused.BorderColor = System.Drawing.SystemColors.Highlight
        Me.txtTituloGwFast.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtTituloGwFast.Properties.AppearanceFocused.Options.UseBorderColor = True
        Me.txtTituloGwFast.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.txtTituloGwFast.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtTituloGwFast.Size = New System.Drawing.Size(232, 20)
        Me.txtTituloGwFast.TabIndex = 8
        '
        'txtLimiteConsumo
        '
        Me.txtLimiteConsumo.EnterMoveNextControl = True
        Me.txtLimiteConsumo.Location = New System.Drawing.Point(42, 105)
        Me.txtLimiteConsumo.MaximumSize = New System.Drawing.Size(150, 0)
        Me.txtLimiteConsumo.MinimumSize = New System.Drawing.Size(150, 0)
        Me.txtLimiteConsumo.Name = "txtLimiteConsumo"
        Me.txtLimiteConsumo.Properties.Appearance.BorderColor = System.Drawing.Color.Silver
        Me.txtLimiteConsumo.Properties.Appearance.Options.UseBorderColor = True
        Me.txtLimiteConsumo.Properties.Appearance.Options.UseTextOptions = True
        Me.txtLimiteConsumo.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtLimiteConsumo.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtLimiteConsumo.Properties.AppearanceFocused.BorderColor = System.Drawing.SystemColors.Highlight
        Me.txtLimiteConsumo.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtLimiteConsumo.Properties.AppearanceFocused.Options.UseBorderColor = True
        Me.txtLimiteConsumo.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.txtLimiteConsumo.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtLimiteConsumo.Size = New System.Drawing.Size(150, 20)
        Me.txtLimiteConsumo.TabIndex = 0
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
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem27, Me.LayoutControlItem23, Me.EmptySpaceItem6, Me.LayoutControlItem32, Me.EmptySpaceItem7, Me.SimpleSeparator1, Me.EmptySpaceItem4, Me.EmptySpaceItem11, Me.EmptySpaceItem13, Me.EmptySpaceItem14, Me.EmptySpaceItem8, Me.EmptySpaceItem9, Me.LayoutControlItem3, Me.LayoutControlItem2, Me.LayoutControlItem1, Me.LayoutControlItem12, Me.LayoutControlItem13, Me.LayoutControlItem14, Me.LayoutControlItem15, Me.TabbedControlGroup1, Me.EmptySpaceItem12, Me.LayoutControlItem16, Me.LayoutControlItem17, Me.LayoutControlItem18, Me.LayoutControlItem19, Me.lciChkPedirSenha, Me.lciEntregarMesa, Me.LayoutControlItem22, Me.lciNaoFinalizado})
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.Padding = New DevExpress.XtraLayout.Utils.Padding(40, 40, 20, 40)
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(991, 864)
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
        Me.LayoutControlItem23.Size = New System.Drawing.Size(211, 53)
        Me.LayoutControlItem23.Text = "LayoutControlItem6"
        Me.LayoutControlItem23.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem23.TextVisible = False
        '
        'EmptySpaceItem6
        '
        Me.EmptySpaceItem6.AllowHotTrack = False
        Me.EmptySpaceItem6.CustomizationFormText = "EmptySpaceItem6"
        Me.EmptySpaceItem6.Location = New System.Drawing.Point(472, 0)
        Me.EmptySpaceItem6.Name = "EmptySpaceItem6"
        Me.EmptySpaceItem6.Size = New System.Drawing.Size(285, 53)
        Me.EmptySpaceItem6.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem32
        '
        Me.LayoutControlItem32.Control = Me.btnSalvar
        Me.LayoutControlItem32.ControlAlignment = System.Drawing.ContentAlignment.MiddleRight
        Me.LayoutControlItem32.CustomizationFormText = "LayoutControlItem18"
        Me.LayoutControlItem32.Location = New System.Drawing.Point(757, 0)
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
        Me.EmptySpaceItem7.Size = New System.Drawing.Size(911, 10)
        Me.EmptySpaceItem7.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem7.TextSize = New System.Drawing.Size(0, 0)
        '
        'SimpleSeparator1
        '
        Me.SimpleSeparator1.AllowHotTrack = False
        Me.SimpleSeparator1.Location = New System.Drawing.Point(0, 53)
        Me.SimpleSeparator1.Name = "SimpleSeparator1"
        Me.SimpleSeparator1.Size = New System.Drawing.Size(911, 2)
        '
        'EmptySpaceItem4
        '
        Me.EmptySpaceItem4.AllowHotTrack = False
        Me.EmptySpaceItem4.CustomizationFormText = "EmptySpaceItem7"
        Me.EmptySpaceItem4.Location = New System.Drawing.Point(0, 794)
        Me.EmptySpaceItem4.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem4.MinSize = New System.Drawing.Size(104, 10)
        Me.EmptySpaceItem4.Name = "EmptySpaceItem4"
        Me.EmptySpaceItem4.Size = New System.Drawing.Size(911, 10)
        Me.EmptySpaceItem4.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem4.Text = "EmptySpaceItem7"
        Me.EmptySpaceItem4.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem11
        '
        Me.EmptySpaceItem11.AllowHotTrack = False
        Me.EmptySpaceItem11.CustomizationFormText = "EmptySpaceItem7"
        Me.EmptySpaceItem11.Location = New System.Drawing.Point(628, 421)
        Me.EmptySpaceItem11.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem11.MinSize = New System.Drawing.Size(104, 10)
        Me.EmptySpaceItem11.Name = "EmptySpaceItem11"
        Me.EmptySpaceItem11.Size = New System.Drawing.Size(283, 373)
        Me.EmptySpaceItem11.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem11.Text = "EmptySpaceItem7"
        Me.EmptySpaceItem11.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem13
        '
        Me.EmptySpaceItem13.AllowHotTrack = False
        Me.EmptySpaceItem13.CustomizationFormText = "EmptySpaceItem7"
        Me.EmptySpaceItem13.Location = New System.Drawing.Point(0, 431)
        Me.EmptySpaceItem13.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem13.MinSize = New System.Drawing.Size(104, 10)
        Me.EmptySpaceItem13.Name = "EmptySpaceItem13"
        Me.EmptySpaceItem13.Size = New System.Drawing.Size(628, 10)
        Me.EmptySpaceItem13.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem13.Text = "EmptySpaceItem7"
        Me.EmptySpaceItem13.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem14
        '
        Me.EmptySpaceItem14.AllowHotTrack = False
        Me.EmptySpaceItem14.CustomizationFormText = "EmptySpaceItem7"
        Me.EmptySpaceItem14.Location = New System.Drawing.Point(0, 134)
        Me.EmptySpaceItem14.MaxSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem14.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem14.Name = "EmptySpaceItem14"
        Me.EmptySpaceItem14.Size = New System.Drawing.Size(911, 10)
        Me.EmptySpaceItem14.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem14.Text = "EmptySpaceItem7"
        Me.EmptySpaceItem14.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem8
        '
        Me.EmptySpaceItem8.AllowHotTrack = False
        Me.EmptySpaceItem8.CustomizationFormText = "EmptySpaceItem7"
        Me.EmptySpaceItem8.Location = New System.Drawing.Point(327, 65)
        Me.EmptySpaceItem8.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem8.MinSize = New System.Drawing.Size(104, 10)
        Me.EmptySpaceItem8.Name = "EmptySpaceItem8"
        Me.EmptySpaceItem8.Size = New System.Drawing.Size(584, 59)
        Me.EmptySpaceItem8.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem8.Text = "EmptySpaceItem7"
        Me.EmptySpaceItem8.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem9
        '
        Me.EmptySpaceItem9.AllowHotTrack = False
        Me.EmptySpaceItem9.CustomizationFormText = "EmptySpaceItem7"
        Me.EmptySpaceItem9.Location = New System.Drawing.Point(0, 124)
        Me.EmptySpaceItem9.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem9.MinSize = New System.Drawing.Size(104, 10)
        Me.EmptySpaceItem9.Name = "EmptySpaceItem9"
        Me.EmptySpaceItem9.Size = New System.Drawing.Size(911, 10)
        Me.EmptySpaceItem9.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem9.Text = "EmptySpaceItem7"
        Me.EmptySpaceItem9.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.chkHabilitarConsultaPOS
        Me.LayoutControlItem3.Location = New System.Drawing.Point(0, 259)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(911, 23)
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem3.TextVisible = False
        Me.LayoutControlItem3.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.chkAgruparPedido
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 190)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(911, 23)
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem2.TextVisible = False
        Me.LayoutControlItem2.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.chkPedirAtendente
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 144)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(911, 23)
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem1.TextVisible = False
        '
        'LayoutControlItem12
        '
        Me.LayoutControlItem12.Control = Me.txtLimiteConsumo
        Me.LayoutControlItem12.CustomizationFormText = "Valor Taxa"
        Me.LayoutControlItem12.Location = New System.Drawing.Point(0, 65)
        Me.LayoutControlItem12.Name = "LayoutControlItem12"
        Me.LayoutControlItem12.Size = New System.Drawing.Size(327, 42)
        Me.LayoutControlItem12.Text = "Limite de Consumo"
        Me.LayoutControlItem12.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem12.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem12.TextSize = New System.Drawing.Size(150, 13)
        Me.LayoutControlItem12.TextToControlDistance = 5
        '
        'LayoutControlItem13
        '
        Me.LayoutControlItem13.Control = Me.LabelControl3
        Me.LayoutControlItem13.Location = New System.Drawing.Point(0, 107)
        Me.LayoutControlItem13.Name = "LayoutControlItem13"
        Me.LayoutControlItem13.Size = New System.Drawing.Size(327, 17)
        Me.LayoutControlItem13.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem13.TextVisible = False
        '
        'LayoutControlItem14
        '
        Me.LayoutControlItem14.Control = Me.chkOcultarValoresMapa
        Me.LayoutControlItem14.Location = New System.Drawing.Point(0, 236)
        Me.LayoutControlItem14.Name = "LayoutControlItem14"
        Me.LayoutControlItem14.Size = New System.Drawing.Size(911, 23)
        Me.LayoutControlItem14.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem14.TextVisible = False
        '
        'LayoutControlItem15
        '
        Me.LayoutControlItem15.Control = Me.chkPedirBelnonex
        Me.LayoutControlItem15.Location = New System.Drawing.Point(0, 213)
        Me.LayoutControlItem15.Name = "LayoutControlItem15"
        Me.LayoutControlItem15.Size = New System.Drawing.Size(911, 23)
        Me.LayoutControlItem15.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem15.TextVisible = False
        '
        'TabbedControlGroup1
        '
        Me.TabbedControlGroup1.Location = New System.Drawing.Point(0, 441)
        Me.TabbedControlGroup1.Name = "TabbedControlGroup1"
        Me.TabbedControlGroup1.SelectedTabPage = Me.LayoutControlGroup2
        Me.TabbedControlGroup1.SelectedTabPageIndex = 0
        Me.TabbedControlGroup1.Size = New System.Drawing.Size(628, 353)
        Me.TabbedControlGroup1.TabPages.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlGroup2})
        '
        'LayoutControlGroup2
        '
        Me.LayoutControlGroup2.AppearanceTabPage.Header.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.LayoutControlGroup2.AppearanceTabPage.Header.Options.UseFont = True
        Me.LayoutControlGroup2.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem4, Me.abaFreePass, Me.LayoutControlItem7, Me.abaPortaria, Me.EmptySpaceItem3})
        Me.LayoutControlGroup2.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup2.Name = "LayoutControlGroup2"
        Me.LayoutControlGroup2.Size = New System.Drawing.Size(604, 307)
        Me.LayoutControlGroup2.Text = "Free Pass / Portaria"
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.chkImprimirFreePass
        Me.LayoutControlItem4.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(260, 23)
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem4.TextVisible = False
        '
        'abaFreePass
        '
        Me.abaFreePass.AppearanceGroup.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.abaFreePass.AppearanceGroup.Options.UseFont = True
        Me.abaFreePass.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem5, Me.LayoutControlItem6, Me.EmptySpaceItem10})
        Me.abaFreePass.Location = New System.Drawing.Point(0, 23)
        Me.abaFreePass.Name = "abaFreePass"
        Me.abaFreePass.Size = New System.Drawing.Size(260, 284)
        Me.abaFreePass.Text = "Free Pass"
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.txtPalavraChave
        Me.LayoutControlItem5.CustomizationFormText = "Valor Taxa"
        Me.LayoutControlItem5.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(236, 42)
        Me.LayoutControlItem5.Text = "Palavra Chave"
        Me.LayoutControlItem5.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem5.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(150, 13)
        Me.LayoutControlItem5.TextToControlDistance = 5
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.Control = Me.txtTituloGwFast
        Me.LayoutControlItem6.CustomizationFormText = "Valor Taxa"
        Me.LayoutControlItem6.Location = New System.Drawing.Point(0, 52)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Size = New System.Drawing.Size(236, 189)
        Me.LayoutControlItem6.Text = "Título Cydarel Fast"
        Me.LayoutControlItem6.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem6.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(150, 13)
        Me.LayoutControlItem6.TextToControlDistance = 5
        '
        'EmptySpaceItem10
        '
        Me.EmptySpaceItem10.AllowHotTrack = False
        Me.EmptySpaceItem10.CustomizationFormText = "EmptySpaceItem7"
        Me.EmptySpaceItem10.Location = New System.Drawing.Point(0, 42)
        Me.EmptySpaceItem10.MaxSize = New System.Drawing.Size(236, 10)
        Me.EmptySpaceItem10.MinSize = New System.Drawing.Size(236, 10)
        Me.EmptySpaceItem10.Name = "EmptySpaceItem10"
        Me.EmptySpaceItem10.Size = New System.Drawing.Size(236, 10)
        Me.EmptySpaceItem10.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem10.Text = "EmptySpaceItem7"
        Me.EmptySpaceItem10.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem7
        '
        Me.LayoutControlItem7.Control = Me.chkHabilitarPortaria
        Me.LayoutControlItem7.Location = New System.Drawing.Point(364, 0)
        Me.LayoutControlItem7.Name = "LayoutControlItem7"
        Me.LayoutControlItem7.Size = New System.Drawing.Size(240, 23)
        Me.LayoutControlItem7.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem7.TextVisible = False
        '
        'abaPortaria
        '
        Me.abaPortaria.AppearanceGroup.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.abaPortaria.AppearanceGroup.Options.UseFont = True
        Me.abaPortaria.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem8, Me.LayoutControlItem9, Me.LayoutControlItem10, Me.LayoutControlItem11, Me.EmptySpaceItem15, Me.lciChkPreCadastroPortaria, Me.LayoutControlItem20, Me.LayoutControlItem21, Me.lciObrigatorioEntrada, Me.lciPortariaReceberEntrada, Me.lciPortariaObrigarDoc})
        Me.abaPortaria.Location = New System.Drawing.Point(364, 23)
        Me.abaPortaria.Name = "abaPortaria"
        Me.abaPortaria.Size = New System.Drawing.Size(240, 284)
        Me.abaPortaria.Text = "Portaria"
        '
        'LayoutControlItem8
        '
        Me.LayoutControlItem8.Control = Me.chkSemGeracaoCartao
        Me.LayoutControlItem8.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem8.Name = "LayoutControlItem8"
        Me.LayoutControlItem8.Size = New System.Drawing.Size(216, 23)
        Me.LayoutControlItem8.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem8.TextVisible = False
        '
        'LayoutControlItem9
        '
        Me.LayoutControlItem9.Control = Me.chkAbrirSomentePortaria
        Me.LayoutControlItem9.Location = New System.Drawing.Point(0, 23)
        Me.LayoutControlItem9.Name = "LayoutControlItem9"
        Me.LayoutControlItem9.Size = New System.Drawing.Size(216, 23)
        Me.LayoutControlItem9.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem9.TextVisible = False
        '
        'LayoutControlItem10
        '
        Me.LayoutControlItem10.Control = Me.chkGerarCartoesJaValidados
        Me.LayoutControlItem10.Location = New System.Drawing.Point(0, 46)
        Me.LayoutControlItem10.Name = "LayoutControlItem10"
        Me.LayoutControlItem10.Size = New System.Drawing.Size(216, 23)
        Me.LayoutControlItem10.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem10.TextVisible = False
        '
        'LayoutControlItem11
        '
        Me.LayoutControlItem11.Control = Me.cmbDocumento
        Me.LayoutControlItem11.Location = New System.Drawing.Point(0, 148)
        Me.LayoutControlItem11.Name = "LayoutControlItem11"
        Me.LayoutControlItem11.Size = New System.Drawing.Size(216, 24)
        Me.LayoutControlItem11.Text = "Documento"
        Me.LayoutControlItem11.TextSize = New System.Drawing.Size(54, 13)
        '
        'EmptySpaceItem15
        '
        Me.EmptySpaceItem15.AllowHotTrack = False
        Me.EmptySpaceItem15.CustomizationFormText = "EmptySpaceItem7"
        Me.EmptySpaceItem15.Location = New System.Drawing.Point(0, 138)
        Me.EmptySpaceItem15.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem15.MinSize = New System.Drawing.Size(104, 10)
        Me.EmptySpaceItem15.Name = "EmptySpaceItem15"
        Me.EmptySpaceItem15.Size = New System.Drawing.Size(216, 10)
        Me.EmptySpaceItem15.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem15.Text = "EmptySpaceItem7"
        Me.EmptySpaceItem15.TextSize = New System.Drawing.Size(0, 0)
        '
        'lciChkPreCadastroPortaria
        '
        Me.lciChkPreCadastroPortaria.Control = Me.chkPreCadastroPortaria
        Me.lciChkPreCadastroPortaria.Location = New System.Drawing.Point(0, 172)
        Me.lciChkPreCadastroPortaria.Name = "lciChkPreCadastroPortaria"
        Me.lciChkPreCadastroPortaria.Size = New System.Drawing.Size(216, 23)
        Me.lciChkPreCadastroPortaria.TextSize = New System.Drawing.Size(0, 0)
        Me.lciChkPreCadastroPortaria.TextVisible = False
        '
        'LayoutControlItem20
        '
        Me.LayoutControlItem20.Control = Me.chkVincularMesa
        Me.LayoutControlItem20.Location = New System.Drawing.Point(0, 195)
        Me.LayoutControlItem20.Name = "LayoutControlItem20"
        Me.LayoutControlItem20.Size = New System.Drawing.Size(216, 23)
        Me.LayoutControlItem20.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem20.TextVisible = False
        '
        'LayoutControlItem21
        '
        Me.LayoutControlItem21.Control = Me.chkVincularDependente
        Me.LayoutControlItem21.Location = New System.Drawing.Point(0, 218)
        Me.LayoutControlItem21.Name = "LayoutControlItem21"
        Me.LayoutControlItem21.Size = New System.Drawing.Size(216, 23)
        Me.LayoutControlItem21.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem21.TextVisible = False
        '
        'lciObrigatorioEntrada
        '
        Me.lciObrigatorioEntrada.Control = Me.chkPortariaObrigatorioEntrada
        Me.lciObrigatorioEntrada.Location = New System.Drawing.Point(0, 69)
        Me.lciObrigatorioEntrada.Name = "lciObrigatorioEntrada"
        Me.lciObrigatorioEntrada.Size = New System.Drawing.Size(216, 23)
        Me.lciObrigatorioEntrada.TextSize = New System.Drawing.Size(0, 0)
        Me.lciObrigatorioEntrada.TextVisible = False
        '
        'lciPortariaReceberEntrada
        '
        Me.lciPortariaReceberEntrada.Control = Me.chkPortariaReceberEntrada
        Me.lciPortariaReceberEntrada.Location = New System.Drawing.Point(0, 92)
        Me.lciPortariaReceberEntrada.Name = "lciPortariaReceberEntrada"
        Me.lciPortariaReceberEntrada.Size = New System.Drawing.Size(216, 23)
        Me.lciPortariaReceberEntrada.TextSize = New System.Drawing.Size(0, 0)
        Me.lciPortariaReceberEntrada.TextVisible = False
        '
        'lciPortariaObrigarDoc
        '
        Me.lciPortariaObrigarDoc.Control = Me.chkPortariaObrigarDocumento
        Me.lciPortariaObrigarDoc.Location = New System.Drawing.Point(0, 115)
        Me.lciPortariaObrigarDoc.Name = "lciPortariaObrigarDoc"
        Me.lciPortariaObrigarDoc.Size = New System.Drawing.Size(216, 23)
        Me.lciPortariaObrigarDoc.TextSize = New System.Drawing.Size(0, 0)
        Me.lciPortariaObrigarDoc.TextVisible = False
        '
        'EmptySpaceItem3
        '
        Me.EmptySpaceItem3.AllowHotTrack = False
        Me.EmptySpaceItem3.CustomizationFormText = "EmptySpaceItem7"
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(260, 0)
        Me.EmptySpaceItem3.MaxSize = New System.Drawing.Size(104, 10)
        Me.EmptySpaceItem3.MinSize = New System.Drawing.Size(104, 10)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(104, 307)
        Me.EmptySpaceItem3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem3.Text = "EmptySpaceItem7"
        Me.EmptySpaceItem3.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem12
        '
        Me.EmptySpaceItem12.AllowHotTrack = False
        Me.EmptySpaceItem12.CustomizationFormText = "EmptySpaceItem7"
        Me.EmptySpaceItem12.Location = New System.Drawing.Point(0, 421)
        Me.EmptySpaceItem12.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem12.MinSize = New System.Drawing.Size(104, 10)
        Me.EmptySpaceItem12.Name = "EmptySpaceItem12"
        Me.EmptySpaceItem12.Size = New System.Drawing.Size(628, 10)
        Me.EmptySpaceItem12.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem12.Text = "EmptySpaceItem7"
        Me.EmptySpaceItem12.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem16
        '
        Me.LayoutControlItem16.Control = Me.chkAtivarBiometria
        Me.LayoutControlItem16.Location = New System.Drawing.Point(0, 282)
        Me.LayoutControlItem16.Name = "LayoutControlItem16"
        Me.LayoutControlItem16.Size = New System.Drawing.Size(911, 23)
        Me.LayoutControlItem16.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem16.TextVisible = False
        '
        'LayoutControlItem17
        '
        Me.LayoutControlItem17.Control = Me.SimpleButton1
        Me.LayoutControlItem17.CustomizationFormText = "LayoutControlItem8"
        Me.LayoutControlItem17.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem17.Name = "LayoutControlItem17"
        Me.LayoutControlItem17.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 5, 2)
        Me.LayoutControlItem17.Size = New System.Drawing.Size(44, 53)
        Me.LayoutControlItem17.Text = "LayoutControlItem8"
        Me.LayoutControlItem17.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem17.TextVisible = False
        '
        'LayoutControlItem18
        '
        Me.LayoutControlItem18.Control = Me.chkRecalcularServicoDesconto
        Me.LayoutControlItem18.Location = New System.Drawing.Point(0, 305)
        Me.LayoutControlItem18.Name = "LayoutControlItem18"
        Me.LayoutControlItem18.Size = New System.Drawing.Size(911, 23)
        Me.LayoutControlItem18.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem18.TextVisible = False
        '
        'LayoutControlItem19
        '
        Me.LayoutControlItem19.Control = Me.chkMesaPedirPosicao
        Me.LayoutControlItem19.Location = New System.Drawing.Point(0, 328)
        Me.LayoutControlItem19.Name = "LayoutControlItem19"
        Me.LayoutControlItem19.Size = New System.Drawing.Size(911, 23)
        Me.LayoutControlItem19.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem19.TextVisible = False
        '
        'lciChkPedirSenha
        '
        Me.lciChkPedirSenha.Control = Me.chkPedirSenha
        Me.lciChkPedirSenha.Location = New System.Drawing.Point(0, 167)
        Me.lciChkPedirSenha.Name = "lciChkPedirSenha"
        Me.lciChkPedirSenha.Size = New System.Drawing.Size(911, 23)
        Me.lciChkPedirSenha.TextSize = New System.Drawing.Size(0, 0)
        Me.lciChkPedirSenha.TextVisible = False
        '
        'lciEntregarMesa
        '
        Me.lciEntregarMesa.Control = Me.chkEntregarMesa
        Me.lciEntregarMesa.Location = New System.Drawing.Point(0, 351)
        Me.lciEntregarMesa.MaxSize = New System.Drawing.Size(0, 23)
        Me.lciEntregarMesa.MinSize = New System.Drawing.Size(79, 23)
        Me.lciEntregarMesa.Name = "lciEntregarMesa"
        Me.lciEntregarMesa.Size = New System.Drawing.Size(911, 23)
        Me.lciEntregarMesa.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciEntregarMesa.TextSize = New System.Drawing.Size(0, 0)
        Me.lciEntregarMesa.TextVisible = False
        '
        'LayoutControlItem22
        '
        Me.LayoutControlItem22.Control = Me.chkQtdPessoasCartao
        Me.LayoutControlItem22.Location = New System.Drawing.Point(0, 374)
        Me.LayoutControlItem22.MaxSize = New System.Drawing.Size(0, 24)
        Me.LayoutControlItem22.MinSize = New System.Drawing.Size(79, 24)
        Me.LayoutControlItem22.Name = "LayoutControlItem22"
        Me.LayoutControlItem22.Size = New System.Drawing.Size(911, 24)
        Me.LayoutControlItem22.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem22.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem22.TextVisible = False
        '
        'lciNaoFinalizado
        '
        Me.lciNaoFinalizado.Control = Me.chkProdNaoFinalizado
        Me.lciNaoFinalizado.Location = New System.Drawing.Point(0, 398)
        Me.lciNaoFinalizado.Name = "lciNaoFinalizado"
        Me.lciNaoFinalizado.Size = New System.Drawing.Size(911, 23)
        Me.lciNaoFinalizado.TextSize = New System.Drawing.Size(0, 0)
        Me.lciNaoFinalizado.TextVisible = False
        '
        'frm_controle_vendas_mesa_cartao
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1008, 661)
        Me.Controls.Add(Me.LayoutControl1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.KeyPreview = True
        Me.Name = "frm_controle_vendas_mesa_cartao"
        Me.ShowInTaskbar = False
        Me.Text = "frm_controle_vendas_mesa_cartao"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl1.ResumeLayout(False)
        CType(Me.chkProdNaoFinalizado.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkQtdPessoasCartao.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkPortariaObrigarDocumento.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkPortariaReceberEntrada.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkPortariaObrigatorioEntrada.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkVincularDependente.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkVincularMesa.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkPreCadastroPortaria.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkEntregarMesa.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkPedirSenha.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkMesaPedirPosicao.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkRecalcularServicoDesconto.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkAtivarBiometria.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkPedirBelnonex.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkOcultarValoresMapa.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkPedirAtendente.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbDocumento.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkGerarCartoesJaValidados.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkAbrirSomentePortaria.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkSemGeracaoCartao.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkHabilitarPortaria.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkImprimirFreePass.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkHabilitarConsultaPOS.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkAgruparPedido.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPalavraChave.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTituloGwFast.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtLimiteConsumo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem27, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem23, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem32, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleSeparator1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TabbedControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.abaFreePass, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.abaPortaria, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciChkPreCadastroPortaria, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem20, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem21, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciObrigatorioEntrada, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciPortariaReceberEntrada, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciPortariaObrigarDoc, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem17, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem18, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem19, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciChkPedirSenha, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciEntregarMesa, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem22, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciNaoFinalizado, System.ComponentModel.ISupportInitialize).EndInit()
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
    Friend WithEvents chkAgruparPedido As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents LayoutControlItem2 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents chkHabilitarConsultaPOS As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents LayoutControlItem3 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents chkImprimirFreePass As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents LayoutControlItem4 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem4 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem8 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents txtPalavraChave As DevExpress.XtraEditors.TextEdit
    Friend WithEvents abaFreePass As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlItem5 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents txtTituloGwFast As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LayoutControlItem6 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents chkHabilitarPortaria As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents LayoutControlItem7 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents chkAbrirSomentePortaria As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkSemGeracaoCartao As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents LayoutControlItem8 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem9 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents chkGerarCartoesJaValidados As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents LayoutControlItem10 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents cmbDocumento As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents LayoutControlItem11 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem12 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem13 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem14 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents abaPortaria As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents EmptySpaceItem15 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem9 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem11 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem10 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents txtLimiteConsumo As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LayoutControlItem12 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LayoutControlItem13 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents chkPedirAtendente As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents LayoutControlItem1 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents chkOcultarValoresMapa As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents LayoutControlItem14 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents chkPedirBelnonex As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents LayoutControlItem15 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents chkAtivarBiometria As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents LayoutControlItem16 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents TabbedControlGroup1 As DevExpress.XtraLayout.TabbedControlGroup
    Friend WithEvents LayoutControlGroup2 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents EmptySpaceItem3 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents SimpleButton1 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LayoutControlItem17 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents chkMesaPedirPosicao As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkRecalcularServicoDesconto As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents LayoutControlItem18 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem19 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents chkPedirSenha As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents lciChkPedirSenha As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents chkEntregarMesa As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents lciEntregarMesa As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents chkPreCadastroPortaria As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents lciChkPreCadastroPortaria As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents chkVincularDependente As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkVincularMesa As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents LayoutControlItem20 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem21 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents chkPortariaObrigatorioEntrada As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents lciObrigatorioEntrada As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents chkPortariaReceberEntrada As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents lciPortariaReceberEntrada As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents chkPortariaObrigarDocumento As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents lciPortariaObrigarDoc As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents chkQtdPessoasCartao As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents LayoutControlItem22 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents chkProdNaoFinalizado As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents lciNaoFinalizado As DevExpress.XtraLayout.LayoutControlItem
End Class
